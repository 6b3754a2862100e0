''' <summary>
''' Fills LsvDisk with three disk tools on load, starts the selected entries on a double click and
''' keeps frmMain's item commands in step with the selection.
''' </summary>
Public Class frmDisk

    Private Sub frmDisk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With BeginUpdate and EndUpdate around the adds, the list repaints once after all items
        ' are in.
        LsvDisk.BeginUpdate()
        ' Disk Cleanup has empty arguments and no runas verb, so it starts with the user's current
        ' rights. Disk Management and Optimize Drives both ask for elevation.
        FormHelper.AddListItem("cleanmgr.exe", "Disk Cleanup", LsvDisk, ILDisk, "Frees space by removing unneeded files", "", False, Application.StartupPath & "\Icons\", "cleanmgr")
        FormHelper.AddListItem("mmc.exe", "Disk Management", LsvDisk, ILDisk, "Partitions, volumes and drive letters", "diskmgmt.msc", True, Application.StartupPath & "\Icons\", "diskmgmt")
        FormHelper.AddListItem("dfrgui.exe", "Optimize Drives", LsvDisk, ILDisk, "Analyzes and optimizes drives", "", True, Application.StartupPath & "\Icons\", "dfrgui")
        LsvDisk.EndUpdate()
    End Sub

    Private Sub ThisListView_DoubleClick(sender As Object, e As EventArgs) Handles LsvDisk.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        FormHelper.LaunchExistingApp(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livDisk_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LsvDisk.SelectedIndexChanged
        FormHelper.UpdateItemCommands(LsvDisk)
    End Sub
End Class
