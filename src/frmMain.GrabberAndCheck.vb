' Drives the list tabs of a domain tool. It loads names from a text file, removes duplicates, and
' checks whether names are available, first by DNS and then by whois. A timed grabber hands
' today's pending entries, one at a time, to background registration threads. Timer2 waits for the
' start minute, Timer3 repeats domainGrab, Timer1 stops it at the end minute, and the shared
' grabberindex remembers where the last pass stopped. The shared stopnow flag lets a Stop click
' end loops that yield through Application.DoEvents, and column sorting is allowed only while it
' is True. Timer4 counts down demo minutes kept in the registry.
Imports System.Windows.Forms
Imports System
Imports System.Threading
Imports System.IO
Imports System.Net
Imports Microsoft.Win32
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports System.Security.Cryptography

Partial Public Class frmMain
    ''' <summary>
    ''' Reads one entry per line, either "domain,name" or just "domain". A line "Shop.com,Bob"
    ''' becomes a row with shop.com, Bob, the extension from getextension and the length of the text
    ''' without that extension.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        OpenFile.FileName = ""
        OpenFile.ShowDialog(Me)
        If OpenFile.FileName = "" Then Exit Sub
        Dim path As String = OpenFile.FileName
        Dim strLine As String
        stopnow = False
        ListView2.Items.Clear()
        StatusBar1.Panels(0).Text = "Loading Domains from list"
        ' From here on a failing line is skipped instead of raising, and the Err.Number check at
        ' the end turns any such failure into a status message.
        On Error Resume Next
        If System.IO.File.Exists(path) = True Then
            Dim objReader As New System.IO.StreamReader(path)
            Do
                ' A read that fails leaves Nothing here, which ends the loop.
                strLine = Nothing
                strLine = objReader.ReadLine()
                ' In Visual Basic a string compared with Nothing is treated as empty, so blank
                ' lines are skipped as well as the end of the file.
                If strLine <> Nothing Then
                    Dim vals As Object
                    Dim domain As String
                    Dim name As String
                    ' The comma must come after the first character, so a line that starts with a
                    ' comma is taken whole as the domain, and fields after the second are ignored.
                    If strLine.IndexOf(",") > 0 Then
                        vals = Split(strLine, ",")
                        domain = vals(0)
                        name = vals(1)
                    Else
                        domain = strLine
                        name = "-"
                    End If
                    Dim strText As String = LCase(domain)
                    If strText <> "" Then
                        Dim length = strText.Length - getextension(strText).length
                        Dim objItem As ListViewItem
                        objItem = ListView2.Items.Add(strText)
                        objItem.SubItems.Add(name)
                        objItem.SubItems.Add(getextension(strText))
                        objItem.SubItems.Add(length)
                        Label1.Text = ListView1.Items.Count & " Domains"
                    End If
                    ' Checked after every line so that Button39, which sets stopnow, can end the
                    ' load midway; the DoEvents call below is what lets that click run.
                    If stopnow Then
                        Label1.Text = ListView2.Items.Count & " Domains"
                        StatusBar1.Panels(0).Text = "Stopped"
                        objReader.Close()
                        Exit Sub
                    End If
                    Label1.Text = ListView2.Items.Count & " Domains"
                    Application.DoEvents()
                End If
            Loop Until strLine Is Nothing
            objReader.Close()
            ' Setting stopnow again after a full load re-enables column sorting.
            stopnow = True
            Label1.Text = ListView2.Items.Count & " Domains"
            StatusBar1.Panels(0).Text = "All domains loaded"
            If Err.Number <> 0 Then StatusBar1.Panels(0).Text = "The list could not be read"
        End If
    End Sub

    ''' <summary>
    ''' Removes later duplicates without regard to case, keeping the first occurrence of each name,
    ''' by comparing every pair.
    ''' </summary>
    Private Sub MenuItem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem42.Click
        For i = 0 To ListView2.Items.Count - 1
            ' The loop bounds were fixed when the loops began, so these checks guard against the
            ' list having shrunk through removals.
            If i >= ListView2.Items.Count - 1 Then Exit For
            For x = i + 1 To ListView2.Items.Count - 1
                If x > ListView2.Items.Count - 1 Then Exit For
                If LCase(ListView2.Items.Item(i).Text) = LCase(ListView2.Items.Item(x).Text) Then
                    ListView2.Items.RemoveAt(x)
                    ' Stepping back makes the next pass re-examine the row that slid into position
                    ' x. With rows a, b, A, A, removing row 2 moves the second A there, and it is
                    ' caught on the repeat.
                    x -= 1
                    Label1.Text = ListView2.Items.Count & " Domains"
                    Application.DoEvents()
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Updates the date and time panels each tick and ends a running grabber when the current short
    ''' time string equals DateTimePicker2's text exactly.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        StatusBar1.Panels(1).Text = Date.Today.ToShortDateString
        StatusBar1.Panels(2).Text = Date.Now.ToShortTimeString
        ' The Timer3 check limits the stop to a grabber that is actually running.
        If Date.Now.ToShortTimeString = DateTimePicker2.Text And Timer3.Enabled = True Then
            Timer2.Enabled = False
            Timer3.Enabled = False
            StatusBar1.Panels(0).Text = "Stopped domain grabber at " & DateTimePicker2.Text
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' The start time is matched as a string, like the stop time. Timer2 turns itself off after
        ' starting the grabber, so later ticks within the same minute do not restart it.
        If Date.Now.ToShortTimeString = DateTimePicker1.Text Then
            grabberindex = -1
            ' The seconds in NumericUpDown1 become milliseconds, so 5 gives an interval of 5000.
            Timer3.Interval = NumericUpDown1.Text * 1000
            Timer3.Enabled = True
            StatusBar1.Panels(0).Text = "Domain Grabber Running"
            Call domainGrab()
            Timer2.Enabled = False
        End If
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        Timer2.Enabled = True
        StatusBar1.Panels(0).Text = "Domain Grabber will start at " & DateTimePicker1.Text
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        ' Starting from -1 makes the first search begin at row 0.
        grabberindex = -1
        Timer3.Interval = NumericUpDown1.Text * 1000
        Timer3.Enabled = True
        StatusBar1.Panels(0).Text = "Domain Grabber Running"
        Call domainGrab()
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' The interval is re-read on every tick, so a change in NumericUpDown1 takes effect
        ' without restarting the grabber.
        Timer3.Interval = NumericUpDown1.Text * 1000
        Call domainGrab()
    End Sub


    ''' <summary>
    ''' A row is pending when column 1 holds today's short date and column 3 is not "Successfully
    ''' Registered". The method stops the grabber when no row is pending. Otherwise it picks the
    ''' first pending row after grabberindex, wrapping to the top.
    ''' </summary>
    Private Sub domainGrab()
        Dim newitem As Integer = -1
        Dim notdone As Integer = 0
        For i = 0 To ListView5.Items.Count - 1
            If ListView5.Items(i).SubItems(1).Text = Date.Today.ToShortDateString And ListView5.Items(i).SubItems(3).Text <> "Successfully Registered" Then
                notdone += 1
            End If
        Next
        ' After the last row has been handled, the search wraps back to row 0.
        If grabberindex + 1 > ListView5.Items.Count - 1 Then grabberindex = -1
        If notdone = 0 Then
            StatusBar1.Panels(0).Text = "Finished."
            Timer3.Enabled = False
            Exit Sub
        End If
        For b = grabberindex + 1 To ListView5.Items.Count - 1
            If ListView5.Items(b).SubItems(1).Text = Date.Today.ToShortDateString And ListView5.Items(b).SubItems(3).Text <> "Successfully Registered" Then
                newitem = b
                Exit For
            End If
        Next
        ' Pending rows exist but none lies after grabberindex, so the search restarts from the
        ' top. That second call finds one, so the recursion goes only one level deep.
        If newitem = -1 Then
            grabberindex = -1
            Call domainGrab()
        Else
            grabberindex = newitem
            ' A row already being attempted is skipped for this tick, but grabberindex still moves
            ' to it. With rows 2 and 5 pending and row 2 in progress, this tick does nothing and
            ' the next one starts row 5.
            If ListView5.Items(grabberindex).SubItems(3).Text <> "Attempting to register" Then
                Call grabit(ListView5.Items(grabberindex))
            End If
        End If
    End Sub

    Sub grabit(ByVal item As ListViewItem)
        ' Label26 counts the attempts started. Once it reaches the limit in NumericUpDown2, the
        ' grabber is stopped through Button35 instead of starting another attempt.
        If CInt(Label26.Text) >= CInt(NumericUpDown2.Text) Then
            Button35.PerformClick()
        Else
            Label26.Text = CInt(Label26.Text) + 1
            ' Marking the row before the thread starts keeps domainGrab from launching a second
            ' attempt on it.
            item.SubItems(3).Text = "Attempting to register"
            Dim reg As New dregister
            ' Each attempt gets its own dregister and thread. Its fields are filled in before
            ' Start, so registerNow sees them.
            Dim regThread As New Thread(AddressOf reg.registerNow)
            reg.domain = item.Text
            reg.item = item
            reg.username = TextBox6.Text
            reg.password = TextBox5.Text
            regThread.Start()
        End If
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        Timer2.Enabled = False
        Timer3.Enabled = False
        StatusBar1.Panels(0).Text = "Domain Grabber Stopped"
    End Sub

    Private Sub MenuItem43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem43.Click
        TabControl1.SelectedIndex = 0
        web1.Navigate("http://vendor.example/faq.php")
    End Sub

    Private Sub MenuItem44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem44.Click
        TabControl1.SelectedIndex = 0
        web1.Navigate("http://vendor.example/docs.php")
    End Sub

    ''' <summary>
    ''' Column clicks are ignored while a load or check loop runs (stopnow False), because sorting
    ''' would reorder rows those loops reach by index.
    ''' </summary>
    Private Sub ListView3_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView3.ColumnClick
        If stopnow = False Then
            Exit Sub
        Else
            ListView3.ListViewItemSorter = lvwColumnSorter
            ' lvwColumnSorter is shared by three lists, so its column carries over between them.
            ' After sorting column 2 in ListView3, a click on column 2 in ListView4 toggles the
            ' order instead of starting ascending.
            If e.Column = lvwColumnSorter.SortColumn Then
                If lvwColumnSorter.Order = SortOrder.Ascending Then
                    lvwColumnSorter.Order = SortOrder.Descending
                Else
                    lvwColumnSorter.Order = SortOrder.Ascending
                End If
            Else
                lvwColumnSorter.SortColumn = e.Column
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
            ListView3.Sort()
        End If
    End Sub

    Private Sub ListView4_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView4.ColumnClick
        If stopnow = False Then
            Exit Sub
        Else
            ListView4.ListViewItemSorter = lvwColumnSorter
            If e.Column = lvwColumnSorter.SortColumn Then
                If lvwColumnSorter.Order = SortOrder.Ascending Then
                    lvwColumnSorter.Order = SortOrder.Descending
                Else
                    lvwColumnSorter.Order = SortOrder.Ascending
                End If
            Else
                lvwColumnSorter.SortColumn = e.Column
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
            ListView4.Sort()
        End If
    End Sub

    Private Sub ListView5_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView5.ColumnClick
        If stopnow = False Then
            Exit Sub
        Else
            ListView5.ListViewItemSorter = lvwColumnSorter
            If e.Column = lvwColumnSorter.SortColumn Then
                If lvwColumnSorter.Order = SortOrder.Ascending Then
                    lvwColumnSorter.Order = SortOrder.Descending
                Else
                    lvwColumnSorter.Order = SortOrder.Ascending
                End If
            Else
                lvwColumnSorter.SortColumn = e.Column
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
            ListView5.Sort()
        End If
    End Sub

    ''' <summary>
    ''' Each tick removes one demo minute and stores minutes times 17 as value M under Software\DFT
    ''' in the local machine hive. At one minute or less it stores 0, disables the tabs and timers,
    ''' and shows the demo dialog.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' From 2 the count drops to 1 and the title reads "1 minutes remaining"; the next tick
        ' takes the other branch.
        If minutes > 1 Then
            minutes -= 1
            Me.Text = progtitle & " Demo - " & minutes & " minutes remaining"
            Dim software_key As RegistryKey = Registry.LocalMachine.OpenSubKey("Software", True)
            Dim demo1 As RegistryKey = software_key.CreateSubKey("DFT")
            demo1.SetValue("M", minutes * 17)
        Else
            Dim software_key As RegistryKey = Registry.LocalMachine.OpenSubKey("Software", True)
            Dim demo1 As RegistryKey = software_key.CreateSubKey("DFT")
            demo1.SetValue("M", 0)
            Me.Text = progtitle
            TabPage2.Enabled = False
            TabPage3.Enabled = False
            TabPage4.Enabled = False
            TabPage5.Enabled = False
            TabPage6.Enabled = False
            stopnow = True
            Timer2.Enabled = False
            Timer3.Enabled = False
            Timer4.Enabled = False
            Dim form As New demo
            form.ShowDialog(Me)
        End If
    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        stopnow = True
    End Sub

    ''' <summary>
    ''' Repaints every row black, then checks each black row. A name that resolves in DNS is
    ''' Reserved. Otherwise the whois reply decides between Available in green and Reserved in gray.
    ''' </summary>
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        ProgressBar5.Value = 0
        ProgressBar5.Maximum = ListView4.Items.Count
        StatusBar1.Panels(0).Text = "Checking domain name availability"
        stopnow = False
        For i = 0 To ListView4.Items.Count - 1
            ListView4.Items(i).ForeColor = Color.Black
        Next
        Application.DoEvents()
        For i = 0 To ListView4.Items.Count - 1
            ' Colors are compared through their string forms.
            If ListView4.Items(i).ForeColor.ToString = Color.Black.ToString Then
                Dim strIP As String
                Dim strReply As String
                Try
                    ' Will throw an exception if no such domain
                    strIP = Dns.GetHostByName(ListView4.Items(i).Text).AddressList(0).ToString()
                    ListView4.Items(i).ForeColor = Color.Gray
                    ListView4.Items(i).SubItems(1).Text = "Reserved"
                Catch
                    ' Whois refuses a name with no extension, or one ending in a dot; its reason
                    ' has no marker, so the row is marked Reserved.
                    Try
                        strReply = Org.Mentalis.Utilities.WhoisResolver.Whois(ListView4.Items(i).Text)
                    Catch ex As ArgumentException
                        strReply = ex.Message
                    End Try
                    ' The markers are matched case-sensitively, so a reply with only "no match" in
                    ' lower case counts as Reserved.
                    If strReply.IndexOf("No match") > -1 Or strReply.IndexOf("AVAIL") > -1 Or strReply.IndexOf("Not found") > -1 Or strReply.IndexOf("NOTFOUND") > -1 Or strReply.IndexOf("No match") > -1 Then
                        ListView4.Items(i).ForeColor = Color.Green
                        ListView4.Items(i).SubItems(1).Text = "Available"
                    Else
                        ListView4.Items(i).ForeColor = Color.Gray
                        ListView4.Items(i).SubItems(1).Text = "Reserved"
                    End If
                End Try
            End If
            ' The maximum is the row count while i stops at one less, so the bar never quite fills
            ' before being reset.
            ProgressBar5.Value = i
            ' Checked after every row, so a Stop click leaves the rows already checked with their
            ' results.
            If stopnow Then
                ProgressBar5.Value = 0
                StatusBar1.Panels(0).Text = "Stopped"
                Exit Sub
            End If
            Application.DoEvents()
        Next
        ProgressBar5.Value = 0
        StatusBar1.Panels(0).Text = "Finished"
        stopnow = True
    End Sub

    ''' <summary>
    ''' Adds the name typed in TextBox7 as a new row, but beeps and adds nothing for a name under 3
    ''' characters.
    ''' </summary>
    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        Dim strText As String = TextBox7.Text

        If strText.Length < 3 Then
            Beep()
            Exit Sub
        End If

        Dim length = strText.Length - getextension(strText).length
        Dim objItem As ListViewItem
        objItem = ListView4.Items.Add(strText)
        objItem.SubItems.Add("-")
        objItem.SubItems.Add(getextension(strText))
        ' The row gets eight columns: name, status, extension, length without the extension, and
        ' four dashes to be filled in later.
        objItem.SubItems.Add(length)
        objItem.SubItems.Add("-")
        objItem.SubItems.Add("-")
        objItem.SubItems.Add("-")
        objItem.SubItems.Add("-")
        TextBox7.Text = ""
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' Hands the keyword lists on: each keyword, with each prefix and each suffix or none, and
        ' each extension makes a name, added to the availability list as Button41 adds one.
        Dim prefixes As New ArrayList(ListBox1.Items)
        Dim suffixes As New ArrayList(ListBox2.Items)
        ' The empty entries at the front also produce names with no prefix or no suffix. With
        ' keyword shop, prefix my, suffix hub and extension com, the names are shop.com,
        ' shophub.com, myshop.com and myshophub.com.
        prefixes.Insert(0, "")
        suffixes.Insert(0, "")
        For Each keyword As String In ListBox4.Items
            For Each prefix As String In prefixes
                For Each suffix As String In suffixes
                    For Each extension As String In ListBox3.Items
                        ' A dot is added only when the extension lacks one, so "com" and ".com"
                        ' both give shop.com.
                        TextBox7.Text = prefix & keyword & suffix & If(extension.StartsWith("."), "", ".") & extension
                        Button41_Click(sender, e)
                    Next
                Next
            Next
        Next
    End Sub

    Private Sub ListView3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView3.SelectedIndexChanged

    End Sub
End Class
