Public Class BuildTests

    <Fact>
    Public Sub ExtensionRunsFromTheFirstDot()
        Dim f As New ZensaFen.frmMain()
        Assert.Equal(".com", f.getextension("example.com"))
        Assert.Equal(".co.uk", f.getextension("example.co.uk"))
        Assert.Equal("", f.getextension("localhost"))
    End Sub

    ' Values worked out with a separate implementation of Bob Jenkins' lookup2 hash: a short last
    ' block (23 bytes) and whole blocks only (24 bytes).
    <Fact>
    Public Sub ChecksumIsTheToolbarHash()
        Dim f As New ZensaFen.frmMain()
        Assert.Equal("63232913524", f.CalculateChecksum("http://example.com"))
        Assert.Equal("6833240036", f.CalculateChecksum("http://abcdefgh.com"))
    End Sub

End Class
