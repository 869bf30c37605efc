Imports System.ComponentModel
Imports Microsoft.Win32

Partial Public Class frmMain
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        progtitle = "ZensaFen"
        version = GetType(frmMain).Assembly.GetName().Version.ToString()
        lvwColumnSorter = New ListViewColumnSorter
        ' register's Button10 stores R and the licence server's answer T; Timer4 stores the demo
        ' minutes left, times 17, as M; the warning's check box stores W.
        Dim DFT As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\DFT")
        If DFT.GetValue("R", "") <> "" And DFT.GetValue("T", "").ToString().StartsWith("001") Then
            id = DFT.GetValue("R")
            Me.Text = progtitle
        Else
            minutes = DFT.GetValue("M", 30 * 17) \ 17
            If minutes = 0 Then
                ' Timer4's last tick ends the demo: the tabs are disabled and demo opens.
                Timer4_Tick(Me, EventArgs.Empty)
            Else
                Me.Text = progtitle & " Demo - " & minutes & " minutes remaining"
                Timer4.Enabled = True
                Dim welcome As New register
                welcome.ShowDialog(Me)
            End If
        End If
        If DFT.GetValue("W", 0) <> 1 Then
            Dim warn As New warning
            warn.ShowDialog(Me)
        End If
        ' The about page checks the licence and the version at each start.
        Button26_Click(Me, EventArgs.Empty)
    End Sub

    ' Under Mono, rows added to a Details list while its tab is hidden are laid over the list's
    ' header when the tab shows again; a layout pass on the shown tab's lists brings it back.
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        For Each list As ListView In TabControl1.SelectedTab.Controls.OfType(Of ListView)()
            list.BeginUpdate()
            list.EndUpdate()
        Next
    End Sub

End Class
