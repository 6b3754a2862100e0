Imports W8MPCL
Imports Microsoft.Win32
Namespace App
''' <summary>
''' Each Boolean property reads its flag through RegIsSeted and writes it through SetRegValue on the
''' same hive, key and value name. Keep the getter and setter paths identical, or a toggle will not
''' read back what it wrote.
''' </summary>
Public Class RegistrySettings
#Region "!!!All Setting"

#Region "Group"

    Public Property RemoveStore() As Boolean
    'Enable/Disnable standby(Hibernate) in Start menu
    'Windows Registry Editor Version 5.00
    '[-HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Power\HibernateEnabled]
    '[HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Power]
    ''HibernateEnabled'=dword:00000000
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Power", "HibernateEnabled")

        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Power", "HibernateEnabled", value)

        End Set
    End Property

    ''' <summary>
    ''' True only when HiberFileSizePercent reads exactly 2. A missing value gives the default -2,
    ''' so any other number, including one set by hand, reads as False.
    ''' </summary>
    Public Property DisableAutoDownload() As Boolean

        Get
            If MyClsREG_DWORD.GetRegValue _
            (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Power", "HiberFileSizePercent", -2) = 2 Then
                Return True
            Else
                Return False
            End If

        End Get
        Set(ByVal value As Boolean)
            If value Then
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, _
                "SYSTEM\CurrentControlSet\Control\Power", "HiberFileSizePercent", 2, -2)
            Else
                ' Turning off deletes the value rather than writing another number. Any failure,
                ' such as a missing key or denied access, is swallowed and the caller sees no
                ' error.
                Try
                    Using key As RegistryKey = Registry.LocalMachine.OpenSubKey _
                    ("SYSTEM\CurrentControlSet\Control\Power", True)
                        key.DeleteValue("HiberFileSizePercent")
                    End Using
                Catch ex As Exception

                End Try


            End If
        End Set
    End Property
    Public Property EnableWinStoreOnWtg() As Boolean
    'Enable/Disnable standby(Sleep,pause) in Start menu
    'Windows Registry Editor Version 5.00
    '[-HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Power\StandbyEnabled]
    '[HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Power]
    '"StandbyEnabled"=dword:00000000
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Power", "StandbyEnabled")

        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Power", "StandbyEnabled", value)

        End Set
    End Property
    Public Property WinStoreInstallPath() As String
        Get
            ' Returns an empty string when StandbyState is missing.
            Return MyClsREG_SZ.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Power\ExcludedPowerStates", "StandbyState", "")
        End Get
        Set(ByVal value As String)
            ' The value is written only when the permission change succeeds. Otherwise the new
            ' value is dropped without any error.
            If RegistryPermission.ChangeRegistrKeyPermission _
            ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Power\ExcludedPowerStates", False) _
            Then
                MyClsREG_SZ.SetRegValue _
                (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Power\ExcludedPowerStates", _
                "StandbyState", value)
                ' Pending window messages are processed before the permission is put back.
                Application.DoEvents()

                ' This must name the same key path as the permission change above, or the changed
                ' permission stays on the key.
                RegistryPermission.RestoreKeyPermission(("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Power\ExcludedPowerStates"))

            End If
        End Set
    End Property
    Public Property AssociationActivationMode() As Boolean
    'Enable/Disnable AutoLogOn Setting
    'Windows Registry Editor Version 5.00
    '[HKEY_CURRENT_USER\Software\Microsoft\Windows NT\CurrentVersion\Winlogon]
    '"AutoAdminLogon"=dword:00000000
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows NT\CurrentVersion\Winlogon", "AutoAdminLogon")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows NT\CurrentVersion\Winlogon", "AutoAdminLogon", value)
        End Set
    End Property
    Public Property ClearTilesOnExit() As Boolean
    'Windows Registry Editor Version 5.00
    '"PreventAutoRun"=dword:00000000
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "PreventAutoRun")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "PreventAutoRun", value)
        End Set
    End Property
    Public Property NoClose() As Boolean
    'Enable/Disnable EditionPrevent Setting
    'Windows Registry Editor Version 5.00

    '[HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Windows]
    '"DisableRegistryTools"=dword:00000001
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Windows", "DisableRegistryTools")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Windows", "DisableRegistryTools", value)
        End Set
    End Property
    Public Property ShowHibernateOption() As Boolean
    'Enable/Disnable Setting
    'Windows Registry Editor Version 5.00

    '"fDenyTSConnections"=dword:00000001
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "fDenyTSConnections")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "fDenyTSConnections", value)
        End Set
    End Property
    Public Property NoControlPanel() As Boolean
    'Disable change user in Start menu
    'Windows Registry Editor Version 5.00
    '[HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System]
    '"HideFastUserSwitching"=dword:00000001
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\System", "HideFastUserSwitching")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\System", "HideFastUserSwitching", value)
        End Set
    End Property
    ''' <summary>
    ''' Only 219 reads as True. A missing value falls back to 221 and reads as False. The setter
    ''' writes only these two numbers, so they must stay in step with the getter.
    ''' </summary>
    Public Property DesktopBackground() As Boolean

        Get
            ' Here "Winstore 3D Rotation" is a subkey holding Start. In RowCount the
            ' same name is a value directly under Control Panel\Desktop.
            If MyClsREG_DWORD.GetRegValue _
            (Registry.CurrentUser, "Control Panel\Desktop\Winstore 3D Rotation", _
             "Start", 221) = 219 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value Then
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, _
                "Control Panel\Desktop\Winstore 3D Rotation", "Start", 219, -2)
            Else
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, _
                "Control Panel\Desktop\Winstore 3D Rotation", "Start", 221, -2)

            End If
        End Set
    End Property
    Public Property MakeAllAppsDefault() As Boolean
    '[HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System]
    '"EnableCursorSuppression"=dword:00000001
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\System", "EnableCursorSuppression")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\System", "EnableCursorSuppression", value)
        End Set
    End Property
    ''' <summary>
    ''' Returns 5 when the value is missing. Any Integer is written back unchanged.
    ''' </summary>
    Public Property RowCount As Integer
    '[HKEY_CURRENT_USER\Control Panel\Desktop]
        Get
            Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, "Control Panel\Desktop", _
                                              "Winstore 3D Rotation", 5)
        End Get
        Set(ByVal value As Integer)
            MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, "Control Panel\Desktop", _
                                       "Winstore 3D Rotation", value, -2)
        End Set
    End Property
    ''' <summary>
    ''' Maps the primary screen height in pixels to a level from 3 to 6. For example, 1080 gives 6,
    ''' 900 gives 5, 768 gives 4 and 600 gives 3.
    ''' </summary>
    Public Function GetScreenSizeLevel() As Integer
        Const DEF As Integer = 6
        Try
            Dim ScreenSize As Integer = _
                System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
            ' The branches cover every height, so the final return is reached only when reading
            ' the screen throws.
            If ScreenSize > 900 Then
                Return DEF
            ElseIf ScreenSize > 800 AndAlso ScreenSize <= 900 Then
                Return 5

            ElseIf ScreenSize > 700 AndAlso ScreenSize <= 800 Then
                Return 4

            ElseIf ScreenSize <= 700 Then
                Return 3

            End If

        Catch ex As Exception

        End Try
        Return DEF
    End Function

    ''' <summary>
    ''' Removes the value that RowCount reads, so the next read returns its default 5.
    ''' The False argument keeps a missing value from throwing, and other errors, including a
    ''' missing key, are swallowed.
    ''' </summary>
    Public Sub DeleteRowCount()
        Try
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey _
              ("Control Panel\Desktop", True)
                key.DeleteValue("Winstore 3D Rotation", False)
            End Using
        Catch ex As Exception

        End Try
    End Sub
    Public Property NoUninstall() As Boolean
    '[HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer]
    '"NoLowDiskSpaceChecks"=dword:00000001
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLowDiskSpaceChecks")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLowDiskSpaceChecks", value)
        End Set
    End Property
    Public Property RunAsDifferentUser() As Boolean
    '"NoInstrumentation"=dword:00000001
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoInstrumentation")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoInstrumentation", value)
        End Set
    End Property
    Public Property NoChangingBackground() As Boolean
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager", "WallpaperStyle")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager", "WallpaperStyle", value)
        End Set
    End Property
    ''' <summary>
    ''' Uses the same key and value as MakeAllAppsDefault, so changing one changes the other.
    ''' </summary>
    Public Property NoChangeStartMenu() As Boolean
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\System", "EnableCursorSuppression")

        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\System", "EnableCursorSuppression", value)
        End Set
    End Property
    Public Property LogOff() As Boolean
    '"DisableImprovedZoneCheck"=dword:00000001
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, _
                        "SYSTEM\CurrentControlSet\Control\Windows", _
                         "DisableImprovedZoneCheck")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, _
            "SYSTEM\CurrentControlSet\Control\Windows", _
            "DisableImprovedZoneCheck", value)
        End Set
    End Property
    Public Property TurnoffLockScreen() As Boolean
    '[HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager]
    '"ResourceTimeoutCount"=dword:00000048
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, _
                        "SYSTEM\CurrentControlSet\Control\Session Manager", _
                         "ResourceTimeoutCount")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, _
            "SYSTEM\CurrentControlSet\Control\Session Manager", _
            "ResourceTimeoutCount", value)

        End Set
    End Property
    Public Property DisableChangeLockScreen() As Boolean
        Get
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, _
                        "SYSTEM\CurrentControlSet\Control\Session Manager", _
                         "PendingFileRenameOperationsAsyncAllowed")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, _
            "SYSTEM\CurrentControlSet\Control\Session Manager", _
            "PendingFileRenameOperationsAsyncAllowed", value)

        End Set
    End Property

#End Region


#End Region

End Class
End Namespace
