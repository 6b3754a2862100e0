' A user control that copies a settings object's properties onto switches when it loads and copies
' them back when OK is clicked. Two switches each disable a group box while on, and OK saves
' ShowHibernateOption only while its group box is enabled. Restore calls the OK handler after
' resetting, so it saves and prompts the same way.
Namespace WinStoreAppSettings
Public Class UserControlTweakII
    Private settings As App.RegistrySettings

    Sub New()
        ' Load reads from this instance and OK writes back to the same one.
        settings = New App.RegistrySettings()
        InitializeComponent()
    End Sub

    Private Sub UserControlTweakII_Load(sender As Object, e As EventArgs) Handles Me.Load
        With settings
            TurnoffLockScreenSwitch.Value = .TurnoffLockScreen
            DisableChangeLockScreenSwitch.Value = .DisableChangeLockScreen
            NoCloseSwitch.Value = .NoClose
            ShowHibernateOptionSwitch.Value = .ShowHibernateOption

            AssociationActivationModeSwitch.Value = .AssociationActivationMode
            ClearTilesOnExitSwitch.Value = .ClearTilesOnExit
            NoControlPanelSwitch.Value = .NoControlPanel
        End With
    End Sub

    Private Sub TurnoffLockScreenSwitch_ValueChanged(sender As Object, e As EventArgs) Handles TurnoffLockScreenSwitch.ValueChanged
        ' Only the group box is disabled; OK still saves DisableChangeLockScreen whatever its
        ' state.
        LockScreenGroupBox.Enabled = Not TurnoffLockScreenSwitch.Value
    End Sub

    Private Sub NoCloseSwitch_ValueChanged(sender As Object, e As EventArgs) Handles NoCloseSwitch.ValueChanged
        NoCloseGroupBox.Enabled = Not NoCloseSwitch.Value
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        With settings
            .TurnoffLockScreen = TurnoffLockScreenSwitch.Value
            .DisableChangeLockScreen = DisableChangeLockScreenSwitch.Value
            .NoClose = NoCloseSwitch.Value
            ' While NoClose is on, the group box is disabled and the stored ShowHibernateOption is
            ' left unchanged.
            If NoCloseGroupBox.Enabled Then
                .ShowHibernateOption = ShowHibernateOptionSwitch.Value
            End If

            .AssociationActivationMode = AssociationActivationModeSwitch.Value
            .ClearTilesOnExit = ClearTilesOnExitSwitch.Value
            .NoControlPanel = NoControlPanelSwitch.Value
        End With

        ' The settings are already assigned by this point, so answering No keeps them and only
        ' skips the Explorer restart.
        Dim result As DialogResult = MessageBox.Show("These changes will lead your system to restart windows explorer, Click Yes to continue?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If result = DialogResult.Yes Then
            W8MPCL.RefreshSettings.RestartExplorer()
        End If
    End Sub

    Private Sub RestoreButton_Click(sender As Object, e As EventArgs) Handles RestoreButton.Click
        If MessageBox.Show("This option will reset every opion to its defaults. Continue?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            W8MPCL.SetCheckbox.TurnoffAllSwitchButton(Me, False)
            ' Passing Nothing is harmless because OkButton_Click never reads sender or e.
            OkButton_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
        ' Nothing is saved from the switches on this path.
        TweakController.CancelTweakIII()
    End Sub

End Class
End Namespace
