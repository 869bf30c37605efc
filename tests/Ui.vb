Imports System.Collections.Generic
Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' Drives frmMain as a user would: starts it, clicks through its own handlers and answers each
''' modal window that opens (the welcome and warning dialogs, message boxes, file dialogs).
''' </summary>
Module Ui

    ''' <summary>Each modal window answered: its title and, for a message box, its text.</summary>
    Public Seen As New List(Of String)

    Function DFT() As RegistryKey
        Return Registry.LocalMachine.CreateSubKey("Software\DFT")
    End Function

    ''' <summary>Shows a new frmMain; the dialogs that its Load opens are closed, or answered.</summary>
    Function Start(Optional ByVal answer As Action(Of Form) = Nothing) As ZensaFen.frmMain
        Dim f As New ZensaFen.frmMain()
        Answering(Sub() f.Show(), answer)
        Return f
    End Function

    ''' <summary>Calls one of the form's event handlers, as a click on its control does.</summary>
    Sub Click(ByVal form As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        Dim m = form.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        m.Invoke(form, New Object() {form, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Runs act while a timer on this thread hands the topmost modal window to answer, or closes
    ''' it when there is no answer.
    ''' </summary>
    Sub Answering(ByVal act As Action, Optional ByVal answer As Action(Of Form) = Nothing)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                Dim top As Form = Nothing
                For Each d As Form In Application.OpenForms
                    If d.Modal Then top = d
                Next
                If top Is Nothing Then Exit Sub
                Dim text = top.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Seen.Add(top.Text & If(text Is Nothing, "", ": " & text.GetValue(top)))
                If answer Is Nothing Then top.Close() Else answer(top)
            End Sub
        t.Start()
        Try
            act()
        Finally
            t.Dispose()
        End Try
    End Sub

    ''' <summary>An answer to a file dialog: the user picks path.</summary>
    Function Pick(ByVal dialog As FileDialog, ByVal path As String) As Action(Of Form)
        Return Sub(d)
                   dialog.FileName = path
                   d.Close()
               End Sub
    End Function

    ''' <summary>An answer to an InputBox: the user types text and clicks OK.</summary>
    Function Typing(ByVal text As String) As Action(Of Form)
        Return Sub(d)
                   d.Controls.OfType(Of TextBox)().First().Text = text
                   d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
               End Sub
    End Function

    ''' <summary>The names in a list, in its order.</summary>
    Function Names(ByVal list As ListView) As String
        Return String.Join(" ", list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
    End Function

    ''' <summary>Lets the form's events run until done() holds or the time is up.</summary>
    Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 15) As Boolean
        Dim until = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

End Module
