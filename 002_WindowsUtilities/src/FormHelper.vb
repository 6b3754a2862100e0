Imports System.IO

''' <summary>
''' Fills the category lists, launches their tools and keeps frmMain's commands in step with the
''' selection.
''' </summary>
Module FormHelper

    ''' <summary>The start of a Store app's shell location; Store entries are Header and their id.</summary>
    Public Const Header As String = "shell:AppsFolder\"

    ''' <summary>
    ''' Adds an item whose subitems are 1 the command, 2 the arguments, 3 Run As Administrator,
    ''' 4 the custom icon file (empty when it does not exist) and 5 the icon index.
    ''' </summary>
    Public Sub AddListItem(ByVal command As String, ByVal text As String, ByVal list As ListView, ByVal imageList As ImageList, ByVal description As String, ByVal arguments As String, ByVal runAsAdministrator As Boolean, ByVal iconFolder As String, ByVal iconName As String)
        Dim iconFile As String = iconFolder & iconName & ".ico"
        Dim li As New ListViewItem(text)

        li.ToolTipText = description
        If File.Exists(iconFile) Then
            imageList.Images.Add(New Icon(iconFile))
            li.ImageIndex = imageList.Images.Count - 1
        Else
            iconFile = ""
        End If
        li.SubItems.AddRange(New String() {command, arguments, runAsAdministrator.ToString, iconFile, "0"})
        list.Items.Add(li)

        Dim main As frmMain = TryCast(list.FindForm().MdiParent, frmMain)
        If main IsNot Nothing Then list.ContextMenuStrip = main.ContextMenuStrip1
    End Sub

    ''' <summary>
    ''' Starts each selected item through the Windows shell; a Store entry opens through explorer.exe
    ''' at its shell location. A start that fails is reported in a message box.
    ''' </summary>
    Public Sub LaunchExistingApp(ByVal list As ListView)
        For Each li As ListViewItem In list.SelectedItems
            Try
                Dim psi As ProcessStartInfo
                If li.SubItems(1).Text.StartsWith(Header) Then
                    psi = New ProcessStartInfo(Environment.ExpandEnvironmentVariables("%windir%\explorer.exe"), """" & li.SubItems(1).Text & """")
                Else
                    psi = New ProcessStartInfo(li.SubItems(1).Text, li.SubItems(2).Text)
                    If CBool(li.SubItems(3).Text) Then psi.Verb = "runas"
                End If
                psi.UseShellExecute = True
                Process.Start(psi)
            Catch ex As Exception
                MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Next
    End Sub

    ''' <summary>Enables frmMain's item commands and context menu exactly while the list has a selected item.</summary>
    Public Sub UpdateItemCommands(ByVal list As ListView)
        Dim main As frmMain = TryCast(list.FindForm().MdiParent, frmMain)
        If main Is Nothing Then Return

        Dim selected As Boolean = list.SelectedItems.Count > 0
        main.btiCreateToDesktop.Enabled = selected
        main.CBIRunAsAdministrator.Enabled = selected
        main.btiPinToTaskbar.Enabled = selected
        main.btiPinToStartScreen.Enabled = selected
        main.btiLaunch.Enabled = selected
        For Each entry As ToolStripItem In main.ContextMenuStrip1.Items
            entry.Enabled = selected
        Next
    End Sub

End Module
