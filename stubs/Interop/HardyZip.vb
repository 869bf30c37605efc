' Stand-in for HardyZip, a third-party zip library that no registry serves. It takes the licence
' number without checking it and hands the unzipping on to SharpZipLib.
Imports ICSharpCode.SharpZipLib.Zip

Namespace HardyZip

    Public Class HardyZip

        Public Property setLicense As Integer

        Public Sub unzip(ByVal zipFile As String, ByVal folder As String, ByVal overwrite As Boolean, ByVal password As String)
            Dim zip As New FastZip()
            zip.Password = password
            zip.ExtractZip(zipFile, folder, If(overwrite, FastZip.Overwrite.Always, FastZip.Overwrite.Never), Nothing, Nothing, Nothing, False)
        End Sub

    End Class

End Namespace
