''' <summary>
''' A help dialog built on the account form: the base constructor builds that form's controls, then
''' this one renames the form, titles it How To, and fills its TextBox1 with one CRLF-separated line
''' per main tab describing what that tab does, scrolling vertically when the text runs long.
''' </summary>
Public Class howto
    Inherits account

    Public Sub New()
        MyBase.New()
        Me.Name = "howto"
        Me.Text = "How To"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Text = "Browser: the vendor's pages and any address you type." & vbCrLf & _
        "Deleting Domains: download the Pool list or open a list file, filter it, save it, and add names to the grabber from its menu." & vbCrLf & _
        "Expired Domains: search the expired-domain database by keyword, extension and length." & vbCrLf & _
        "List Cleaner: load a list and remove its duplicate names from its menu." & vbCrLf & _
        "Keywords: build names from keywords, prefixes, suffixes and extensions, and check whether they are available." & vbCrLf & _
        "Domain Grabber: registers the listed names dated today through your Enom.com account, now or at a set time."
    End Sub

End Class
