' The main MDI window of a Windows utility launcher. On load it runs version, single-instance and
' registration checks, sets up the colour scheme and the saved view mode, and then opens the
' System category. A click on a category in ItemPanel1 creates that category's child form once and
' reuses it afterwards, pushes the shared SavedView onto its list and refreshes the child's
' selection state. Launch, desktop shortcut and pin actions all read the selected item of a
' ListView on the active MDI child. The pin actions write a desktop shortcut through
' CreateShortcutOnDesktop, pin it, then delete it or restore the user's own file.
Imports DevComponents.DotNetBar

''' <summary>
''' Main frm
''' </summary>
''' <remarks></remarks>
Public Class frmMain

#Region "Member Variables"
    ''' <summary>
    ''' One cached child per category. Each is built and shown on its first click, and later clicks
    ''' only Activate it.
    ''' </summary>
    Dim freSystem As frmSystem
    Dim freDevices As frmDevices
    Dim freOther As frmOther
    Dim freDisk As frmDisk
    Dim freSecurity As frmSecurity
    Dim freNetwork As frmNetwork
    Dim freFile As frmFile
    Dim freModernApps As frmModernApps
    Dim freModernSettings As frmModernSettings
    Dim freSettingsPane As frmSettingsPane
    ''' <summary>
    ''' The view mode given to every child list. It is read from My.Settings.ltbView at load and
    ''' changed only by btiList_Click, which writes both.
    ''' </summary>
    Dim SavedView As View
#End Region

#Region "Main_Frm Load Event"
    ''' <summary>
    ''' Main_Frm Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.Title & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        ' Any failed check reaches End, which stops the application at once, so none of the
        ' remaining Load code runs.
        If W8MPCL.DetectWindowsVersion.WindowsVersionOK Then
            If W8MPCL.InstanceRunning.InstanceRunning Then
                End
            ElseIf Not W8MPCL.RegisterPWDOK.RegisteredAndPasswordOK(Me) Then
                End
            End If
        Else
            End
        End If

        ' The scheme goes onto StyleManager1 before any child form is created.
        W8MPCL.DotNetBarColorSchemeType.SetDotNetBarColorSchemeStyle(StyleManager1)

        '8.1
        If W8MPCL.DetectWindowsVersion.IsWindows8Point1 Then
            ' On 8.1 both the toolbar button and the menu item for Start screen pinning are
            ' hidden, so that handler can only be reached on other versions.
            btiPinToStartScreen.Visible = False
            tsmiPinToStartScreen.Visible = False
        End If

        ' Only List and LargeIcon are mapped to buttons below. Any other stored mode leaves the
        ' view buttons unchanged, but SavedView still carries it to the child lists.
        SavedView = My.Settings.ltbView

        Select Case SavedView
            Case View.List
                ' Raising the button's click marks it checked and stores the mode. If that button
                ' is already checked, btiList_Click does nothing.
                btiList_Click(btiViewList, Nothing)
            Case View.LargeIcon
                btiList_Click(btiViewLargeIcon, Nothing)
        End Select

        ' Opens the System category as the first child, just as if its ItemPanel1 button had been
        ' clicked.
        btiItemPanel1_Click(btiSystem, Nothing)
    End Sub
#End Region

