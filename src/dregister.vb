Imports System.Net
Imports Microsoft.VisualBasic
Imports System.xml
Imports System.Text
Imports System.Data
Imports System.Windows.Forms
Imports System.Web
Imports System.Collections.Specialized
Imports EnomApi
Imports System.Security.Cryptography


''' <summary>
''' Callers set domain, item, username and password before calling registerNow, which posts one
''' purchase and writes the outcome into item's sub-items.
''' </summary>
Public Class dregister

    Public domain As String
    Public item As ListViewItem

    Public username As String
    Public password As String

    Sub registerNow()
        Dim tld As String
        Dim sld As String

        ' sld is the text before the first dot and tld the text after the last dot, so "shop.com"
        ' gives "shop" and "com".
        sld = domain.Substring(0, domain.IndexOf("."))
        tld = domain.Substring(domain.LastIndexOf(".") + 1, domain.Length - domain.LastIndexOf(".") - 1)


        Dim myWebClient As New WebClient()
        Dim myPostData As New NameValueCollection()

        myPostData.Add("command", "purchase")
        myPostData.Add("uid", username)
        myPostData.Add("pw", password)
        myPostData.Add("sld", sld)
        myPostData.Add("tld", tld)
        myPostData.Add("NumYears", "1")
        myPostData.Add("IgnoreNSFail", "Yes")


        Try


            ' Upload the NameValueCollection.
            Dim responseArray As Byte() = myWebClient.UploadValues("https://" & enomurl & "/interface.asp", "POST", myPostData)

            ' The reply is read as ASCII text and searched for name=value markers.
            Dim strResponse As String = System.Text.Encoding.ASCII.GetString(responseArray)

            ' Success needs the RRPCode=200 marker after the first character of the reply;
            ' anything else is treated as a failure.
            If strResponse.IndexOf("RRPCode=200") > 0 Then
                item.SubItems(3).Text = "Successfully Registered"
            Else
                ' The Err1= value, up to the next line feed, becomes the status shown in column 3.
                Dim errmsg As String = getTextBetween("Err1=", vbLf, strResponse)
                item.SubItems(3).Text = errmsg
            End If

            ' Column 2 is incremented only when the server replied, whether or not the purchase
            ' succeeded, and not when the request threw.
            item.SubItems(2).Text = CStr(CInt(item.SubItems(2).Text) + 1)

        Catch ex As Exception
            ' The row leaves "Attempting to register", so the grabber tries it again.
            item.SubItems(3).Text = ex.Message
        End Try

    End Sub


    ''' <summary>
    ''' Returns the text between left and the next right after it, or "none" when left is not found
    ''' past index 0; On Error Resume Next turns any exception into an empty result.
    ''' </summary>
    Function getTextBetween(ByVal left As String, ByVal right As String, ByVal whole As String) As String
        On Error Resume Next
        Dim a1 As Integer
        a1 = whole.IndexOf(left)

        Dim a2 As Integer
        If a1 > 0 Then
            a2 = whole.IndexOf(right, a1 + left.Length)
            If a2 > a1 Then
                getTextBetween = whole.Substring(a1 + left.Length, a2 - (a1 + left.Length))
            End If
        Else
            getTextBetween = "none"
        End If

    End Function

End Class

Namespace Global.EnomApi

    Public Module EnomSettings
        ' The host of Enom's reseller interface, which dregister posts its purchase commands to.
        Public Const enomurl As String = "reseller.enom.com"
    End Module

End Namespace
