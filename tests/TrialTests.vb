''' <summary>
''' Checks the demo countdown and expiry, a refused registration number and the warning's opt-out.
''' Each test drives frmMain through its own handlers, with the registry values M, T and W under
''' Software\DFT as shared state. The expiry test saves M first and puts it back afterwards.
''' </summary>
Public Class TrialTests

    <Fact>
    Public Sub TheDemoCountsDownAndExpires()
        Dim before = DFT().GetValue("M")
        ' M holds 17 per remaining minute: 34 shows 2 minutes, and one Timer4 tick takes off 17,
        ' leaving 17 and 1 minute.
        DFT().SetValue("M", 2 * 17)
        Try
            Using f = Start()
                Assert.Equal("ZensaFen Demo - 2 minutes remaining", f.Text)
                Click(f, "Timer4_Tick")
                Assert.Equal("ZensaFen Demo - 1 minutes remaining", f.Text)
                Assert.Equal(17, DFT().GetValue("M"))
                Seen.Clear()
                ' demo's link goes to the browser stand-in; Continue closes it.
                Answering(Sub() Click(f, "Timer4_Tick"),
                          Sub(d)
                              Click(d, "LinkLabel1_LinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                              Click(d, "Button1_Click")
                          End Sub)
                ' The second tick brings M to 0, so the expiry dialog is the only window seen. Tab
                ' pages 2 to 6 and both timers are switched off.
                Assert.Equal({"Demo Expired"}, Seen)
                Assert.Equal(0, DFT().GetValue("M"))
                Assert.False(f.TabPage2.Enabled Or f.TabPage3.Enabled Or f.TabPage4.Enabled Or f.TabPage5.Enabled Or f.TabPage6.Enabled)
                Assert.False(f.Timer4.Enabled Or f.Timer3.Enabled)
            End Using
        Finally
            If before Is Nothing Then DFT().DeleteValue("M", False) Else DFT().SetValue("M", before)
        End Try
    End Sub

    <Fact>
    Public Sub TheLicenceServerRefusesANumber()
        Using f = Start()
            Dim r As New ZensaFen.register()
            r.Show(f)
            Seen.Clear()
            ' A five-digit number and an empty one both get the same refusal, and no T value is
            ' written.
            For Each number In {"12345", ""}
                r.TextBox1.Text = number
                Answering(Sub() Click(r, "Button10_Click"))
            Next
            Assert.Equal(Enumerable.Repeat("ZensaFen: There was an error with your registration number, please try again.", 2), Seen)
            Assert.Null(DFT().GetValue("T"))
            Assert.Equal("ZensaFen Demo - ", f.Text.Substring(0, 16))
            Assert.True(f.TabPage2.Enabled)
            Click(r, "Button1_Click")
            Assert.True(r.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub DontShowThisWarningIsKeptForTheNextStart()
        DFT().SetValue("W", 0)
        Dim tick = Sub(d As Form)
                       ' Only the warning has its checkbox ticked before closing; other dialogs
                       ' are simply closed.
                       If d.Text = "Warning" Then CType(d.Controls.OfType(Of CheckBox)().First(), CheckBox).Checked = True
                       d.Close()
                   End Sub
        Seen.Clear()
        Start(tick).Dispose()
        Assert.Contains("Warning", Seen)
        Assert.Equal(1, DFT().GetValue("W"))
        Seen.Clear()
        ' With W at 1, this second start skips the warning.
        Start().Dispose()
        Assert.DoesNotContain("Warning", Seen)
        Dim w As New ZensaFen.warning()
        w.CheckBox1.Checked = True
        w.CheckBox1.Checked = False
        Assert.Equal(0, DFT().GetValue("W"))
    End Sub

End Class
