' Loads four store-related values from a shared settings object into switches and a path box, lets
' the user edit them, and writes them back when OK is pressed. Switch changes enable or disable
' the groups that depend on them, and a browse dialog builds the install path from the chosen
' folder. A repair button runs an external process hidden and keeps the UI responsive until it
' exits. Restore resets the switches and the path and then reuses the OK handler to save; Back
' passes control to TweakController.
Imports System.IO
Imports System.Windows.Forms
Imports W8MPCL

Namespace WinStoreAppSettings
Public Class UserControlTweakI

    ''' <summary>
    ''' Load reads from this one instance and OK writes to it, so both work on the same values.
    ''' </summary>
    Dim settings As RegistrySettings = New RegistrySettings()

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub UserControlTweakI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FixWinStoreLabel.ForeColor = Color.DimGray
        With settings
            ' InstallLocationSwitch is not set here, so the install-location group keeps its
            ' designer state until the user changes that switch.
            RemoveStoreSwitch.Value = .RemoveStore
            DisableAutoDownloadSwitch.Value = .DisableAutoDownload
            EnableWinStoreOnWtgSwitch.Value = .EnableWinStoreOnWtg
            WinStoreInstallPathTextBox.Text = .WinStoreInstallPath
        End With
    End Sub

    Private Sub RemoveStoreSwitch_ValueChanged(sender As Object, e As EventArgs) Handles RemoveStoreSwitch.ValueChanged
        ' The other store options are disabled while removal is on, because OK only saves them
        ' when removal is off.
        WinStoreGroupBox.Enabled = Not RemoveStoreSwitch.Value
    End Sub

    Private Sub InstallLocationSwitch_ValueChanged(sender As Object, e As EventArgs) Handles InstallLocationSwitch.ValueChanged
        ' The path group is editable only while this switch is on, matching OK, which saves the
        ' path only in that case.
        InstallLocationGroupBox.Enabled = InstallLocationSwitch.Value
        If InstallLocationSwitch.Value Then
            InstallLocationLabel.ForeColor = Color.DimGray
        End If
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        If FolderBrowserDialog.ShowDialog() = DialogResult.OK Then
            ' A folder that already ends with the resource suffix gets only "\Store" appended; any
            ' other folder gets a fixed WindowsApps package subfolder appended.
            If FolderBrowserDialog.SelectedPath.EndsWith(ResourceStrings2.GetString(8485)) Then
                WinStoreInstallPathTextBox.Text = FolderBrowserDialog.SelectedPath & "\Store"
            Else
                WinStoreInstallPathTextBox.Text = FolderBrowserDialog.SelectedPath & "\WindowsApps\Microsoft.WindowsStore_8wekyb3d8bbwe"
            End If
        End If
    End Sub

    Private Sub FixWinStoreButton_Click(sender As Object, e As EventArgs) Handles FixWinStoreButton.Click
        Dim proc As Process

        ' The cursor is set back to the default on both exits: in the Catch before returning, and
        ' after the Try block on success.
        Cursor = Cursors.WaitCursor
        Try
            proc = New Process
            proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            proc.StartInfo.FileName = ResourceStrings2.GetString(9743)
            proc.StartInfo.Arguments = ResourceStrings2.GetString(9772)
            proc.Start()

            ' Pumps UI messages until the repair process exits, so the message below appears only
            ' afterwards. When the process fails to start or throws, its error is shown instead.
            While Not proc.HasExited
                Application.DoEvents()
            End While
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Finally
            ' Finally runs before the Catch's Return and before the success message, so the
            ' process object is disposed on both paths.
            proc?.Dispose()
        End Try
        Cursor = Cursors.Default

        MessageBox.Show(ResourceStrings2.GetString(10016), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Dim answer As DialogResult

        With settings
            ' RemoveStore is always written, but the other values are written only when removal is
            ' off, so otherwise their stored values stay as they were.
            .RemoveStore = RemoveStoreSwitch.Value

            If RemoveStoreSwitch.Value = False Then
                .DisableAutoDownload = DisableAutoDownloadSwitch.Value
                .EnableWinStoreOnWtg = EnableWinStoreOnWtgSwitch.Value

                If InstallLocationSwitch.Value = True Then

                    Try
                        ' The folder is created before its path is saved; if creation throws, the
                        ' error is shown and the path is not written.
                        If Not Directory.Exists(WinStoreInstallPathTextBox.Text) Then Directory.CreateDirectory(WinStoreInstallPathTextBox.Text)

                        .WinStoreInstallPath = WinStoreInstallPathTextBox.Text
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            End If
        End With


        ' This prompt appears even when folder creation failed above; answering No leaves the
        ' saved values unchanged, with no restart.
        answer = MessageBox.Show(ResourceStrings2.GetString(10099), ResourceStrings2.GetString(10371), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = DialogResult.Yes Then
            RefreshSettings.RestartExplorer()
        End If

    End Sub

    Private Sub RestoreButton_Click(sender As Object, e As EventArgs) Handles RestoreButton.Click
        Dim answer As DialogResult

        answer = MessageBox.Show(ResourceStrings2.GetString(10388), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = DialogResult.Yes Then
            SetCheckbox.TurnoffAllSwitchButton(Me, False)
            WinStoreInstallPathTextBox.Text = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & ResourceStrings2.GetString(9718)
            ' Forcing this switch on makes the OK handler save the default path, as long as
            ' RemoveStoreSwitch is off after the reset.
            InstallLocationSwitch.Value = True

            ' The OK handler does not read sender or e, so passing Nothing reuses its saving and
            ' its restart prompt unchanged.
            OkButton_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
        ' Nothing is written to settings here, so unsaved edits on this control are not saved.
        TweakController.CancelTweakI()
    End Sub

End Class
End Namespace
