''' <summary>
''' Lists two network tools in LsvNetwork on load and hands double clicks and selection changes to
''' FormHelper.
''' </summary>
Public Class frmNetwork

    Private Sub frmNetwork_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LsvNetwork.BeginUpdate()
        ' control.exe gets ncpa.cpl as its argument and starts without elevation.
        FormHelper.AddListItem("control.exe", "Network Connections", LsvNetwork, ILNetwork, "Network adapters and their settings", "ncpa.cpl", False, Application.StartupPath & "\Icons\", "ncpa")
        FormHelper.AddListItem("mstsc.exe", "Remote Desktop Connection", LsvNetwork, ILNetwork, "Connects to another computer", "", False, Application.StartupPath & "\Icons\", "mstsc")
        LsvNetwork.EndUpdate()
    End Sub

    Private Sub ThisListView_DoubleClick(sender As Object, e As EventArgs) Handles LsvNetwork.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        FormHelper.LaunchExistingApp(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' UpdateItemCommands returns at once unless this form's MDI parent is frmMain.
    ''' </summary>
    Public Sub livNetwork_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LsvNetwork.SelectedIndexChanged
        FormHelper.UpdateItemCommands(LsvNetwork)
    End Sub
End Class
