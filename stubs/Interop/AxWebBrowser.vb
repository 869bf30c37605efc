' Stand-in for Internet Explorer's ActiveX browser control (AxSHDocVw.AxWebBrowser and SHDocVw),
' which needs COM and a renderer. It fetches a page over HTTP, shows its text, keeps a history for
' GoBack and GoForward, and raises its events on the UI thread.
Imports System.Collections.Generic
Imports System.Net
Imports System.Text.RegularExpressions

Namespace SHDocVw

    Public Enum tagREADYSTATE
        READYSTATE_LOADING = 1
        READYSTATE_COMPLETE = 4
    End Enum

End Namespace

Namespace AxSHDocVw

    Public Class DWebBrowserEvents2_StatusTextChangeEvent
        Public text As String

        Public Sub New(ByVal text As String)
            Me.text = text
        End Sub
    End Class

    ''' <summary>
    ''' The real event arguments carry the frame and its URL; these carry none.
    ''' </summary>
    Public Class DWebBrowserEvents2_DocumentCompleteEvent
    End Class

    ' The page as the code reads it: Document.documentElement.outerHTML.
    Public Class HTMLDocument
        Public outerHTML As String = ""

        ''' <summary>
        ''' Returns itself, where the real property gives the root element.
        ''' </summary>
        Public ReadOnly Property documentElement() As HTMLDocument
            Get
                Return Me
            End Get
        End Property
    End Class

    Public Class AxWebBrowser
        Inherits System.Windows.Forms.UserControl

        Public Event StatusTextChange(ByVal sender As Object, ByVal e As DWebBrowserEvents2_StatusTextChangeEvent)
        Public Event DocumentComplete(ByVal sender As Object, ByVal e As DWebBrowserEvents2_DocumentCompleteEvent)

        Private view As New TextBox()
        Private client As WebClient
        Private history As New List(Of String)
        Private position As Integer = -1
        Private page As New HTMLDocument()

        Public ReadOnly Property LocationURL() As String = ""
        Public ReadOnly Property ReadyState() As SHDocVw.tagREADYSTATE = SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE

        Public ReadOnly Property Document() As Object
            Get
                Return page
            End Get
        End Property

        Public Sub New()
            view.Multiline = True
            view.ReadOnly = True
            view.ScrollBars = ScrollBars.Vertical
            view.Dock = DockStyle.Fill
            Controls.Add(view)
        End Sub

        ''' <summary>
        ''' Takes only a URL; the real Navigate also takes optional flags, frame, post data and
        ''' headers.
        ''' </summary>
        Public Sub Navigate(ByVal URL As String)
            If URL.IndexOf("://") < 0 Then URL = "http://" & URL
            history.RemoveRange(position + 1, history.Count - position - 1)
            history.Add(URL)
            position = history.Count - 1
            Fetch(URL)
        End Sub

        Public Sub GoBack()
            If position < 1 Then Throw New InvalidOperationException("There is no page to go back to.")
            position -= 1
            Fetch(history(position))
        End Sub

        Public Sub GoForward()
            If position >= history.Count - 1 Then Throw New InvalidOperationException("There is no page to go forward to.")
            position += 1
            Fetch(history(position))
        End Sub

        Public Sub Refresh2()
            If position < 0 Then Throw New InvalidOperationException("There is no page to refresh.")
            Fetch(history(position))
        End Sub

        Public Sub [Stop]()
            If client IsNot Nothing Then client.CancelAsync()
        End Sub

        Private Sub Fetch(ByVal URL As String)
            [Stop]()
            client = New WebClient()
            AddHandler client.DownloadStringCompleted, AddressOf Fetched
            _ReadyState = SHDocVw.tagREADYSTATE.READYSTATE_LOADING
            RaiseEvent StatusTextChange(Me, New DWebBrowserEvents2_StatusTextChangeEvent("Opening page " & URL & "..."))
            client.DownloadStringAsync(New Uri(URL), URL)
        End Sub

        ' WebClient raises this on the thread that started the fetch, the form's UI thread.
        Private Sub Fetched(ByVal sender As Object, ByVal e As DownloadStringCompletedEventArgs)
            If sender IsNot client Then Exit Sub
            _ReadyState = SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
            If e.Cancelled Then
                RaiseEvent StatusTextChange(Me, New DWebBrowserEvents2_StatusTextChangeEvent("Stopped"))
                Exit Sub
            End If
            page.outerHTML = If(e.Error Is Nothing, e.Result, e.Error.Message)
            _LocationURL = New Uri(CStr(e.UserState)).AbsoluteUri
            ' Shows the text with its tags stripped instead of rendering the page as the real
            ' control does.
            view.Text = Regex.Replace(page.outerHTML, "<[^>]*>", "")
            RaiseEvent StatusTextChange(Me, New DWebBrowserEvents2_StatusTextChangeEvent("Done"))
            RaiseEvent DocumentComplete(Me, New DWebBrowserEvents2_DocumentCompleteEvent())
        End Sub

    End Class

End Namespace
