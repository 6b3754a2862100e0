''' <summary>
''' Lists two settings entries in LsvModernSettings on load and hands double clicks and selection
''' changes to FormHelper.
''' </summary>
Public Class frmModernSettings

    Private Sub frmModernSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LsvModernSettings.BeginUpdate()
        ' The command begins with FormHelper.Header, so LaunchExistingApp opens this location,
        ' quoted, through explorer.exe. The arguments and Run As Administrator values stored for
        ' it are never read.
        FormHelper.AddListItem(FormHelper.Header & "windows.immersivecontrolpanel_cw5n1h2txyewy!microsoft.windows.immersivecontrolpanel", "PC Settings", LsvModernSettings, ILModernSettings, "Settings app for this PC", "", False, Application.StartupPath & "\Icons\", "pcsettings")
        ' Windows Update starts wuapp.exe with the runas verb.
        FormHelper.AddListItem("wuapp.exe", "Windows Update", LsvModernSettings, ILModernSettings, "Checks for and installs updates", "", True, Application.StartupPath & "\Icons\", "wuapp")
        LsvModernSettings.EndUpdate()
    End Sub

    Private Sub ThisListView_DoubleClick(sender As Object, e As EventArgs) Handles LsvModernSettings.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        FormHelper.LaunchExistingApp(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livModernSettings_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LsvModernSettings.SelectedIndexChanged
        FormHelper.UpdateItemCommands(LsvModernSettings)
    End Sub
End Class
