Public Class SearchAndCleanerTests

    <Fact>
    Public Sub SearchListsTheMatchingExpiredNames()
        Using f = Start()
            f.TextBox3.Text = "car"
            f.ComboBox6.Text = ".com"
            f.ComboBox5.Text = "10"
            ' CheckBox11 lets hyphenated names through.
            f.CheckBox11.Checked = True
            Click(f, "Button27_Click")
            ' Worked length: "car-rental" has 10 characters, which is within the maximum of 10.
            Assert.Equal("carparts.com car-rental.com", Names(f.ListView3))
            ' The row shows the extension and the name's length without it.
            Assert.Equal({"-", ".com", "10"}, f.ListView3.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text))
            Assert.Equal("2 Domains", f.Label17.Text)
            ' Button27 is enabled again once the search ends.
            Assert.True(f.Button27.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SearchWithTheServiceUnreachableSaysSo()
        Dim proxy = WebRequest.DefaultWebProxy
        Using f = Start()
            ' A proxy on a closed port stands for a service that can't be reached.
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:9")
            Seen.Clear()
            Try
                Answering(Sub() Click(f, "Button27_Click"))
            Finally
                WebRequest.DefaultWebProxy = proxy
            End Try
            ' The failure is reported in exactly one message, and nothing is listed.
            Assert.Equal({"ZensaFen: The database was unreachable.  Please try again later"}, Seen)
            Assert.Equal(0, f.ListView3.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub CleanerLoadsStopsAndRemovesRepeatedNames()
        Dim path = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(path, {"Alpha.com", "beta.net,x", "alpha.COM", "Beta.net", "gamma.org"})
        Using f = Start()
            Answering(Sub() Click(f, "Button38_Click"), Pick(f.OpenFile, path))
            ' Loading lowercases the names and keeps repeats.
            Assert.Equal("alpha.com beta.net alpha.com beta.net gamma.org", Names(f.ListView2))
            Click(f, "MenuItem42_Click")
            Assert.Equal("alpha.com beta.net gamma.org", Names(f.ListView2))
            ' MenuItem42 keeps each name's first row, so beta.net keeps the "x" from its first
            ' line.
            Assert.Equal("x", f.ListView2.Items(1).SubItems(1).Text)
            Assert.Equal("3 Domains", f.Label1.Text)
            ' Stop, clicked while a long list loads, keeps the rows read so far.
            IO.File.WriteAllLines(path, Enumerable.Range(1, 20000).Select(Function(i) "name" & i & ".com"))
            Dim stopper As New Timer With {.Interval = 50}
            ' The timer clicks Stop every 50 ms while the long list loads.
            AddHandler stopper.Tick, Sub() Click(f, "Button39_Click")
            stopper.Start()
            Answering(Sub() Click(f, "Button38_Click"), Pick(f.OpenFile, path))
            stopper.Dispose()
            Assert.Equal("Stopped", f.StatusBar1.Panels(0).Text)
            ' The load stopped partway: there are some rows, but fewer than the file's 20000.
            Assert.InRange(f.ListView2.Items.Count, 1, 19999)
        End Using
    End Sub

End Class
