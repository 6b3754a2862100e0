''' <summary>
''' Lists three file tools in LsvFile on load and hands double clicks and selection changes to
''' FormHelper.
''' </summary>
Public Class frmFile

    Private Sub frmFile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LsvFile.BeginUpdate()
        FormHelper.AddListItem("explorer.exe", "File Explorer", LsvFile, ILFile, "Browses files and folders", "", False, Application.StartupPath & "\Icons\", "explorer")
        FormHelper.AddListItem("notepad.exe", "Notepad", LsvFile, ILFile, "Plain text editor", "", False, Application.StartupPath & "\Icons\", "notepad")
        FormHelper.AddListItem("charmap.exe", "Character Map", LsvFile, ILFile, "Copies special characters", "", False, Application.StartupPath & "\Icons\", "charmap")
        LsvFile.EndUpdate()
    End Sub

    Private Sub ThisListView_DoubleClick(sender As Object, e As EventArgs) Handles LsvFile.DoubleClick
        ' The wait cursor stays up while the entries start. LaunchExistingApp catches each failure
        ' and shows it in a message box, so the default cursor comes back only after any such box
        ' is closed.
        Me.Cursor = Cursors.WaitCursor
        FormHelper.LaunchExistingApp(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livFile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LsvFile.SelectedIndexChanged
        FormHelper.UpdateItemCommands(LsvFile)
    End Sub
End Class
