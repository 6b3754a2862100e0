Imports App
Imports Microsoft.Win32
Imports WinStoreAppSettings

''' <summary>Drives the start window and its three settings screens as a user would.</summary>
Public Class SettingsScreensTests
    Implements IDisposable

    ''' <summary>
    ''' Arranges and checks the registry values that the screens read and write.
    ''' </summary>
    Private ReadOnly host As New TweakHost()
    Private ReadOnly settings As New RegistrySettings()

    Public Sub New()
        ' The Store is on, so its screen's groups are enabled, unless a test turns it off.
        settings.RemoveStore = False
        host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
    End Sub

    ''' <summary>
    ''' Clicks a start button and returns the one control of type T the host then holds. Single
    ''' throws if none or several are present, for example if an earlier screen was not removed.
    ''' </summary>
    Private Function Open(Of T As UserControl)(button As Button) As T
        button.PerformClick()
        Return host.Controls.OfType(Of T)().Single()
    End Function

    <Fact>
    Public Sub EachButtonOpensItsScreenAndBackReturnsToTheButtons()
        ' Each pair joins a start button to a function that fetches that screen's Back button. The
        ' cast fails if the button opened a different screen type.
        Dim screens As New List(Of Tuple(Of Button, Func(Of UserControl, Button))) From {
            Tuple.Create(Of Button, Func(Of UserControl, Button))(host.WindowsStoreButton, Function(s) DirectCast(s, UserControlTweakI).BackButton),
            Tuple.Create(Of Button, Func(Of UserControl, Button))(host.StartScreenButton, Function(s) DirectCast(s, UCTweakStartScreen).BackButton),
            Tuple.Create(Of Button, Func(Of UserControl, Button))(host.LockScreenButton, Function(s) DirectCast(s, UserControlTweakII).BackButton),
            Tuple.Create(Of Button, Func(Of UserControl, Button))(host.StoreRegionButton, Function(s) DirectCast(s, UCTWindowsStoreRegion).BackButton)}
        ' The panel must hold exactly these four buttons, in this order.
        Assert.Equal(screens.Select(Function(s) CType(s.Item1, Control)), host.ButtonPanel.Controls.Cast(Of Control)())

        ' While a screen is open the button panel is hidden. Back must dispose the screen, remove
        ' it from the host and show the panel again, so the next Open finds exactly one screen.
        For Each screen In screens
            Dim shown = Open(Of UserControl)(screen.Item1)
            Assert.False(host.ButtonPanel.Visible)
            screen.Item2(shown).PerformClick()
            Assert.True(shown.IsDisposed)
            Assert.Empty(host.Controls.OfType(Of UserControl)())
            Assert.True(host.ButtonPanel.Visible)
        Next
    End Sub

    ''' <summary>
    ''' The switches must mirror the stored values. The install-location switch and its group start
    ''' off and disabled even though a path is stored.
    ''' </summary>
    <Fact>
    Public Sub WindowsStoreScreenShowsTheStoredSettings()
        settings.RemoveStore = False
        settings.DisableAutoDownload = True
        settings.EnableWinStoreOnWtg = True
        settings.WinStoreInstallPath = "/apps/Store"

        Dim screen = Open(Of UserControlTweakI)(host.WindowsStoreButton)

        Assert.False(screen.RemoveStoreSwitch.Value)
        Assert.True(screen.DisableAutoDownloadSwitch.Value)
        Assert.True(screen.EnableWinStoreOnWtgSwitch.Value)
        Assert.Equal("/apps/Store", screen.WinStoreInstallPathTextBox.Text)
        Assert.False(screen.InstallLocationSwitch.Value)
        Assert.False(screen.InstallLocationGroupBox.Enabled)
    End Sub

    <Fact>
    Public Sub WindowsStoreOkWritesTheSettingsAndMakesTheInstallFolder()
        ' A random name under the temp folder that does not exist yet, so Directory.Exists proves
        ' that OK created it.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "WindowsApps")
        settings.DisableAutoDownload = False
        Dim screen = Open(Of UserControlTweakI)(host.WindowsStoreButton)
        screen.DisableAutoDownloadSwitch.Value = True
        screen.EnableWinStoreOnWtgSwitch.Value = False
        screen.InstallLocationSwitch.Value = True
        screen.WinStoreInstallPathTextBox.Text = folder

        ' OK shows exactly one dialog. Answering No leaves the shell alone; the Yes answer is
        ' covered by AnsweringYesToTheExplorerPromptRestartsTheShell.
        Assert.Single(Dialogs.Answering(DialogResult.No, Sub() screen.OkButton.PerformClick()))

        Assert.False(settings.RemoveStore)
        Assert.True(settings.DisableAutoDownload)
        Assert.False(settings.EnableWinStoreOnWtg)
        Assert.True(Directory.Exists(folder))
        Assert.Equal(folder, settings.WinStoreInstallPath)
    End Sub

    ''' <summary>
    ''' Turning RemoveStore on disables the Store group. OK then writes only that flag, so the other
    ''' values keep what was stored before the screen opened.
    ''' </summary>
    <Fact>
    Public Sub WindowsStoreOkWithRemoveStoreOnWritesOnlyThatFlag()
        settings.RemoveStore = False
        settings.DisableAutoDownload = False
        settings.WinStoreInstallPath = "/apps/Store"
        Dim screen = Open(Of UserControlTweakI)(host.WindowsStoreButton)
        screen.DisableAutoDownloadSwitch.Value = True
        screen.InstallLocationSwitch.Value = True
        screen.WinStoreInstallPathTextBox.Text = "/apps/Other"
        screen.RemoveStoreSwitch.Value = True
        Assert.False(screen.WinStoreGroupBox.Enabled)

        Dialogs.Answering(DialogResult.No, Sub() screen.OkButton.PerformClick())

        Assert.True(settings.RemoveStore)
        Assert.False(settings.DisableAutoDownload)
        Assert.Equal("/apps/Store", settings.WinStoreInstallPath)
    End Sub

    <Fact>
    Public Sub AnsweringYesToTheExplorerPromptRestartsTheShell()
        Dim log = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("EXPLORER_STANDIN_LOG", log)
        Dim screen = Open(Of UserControlTweakI)(host.WindowsStoreButton)

        Dialogs.Answering(DialogResult.Yes, Sub() screen.OkButton.PerformClick())

        ' WaitForText waits for the explorer program to write its line, since it runs as a
        ' separate process.
        Assert.StartsWith("explorer:", Dialogs.WaitForText(log))
    End Sub

    <Fact>
    Public Sub WindowsStoreRestoreTurnsAllOffSetsTheDefaultPathAndSaves()
        settings.RemoveStore = True
        settings.EnableWinStoreOnWtg = True
        settings.WinStoreInstallPath = "/apps/Store"
        Dim screen = Open(Of UserControlTweakI)(host.WindowsStoreButton)

        ' Here the default folder, whose name is hidden, cannot be made: its error comes before
        ' the restart prompt, and the stored path stays.
        Assert.Equal(3, Dialogs.Answering(DialogResult.Yes, Sub() screen.RestoreButton.PerformClick()).Count)

        ' The switches are reset and the path box shows Program Files. The flags are saved, but
        ' the stored path keeps its old value.
        Assert.False(screen.RemoveStoreSwitch.Value)
        Assert.False(screen.EnableWinStoreOnWtgSwitch.Value)
        Assert.True(screen.InstallLocationSwitch.Value)
        Assert.False(settings.RemoveStore)
        Assert.False(settings.EnableWinStoreOnWtg)
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), screen.WinStoreInstallPathTextBox.Text)
        Assert.Equal("/apps/Store", settings.WinStoreInstallPath)
    End Sub

    <Fact>
    Public Sub BrowseComposesThePathFromTheChosenFolder()
        Dim screen = Open(Of UserControlTweakI)(host.WindowsStoreButton)
        screen.InstallLocationSwitch.Value = True
        ' The dialog is answered OK, so this preset folder is the one chosen.
        screen.FolderBrowserDialog.SelectedPath = Path.GetTempPath()

        Dialogs.Answering(DialogResult.OK, Sub() screen.BrowseButton.PerformClick())

        ' The folder suffix that decides between the two forms is a hidden string.
        Assert.Equal(Path.GetTempPath() & "\Store", screen.WinStoreInstallPathTextBox.Text)
    End Sub

    <Fact>
    Public Sub FixWindowsStoreReachesItsMessage()
        Dim screen = Open(Of UserControlTweakI)(host.WindowsStoreButton)
        Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() screen.FixWinStoreButton.PerformClick()))
        ' Once the message is closed the cursor must be back to Default, not left as a wait
        ' cursor.
        Assert.Equal(Cursors.Default, screen.Cursor)
    End Sub

    <Fact>
    Public Sub StartScreenShowsTheStoredSettingsAndRowsForTheScreenHeight()
        settings.DesktopBackground = True
        settings.MakeAllAppsDefault = True
        settings.NoChangingBackground = True
        settings.LogOff = False
        settings.RunAsDifferentUser = True
        settings.NoUninstall = False
        settings.RowCount = 2

        Dim screen = Open(Of UCTweakStartScreen)(host.StartScreenButton)

        Assert.True(screen.DesktopBackgroundSwitch.Value)
        Assert.True(screen.MakeAllAppsDefaultSwitch.Value)
        Assert.True(screen.NoChangingBackgroundSwitch.Value)
        Assert.False(screen.LogOffSwitch.Value)
        Assert.True(screen.NoChangeStartMenuSwitch.Value)
        Assert.True(screen.RunAsDifferentUserSwitch.Value)
        Assert.False(screen.NoUninstallSwitch.Value)
        ' The row list runs from "1" to the screen-size level. It shows the stored 2 but is
        ' disabled, because the row switch starts off.
        Assert.Equal(Enumerable.Range(1, settings.GetScreenSizeLevel()).Select(Function(i) i.ToString()), screen.RowCountComboBox.Items.Cast(Of String)())
        Assert.Equal("2", screen.RowCountComboBox.Text)
        Assert.False(screen.RowCountComboBox.Enabled)
    End Sub

    <Fact>
    Public Sub StartScreenOkWritesRowsOnlyWhileSwitchedOnAndTheGroupOnlyWhileEnabled()
        settings.RowCount = 2
        settings.NoUninstall = False
        Dim screen = Open(Of UCTweakStartScreen)(host.StartScreenButton)
        screen.RowCountComboBox.Text = "1"
        screen.NoChangeStartMenuSwitch.Value = True
        screen.MakeAllAppsDefaultSwitch.Value = True
        screen.NoUninstallSwitch.Value = True
        screen.LogOffSwitch.Value = True

        ' With the row switch off, the typed "1" is not written and RowCount stays 2. NoUninstall
        ' stays False while NoChangeStartMenu and MakeAllAppsDefault are on, yet LogOff is still
        ' saved.
        Dialogs.Answering(DialogResult.No, Sub() screen.OkButton.PerformClick())
        Assert.Equal(2, settings.RowCount)
        Assert.False(settings.NoUninstall)
        Assert.True(settings.LogOff)

        ' With the row switch on and both of those switches off, RowCount and NoUninstall are both
        ' written.
        screen.RowCountSwitch.Value = True
        screen.RowCountComboBox.SelectedItem = "1"
        screen.NoChangeStartMenuSwitch.Value = False
        screen.MakeAllAppsDefaultSwitch.Value = False
        Dialogs.Answering(DialogResult.No, Sub() screen.OkButton.PerformClick())
        Assert.Equal(1, settings.RowCount)
        Assert.True(settings.NoUninstall)
    End Sub

    <Fact>
    Public Sub StartScreenRestoreTurnsAllOffAndSaves()
        settings.DesktopBackground = True
        settings.LogOff = True
        settings.NoUninstall = True
        Dim screen = Open(Of UCTweakStartScreen)(host.StartScreenButton)
        screen.NoUninstallSwitch.Value = True

        Dialogs.Answering(DialogResult.Yes, Sub() screen.RestoreButton.PerformClick())

        Assert.False(screen.DesktopBackgroundSwitch.Value)
        Assert.False(settings.DesktopBackground)
        Assert.False(settings.LogOff)
        Assert.False(settings.NoUninstall)
    End Sub

    <Fact>
    Public Sub LockScreenShowsWritesWithTheNoCloseRuleAndRestores()
        settings.TurnoffLockScreen = True
        settings.ShowHibernateOption = False
        settings.NoControlPanel = True
        Dim screen = Open(Of UserControlTweakII)(host.LockScreenButton)
        Assert.True(screen.TurnoffLockScreenSwitch.Value)
        Assert.False(screen.LockScreenGroupBox.Enabled)
        Assert.True(screen.NoControlPanelSwitch.Value)

        screen.NoCloseSwitch.Value = True
        screen.ShowHibernateOptionSwitch.Value = True
        screen.ClearTilesOnExitSwitch.Value = True
        ' While NoClose is on, the hibernate option is not written even though its switch is on.
        ' Turning NoClose off lets it be saved as True.
        Dialogs.Answering(DialogResult.No, Sub() screen.OkButton.PerformClick())
        Assert.True(settings.NoClose)
        Assert.False(settings.ShowHibernateOption)
        Assert.True(settings.ClearTilesOnExit)

        screen.NoCloseSwitch.Value = False
        Dialogs.Answering(DialogResult.No, Sub() screen.OkButton.PerformClick())
        Assert.True(settings.ShowHibernateOption)

        Dialogs.Answering(DialogResult.Yes, Sub() screen.RestoreButton.PerformClick())
        Assert.False(screen.ClearTilesOnExitSwitch.Value)
        Assert.False(settings.TurnoffLockScreen)
        Assert.False(settings.ShowHibernateOption)
        Assert.False(settings.NoControlPanel)
    End Sub

    <Fact>
    Public Sub EverySettingReadsBackWhatItWrote()
        ' Sets every Boolean property of RegistrySettings to True and then to False, reading each
        ' back. The property name is passed as the message, so a failure names the setting.
        For Each flag In GetType(RegistrySettings).GetProperties().Where(Function(p) p.PropertyType Is GetType(Boolean))
            flag.SetValue(settings, True)
            Assert.True(CBool(flag.GetValue(settings)), flag.Name)
            flag.SetValue(settings, False)
            Assert.False(CBool(flag.GetValue(settings)), flag.Name)
        Next
        settings.RowCount = 4
        Assert.Equal(4, settings.RowCount)
        settings.WinStoreInstallPath = "D:\Apps"
        Assert.Equal("D:\Apps", settings.WinStoreInstallPath)
    End Sub

    <Fact>
    Public Sub MissingValuesReadAsTheirDefaults()
        ' With the value gone, RowCount reads 5.
        settings.DeleteRowCount()
        Assert.Equal(5, settings.RowCount)

        ' DeleteSubKeyTree with False does not throw when the key is already missing, so these
        ' lines work whatever state earlier tests left.
        Registry.CurrentUser.DeleteSubKeyTree("Control Panel\Desktop\Winstore 3D Rotation", False)
        Assert.False(settings.DesktopBackground)
        Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", False)
        Assert.False(settings.ClearTilesOnExit)
        Registry.LocalMachine.DeleteSubKeyTree("SYSTEM\CurrentControlSet\Control\Session Manager\Power\ExcludedPowerStates", False)
        Assert.Equal("", settings.WinStoreInstallPath)
    End Sub
End Class

''' <summary>
''' Starts the built app assembly under mono as its own process. WaitForExit returning False after 5
''' seconds means the app stayed up, and Kill then ends it. The quotes keep a path with spaces as a
''' single argument.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub AppStartsWithTheStartWindowAndStaysUp()
        Using p = Process.Start(New ProcessStartInfo("mono", """" & GetType(TweakHost).Assembly.Location & """") With {.UseShellExecute = False})
            Assert.False(p.WaitForExit(5000))
            p.Kill()
        End Using
    End Sub
End Class
