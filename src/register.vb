Partial Public Class register

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Closes the dialog without registering; the owner form's tabs stay as they were.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sends the typed number as the id query value, reads the whole reply as UTF-8 text, and
    ''' treats a trimmed reply starting with "001" as success.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try

            Dim _URL As String = "http://www.product-site.example/register.php?id=" & TextBox1.Text
            Dim _BufferRead As Integer
            ' VB array bounds are inclusive, so this holds 100001 chars; each Read fills at most
            ' 100000 of them.
            Dim _Buffer(100000) As [Char]

            Dim _Stream As IO.Stream
            Dim _Response As System.Net.WebResponse
            Dim _Request As System.Net.WebRequest
            Dim _Encoding As System.Text.Encoding
            Dim _Reader As IO.StreamReader

            Dim _HtmlResult As String = ""

            _Request = System.Net.WebRequest.Create(_URL)
            _Response = _Request.GetResponse()
            _Stream = _Response.GetResponseStream()

            _Encoding = System.Text.Encoding.GetEncoding("utf-8")
            _Reader = New IO.StreamReader(_Stream, _Encoding)
            _BufferRead = _Reader.Read(_Buffer, 0, 100000)

            ' Read returns 0 only at end of stream, so the loop appends chunks until the reply is
            ' fully read.
            Do While _BufferRead > 0
                Dim _TempString As New String(_Buffer, 0, _BufferRead)
                _HtmlResult += _TempString
                _BufferRead = _Reader.Read(_Buffer, 0, 100000)
            Loop

            If _HtmlResult.Trim.StartsWith("001") = True Then
                MsgBox("Thank you for registering ZensaFen")
                parentfrm.id = TextBox1.Text
                ' Writing under HKEY_LOCAL_MACHINE needs write access; if it fails, parentfrm.id
                ' is already set but the tabs stay disabled, and the exception ends up in the
                ' message box below.
                Dim R As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
                Dim DFT As Microsoft.Win32.RegistryKey = R.CreateSubKey("DFT")
                DFT.SetValue("R", TextBox1.Text)
                DFT.SetValue("T", _HtmlResult.Trim)

                parentfrm.Text = "ZensaFen"

                parentfrm.TabPage2.Enabled = True
                parentfrm.TabPage3.Enabled = True
                parentfrm.TabPage4.Enabled = True
                parentfrm.TabPage5.Enabled = True
                parentfrm.TabPage6.Enabled = True

                ' Timer4 on the owner form is switched off once registration succeeds.
                parentfrm.Timer4.Enabled = False

                Me.Close()
            Else
                MsgBox("There was an error with your registration number, please try again.")
            End If


        Catch ex As Exception
            ' Network, registry and null-owner errors all end here and only show their message,
            ' leaving the dialog open.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Set from Owner on Load, so the dialog must be shown with an owning frmMain; CType throws if
    ''' the owner is another form type.
    ''' </summary>
    Private parentfrm As frmMain
    Private Sub register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        parentfrm = CType(Me.Owner, frmMain)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim _URL As String = "http://www.product-site.example"
        ' Opens the address with the shell's default handler for URLs.
        System.Diagnostics.Process.Start(_URL)
    End Sub
End Class
