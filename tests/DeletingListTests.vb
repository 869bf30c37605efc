Public Class DeletingListTests

    <Fact>
    Public Sub DownloadFillsTheListAndARowGoesToTheGrabber()
        Using f = Start()
            f.TabControl1.SelectedTab = f.TabPage2
            ' Button2 fetches PoolDeletingDomainsList.zip and unpacks it into ListView1.
            Click(f, "Button2_Click")
            Assert.True(WaitFor(Function() f.StatusBar1.Panels(0).Text = "All domains loaded"))
            ' The stand-in's list less the names with a hyphen or a digit.
            Assert.Equal("grabthis.com grabthat.net takenname.com bluewidget.org greenhouse.info", Names(f.ListView1))
            Assert.Equal("5 Domains", f.Label10.Text)
            f.ListView1.Items(1).Selected = True
            Click(f, "MenuItem41_Click")
            Dim row = f.ListView5.Items(0)
            ' The grabber row takes the list's date, so this expects pool.txt to give grabthat.net
            ' an offset of 0; attempts start at 0 and the status at "-".
            Assert.Equal({"grabthat.net", Date.Today.ToShortDateString(), "0", "-"}, row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ADownloadWithoutALengthLoadsAndAFailedOneSaysWhy()
        Const url = "http://www.pool.com/Downloads/PoolDeletingDomainsList.zip"
        ' These are the list's bytes, fetched once here, so the one-shot server below can answer
        ' with the same content.
        Dim zip = New WebClient().DownloadData(url)
        ' A proxy that answers with the list and no Content-Length, as some servers do.
        Dim server As New Sockets.TcpListener(IPAddress.Loopback, 0)
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint when the
        ' proxy is set.
        server.Start()
        ' Only one connection is accepted. Its request is read and ignored, and an HTTP/1.0 reply
        ' with no headers means the body ends only when the Using closes the socket.
        server.BeginAcceptTcpClient(Sub(r)
                                        Using c = server.EndAcceptTcpClient(r), s = c.GetStream()
                                            s.Read(New Byte(4095) {}, 0, 4096)
                                            Dim head = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & vbCrLf)
                                            s.Write(head, 0, head.Length)
                                            s.Write(zip, 0, zip.Length)
                                        End Using
                                    End Sub, Nothing)
        ' The default proxy is shared by the whole process, so it is put back in Finally.
        Dim proxy = WebRequest.DefaultWebProxy
        Using f = Start()
            f.TabControl1.SelectedTab = f.TabPage2
            Try
                WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(server.LocalEndpoint, IPEndPoint).Port)
                Click(f, "Button2_Click")
                Assert.True(WaitFor(Function() f.StatusBar1.Panels(0).Text = "All domains loaded"))
                Assert.Equal(5, f.ListView1.Items.Count)
                ' Then nothing listens there.
                server.Stop()
                ' This is the message the platform gives for the refused connection, and the
                ' status bar should show it word for word.
                Dim refused = Assert.Throws(Of WebException)(Function() WebRequest.Create(url).GetResponse()).Message
                Click(f, "Button2_Click")
                Assert.True(WaitFor(Function() f.StatusBar1.Panels(0).Text = refused))
            Finally
                WebRequest.DefaultWebProxy = proxy
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub EachFilterCutsTheList()
        Dim path = IO.Path.GetTempFileName()
        ' car-rental.com and cars4u.net fall to the default hyphen and digit rules.
        IO.File.WriteAllLines(path, {"carparts.com,12/16/2026", "car-rental.com,12/17/2026", "cars4u.net,12/17/2026", "bestcar.net,x", "longcarname.org,y"})
        Using f = Start()
            Answering(Sub() Click(f, "Button22_Click"), Pick(f.OpenFile, path))
            Assert.Equal("carparts.com bestcar.net longcarname.org", Names(f.ListView1))
            ' Worked numbers: a length of 7 keeps bestcar (7 letters) and drops carparts (8) and
            ' longcarname (11); "x" in ComboBox1 matches only bestcar.net's second field; a
            ' maximum of 2 keeps the first two rows.
            Dim cases As (Expected As String, Setup As Action)() = {
                ("carparts.com", Sub() f.TextBox2.Text = "parts"),
                ("bestcar.net", Sub() f.ComboBox1.Text = "x"),
                ("bestcar.net", Sub() f.ComboBox2.Text = ".net"),
                ("bestcar.net", Sub() f.ComboBox3.Text = "7"),
                ("carparts.com car-rental.com bestcar.net longcarname.org", Sub() f.CheckBox8.Checked = True),
                ("carparts.com cars4u.net bestcar.net longcarname.org", Sub() f.CheckBox9.Checked = True),
                ("carparts.com bestcar.net", Sub() f.ComboBox4.Text = "2")}
            For Each c In cases
                c.Setup.Invoke()
                Click(f, "Button23_Click")
                Assert.Equal(c.Expected, Names(f.ListView1))
                ' These settings cut nothing from this list: a maximum length of 63 and a maximum
                ' count of 100000.
                f.TextBox2.Text = "" : f.ComboBox1.Text = "" : f.ComboBox2.Text = "" : f.ComboBox3.Text = "63" : f.ComboBox4.Text = "100000"
                f.CheckBox8.Checked = False : f.CheckBox9.Checked = False
            Next
            f.ComboBox4.Text = "2"
            Click(f, "Button23_Click")
            ' Reaching the count maximum is reported in the status bar.
            Assert.Equal("Maximum domains loaded", f.StatusBar1.Panels(0).Text)
            Answering(Sub() Click(f, "Button22_Click"), Pick(f.OpenFile, path & ".missing"))
            ' A file that isn't there leaves the list empty.
            Assert.Equal(0, f.ListView1.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesEightFieldsARowAndCancelWritesNothing()
        Dim list = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(list, {"one.com,a", "two.net"})
        Dim saved = IO.Path.GetTempFileName() & ".csv"
        Using f = Start()
            Answering(Sub() Click(f, "Button22_Click"), Pick(f.OpenFile, list))
            Answering(Sub() Click(f, "Button21_Click"), Pick(f.SaveFile, saved))
            ' Each row has eight fields: the name, the second field or "-" when the line has none,
            ' the extension, the name's length without it (3 for both), then four "-".
            Assert.Equal({"one.com,a,.com,3,-,-,-,-", "two.net,-,.net,3,-,-,-,-"}, IO.File.ReadAllLines(saved))
            IO.File.Delete(saved)
            ' No file is picked, so the save is cancelled and nothing is written.
            Answering(Sub() Click(f, "Button21_Click"))
            Assert.False(IO.File.Exists(saved))
        End Using
    End Sub

End Class
