''' <summary>
''' Lists three security tools in LsvSecurity on load and hands double clicks and selection changes
''' to FormHelper.
''' </summary>
Public Class frmSecurity

    Private Sub frmSecurity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LsvSecurity.BeginUpdate()
        ' Both consoles run the same mmc.exe with runas. The .msc name passed as the argument
        ' decides which console opens, for example wf.msc here and secpol.msc below.
        FormHelper.AddListItem("mmc.exe", "Windows Firewall with Advanced Security", LsvSecurity, ILSecurity, "Inbound and outbound firewall rules", "wf.msc", True, Application.StartupPath & "\Icons\", "wf")
        FormHelper.AddListItem("mmc.exe", "Local Security Policy", LsvSecurity, ILSecurity, "Account, audit and security options", "secpol.msc", True, Application.StartupPath & "\Icons\", "secpol")
        ' User Account Control Settings is added with Run As Administrator False, so it gets no
        ' runas verb.
        FormHelper.AddListItem("UserAccountControlSettings.exe", "User Account Control Settings", LsvSecurity, ILSecurity, "When to be notified about changes to the computer", "", False, Application.StartupPath & "\Icons\", "uac")
        LsvSecurity.EndUpdate()
    End Sub

    Private Sub ThisListView_DoubleClick(sender As Object, e As EventArgs) Handles LsvSecurity.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        FormHelper.LaunchExistingApp(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livSecurity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LsvSecurity.SelectedIndexChanged
        FormHelper.UpdateItemCommands(LsvSecurity)
    End Sub
End Class
