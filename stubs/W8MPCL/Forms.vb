' Stand-in for W8MPCL, the maker's shared library, which can't be had: the window, shortcut and
' host members that the project calls.

Public Class ShowForm
    ''' <summary>Shows child as an MDI child of parent, filling it.</summary>
    Public Shared Sub ShowMDIForm(child As Form, parent As Form)
        child.MdiParent = parent
        child.Dock = DockStyle.Fill
        child.Show()
    End Sub
End Class

Public Class Shortcut
    ''' <summary>
    ''' Windows writes shortcuts through COM, which is not here: this writes the shortcut's fields as
    ''' text to the file at path, making its folder if missing, and returns whether it was written.
    ''' </summary>
    Public Shared Function CreateShortcut(path As String, target As String, arguments As String, iconLocation As String, iconIndex As Integer,
                                          workingDirectory As String, description As String, hotkey As Keys,
                                          windowStyle As ProcessWindowStyle, runAsAdministrator As Boolean) As Boolean
        Try
            Directory.CreateDirectory(IO.Path.GetDirectoryName(path.Replace("\"c, IO.Path.DirectorySeparatorChar)))
            File.WriteAllLines(path, {"[Shortcut]", "Target=" & target, "Arguments=" & arguments,
                                      "IconLocation=" & iconLocation, "IconIndex=" & iconIndex,
                                      "WorkingDirectory=" & workingDirectory, "Description=" & description,
                                      "Hotkey=" & hotkey.ToString(), "WindowStyle=" & windowStyle.ToString(),
                                      "RunAsAdministrator=" & runAsAdministrator})
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class

Public Class PinToTask
    ''' <summary>Stand-in for the Windows shell: copies the shortcut into the user's pinned-taskbar folder.</summary>
    Public Shared Function PinEXEOrEXELNKToTaskbar(path As String) As Boolean
        Return Pin(path, "TaskBar")
    End Function

    ''' <summary>Stand-in for the Windows shell: copies the shortcut into the user's pinned start-screen folder.</summary>
    Public Shared Function PinEXEOrEXELNKToStartScreen(path As String) As Boolean
        Return Pin(path, "StartMenu")
    End Function

    Private Shared Function Pin(path As String, place As String) As Boolean
        If Not File.Exists(path) Then Return False
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
                                     "Microsoft", "Internet Explorer", "Quick Launch", "User Pinned", place)
        Directory.CreateDirectory(folder)
        File.Copy(path, IO.Path.Combine(folder, IO.Path.GetFileName(path.Replace("\"c, IO.Path.DirectorySeparatorChar))), True)
        Return True
    End Function
End Class

''' <summary>Stand-in for the host: this stands in for Windows 8, not 8.1.</summary>
Public Class DetectWindowsVersion
    Public Shared Function WindowsVersionOK() As Boolean
        Return True
    End Function

    Public Shared Function IsWindows8Point1() As Boolean
        Return False
    End Function
End Class

Public Class InstanceRunning
    ''' <summary>True when another process of the same program runs.</summary>
    Public Shared Function InstanceRunning() As Boolean
        Return Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName).Length > 1
    End Function
End Class

Public Class RegisterPWDOK
    ''' <summary>The program's registration (licence) check: this stand-in always refuses.</summary>
    Public Shared Function RegisteredAndPasswordOK(form As Form) As Boolean
        Return False
    End Function
End Class

Public Class DotNetBarColorSchemeType
    ''' <summary>Sets the suite's colour scheme on the style manager.</summary>
    Public Shared Sub SetDotNetBarColorSchemeStyle(styleManager As DevComponents.DotNetBar.StyleManager)
        styleManager.ManagerStyle = DevComponents.DotNetBar.eStyle.Metro
        styleManager.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(Color.White, Color.FromArgb(43, 87, 154))
    End Sub
End Class
