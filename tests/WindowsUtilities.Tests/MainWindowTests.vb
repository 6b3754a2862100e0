Imports DevComponents.DotNetBar
Imports WindowsUtilities

''' <summary>
''' Drives frmMain as a user would. The registration check in frmMain_Load always refuses, so the
''' window is shown without its Load: the tests begin behind that check.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Overriding OnLoad with an empty body means the base OnLoad never runs, so the Load event and
    ''' the handler that performs the registration check are never raised; everything else in
    ''' frmMain stays as it is.
    ''' </summary>
    Private Class MainBehindRegistration
        Inherits frmMain

        Protected Overrides Sub OnLoad(e As EventArgs)
        End Sub
    End Class

    ''' <summary>
    ''' xUnit creates a new instance of the test class for each test, so every test gets its own
    ''' window with no category opened and no item selected.
    ''' </summary>
    Private ReadOnly main As New MainBehindRegistration()
    Private ReadOnly desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

    Public Sub New()
        ' Show calls the empty OnLoad above, so the window appears with its controls built but
        ' without the registration check.
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test, which releases that test's window, including after
        ' ExitClosesTheWindow has already closed it.
        main.Dispose()
    End Sub

    Private Function ActiveList() As ListView
        ' Single throws when the active child holds no ListView or more than one, so callers must
        ' open a category first.
        Return main.ActiveMdiChild.Controls.OfType(Of ListView)().Single()
    End Function

    Private Function SelectItem(category As ButtonItem, text As String) As ListViewItem
        ' The category is clicked first so that the item is looked up in that category's list, and
        ' Single fails the test if the text matches no item or more than one.
        category.PerformClick()
        Dim li = ActiveList().Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = text)
        li.Selected = True
        Return li
    End Function

    <Fact>
    Public Sub StartEndsAtTheRegistrationCheck()
        Dim exe = GetType(frmMain).Assembly.Location
        ' Running the built program in its own process goes through the real Load; the test
        ' expects it to exit on its own with code 0 within sixty seconds rather than staying open.
        Using p = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Assert.True(p.WaitForExit(60000))
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub CategoriesShowTheirListsMadeOnceWithTheCheckedButtonFollowing()
        ' Each of the ten category buttons is paired with the child form type it should bring up.
        Dim expected As New Dictionary(Of ButtonItem, Type) From {
            {main.btiSystem, GetType(frmSystem)}, {main.btiDevice, GetType(frmDevices)}, {main.btiSecurity, GetType(frmSecurity)},
            {main.btiDisk, GetType(frmDisk)}, {main.btiFile, GetType(frmFile)}, {main.btiNetwork, GetType(frmNetwork)},
            {main.btiOther, GetType(frmOther)}, {main.btiModernApps, GetType(frmModernApps)},
            {main.btiModernSettings, GetType(frmModernSettings)}, {main.btiSettingsPane, GetType(frmSettingsPane)}}
        Dim made As New Dictionary(Of ButtonItem, Form)
        For Each category In expected.Keys
            category.PerformClick()
            Assert.IsType(expected(category), main.ActiveMdiChild)
            Assert.NotEmpty(ActiveList().Items)
            ' Only the button just clicked may be checked among the panel's buttons, so the check
            ' moves away from the previous category.
            Assert.Equal({category}, main.ItemPanel1.Items.Cast(Of ButtonItem)().Where(Function(b) b.Checked))
            made(category) = main.ActiveMdiChild
        Next

        ' A second visit to System must return the same form object, and the child count must stay
        ' at ten, one per category.
        main.btiSystem.PerformClick()
        Assert.Same(made(main.btiSystem), main.ActiveMdiChild)
        Assert.Equal(expected.Count, main.MdiChildren.Length)
    End Sub

    <Fact>
    Public Sub ControlPanelReportsAFailedStart()
        ' Exactly one message box is expected, and the button stays checked even though the start
        ' failed.
        Dim shown = Dialogs.Answering(DialogResult.OK, Sub() main.btiControlPanel.PerformClick())
        Assert.Single(shown)
        Assert.True(main.btiControlPanel.Checked)
    End Sub

    <Fact>
    Public Sub ViewChangesEveryListAndIsSaved()
        main.btiSystem.PerformClick()
        main.btiViewList.PerformClick()
        Assert.Equal(View.List, ActiveList().View)
        Assert.Equal(View.List, Global.WindowsUtilities.My.MySettings.Default.ltbView)
        ' A category opened after the change picks up List too, so the view is not limited to the
        ' list that was showing.
        main.btiDisk.PerformClick()
        Assert.Equal(View.List, ActiveList().View)
        Assert.True(main.btiViewList.Checked)
        Assert.False(main.btiViewLargeIcon.Checked)

        ' Clicking the checked entry does nothing.
        Global.WindowsUtilities.My.MySettings.Default.ltbView = View.Details
        main.btiViewList.PerformClick()
        ' The setting was written directly just before the click, so any write made by the click
        ' would change Details back to List.
        Assert.Equal(View.Details, Global.WindowsUtilities.My.MySettings.Default.ltbView)

        main.btiViewLargeIcon.PerformClick()
        Assert.Equal(View.LargeIcon, ActiveList().View)
        Assert.Equal(View.LargeIcon, Global.WindowsUtilities.My.MySettings.Default.ltbView)
    End Sub

    <Fact>
    Public Sub ItemCommandsAreEnabledExactlyWhileAnItemIsSelected()
        ' These are the five item commands in the main window; the context menu's items are
        ' checked separately.
        Dim commands = {main.btiCreateToDesktop, main.CBIRunAsAdministrator, main.btiPinToTaskbar, main.btiPinToStartScreen, main.btiLaunch}
        Dim li = SelectItem(main.btiDevice, "Device Manager")
        Assert.All(commands, Sub(c) Assert.True(c.Enabled))
        Assert.All(main.ContextMenuStrip1.Items.Cast(Of ToolStripItem)(), Sub(c) Assert.True(c.Enabled))
        Assert.Same(main.ContextMenuStrip1, ActiveList().ContextMenuStrip)

        ' Another category with nothing selected disables them again.
        main.btiNetwork.PerformClick()
        Assert.All(commands, Sub(c) Assert.False(c.Enabled))
        Assert.All(main.ContextMenuStrip1.Items.Cast(Of ToolStripItem)(), Sub(c) Assert.False(c.Enabled))

        main.btiDevice.PerformClick()
        Assert.All(commands, Sub(c) Assert.True(c.Enabled))
        ' So does System, which is shown with nothing selected.
        main.btiSystem.PerformClick()
        Assert.All(commands, Sub(c) Assert.False(c.Enabled))
        Assert.All(main.ContextMenuStrip1.Items.Cast(Of ToolStripItem)(), Sub(c) Assert.False(c.Enabled))

        main.btiDevice.PerformClick()
        Assert.All(commands, Sub(c) Assert.True(c.Enabled))
        ' Clearing the selection alone, without changing category, disables the commands.
        li.Selected = False
        Assert.All(commands, Sub(c) Assert.False(c.Enabled))
    End Sub

    <Fact>
    Public Sub CreateToDesktopWritesTheItemsShortcut()
        SelectItem(main.btiDevice, "Device Manager")
        ' This turns on the run-as-administrator option, which the shortcut records as
        ' RunAsAdministrator=True.
        main.CBIRunAsAdministrator.PerformClick()
        Dim shown = Dialogs.Answering(DialogResult.OK, Sub() main.btiCreateToDesktop.PerformClick())

        Assert.Equal({"Create shortcut successfully"}, shown)
        ' The shortcut is read as lines of Key=Value text, and each assertion looks for one whole
        ' line.
        Dim lines = File.ReadAllLines(Path.Combine(desktop, "Device Manager.lnk"))
        Assert.Contains("Target=mmc.exe", lines)
        Assert.Contains("Arguments=devmgmt.msc", lines)
        Assert.Contains("IconLocation=mmc.exe", lines)
        Assert.Contains("RunAsAdministrator=True", lines)
    End Sub

    <Fact>
    Public Sub CreateToDesktopFromTheContextMenuUsesTheCustomIcon()
        ' The random folder name keeps icon files from separate runs apart.
        Dim icons = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(icons)
        Using bmp As New Bitmap(16, 16), stream = File.Create(Path.Combine(icons, "mine.ico"))
            Icon.FromHandle(bmp.GetHicon()).Save(stream)
        End Using
        main.btiFile.PerformClick()
        ' The icon folder is passed with a trailing separator plus the name mine, so folder,
        ' separator, mine and .ico together give the same path as Path.Combine(icons, "mine.ico")
        ' checked below.
        FormHelper.AddListItem("notepad.exe", "My Notes", ActiveList(), New ImageList(), "Notes", "a.txt", False, icons & Path.DirectorySeparatorChar, "mine")
        ' Last picks the item that was just added, on the assumption that AddListItem appends it
        ' to the end of the list.
        ActiveList().Items.Cast(Of ListViewItem)().Last().Selected = True

        Dim shown = Dialogs.Answering(DialogResult.OK, Sub() main.tsmiCreateDesktopShortcut.PerformClick())

        Assert.Equal({"Create shortcut successfully"}, shown)
        Dim lines = File.ReadAllLines(Path.Combine(desktop, "My Notes.lnk"))
        Assert.Contains("IconLocation=" & Path.Combine(icons, "mine.ico"), lines)
        Assert.Contains("Arguments=a.txt", lines)
        Assert.Contains("RunAsAdministrator=False", lines)
    End Sub

    <Fact>
    Public Sub CreateToDesktopWithNothingSelectedFails()
        main.btiSystem.PerformClick()
        ' The handler is called directly because, with nothing selected after System is shown, the
        ' button is disabled.
        Assert.Equal({"Create shortcut failed"}, Dialogs.Answering(DialogResult.OK, Sub() main.btiCreateToDesktop_Click(Nothing, Nothing)))
    End Sub

    <Fact>
    Public Sub PinningPinsTheShortcutAndRemovesItFromTheDesktop()
        ' Both pins are expected under this per-user folder, in its TaskBar and StartMenu
        ' subfolders.
        Dim pinned = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft", "Internet Explorer", "Quick Launch", "User Pinned")
        SelectItem(main.btiDisk, "Disk Cleanup")

        Assert.Equal({"Pin to taskbar successfully"}, Dialogs.Answering(DialogResult.OK, Sub() main.btiPinToTaskbar.PerformClick()))
        Assert.Contains("Target=cleanmgr.exe", File.ReadAllLines(Path.Combine(pinned, "TaskBar", "Disk Cleanup.lnk")))
        ' The shortcut made for pinning must not remain on the desktop.
        Assert.False(File.Exists(Path.Combine(desktop, "Disk Cleanup.lnk")))

        Assert.Equal({"Pin to start screen successfully"}, Dialogs.Answering(DialogResult.OK, Sub() main.tsmiPinToStartScreen.PerformClick()))
        Assert.True(File.Exists(Path.Combine(pinned, "StartMenu", "Disk Cleanup.lnk")))
        Assert.False(File.Exists(Path.Combine(desktop, "Disk Cleanup.lnk")))
    End Sub

    <Fact>
    Public Sub LaunchOpensAStoreEntryThroughTheShell()
        Dim log = Path.GetTempFileName()
        ' The variable names the log file, and the assertion below reads whatever the launched
        ' process writes to it.
        Environment.SetEnvironmentVariable("EXPLORER_STANDIN_LOG", log)
        SelectItem(main.btiModernApps, "App 3")

        ' A successful launch shows no message box at all.
        Assert.Empty(Dialogs.Answering(DialogResult.OK, Sub() main.btiLaunch.PerformClick()))
        ' The expected text combines the prefix explorer:, FormHelper.Header and Item, so this
        ' test depends on the value of Header.
        Assert.Equal("explorer: " & FormHelper.Header & "Item", Dialogs.WaitForText(log).Trim())
    End Sub

    <Fact>
    Public Sub LaunchOfAToolThatIsNotHereShowsTheFailure()
        SelectItem(main.btiOther, "Calculator")
        ' Calculator is expected to fail to start in this test setting, and the failure is
        ' reported in one message box.
        Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() main.tsmiLaunch.PerformClick()))

        ' A double-click launches too.
        Dim onDoubleClick = GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' OnDoubleClick is protected, so it is invoked through reflection on the list to raise its
        ' DoubleClick event as a user would.
        Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() onDoubleClick.Invoke(ActiveList(), {EventArgs.Empty})))
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        main.btiExit.PerformClick()
        ' Exit is expected to close the window, and a form that has been closed is disposed.
        Assert.True(main.IsDisposed)
    End Sub
End Class
