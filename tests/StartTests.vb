''' <summary>
''' Checks that a fresh frmMain starts as the demo and that its list sorts and loads correctly. Both
''' tests drive frmMain through its own handlers, with the registry key Software\DFT and the Seen
''' list as shared state. Seen is cleared before the dialogs are counted.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartsAsTheDemoWithItsDialogs()
        ' With no M value and W at 0, the start looks like a first run, so the title shows 30
        ' minutes and both the registration and warning dialogs open.
        DFT().DeleteValue("M", False)
        DFT().SetValue("W", 0)
        Seen.Clear()
        Using f = Start()
            Assert.Equal("ZensaFen Demo - 30 minutes remaining", f.Text)
            Assert.Equal(6, f.TabControl1.TabPages.Count)
            Assert.True(f.Timer4.Enabled)
            Assert.Equal({"ZensaFen Registration", "Warning"}, Seen)
        End Using
    End Sub

    <Fact>
    Public Sub ColumnClickSortsByNumberThenReversesAndALoadKeepsColumns()
        Dim path = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(path, {"bbb.com,2", "a.net,10", "cc.org,9"})
        Using f = Start()
            f.TabControl1.SelectedTab = f.TabPage2
            Answering(Sub() Click(f, "Button22_Click"), Pick(f.OpenFile, path))
            ' Column 1 holds 2, 10 and 9. A numeric sort gives bbb.com, cc.org, a.net, where a
            ' text sort would put "10" first.
            Click(f, "ListView1_ColumnClick", New ColumnClickEventArgs(1))
            Assert.Equal("bbb.com cc.org a.net", Names(f.ListView1))
            ' A second click on the same column reverses the order.
            Click(f, "ListView1_ColumnClick", New ColumnClickEventArgs(1))
            Assert.Equal("a.net cc.org bbb.com", Names(f.ListView1))
            ' Each row of a load into the sorted list keeps its columns.
            Answering(Sub() Click(f, "Button22_Click"), Pick(f.OpenFile, path))
            Assert.All(f.ListView1.Items.Cast(Of ListViewItem), Sub(i) Assert.Equal(8, i.SubItems.Count))
        End Using
    End Sub

End Class
