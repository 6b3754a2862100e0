''' <summary>
''' Lists three general tools in LsvOther on load and hands double clicks and selection changes to
''' FormHelper.
''' </summary>
Public Class frmOther

    Private Sub frmOther_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LsvOther.BeginUpdate()
        FormHelper.AddListItem("calc.exe", "Calculator", LsvOther, ILOther, "Standard and scientific calculator", "", False, Application.StartupPath & "\Icons\", "calc")
        ' Registry Editor is the only entry in this list that starts with the runas verb.
        FormHelper.AddListItem("regedit.exe", "Registry Editor", LsvOther, ILOther, "Views and edits the registry", "", True, Application.StartupPath & "\Icons\", "regedit")
        FormHelper.AddListItem("cmd.exe", "Command Prompt", LsvOther, ILOther, "Windows command line", "", False, Application.StartupPath & "\Icons\", "cmd")
        LsvOther.EndUpdate()
    End Sub

    Private Sub ThisListView_DoubleClick(sender As Object, e As EventArgs) Handles LsvOther.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        ' Each selected entry is started in turn. A failure shows its message and does not stop
        ' the entries after it.
        FormHelper.LaunchExistingApp(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livOther_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LsvOther.SelectedIndexChanged
        FormHelper.UpdateItemCommands(LsvOther)
    End Sub
End Class
