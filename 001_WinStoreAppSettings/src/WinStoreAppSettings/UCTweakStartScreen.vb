' Loads a set of settings from a RegistrySettings instance into switches and a row-count combo box
' when the control loads, and writes them back when OK is clicked. Both handlers share the single
' m_Settings instance. After saving, the user is offered an explorer restart. Restore turns the
' switches off and then runs the OK path to save those values.
Imports DevComponents.DotNetBar

Imports App

Namespace WinStoreAppSettings
Public Class UCTweakStartScreen

    ' //
    ' // CLASS VARIABLES
    ' //

    Private m_Settings As RegistrySettings

    ' //
    ' // CLASS INITIALIZATION
    ' //

    Public Sub New()
        m_Settings = New RegistrySettings
        InitializeComponent()
    End Sub

    ' //
    ' // CLASS FUNCTIONS
    ' //

    Private Sub UCTweakStartScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With m_Settings
            DesktopBackgroundSwitch.Value = .DesktopBackground
            MakeAllAppsDefaultSwitch.Value = .MakeAllAppsDefault

            'FillList
            For i = 1 To .GetScreenSizeLevel()
                ' Items are the strings 1 through GetScreenSizeLevel(). A level of 3 gives 1, 2
                ' and 3, and a level below 1 adds none.
                RowCountComboBox.Items.Add(i.ToString)
            Next
            RowCountComboBox.Text = .RowCount

            NoChangingBackgroundSwitch.Value = .NoChangingBackground
            LogOffSwitch.Value = .LogOff
            NoChangeStartMenuSwitch.Value = .NoChangeStartMenu
            RunAsDifferentUserSwitch.Value = .RunAsDifferentUser
            NoUninstallSwitch.Value = .NoUninstall
        End With
    End Sub

    Private Sub RowCountSwitch_ValueChanged(sender As Object, e As EventArgs) Handles RowCountSwitch.ValueChanged
        RowCountComboBox.Enabled = RowCountSwitch.Value
    End Sub

    Private Sub NoChangeStartMenuSwitch_ValueChanged(sender As Object, e As EventArgs) Handles NoChangeStartMenuSwitch.ValueChanged
        ' The group is enabled only while NoChangeStartMenuSwitch is off, and OkButton_Click reads
        ' this Enabled state to decide whether to save the group's switches.
        NoChangeStartMenuGroup.Enabled = Not NoChangeStartMenuSwitch.Value
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        With m_Settings
            .DesktopBackground = DesktopBackgroundSwitch.Value
            .MakeAllAppsDefault = MakeAllAppsDefaultSwitch.Value
            ' The row count is written only when its switch is on and text is present. CInt throws
            ' if the text is not numeric.
            If RowCountSwitch.Value AndAlso RowCountComboBox.Text <> "" Then
                .RowCount = CInt(RowCountComboBox.Text)
            End If
            .NoChangingBackground = NoChangingBackgroundSwitch.Value
            .LogOff = LogOffSwitch.Value
            .NoChangeStartMenu = NoChangeStartMenuSwitch.Value

            ' When the group is disabled, NoUninstall and RunAsDifferentUser keep their stored
            ' values.
            If NoChangeStartMenuGroup.Enabled Then
                .NoUninstall = NoUninstallSwitch.Value
                .RunAsDifferentUser = RunAsDifferentUserSwitch.Value
            End If
        End With

        'Refresh
        Dim buttonReturn As DialogResult

        buttonReturn = MessageBox.Show("In order to see the updated settings, the system must close the explorer task. Do you want to close it now?", "Explorer Closing", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' The settings are already saved, so answering No only skips the restart.
        If buttonReturn = DialogResult.Yes Then
            W8MPCL.RefreshSettings.RestartExplorer()
        End If
    End Sub

    Private Sub RestoreButton_Click(sender As Object, e As EventArgs) Handles RestoreButton.Click
        ' On Yes, the OK handler is called with Nothing arguments, which it ignores. It saves the
        ' switched-off values and shows the explorer prompt.
        If MessageBox.Show("Do you want to reset this tweak to default?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            'Reset GUI to default
            W8MPCL.SetCheckbox.TurnoffAllSwitchButton(Me, False)

            'Save values
            OkButton_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
        ' Back writes nothing to m_Settings.
        TweakController.CancelTweakII()
    End Sub

End Class
End Namespace
