' Saves the main form's four result lists to comma-separated text files, runs a remote keyword
' search that fills ListView3, and handles menu and link actions that open dialogs, navigate the
' embedded browser and manage the ListView5 list. Every save handler follows the same path: it
' clears the save dialog's file name, shows the dialog, then writes one line per list row while a
' matching progress bar and the status bar report progress. The search posts the values of the
' search controls as form fields and splits the comma-separated reply into rows. Button22 and
' Button23 share listfilepath, so Button23 reloads whichever file was last chosen.
Imports System.Net
Imports System.IO
Imports System.Collections.Specialized
Imports ZensaFen.Org.Mentalis.Utilities
Imports System.Text
Imports ICSharpCode.SharpZipLib.Zip
Imports hardyZip
Imports Microsoft
Imports Microsoft.VisualBasic


Partial Public Class frmMain
    ''' <summary>
    ''' Writes ListView4 with eight columns per row: the item text followed by subitems 1 to 7.
    ''' Every row must have at least eight columns or the subitem indexing throws.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        ' Cleared first so that cancelling the dialog leaves the name empty and the length check
        ' below skips the save.
        SaveFile.FileName = ""

        SaveFile.ShowDialog(Me)

        If SaveFile.FileName.Length > 0 Then
            Dim item As Object

            ' Creating the writer on an existing path overwrites that file.
            Dim results As New StreamWriter(SaveFile.FileName)
            StatusBar1.Panels(0).Text = "Saving Domain List"


            With ListView4
                ProgressBar4.Maximum = .items.count
                ProgressBar4.Value = 0
                For Each item In .Items
                    results.WriteLine(item.text & "," & item.SubItems(1).text & "," & item.SubItems(2).text & "," & item.SubItems(3).text & "," & item.SubItems(4).text & "," & item.SubItems(5).text & "," & item.SubItems(6).text & "," & item.SubItems(7).text)
                    ProgressBar4.Value = ProgressBar4.Value + 1
                    ' Lets the form repaint the progress bar and status text during a long save,
                    ' which also lets other events run mid-loop.
                    Application.DoEvents()
                Next
            End With

            ' The bar and status are reset before the writer is closed, and closing flushes the
            ' written lines to disk.
            ProgressBar4.Value = 0
            StatusBar1.Panels(0).Text = "Finished"
            results.Close()

        End If
    End Sub

    ''' <summary>
    ''' Saves ListView3 with four columns per row, matching the rows the keyword search adds: name,
    ''' "-", extension and length.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        SaveFile.FileName = ""

        SaveFile.ShowDialog(Me)

        If SaveFile.FileName.Length > 0 Then
            Dim item As Object

            Dim results As New StreamWriter(SaveFile.FileName)
            StatusBar1.Panels(0).Text = "Saving Domain List"


            With ListView3
                ProgressBar3.Maximum = .items.count
                ProgressBar3.Value = 0
                For Each item In .Items
                    results.WriteLine(item.text & "," & item.SubItems(1).text & "," & item.SubItems(2).text & "," & item.SubItems(3).text)
                    ProgressBar3.Value = ProgressBar3.Value + 1
                    Application.DoEvents()
                Next
            End With

            ProgressBar3.Value = 0
            StatusBar1.Panels(0).Text = "Finished"
            results.Close()

        End If
    End Sub

    ''' <summary>
    ''' Saves ListView2 with four columns per row and shows progress on ProgressBar2.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        SaveFile.FileName = ""

        SaveFile.ShowDialog(Me)

        If SaveFile.FileName.Length > 0 Then
            Dim item As Object

            Dim results As New StreamWriter(SaveFile.FileName)
            StatusBar1.Panels(0).Text = "Saving Domain List"


            With ListView2
                ProgressBar2.Maximum = .items.count
                ProgressBar2.Value = 0
                For Each item In .Items
                    results.WriteLine(item.text & "," & item.SubItems(1).text & "," & item.SubItems(2).text & "," & item.SubItems(3).text)
                    ProgressBar2.Value = ProgressBar2.Value + 1
                    Application.DoEvents()
                Next
            End With

            ProgressBar2.Value = 0
            StatusBar1.Panels(0).Text = "Finished"
            results.Close()

        End If


    End Sub

    ''' <summary>
    ''' Saves ListView1 with eight columns per row, the same layout as the ListView4 save.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        SaveFile.FileName = ""

        SaveFile.ShowDialog(Me)

        If SaveFile.FileName.Length > 0 Then
            Dim item As Object
            Dim results As New StreamWriter(SaveFile.FileName)
            StatusBar1.Panels(0).Text = "Saving Domain List"

            With ListView1
                ProgressBar1.Maximum = .items.count
                ProgressBar1.Value = 0
                For Each item In .Items()
                    results.WriteLine(item.text & "," & item.SubItems(1).text & "," & item.SubItems(2).text & "," & item.SubItems(3).text & "," & item.SubItems(4).text & "," & item.SubItems(5).text & "," & item.SubItems(6).text & "," & item.SubItems(7).text)
                    ProgressBar1.Value = ProgressBar1.Value + 1
                    Application.DoEvents()
                Next
            End With
            ProgressBar1.Value = 0
            StatusBar1.Panels(0).Text = "Finished"

            results.Close()

        End If
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click

        ' Switches to the first tab before loading the support page in web1.
        TabControl1.SelectedIndex = 0
        web1.Navigate("http://www.vendor.example/support.php")
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        TabControl1.SelectedIndex = 0
        ' The version and id values are appended to the query string without encoding.
        web1.Navigate("http://www.vendor.example/about.php?version=" + version + "&id=" + id)
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        OpenFile.FileName = ""

        OpenFile.ShowDialog(Me)
        If OpenFile.FileName <> "" Then
            ' The chosen path is stored before loadlist runs, so later reloads through Button23
            ' use the same file.
            listfilepath = OpenFile.FileName

            loadlist()

        End If
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ' Reloads using whatever path listfilepath currently holds.
        loadlist()
    End Sub

    Private Sub MenuItem37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem37.Click
        Dim acc As account = New account
        acc.ShowDialog(Me)
    End Sub

    Private Sub TabPage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.Click

    End Sub

    ''' <summary>
    ''' Posts the keyword and filter settings to the search service and lists each returned name in
    ''' ListView3.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click


        Dim bytRemoteResponse As Byte()
        Dim RemoteResponse As String
        Dim line As String
        Dim lengths As Object
        Dim domaintokens As String()
        Dim counter As Object


        ' Clears old results and disables the button, so a second search can't start while
        ' DoEvents lets the form repaint.
        ListView3.Items.Clear()
        Button27.Text = "Searching..."
        Button27.Enabled = False

        StatusBar1.Panels(0).Text = "Searching..."
        Application.DoEvents()

        Dim WebClient As New WebClient
        Dim query As New NameValueCollection

        query.Add("keyword", TextBox3.Text)
        query.Add("extension", ComboBox6.Text)
        query.Add("length", ComboBox5.Text)
        query.Add("hyphen", CheckBox11.Checked.ToString())
        query.Add("digits", CheckBox10.Checked.ToString())
        ' Sent with the same fixed value on every request.
        query.Add("end", "True")

        Try


            bytRemoteResponse = WebClient.UploadValues("http://www.vendor.example/expsearch.php", "POST", query)

            ' The reply is decoded as ASCII, so any byte above 127 becomes a question mark.
            RemoteResponse = System.Text.Encoding.ASCII.GetString(bytRemoteResponse)

            domaintokens = RemoteResponse.Split(",")


            ' Stops one token before the end, which drops the empty piece after a trailing comma.
            ' For example, "a.com,b.net," splits into three tokens, and only indices 0 and 1 are
            ' listed. If the reply has no trailing comma, its last real name is dropped as well.
            For counter = 0 To domaintokens.Length - 2

                line = domaintokens(counter)
                ' Length without the extension: the name's length minus the length of whatever
                ' getextension returns for it.
                lengths = line.Length - getextension(line).length
                With ListView3.Items.Add(line)
                    .SubItems.Add("-")
                    .SubItems.Add(getextension(line))
                    .SubItems.Add(lengths)
                End With

            Next

        Catch ex As Exception
            ' Any failure while posting, decoding or adding rows lands here, and rows already
            ' added stay in the list.
            MsgBox("The database was unreachable.  Please try again later")
        End Try

        ' Runs whether or not the search succeeded, so the count is refreshed and the button is
        ' always re-enabled.
        Label17.Text = ListView3.Items.Count & " Domains"
        Button27.Text = "Search"
        Button27.Enabled = True
        StatusBar1.Panels(0).Text = "Finished"
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        web1.Navigate("http://www.vendor.example/about.php?version=" + version + "&id=" + id)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim acc As account = New account
        acc.ShowDialog(Me)
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Dim help As howto = New howto
        help.ShowDialog(Me)
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' Copies only the first selected entry's name, and does nothing when no entry is selected.
        If ListView5.SelectedItems.Count > 0 Then
            System.Windows.Forms.Clipboard.SetDataObject(ListView5.SelectedItems(0).Text)
        End If


    End Sub

    Private Sub MenuItem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem38.Click
        If ListView5.SelectedItems.Count > 0 Then
            ' The lookup is called directly on the UI thread, so its result appears in a message
            ' box only after it returns.
            MsgBox(WhoisResolver.Whois(ListView5.SelectedItems(0).Text))
        End If
    End Sub

    Private Sub MenuItem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem39.Click
        If ListView5.SelectedItems.Count > 0 Then
            ' Removes only the first selected row.
            ListView5.Items.RemoveAt(ListView5.SelectedIndices(0))
        End If
    End Sub

    Private Sub MenuItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem40.Click
        ListView5.Items.Clear()
    End Sub

    Private Sub MenuItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem41.Click
        Dim item As System.Windows.Forms.ListViewItem
        ' Copies the first selected ListView1 row into ListView5 as four columns: the name,
        ' ListView1's second column, "0" and "-".
        If ListView1.SelectedItems.Count > 0 Then

            item = ListView5.Items.Add(ListView1.SelectedItems(0).Text)
            item.SubItems.Add(ListView1.SelectedItems(0).SubItems(1).Text)
            item.SubItems.Add("0")
            item.SubItems.Add("-")

        End If
    End Sub
End Class
