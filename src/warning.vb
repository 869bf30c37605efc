Partial Public Class warning

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' frmMain's load shows this form at each start until W reads 1, so ticking the box stops it
    ''' from the next start and clearing it brings it back.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Dim DFT As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\DFT")
            DFT.SetValue("W", 1)
            DFT.Close()
        Else
            Dim DFT As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\DFT")
            DFT.SetValue("W", 0)
            DFT.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closing does not touch the registry, since W already holds the box's last state.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
