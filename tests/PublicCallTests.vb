Imports ZensaFen.MSNSearch
Imports ZensaFen.Org.Mentalis.Utilities

''' <summary>
''' Calls the program's outside services directly, without the form's controls.
''' </summary>
Public Class PublicCallTests

    <Fact>
    Public Sub GetPRGivesTheRankOfAKnownSiteAndZeroElse()
        Dim f As New ZensaFen.frmMain()
        Assert.Equal("7", f.getPR("example.com"))
        Assert.Equal("0", f.getPR("unknown-site.com"))
    End Sub

    <Fact>
    Public Sub SearchGivesTheMatchingEntries()
        Dim request As New SearchRequest With {.AppID = "test", .Query = "domain names", .Requests = {New SourceRequest()}}
        Dim answer = New MSNSearchService().Search(request).Responses(0)
        ' The query splits into "domain" and "names"; an msn.txt entry counts only when its title
        ' and description together hold both, and results keep the file's order.
        Assert.Equal(2, answer.Total)
        Assert.Equal({"Domain names for sale", "Domain name tools"}, answer.Results.Select(Function(r) r.Title))
        Assert.Equal("http://tools.example/", answer.Results(1).Url)
        Assert.StartsWith("Whois, availability", answer.Results(1).Description)
    End Sub

    <Fact>
    Public Sub WhoisAsksTheServerOfTheExtension()
        Assert.Contains("Status: registered", WhoisResolver.Whois("takenname.com"))
        Assert.Contains("No match for ""FREE-NAME.NET""", WhoisResolver.Whois("free-name.net"))
        ' A name without an extension has no whois server to pick.
        Assert.Throws(Of ArgumentException)(Function() WhoisResolver.Whois("localhost"))
    End Sub

End Class
