''' <summary>
''' Lists two Control Panel pages in LsvSettingsPane on load and hands double clicks and selection
''' changes to FormHelper.
''' </summary>
Public Class frmSettingsPane

    Private Sub frmSettingsPane_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LsvSettingsPane.BeginUpdate()
        FormHelper.AddListItem("control.exe", "Power Options", LsvSettingsPane, ILSettingsPane, "Power plans and buttons", "powercfg.cpl", False, Application.StartupPath & "\Icons\", "powercfg")
        ' "/name Microsoft.Personalization" goes to control.exe as one argument string, unchanged.
        ' Power Options instead passes a .cpl file name.
        FormHelper.AddListItem("control.exe", "Personalization", LsvSettingsPane, ILSettingsPane, "Colours, background and sounds", "/name Microsoft.Personalization", False, Application.StartupPath & "\Icons\", "personalization")
        LsvSettingsPane.EndUpdate()
    End Sub

    Private Sub ThisListView_DoubleClick(sender As Object, e As EventArgs) Handles LsvSettingsPane.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        FormHelper.LaunchExistingApp(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livSettingsPane_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LsvSettingsPane.SelectedIndexChanged
        FormHelper.UpdateItemCommands(LsvSettingsPane)
    End Sub
End Class
