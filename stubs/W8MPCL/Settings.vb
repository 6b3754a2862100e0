' Stand-in for W8MPCL, the maker's shared library, which can't be had: the registry and settings-screen
' members that the project calls, doing their work on Microsoft.Win32.Registry (Mono keeps a working
' store of its own).
Imports Microsoft.Win32

''' <summary>A DWORD flag: 1 is set, anything else or a missing key or value is not.</summary>
Public Class MyClsBlnREG_DWORD
    Public Shared Function RegIsSeted(hive As RegistryKey, key As String, name As String) As Boolean
        Return MyClsREG_DWORD.GetRegValue(hive, key, name, 0) = 1
    End Function

    Public Shared Sub SetRegValue(hive As RegistryKey, key As String, name As String, value As Boolean)
        MyClsREG_DWORD.SetRegValue(hive, key, name, If(value, 1, 0), 0)
    End Sub
End Class

Public Class MyClsREG_DWORD
    ''' <summary>The DWORD value, or defaultValue when the key or value is missing.</summary>
    Public Shared Function GetRegValue(hive As RegistryKey, key As String, name As String, defaultValue As Integer) As Integer
        Using k = hive.OpenSubKey(key)
            If k Is Nothing Then Return defaultValue
            Return CInt(k.GetValue(name, defaultValue))
        End Using
    End Function

    ''' <summary>Writes value as a DWORD, making the key if missing; the callers' fifth argument is not needed here.</summary>
    Public Shared Sub SetRegValue(hive As RegistryKey, key As String, name As String, value As Integer, fifth As Integer)
        Using k = hive.CreateSubKey(key)
            k.SetValue(name, value, RegistryValueKind.DWord)
        End Using
    End Sub
End Class

Public Class MyClsREG_SZ
    ''' <summary>The string value, or defaultValue when the key or value is missing.</summary>
    Public Shared Function GetRegValue(hive As RegistryKey, key As String, name As String, defaultValue As String) As String
        Using k = hive.OpenSubKey(key)
            If k Is Nothing Then Return defaultValue
            Return CStr(k.GetValue(name, defaultValue))
        End Using
    End Function

    Public Shared Sub SetRegValue(hive As RegistryKey, key As String, name As String, value As String)
        Using k = hive.CreateSubKey(key)
            k.SetValue(name, value, RegistryValueKind.String)
        End Using
    End Sub
End Class

''' <summary>
''' Windows key permissions are not here: the key at a full path (HKEY_LOCAL_MACHINE\... or
''' HKEY_CURRENT_USER\...) only has to open for writing, and there is nothing to restore.
''' </summary>
Public Class RegistryPermission
    Public Shared Function ChangeRegistrKeyPermission(path As String, flag As Boolean) As Boolean
        Dim parts = path.Split(New Char() {"\"c}, 2)
        Dim hive = If(parts(0) = "HKEY_LOCAL_MACHINE", Registry.LocalMachine, If(parts(0) = "HKEY_CURRENT_USER", Registry.CurrentUser, Nothing))
        If hive Is Nothing Then Return False
        Try
            Using k = hive.CreateSubKey(parts(1))
                Return k IsNot Nothing
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Sub RestoreKeyPermission(path As String)
    End Sub
End Class

Public Class SetCheckbox
    ''' <summary>Sets every SwitchButton inside control, at any depth, to value.</summary>
    Public Shared Sub TurnoffAllSwitchButton(control As Control, value As Boolean)
        For Each child As Control In control.Controls
            If TypeOf child Is DevComponents.DotNetBar.Controls.SwitchButton Then
                DirectCast(child, DevComponents.DotNetBar.Controls.SwitchButton).Value = value
            End If
            TurnoffAllSwitchButton(child, value)
        Next
    End Sub
End Class

Public Class RefreshSettings
    ''' <summary>
    ''' Stand-in for restarting the Windows shell: starts the Windows folder's explorer.exe, where
    ''' there is one, and ends no process.
    ''' </summary>
    Public Shared Sub RestartExplorer()
        Dim explorer = Environment.ExpandEnvironmentVariables("%windir%\explorer.exe")
        If File.Exists(explorer) Then Process.Start(explorer)
    End Sub
End Class

Public Class ComboBoxSetting
    ''' <summary>
    ''' Binds the entries to the combo box as a table of Name and GeoID. Each entry is the name, a
    ''' separator and the number, so the number is the entry's trailing digits.
    ''' </summary>
    Public Shared Sub AddDataToComboBox(combo As ComboBox, entries As ArrayList)
        Dim table As New DataTable()
        table.Columns.Add("Name", GetType(String))
        table.Columns.Add("GeoID", GetType(Integer))
        For Each entry As String In entries
            Dim digits = entry.Length - entry.TrimEnd("0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c).Length
            table.Rows.Add(entry.Substring(0, entry.Length - digits).Trim(), CInt(entry.Substring(entry.Length - digits)))
        Next
        combo.DisplayMember = "Name"
        combo.ValueMember = "GeoID"
        combo.DataSource = table
    End Sub
End Class

Public Class PublicEnum
    Public Enum EnumActionType
        Go
    End Enum
End Class
