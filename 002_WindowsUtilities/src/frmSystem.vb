''' <summary>
''' Lists three system tools in lsvSystem on load and hands double clicks and selection changes to
''' FormHelper.
''' </summary>
Public Class frmSystem

    Private Sub frmSystem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lsvSystem.BeginUpdate()
        ' System Configuration is the only entry here with the runas verb. Task Manager and System
        ' Information start with the user's current rights.
        FormHelper.AddListItem("msconfig.exe", "System Configuration", lsvSystem, ILSystem, "Startup options, services and boot settings", "", True, Application.StartupPath & "\Icons\", "msconfig")
        FormHelper.AddListItem("taskmgr.exe", "Task Manager", lsvSystem, ILSystem, "Running programs, processes and performance", "", False, Application.StartupPath & "\Icons\", "taskmgr")
        FormHelper.AddListItem("msinfo32.exe", "System Information", lsvSystem, ILSystem, "Hardware, components and software environment", "", False, Application.StartupPath & "\Icons\", "msinfo32")
        lsvSystem.EndUpdate()
    End Sub

    Private Sub ThisListView_DoubleClick(sender As Object, e As EventArgs) Handles lsvSystem.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        FormHelper.LaunchExistingApp(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livSystem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsvSystem.SelectedIndexChanged
        ' Enables frmMain's launch, shortcut and pin commands and its context menu only while an
        ' item in lsvSystem is selected.
        FormHelper.UpdateItemCommands(lsvSystem)
    End Sub
End Class