#Region "Menu"

    ''' <summary>
    ''' btiItemPanel1_Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btiItemPanel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemPanel1.ItemClick
        ' ItemClick can deliver items that are not ButtonItems, and those are ignored.
        If TypeOf (sender) Is ButtonItem Then

            Dim bi As ButtonItem = DirectCast(sender, ButtonItem)
            ' Works like radio buttons, leaving only the clicked item checked. Every item in
            ' ItemPanel1 is cast to ButtonItem here, so an item of any other type throws.
            For Each ButtonItem As ButtonItem In ItemPanel1.Items
                If ButtonItem Is bi Then
                    ButtonItem.Checked = True
                Else
                    ButtonItem.Checked = False
                End If
            Next

            ' The wait cursor covers form creation and the refresh and is reset after the branch
            ' chain.
            Me.Cursor = Cursors.WaitCursor
            ' Each branch follows one pattern. It creates and shows the child on first use or
            ' activates the cached one, applies SavedView to its list, then calls the child's
            ' public SelectedIndexChanged handler with Nothing arguments to refresh it.
            If bi Is btiSystem Then
                If freSystem Is Nothing Then
                    freSystem = New frmSystem
                    W8MPCL.ShowForm.ShowMDIForm(freSystem, Me)
                Else
                    freSystem.Activate()
                End If
                ' Applying the view on every visit keeps a reused child in line with a mode chosen
                ' while it was in the background.
                freSystem.lsvSystem.View = SavedView
                freSystem.livSystem_SelectedIndexChanged(Nothing, Nothing)

            ElseIf bi Is btiDevice Then
                If freDevices Is Nothing Then
                    freDevices = New frmDevices
                    W8MPCL.ShowForm.ShowMDIForm(freDevices, Me)
                Else
                    freDevices.Activate()
                End If
                freDevices.LsvDevice.View = SavedView

                freDevices.livDevice_SelectedIndexChanged(Nothing, Nothing)
            ElseIf bi Is btiSecurity Then
                If freSecurity Is Nothing Then
                    freSecurity = New frmSecurity
                    W8MPCL.ShowForm.ShowMDIForm(freSecurity, Me)
                Else
                    freSecurity.Activate()
                End If
                freSecurity.LsvSecurity.View = SavedView

                freSecurity.livSecurity_SelectedIndexChanged(Nothing, Nothing)
            ElseIf bi Is btiDisk Then
                If freDisk Is Nothing Then
                    freDisk = New frmDisk
                    W8MPCL.ShowForm.ShowMDIForm(freDisk, Me)
                Else
                    freDisk.Activate()
                End If
                freDisk.LsvDisk.View = SavedView

                freDisk.livDisk_SelectedIndexChanged(Nothing, Nothing)
            ElseIf bi Is btiFile Then
                If freFile Is Nothing Then
                    freFile = New frmFile
                    W8MPCL.ShowForm.ShowMDIForm(freFile, Me)
                Else
                    freFile.Activate()
                End If
                freFile.LsvFile.View = SavedView

                freFile.livFile_SelectedIndexChanged(Nothing, Nothing)
            ElseIf bi Is btiNetwork Then
                If freNetwork Is Nothing Then
                    freNetwork = New frmNetwork
                    W8MPCL.ShowForm.ShowMDIForm(freNetwork, Me)
                Else
                    freNetwork.Activate()
                End If
                freNetwork.LsvNetwork.View = SavedView

                freNetwork.livNetwork_SelectedIndexChanged(Nothing, Nothing)
            ElseIf bi Is btiOther Then
                If freOther Is Nothing Then
                    freOther = New frmOther
                    W8MPCL.ShowForm.ShowMDIForm(freOther, Me)
                Else
                    freOther.Activate()
                End If
                freOther.LsvOther.View = SavedView

                freOther.livOther_SelectedIndexChanged(Nothing, Nothing)
            ElseIf bi Is btiControlPanel Then
                ' Control Panel gets no child form and runs as an outside process. With a system
                ' directory of C:\Windows\system32 the path is C:\Windows\system32\control.exe.
                ' Any start failure is shown as its message text.
                Try
                    Process.Start(Environment.SystemDirectory + "\control.exe")
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            ElseIf bi Is btiModernApps Then
                If freModernApps Is Nothing Then
                    freModernApps = New frmModernApps
                    W8MPCL.ShowForm.ShowMDIForm(freModernApps, Me)
                Else
                    freModernApps.Activate()
                End If
                freModernApps.livModernApps.View = SavedView

                freModernApps.livModernApps_SelectedIndexChanged(Nothing, Nothing)
            ElseIf bi Is btiModernSettings Then
                If freModernSettings Is Nothing Then
                    freModernSettings = New frmModernSettings
                    W8MPCL.ShowForm.ShowMDIForm(freModernSettings, Me)
                Else
                    freModernSettings.Activate()
                End If
                freModernSettings.LsvModernSettings.View = SavedView

                freModernSettings.livModernSettings_SelectedIndexChanged(Nothing, Nothing)
            ElseIf bi Is btiSettingsPane Then
                If freSettingsPane Is Nothing Then
                    freSettingsPane = New frmSettingsPane
                    W8MPCL.ShowForm.ShowMDIForm(freSettingsPane, Me)
                Else
                    freSettingsPane.Activate()
                End If
                freSettingsPane.LsvSettingsPane.View = SavedView

                freSettingsPane.livSettingsPane_SelectedIndexChanged(Nothing, Nothing)
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

