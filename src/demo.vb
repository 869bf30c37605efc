Option Strict On
Option Explicit On 

Imports Microsoft.VisualBasic
Imports System.xml
Imports System.Web.Mail
Imports System.ComponentModel
Imports System.Windows.Forms


Public Class demo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Closes the form without opening the registration dialog.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hands the address to the operating system, which opens it with the default program for web
    ''' links.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim Site As String = "http://www.productsite.example"
        System.Diagnostics.Process.Start(Site)
    End Sub

    ''' <summary>
    ''' Shows register modally, owned by this form's owner, and closes this form only after that
    ''' dialog returns.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim s As New register
        s.ShowDialog(Me.Owner)
        Me.Close()
    End Sub
End Class
