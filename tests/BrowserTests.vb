''' <summary>
''' Drives the form's built-in browser against the local vendor.example pages: going to a page, Back
''' and Forward, and the about page's licence and version answers, which switch working tabs off.
''' Each check waits on page text or the URL box, since a load finishes after the click returns.
''' </summary>
Public Class BrowserTests

    ''' <summary>
    ''' Reads the rendered page's root markup, so waits can look for text that the server put in the
    ''' HTML.
    ''' </summary>
    Private Function Page(ByVal f As ZensaFen.frmMain) As String
        Return f.web1.Document.documentElement.outerHTML
    End Function

    <Fact>
    Public Sub GoOpensThePageAndBackAndForwardFollowTheHistory()
        Using f = Start()
            ' Only the start's about page is in the history: Back's error is ignored.
            Click(f, "Button19_Click")
            f.txtURL.Text = "http://www.vendor.example/faq.php"
            ' The server answers faq.php from faq.html in its data folder.
            Click(f, "Button15_Click")
            Assert.True(WaitFor(Function() Page(f).Contains("Frequently Asked Questions")))
            Assert.Equal("Done", f.StatusBar1.Panels(0).Text)
            Click(f, "Button19_Click")
            Assert.True(WaitFor(Function() Page(f).Contains("About ZensaFen")))
            ' Back also rewrites the URL box, here to the about page with its version query.
            Assert.Contains("about.php?version=", f.txtURL.Text)
            Click(f, "Button18_Click")
            Assert.True(WaitFor(Function() Page(f).Contains("Frequently Asked Questions")))
        End Using
    End Sub

    <Fact>
    Public Sub LicenceAndVersionMarkersDisableTheWorkingTabs()
        DFT().DeleteValue("M", False)
        Using f = Start()
            Assert.True(WaitFor(Function() f.txtURL.Text.Contains("about.php")))
            Assert.True(f.TabPage2.Enabled)
            ' The server refuses any non-empty id with !error2!, so the reload through MenuItem11
            ' should bring up the licence message.
            f.id = "12345"
            Seen.Clear()
            Answering(Sub()
                          Click(f, "MenuItem11_Click")
                          WaitFor(Function() Seen.Count > 0)
                      End Sub)
            Assert.Contains("problem with your product license", Seen(0))
            Assert.False(f.TabPage2.Enabled Or f.TabPage6.Enabled)
        End Using
        Using f = Start()
            Seen.Clear()
            Answering(Sub()
                          ' An empty id skips the licence check, and 0.9 is out of date whenever
                          ' version.txt names a later version, which gives !error3!.
                          f.web1.Navigate("http://www.vendor.example/about.php?version=0.9&id=")
                          WaitFor(Function() Seen.Count > 0)
                      End Sub)
            Assert.Contains("out of date", Seen(0))
            Assert.False(f.TabPage3.Enabled Or f.TabPage5.Enabled)
        End Using
    End Sub

End Class