#End Region

#Region "btiCreateToDesktop"
    ''' <summary>
    ''' btiCreateToDesktop_Click click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub btiCreateToDesktop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btiCreateToDesktop.Click, tsmiCreateDesktopShortcut.Click
        ' This requires an active MDI child. With no selected item li stays Nothing and the
        ' shortcut fails. If the child has more than one ListView, the last one wins.
        Dim li As ListViewItem = Nothing

        For Each TmpCtrl As Control In ActiveMdiChild.Controls
            If TypeOf TmpCtrl Is ListView AndAlso DirectCast(TmpCtrl, ListView).SelectedItems.Count > 0 Then
                li = DirectCast(TmpCtrl, ListView).SelectedItems(0)
            End If
        Next

        ' CreateShortcutOnDesktop catches the error from a Nothing item and returns False, so that
        ' case ends in the failure message.
        If CreateShortcutOnDesktop(li) = True Then
            MessageBox.Show("Create shortcut successfully", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Create shortcut failed", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
#End Region

#Region "btiPinToTaskbar and btiPinToStartMenu"
    ''' <summary>
    ''' btiPinToTaskbar_Click click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btiPinToTaskbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btiPinToTaskbar.Click, tsmiPinToTaskbar.Click
        Dim li As ListViewItem = Nothing

        ' ActiveMdiChild must not be Nothing, and every ListView on it must have a selection,
        ' because SelectedItems(0) is read without a count check and throws otherwise.
        For Each TmpCtrl As Control In ActiveMdiChild.Controls
            If TypeOf TmpCtrl Is ListView Then
                li = DirectCast(TmpCtrl, ListView).SelectedItems(0)
            End If
        Next

        ' This path must match the one CreateShortcutOnDesktop builds. For an item "Disk
        ' Cleanup" it is "<Desktop>\Disk Cleanup.lnk". A shortcut the user already has there is
        ' kept and put back after pinning.
        Dim shortcutFile As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\" & li.Text & ".lnk"
        ' The bytes are read before CreateShortcutOnDesktop overwrites this path, so the user's
        ' own shortcut can be written back exactly.
        Dim userShortcut As Byte() = If(System.IO.File.Exists(shortcutFile), System.IO.File.ReadAllBytes(shortcutFile), Nothing)

        If CreateShortcutOnDesktop(li) = True Then
            ' The pin is made from the .lnk just written, so it carries what
            ' CreateShortcutOnDesktop put into that shortcut, including the run-as-administrator
            ' choice.
            If W8MPCL.PinToTask.PinEXEOrEXELNKToTaskbar(shortcutFile) = True Then
                MessageBox.Show("Pin to taskbar successfully", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Pin to taskbar failed", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' The desktop shortcut only carries the pin and is deleted, or the user's own put back,
            ' whether or not pinning succeeded.
            If userShortcut Is Nothing Then System.IO.File.Delete(shortcutFile) Else System.IO.File.WriteAllBytes(shortcutFile, userShortcut)
        End If
    End Sub

    ''' <summary>
    ''' btiPinToStartMenu_Click click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btiPinToStartMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btiPinToStartScreen.Click, tsmiPinToStartScreen.Click
        Dim li As ListViewItem = Nothing

        ' Has the same precondition as the taskbar handler: an active child whose every ListView
        ' has a selected item.
        For Each TmpCtrl As Control In ActiveMdiChild.Controls
            If TypeOf TmpCtrl Is ListView Then
                li = DirectCast(TmpCtrl, ListView).SelectedItems(0)
            End If
        Next

        ' This path must match the one CreateShortcutOnDesktop builds. A shortcut the user already
        ' has there is kept and put back after pinning.
        Dim shortcutFile As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\" & li.Text & ".lnk"
        Dim userShortcut As Byte() = If(System.IO.File.Exists(shortcutFile), System.IO.File.ReadAllBytes(shortcutFile), Nothing)

        If CreateShortcutOnDesktop(li) = True Then
            ' Only the pinning call differs from btiPinToTaskbar_Click. The create, pin and
            ' restore order is the same.
            If W8MPCL.PinToTask.PinEXEOrEXELNKToStartScreen(shortcutFile) = True Then
                MessageBox.Show("Pin to start screen successfully", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Pin to start screen failed", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' The desktop shortcut is deleted, or the user's own put back, whether or not pinning
            ' succeeded.
            If userShortcut Is Nothing Then System.IO.File.Delete(shortcutFile) Else System.IO.File.WriteAllBytes(shortcutFile, userShortcut)
        End If
    End Sub
#End Region

#Region "CreateShortcutOnDesktop"
    ''' <summary>
    ''' CreateShortcutOnDesktop
    ''' </summary>
    ''' <param name="li"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateShortcutOnDesktop(ByVal li As ListViewItem)
        ' Only a CreateShortcut return can set this, so any exception in the Try leaves the result
        ' False.
        Dim Blnresult As Boolean = False

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim shortcutFile As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\" & li.Text & ".lnk"

            ' The item needs at least six sub-items, indices 0 to 5. Fewer throw, and the Catch
            ' below turns that into False. When SubItems(4) is empty, SubItems(1) fills the fourth
            ' argument as well, so the call gets the same text in its second and fourth positions.
            If Not li.SubItems(4).Text = "" Then
                ' The last argument is the run-as-administrator checkbox, read when the shortcut
                ' is made rather than when the item was listed.
                Blnresult = W8MPCL.Shortcut.CreateShortcut(shortcutFile, li.SubItems(1).Text, li.SubItems(2).Text, li.SubItems(4).Text, li.SubItems(5).Text, "", "", Keys.None, ProcessWindowStyle.Normal, CBIRunAsAdministrator.Checked)
            Else
                Blnresult = W8MPCL.Shortcut.CreateShortcut(shortcutFile, li.SubItems(1).Text, li.SubItems(2).Text, li.SubItems(1).Text, li.SubItems(5).Text, "", "", Keys.None, ProcessWindowStyle.Normal, CBIRunAsAdministrator.Checked)
            End If
        Catch ex As Exception

        End Try

        ' The cursor is reset after the Try, so it is restored whether creation succeeded, failed
        ' or threw.
        Me.Cursor = Cursors.Default

        Return Blnresult
    End Function
#End Region

#Region "btiLaunch"
    ''' <summary>
    ''' btiLaunch click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub btiLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btiLaunch.Click, tsmiLaunch.Click
        ' Every ListView on the active child goes to FormHelper.LaunchExistingApp, so a child with
        ' several lists calls it once for each.
        For Each TmpCtrl As Control In ActiveMdiChild.Controls
            If TypeOf TmpCtrl Is ListView Then
                FormHelper.LaunchExistingApp(DirectCast(TmpCtrl, ListView))
            End If
        Next
    End Sub
#End Region

#Region "btiList and btiLargeIcon"

    ''' <summary>
    ''' btiViewLargeIcon_Click and btiViewList_Click click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btiList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btiViewList.Click, btiViewLargeIcon.Click

        Dim itm As ButtonItem

        ' A click on the mode that is already checked does nothing, so the checked category is not
        ' reopened needlessly.
        If DirectCast(sender, ButtonItem).Checked Then
        Else
            ' Clears every sub-item of btiView, not just the two mode buttons, and each of them
            ' must be a ButtonItem.
            For Each Item As ButtonItem In btiView.SubItems
                Item.Checked = False
            Next

            DirectCast(sender, ButtonItem).Checked = True

            ' The mode is chosen by control Name. A renamed button would be checked here without
            ' SavedView or the setting changing.
            Select Case DirectCast(sender, ButtonItem).Name

                Case "btiViewLargeIcon"

                    SavedView = View.LargeIcon
                    ' The stored mode is what frmMain_Load reads back as SavedView on the next
                    ' start.
                    My.Settings.ltbView = View.LargeIcon

                Case "btiViewList"

                    SavedView = View.List
                    My.Settings.ltbView = View.List

            End Select

            ' Re-running the checked category's click reapplies SavedView to that child's list. At
            ' load, before System is opened, this only happens if a category item is already
            ' checked.
            For Each itm In ItemPanel1.Items
                If itm.Checked Then
                    btiItemPanel1_Click(itm, Nothing)
                    Exit Sub
                End If
            Next
        End If
    End Sub
#End Region

#Region "btiExit"

    ''' <summary>
    ''' btiExit Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btiExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btiExit.Click
        ' Closing the MDI parent also closes its child forms.
        Close()
    End Sub
#End Region

End Class
