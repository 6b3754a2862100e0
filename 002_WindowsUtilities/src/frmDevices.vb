''' <summary>
''' Fills LsvDevice with two device tools when the form loads. A double click starts every selected
''' entry through FormHelper.LaunchExistingApp, and each selection change passes the list to
''' FormHelper.UpdateItemCommands.
''' </summary>
Public Class frmDevices

    Private Sub frmDevices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LsvDevice.BeginUpdate()
        ' Device Manager starts mmc.exe with devmgmt.msc as its argument and the runas verb. Its
        ' icon is Application.StartupPath\Icons\devmgmt.ico, and the entry has no image when that
        ' file is missing.
        FormHelper.AddListItem("mmc.exe", "Device Manager", LsvDevice, ILDevice, "Hardware devices and their drivers", "devmgmt.msc", True, Application.StartupPath & "\Icons\", "devmgmt")
        FormHelper.AddListItem("control.exe", "Devices and Printers", LsvDevice, ILDevice, "Printers and other connected devices", "printers", False, Application.StartupPath & "\Icons\", "printers")
        LsvDevice.EndUpdate()
    End Sub

    Private Sub ThisListView_DoubleClick(sender As Object, e As EventArgs) Handles LsvDevice.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        FormHelper.LaunchExistingApp(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livDevice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LsvDevice.SelectedIndexChanged
        FormHelper.UpdateItemCommands(LsvDevice)
    End Sub
End Class
