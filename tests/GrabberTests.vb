''' <summary>
''' Runs the domain grabber tab against the local reseller.enom.com and whois servers. Rows are
''' added the way MenuItem41 adds them. Button36 starts at once, Button37 waits for the start time,
''' and Button35 stops. Each attempt posts a purchase: the server accepts the account demo with
''' password secret, refuses a wrong password, and refuses any name its whois knows. Names it
''' registers stay in its memory while it runs, so a later whois reports them taken.
''' </summary>
Public Class GrabberTests

    ' A grabber row as MenuItem41 adds it: name, date, attempts, status.
    Private Function Row(ByVal f As ZensaFen.frmMain, ByVal name As String) As ListViewItem
        Return f.ListView5.Items.Add(New ListViewItem({name, Date.Today.ToShortDateString(), "0", "-"}))
    End Function

    Private Function Grabber(ByVal user As String, ByVal password As String) As ZensaFen.frmMain
        Dim f = Start()
        f.TabControl1.SelectedTab = f.TabPage6
        f.TextBox6.Text = user
        f.TextBox5.Text = password
        f.NumericUpDown1.Value = 1
        ' A stop time an hour ahead keeps the clock from stopping the grabber partway through a
        ' test.
        f.DateTimePicker2.Value = Date.Now.AddHours(1)
        Return f
    End Function

    <Fact>
    Public Sub StartNowRegistersTheNamesDatedToday()
        Using f = Grabber("demo", "secret")
            ' Ticks make the names new on every run, since the server refuses a name it has
            ' already registered.
            Dim first = Row(f, "grab" & Date.Now.Ticks & ".com")
            Dim second = Row(f, "grab" & Date.Now.Ticks & ".net")
            Click(f, "Button36_Click")
            Assert.True(WaitFor(Function() f.StatusBar1.Panels(0).Text = "Finished."))
            Assert.Equal({"1", "Successfully Registered"}, {first.SubItems(2).Text, first.SubItems(3).Text})
            Assert.Equal("Successfully Registered", second.SubItems(3).Text)
            ' Label26 counts attempts across all rows, one for each row here.
            Assert.Equal("2", f.Label26.Text)
            Assert.False(f.Timer3.Enabled)
            ' Whois now finds the name because the server checks its registered set as well as
            ' whois.txt.
            Assert.Contains("Status: registered", ZensaFen.Org.Mentalis.Utilities.WhoisResolver.Whois(first.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ARefusedAttemptShowsTheReasonAndIsTriedAgain()
        Dim proxy = WebRequest.DefaultWebProxy
        Using f = Grabber("demo", "wrong")
            Dim taken = Row(f, "takenname.com")
            ' A proxy on a closed port: the registrar can't be reached, and the row says so.
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:9")
            Try
                Click(f, "Button36_Click")
                ' The row's status carries the name of the failure's WebExceptionStatus.
                Assert.True(WaitFor(Function() taken.SubItems(3).Text.Contains("ConnectFailure")))
            Finally
                WebRequest.DefaultWebProxy = proxy
            End Try
            ' With the proxy put back, the next attempt reaches the registrar, which checks the
            ' account before the name.
            Assert.True(WaitFor(Function() taken.SubItems(3).Text = "Bad User name or Password"))
            Click(f, "Button35_Click")
            f.TextBox5.Text = "secret"
            Click(f, "Button36_Click")
            ' The account now passes, but the server's whois lists takenname.com, so the purchase
            ' gets code 545.
            Assert.True(WaitFor(Function() taken.SubItems(2).Text = "3"))
            Assert.Equal("Domain takenname.com is not available", taken.SubItems(3).Text)
            Click(f, "Button35_Click")
            Assert.Equal("Domain Grabber Stopped", f.StatusBar1.Panels(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheAttemptsLimitStopsTheGrabber()
        Using f = Grabber("demo", "secret")
            Row(f, "takenname.com")
            ' NumericUpDown2 caps the attempts; this name can never be bought, so the grabber
            ' stops after two.
            f.NumericUpDown2.Value = 2
            Click(f, "Button36_Click")
            Assert.True(WaitFor(Function() Not f.Timer3.Enabled))
            Assert.Equal("2", f.Label26.Text)
            Assert.Equal("Domain Grabber Stopped", f.StatusBar1.Panels(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartAtAndStopAtFollowTheClock()
        Using f = Grabber("demo", "secret")
            Row(f, "takenname.com")
            ' Holds off while the clock is in the last ten seconds of a minute, so setting both
            ' pickers to now and starting fall within one minute.
            WaitFor(Function() Date.Now.Second < 50, 15)
            f.DateTimePicker1.Value = Date.Now
            f.DateTimePicker2.Value = Date.Now
            Click(f, "Button37_Click")
            Assert.True(WaitFor(Function() f.StatusBar1.Panels(0).Text.StartsWith("Stopped domain grabber at")))
            ' At least one attempt ran between starting and stopping.
            Assert.NotEqual("0", f.Label26.Text)
            Assert.False(f.Timer2.Enabled Or f.Timer3.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MenuCopyWhoisRemoveAndClear()
        Using f = Grabber("demo", "secret")
            Row(f, "takenname.com")
            Row(f, "nobodyhasthis.org")
            Row(f, "third.com")
            f.ListView5.Items(1).Selected = True
            Click(f, "MenuItem7_Click")
            Assert.Equal("nobodyhasthis.org", Clipboard.GetText())
            Seen.Clear()
            Answering(Sub() Click(f, "MenuItem38_Click"))
            ' MenuItem38 shows the whois answer for the selected row, prefixed with the program's
            ' name.
            Assert.Equal({"ZensaFen: No match for ""NOBODYHASTHIS.ORG""." & vbCrLf}, Seen)
            Click(f, "MenuItem39_Click")
            ' MenuItem39 removes only the selected row.
            Assert.Equal({"takenname.com", "third.com"}, f.ListView5.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            Click(f, "MenuItem40_Click")
            Assert.Equal(0, f.ListView5.Items.Count)
        End Using
    End Sub

End Class
