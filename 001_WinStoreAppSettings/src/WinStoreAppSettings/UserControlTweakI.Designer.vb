Namespace WinStoreAppSettings
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlTweakI
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlTweakI))
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.BackButton = New DevComponents.DotNetBar.ButtonX()
        Me.RestoreButton = New DevComponents.DotNetBar.ButtonX()
        Me.OkButton = New DevComponents.DotNetBar.ButtonX()
        Me.RemoveStoreGroupBox = New System.Windows.Forms.GroupBox()
        Me.RemoveStoreLabel = New System.Windows.Forms.Label()
        Me.RemoveStoreSwitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.WinStoreGroupBox = New System.Windows.Forms.GroupBox()
        Me.FixGroupBox = New System.Windows.Forms.GroupBox()
        Me.FixWinStoreButton = New DevComponents.DotNetBar.ButtonX()
        Me.FixWinStoreLabel = New System.Windows.Forms.Label()
        Me.InstallLocationSwitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.InstallLocationGroupBox = New System.Windows.Forms.GroupBox()
        Me.InstallHintLabel = New System.Windows.Forms.Label()
        Me.InstallLocationLabel = New System.Windows.Forms.Label()
        Me.BrowseButton = New DevComponents.DotNetBar.ButtonX()
        Me.WinStoreInstallPathTextBox = New System.Windows.Forms.TextBox()
        Me.EnableWinStoreOnWtgLabel = New System.Windows.Forms.Label()
        Me.DisableAutoDownloadLabel = New System.Windows.Forms.Label()
        Me.EnableWinStoreOnWtgSwitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.DisableAutoDownloadSwitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.RemoveStoreGroupBox.SuspendLayout()
        Me.WinStoreGroupBox.SuspendLayout()
        Me.FixGroupBox.SuspendLayout()
        Me.InstallLocationGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackButton
        '
        Me.BackButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BackButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BackButton.Image = CType(resources.GetObject("btxBack.Image"), System.Drawing.Image)
        Me.BackButton.Location = New System.Drawing.Point(11, 427)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(109, 34)
        Me.BackButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BackButton.TabIndex = 83
        Me.BackButton.Text = "Back"
        '
        'RestoreButton
        '
        Me.RestoreButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RestoreButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.RestoreButton.Image = CType(resources.GetObject("btxRestore.Image"), System.Drawing.Image)
        Me.RestoreButton.Location = New System.Drawing.Point(531, 427)
        Me.RestoreButton.Name = "RestoreButton"
        Me.RestoreButton.Size = New System.Drawing.Size(109, 34)
        Me.RestoreButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RestoreButton.TabIndex = 84
        Me.RestoreButton.Text = "Restore"
        '
        'OkButton
        '
        Me.OkButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OkButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.OkButton.Image = CType(resources.GetObject("btxOK.Image"), System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(646, 427)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(109, 34)
        Me.OkButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OkButton.TabIndex = 85
        Me.OkButton.Text = "OK"
        '
        'RemoveStoreGroupBox
        '
        Me.RemoveStoreGroupBox.Controls.Add(Me.RemoveStoreLabel)
        Me.RemoveStoreGroupBox.Controls.Add(Me.RemoveStoreSwitch)
        Me.RemoveStoreGroupBox.Controls.Add(Me.WinStoreGroupBox)
        Me.RemoveStoreGroupBox.Location = New System.Drawing.Point(9, -3)
        Me.RemoveStoreGroupBox.Name = "RemoveStoreGroupBox"
        Me.RemoveStoreGroupBox.Size = New System.Drawing.Size(751, 421)
        Me.RemoveStoreGroupBox.TabIndex = 86
        Me.RemoveStoreGroupBox.TabStop = False
        '
        'RemoveStoreLabel
        '
        Me.RemoveStoreLabel.AutoSize = True
        Me.RemoveStoreLabel.BackColor = System.Drawing.Color.Transparent
        Me.RemoveStoreLabel.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.RemoveStoreLabel.Location = New System.Drawing.Point(133, 22)
        Me.RemoveStoreLabel.Name = "RemoveStoreLabel"
        Me.RemoveStoreLabel.Size = New System.Drawing.Size(245, 19)
        Me.RemoveStoreLabel.TabIndex = 79
        Me.RemoveStoreLabel.Text = "Disable store scheduled download"
        '
        'RemoveStoreSwitch
        '
        '
        '
        '
        Me.RemoveStoreSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RemoveStoreSwitch.Location = New System.Drawing.Point(34, 16)
        Me.RemoveStoreSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.RemoveStoreSwitch.Name = "RemoveStoreSwitch"
        Me.RemoveStoreSwitch.Size = New System.Drawing.Size(90, 32)
        Me.RemoveStoreSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RemoveStoreSwitch.TabIndex = 78
        '
        'WinStoreGroupBox
        '
        Me.WinStoreGroupBox.Controls.Add(Me.FixGroupBox)
        Me.WinStoreGroupBox.Controls.Add(Me.InstallLocationSwitch)
        Me.WinStoreGroupBox.Controls.Add(Me.InstallLocationGroupBox)
        Me.WinStoreGroupBox.Controls.Add(Me.EnableWinStoreOnWtgLabel)
        Me.WinStoreGroupBox.Controls.Add(Me.DisableAutoDownloadLabel)
        Me.WinStoreGroupBox.Controls.Add(Me.EnableWinStoreOnWtgSwitch)
        Me.WinStoreGroupBox.Controls.Add(Me.DisableAutoDownloadSwitch)
        Me.WinStoreGroupBox.Location = New System.Drawing.Point(12, 21)
        Me.WinStoreGroupBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WinStoreGroupBox.Name = "WinStoreGroupBox"
        Me.WinStoreGroupBox.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WinStoreGroupBox.Size = New System.Drawing.Size(727, 388)
        Me.WinStoreGroupBox.TabIndex = 80
        Me.WinStoreGroupBox.TabStop = False
        '
        'FixGroupBox
        '
        Me.FixGroupBox.Controls.Add(Me.FixWinStoreButton)
        Me.FixGroupBox.Controls.Add(Me.FixWinStoreLabel)
        Me.FixGroupBox.Location = New System.Drawing.Point(13, 283)
        Me.FixGroupBox.Name = "FixGroupBox"
        Me.FixGroupBox.Size = New System.Drawing.Size(701, 94)
        Me.FixGroupBox.TabIndex = 72
        Me.FixGroupBox.TabStop = False
        Me.FixGroupBox.Text = "FIX"
        '
        'FixWinStoreButton
        '
        Me.FixWinStoreButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.FixWinStoreButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.FixWinStoreButton.Location = New System.Drawing.Point(614, 29)
        Me.FixWinStoreButton.Name = "FixWinStoreButton"
        Me.FixWinStoreButton.Size = New System.Drawing.Size(73, 51)
        Me.FixWinStoreButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.FixWinStoreButton.TabIndex = 7
        Me.FixWinStoreButton.Text = "FIX"
        '
        'FixWinStoreLabel
        '
        Me.FixWinStoreLabel.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FixWinStoreLabel.ForeColor = System.Drawing.Color.DimGray
        Me.FixWinStoreLabel.Location = New System.Drawing.Point(11, 25)
        Me.FixWinStoreLabel.Name = "FixWinStoreLabel"
        Me.FixWinStoreLabel.Size = New System.Drawing.Size(581, 62)
        Me.FixWinStoreLabel.TabIndex = 6
        Me.FixWinStoreLabel.Text = resources.GetString("lblFixWinStore.Text")
        '
        'InstallLocationSwitch
        '
        '
        '
        '
        Me.InstallLocationSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.InstallLocationSwitch.Location = New System.Drawing.Point(40, 122)
        Me.InstallLocationSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.InstallLocationSwitch.Name = "InstallLocationSwitch"
        Me.InstallLocationSwitch.Size = New System.Drawing.Size(90, 32)
        Me.InstallLocationSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.InstallLocationSwitch.TabIndex = 71
        '
        'InstallLocationGroupBox
        '
        Me.InstallLocationGroupBox.Controls.Add(Me.InstallHintLabel)
        Me.InstallLocationGroupBox.Controls.Add(Me.InstallLocationLabel)
        Me.InstallLocationGroupBox.Controls.Add(Me.BrowseButton)
        Me.InstallLocationGroupBox.Controls.Add(Me.WinStoreInstallPathTextBox)
        Me.InstallLocationGroupBox.Enabled = False
        Me.InstallLocationGroupBox.Location = New System.Drawing.Point(13, 129)
        Me.InstallLocationGroupBox.Name = "InstallLocationGroupBox"
        Me.InstallLocationGroupBox.Size = New System.Drawing.Size(701, 145)
        Me.InstallLocationGroupBox.TabIndex = 70
        Me.InstallLocationGroupBox.TabStop = False
        '
        'InstallHintLabel
        '
        Me.InstallHintLabel.AutoSize = True
        Me.InstallHintLabel.Location = New System.Drawing.Point(123, -2)
        Me.InstallHintLabel.Name = "InstallHintLabel"
        Me.InstallHintLabel.Size = New System.Drawing.Size(305, 19)
        Me.InstallHintLabel.TabIndex = 72
        Me.InstallHintLabel.Text = "Disable store auto download of preapred apps"
        '
        'InstallLocationLabel
        '
        Me.InstallLocationLabel.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.InstallLocationLabel.ForeColor = System.Drawing.Color.DimGray
        Me.InstallLocationLabel.Location = New System.Drawing.Point(12, 34)
        Me.InstallLocationLabel.Name = "InstallLocationLabel"
        Me.InstallLocationLabel.Size = New System.Drawing.Size(676, 59)
        Me.InstallLocationLabel.TabIndex = 5
        Me.InstallLocationLabel.Text = resources.GetString("lblInstallLocation.Text")
        '
        'BrowseButton
        '
        Me.BrowseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BrowseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BrowseButton.Location = New System.Drawing.Point(539, 103)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(73, 35)
        Me.BrowseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BrowseButton.TabIndex = 4
        Me.BrowseButton.Text = "Browse"
        '
        'WinStoreInstallPathTextBox
        '
        Me.WinStoreInstallPathTextBox.BackColor = System.Drawing.Color.White
        Me.WinStoreInstallPathTextBox.Location = New System.Drawing.Point(51, 109)
        Me.WinStoreInstallPathTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WinStoreInstallPathTextBox.Name = "WinStoreInstallPathTextBox"
        Me.WinStoreInstallPathTextBox.ReadOnly = True
        Me.WinStoreInstallPathTextBox.Size = New System.Drawing.Size(472, 26)
        Me.WinStoreInstallPathTextBox.TabIndex = 3
        '
        'EnableWinStoreOnWtgLabel
        '
        Me.EnableWinStoreOnWtgLabel.AutoSize = True
        Me.EnableWinStoreOnWtgLabel.BackColor = System.Drawing.Color.Transparent
        Me.EnableWinStoreOnWtgLabel.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.EnableWinStoreOnWtgLabel.Location = New System.Drawing.Point(191, 81)
        Me.EnableWinStoreOnWtgLabel.Name = "EnableWinStoreOnWtgLabel"
        Me.EnableWinStoreOnWtgLabel.Size = New System.Drawing.Size(302, 19)
        Me.EnableWinStoreOnWtgLabel.TabIndex = 69
        Me.EnableWinStoreOnWtgLabel.Text = "Enable Windows Store on Windows To Go"
        '
        'DisableAutoDownloadLabel
        '
        Me.DisableAutoDownloadLabel.AutoSize = True
        Me.DisableAutoDownloadLabel.BackColor = System.Drawing.Color.Transparent
        Me.DisableAutoDownloadLabel.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DisableAutoDownloadLabel.Location = New System.Drawing.Point(189, 41)
        Me.DisableAutoDownloadLabel.Name = "DisableAutoDownloadLabel"
        Me.DisableAutoDownloadLabel.Size = New System.Drawing.Size(375, 19)
        Me.DisableAutoDownloadLabel.TabIndex = 67
        Me.DisableAutoDownloadLabel.Text = "Enable store scheduled download while working online"
        '
        'EnableWinStoreOnWtgSwitch
        '
        '
        '
        '
        Me.EnableWinStoreOnWtgSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EnableWinStoreOnWtgSwitch.Location = New System.Drawing.Point(91, 77)
        Me.EnableWinStoreOnWtgSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.EnableWinStoreOnWtgSwitch.Name = "EnableWinStoreOnWtgSwitch"
        Me.EnableWinStoreOnWtgSwitch.Size = New System.Drawing.Size(90, 32)
        Me.EnableWinStoreOnWtgSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.EnableWinStoreOnWtgSwitch.TabIndex = 68
        '
        'DisableAutoDownloadSwitch
        '
        '
        '
        '
        Me.DisableAutoDownloadSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DisableAutoDownloadSwitch.Location = New System.Drawing.Point(91, 36)
        Me.DisableAutoDownloadSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.DisableAutoDownloadSwitch.Name = "DisableAutoDownloadSwitch"
        Me.DisableAutoDownloadSwitch.Size = New System.Drawing.Size(90, 32)
        Me.DisableAutoDownloadSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DisableAutoDownloadSwitch.TabIndex = 66
        '
        'UserControlTweakI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.RemoveStoreGroupBox)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.RestoreButton)
        Me.Controls.Add(Me.BackButton)
        Me.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "UserControlTweakI"
        Me.Size = New System.Drawing.Size(768, 465)
        Me.RemoveStoreGroupBox.ResumeLayout(False)
        Me.RemoveStoreGroupBox.PerformLayout()
        Me.WinStoreGroupBox.ResumeLayout(False)
        Me.WinStoreGroupBox.PerformLayout()
        Me.FixGroupBox.ResumeLayout(False)
        Me.InstallLocationGroupBox.ResumeLayout(False)
        Me.InstallLocationGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents BackButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RestoreButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OkButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RemoveStoreGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RemoveStoreLabel As System.Windows.Forms.Label
    Friend WithEvents RemoveStoreSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents WinStoreGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents InstallLocationSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents InstallLocationGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents InstallHintLabel As System.Windows.Forms.Label
    Friend WithEvents InstallLocationLabel As System.Windows.Forms.Label
    Friend WithEvents BrowseButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents WinStoreInstallPathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EnableWinStoreOnWtgLabel As System.Windows.Forms.Label
    Friend WithEvents DisableAutoDownloadLabel As System.Windows.Forms.Label
    Friend WithEvents EnableWinStoreOnWtgSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents DisableAutoDownloadSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents FixGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FixWinStoreLabel As System.Windows.Forms.Label
    Friend WithEvents FixWinStoreButton As DevComponents.DotNetBar.ButtonX
End Class
End Namespace
