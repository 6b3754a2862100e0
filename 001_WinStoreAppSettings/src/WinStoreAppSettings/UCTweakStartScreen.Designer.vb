Namespace WinStoreAppSettings
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCTweakStartScreen
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCTweakStartScreen))
        Me.StartScreenGroup = New System.Windows.Forms.GroupBox
        Me.DesktopBackgroundLabel = New System.Windows.Forms.Label
        Me.DesktopBackgroundSwitch = New DevComponents.DotNetBar.Controls.SwitchButton
        Me.MakeAllAppsDefaultLabel = New System.Windows.Forms.Label
        Me.MakeAllAppsDefaultSwitch = New DevComponents.DotNetBar.Controls.SwitchButton
        Me.LogOffLabel = New System.Windows.Forms.Label
        Me.LogOffSwitch = New DevComponents.DotNetBar.Controls.SwitchButton
        Me.NoChangeStartMenuLabel = New System.Windows.Forms.Label
        Me.NoChangeStartMenuSwitch = New DevComponents.DotNetBar.Controls.SwitchButton
        Me.RowCountComboBox = New System.Windows.Forms.ComboBox
        Me.NoChangingBackgroundLabel = New System.Windows.Forms.Label
        Me.RowCountLabel = New System.Windows.Forms.Label
        Me.NoChangingBackgroundSwitch = New DevComponents.DotNetBar.Controls.SwitchButton
        Me.RowCountSwitch = New DevComponents.DotNetBar.Controls.SwitchButton
        Me.NoChangeStartMenuGroup = New System.Windows.Forms.GroupBox
        Me.RunAsDifferentUserSwitch = New DevComponents.DotNetBar.Controls.SwitchButton
        Me.RunAsDifferentUserLabel = New System.Windows.Forms.Label
        Me.NoUninstallLabel = New System.Windows.Forms.Label
        Me.NoUninstallSwitch = New DevComponents.DotNetBar.Controls.SwitchButton
        Me.OkButton = New DevComponents.DotNetBar.ButtonX
        Me.RestoreButton = New DevComponents.DotNetBar.ButtonX
        Me.BackButton = New DevComponents.DotNetBar.ButtonX
        Me.StartScreenGroup.SuspendLayout()
        Me.NoChangeStartMenuGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'StartScreenGroup
        '
        Me.StartScreenGroup.Controls.Add(Me.DesktopBackgroundLabel)
        Me.StartScreenGroup.Controls.Add(Me.DesktopBackgroundSwitch)
        Me.StartScreenGroup.Controls.Add(Me.MakeAllAppsDefaultLabel)
        Me.StartScreenGroup.Controls.Add(Me.MakeAllAppsDefaultSwitch)
        Me.StartScreenGroup.Controls.Add(Me.LogOffLabel)
        Me.StartScreenGroup.Controls.Add(Me.LogOffSwitch)
        Me.StartScreenGroup.Controls.Add(Me.NoChangeStartMenuLabel)
        Me.StartScreenGroup.Controls.Add(Me.NoChangeStartMenuSwitch)
        Me.StartScreenGroup.Controls.Add(Me.RowCountComboBox)
        Me.StartScreenGroup.Controls.Add(Me.NoChangingBackgroundLabel)
        Me.StartScreenGroup.Controls.Add(Me.RowCountLabel)
        Me.StartScreenGroup.Controls.Add(Me.NoChangingBackgroundSwitch)
        Me.StartScreenGroup.Controls.Add(Me.RowCountSwitch)
        Me.StartScreenGroup.Controls.Add(Me.NoChangeStartMenuGroup)
        Me.StartScreenGroup.Location = New System.Drawing.Point(12, 10)
        Me.StartScreenGroup.Name = "StartScreenGroup"
        Me.StartScreenGroup.Size = New System.Drawing.Size(744, 404)
        Me.StartScreenGroup.TabIndex = 79
        Me.StartScreenGroup.TabStop = False
        Me.StartScreenGroup.Text = "Start Screen"
        '
        'DesktopBackgroundLabel
        '
        Me.DesktopBackgroundLabel.AutoSize = True
        Me.DesktopBackgroundLabel.BackColor = System.Drawing.Color.Transparent
        Me.DesktopBackgroundLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DesktopBackgroundLabel.Location = New System.Drawing.Point(189, 31)
        Me.DesktopBackgroundLabel.Name = "DesktopBackgroundLabel"
        Me.DesktopBackgroundLabel.Size = New System.Drawing.Size(271, 19)
        Me.DesktopBackgroundLabel.TabIndex = 204
        Me.DesktopBackgroundLabel.Text = "Use Desktop Background on start screen"
        '
        'DesktopBackgroundSwitch
        '
        Me.DesktopBackgroundSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DesktopBackgroundSwitch.Location = New System.Drawing.Point(91, 25)
        Me.DesktopBackgroundSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.DesktopBackgroundSwitch.Name = "DesktopBackgroundSwitch"
        Me.DesktopBackgroundSwitch.Size = New System.Drawing.Size(90, 32)
        Me.DesktopBackgroundSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DesktopBackgroundSwitch.TabIndex = 203
        '
        'MakeAllAppsDefaultLabel
        '
        Me.MakeAllAppsDefaultLabel.AutoSize = True
        Me.MakeAllAppsDefaultLabel.BackColor = System.Drawing.Color.Transparent
        Me.MakeAllAppsDefaultLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.MakeAllAppsDefaultLabel.Location = New System.Drawing.Point(189, 73)
        Me.MakeAllAppsDefaultLabel.Name = "MakeAllAppsDefaultLabel"
        Me.MakeAllAppsDefaultLabel.Size = New System.Drawing.Size(298, 19)
        Me.MakeAllAppsDefaultLabel.TabIndex = 202
        Me.MakeAllAppsDefaultLabel.Text = "Hide uninstall option from right click items"
        '
        'MakeAllAppsDefaultSwitch
        '
        Me.MakeAllAppsDefaultSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MakeAllAppsDefaultSwitch.Location = New System.Drawing.Point(91, 67)
        Me.MakeAllAppsDefaultSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MakeAllAppsDefaultSwitch.Name = "MakeAllAppsDefaultSwitch"
        Me.MakeAllAppsDefaultSwitch.Size = New System.Drawing.Size(90, 32)
        Me.MakeAllAppsDefaultSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MakeAllAppsDefaultSwitch.TabIndex = 201
        '
        'LogOffLabel
        '
        Me.LogOffLabel.AutoSize = True
        Me.LogOffLabel.BackColor = System.Drawing.Color.Transparent
        Me.LogOffLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.LogOffLabel.Location = New System.Drawing.Point(189, 199)
        Me.LogOffLabel.Name = "LogOffLabel"
        Me.LogOffLabel.Size = New System.Drawing.Size(280, 19)
        Me.LogOffLabel.TabIndex = 200
        Me.LogOffLabel.Text = "Show on all apps (instead recent only)"
        '
        'LogOffSwitch
        '
        Me.LogOffSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LogOffSwitch.Location = New System.Drawing.Point(91, 193)
        Me.LogOffSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.LogOffSwitch.Name = "LogOffSwitch"
        Me.LogOffSwitch.Size = New System.Drawing.Size(90, 32)
        Me.LogOffSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LogOffSwitch.TabIndex = 199
        '
        'NoChangeStartMenuLabel
        '
        Me.NoChangeStartMenuLabel.AutoSize = True
        Me.NoChangeStartMenuLabel.BackColor = System.Drawing.Color.Transparent
        Me.NoChangeStartMenuLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.NoChangeStartMenuLabel.Location = New System.Drawing.Point(146, 255)
        Me.NoChangeStartMenuLabel.Name = "NoChangeStartMenuLabel"
        Me.NoChangeStartMenuLabel.Size = New System.Drawing.Size(279, 19)
        Me.NoChangeStartMenuLabel.TabIndex = 198
        Me.NoChangeStartMenuLabel.Text = "Remove ""Log off"" from start menu"
        '
        'NoChangeStartMenuSwitch
        '
        Me.NoChangeStartMenuSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.NoChangeStartMenuSwitch.Location = New System.Drawing.Point(44, 250)
        Me.NoChangeStartMenuSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.NoChangeStartMenuSwitch.Name = "NoChangeStartMenuSwitch"
        Me.NoChangeStartMenuSwitch.Size = New System.Drawing.Size(90, 32)
        Me.NoChangeStartMenuSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NoChangeStartMenuSwitch.TabIndex = 197
        '
        'RowCountComboBox
        '
        Me.RowCountComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RowCountComboBox.Enabled = False
        Me.RowCountComboBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RowCountComboBox.FormattingEnabled = True
        Me.RowCountComboBox.Location = New System.Drawing.Point(540, 112)
        Me.RowCountComboBox.Name = "RowCountComboBox"
        Me.RowCountComboBox.Size = New System.Drawing.Size(56, 27)
        Me.RowCountComboBox.TabIndex = 190
        '
        'NoChangingBackgroundLabel
        '
        Me.NoChangingBackgroundLabel.AutoSize = True
        Me.NoChangingBackgroundLabel.BackColor = System.Drawing.Color.Transparent
        Me.NoChangingBackgroundLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.NoChangingBackgroundLabel.Location = New System.Drawing.Point(189, 157)
        Me.NoChangingBackgroundLabel.Name = "NoChangingBackgroundLabel"
        Me.NoChangingBackgroundLabel.Size = New System.Drawing.Size(291, 19)
        Me.NoChangingBackgroundLabel.TabIndex = 73
        Me.NoChangingBackgroundLabel.Text = "Don't change start screen background"
        '
        'RowCountLabel
        '
        Me.RowCountLabel.AutoSize = True
        Me.RowCountLabel.BackColor = System.Drawing.Color.Transparent
        Me.RowCountLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.RowCountLabel.Location = New System.Drawing.Point(189, 115)
        Me.RowCountLabel.Name = "RowCountLabel"
        Me.RowCountLabel.Size = New System.Drawing.Size(344, 19)
        Me.RowCountLabel.TabIndex = 71
        Me.RowCountLabel.Text = "Change number of tile rows on the start screen"
        '
        'NoChangingBackgroundSwitch
        '
        Me.NoChangingBackgroundSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.NoChangingBackgroundSwitch.Location = New System.Drawing.Point(91, 151)
        Me.NoChangingBackgroundSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.NoChangingBackgroundSwitch.Name = "NoChangingBackgroundSwitch"
        Me.NoChangingBackgroundSwitch.Size = New System.Drawing.Size(90, 32)
        Me.NoChangingBackgroundSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NoChangingBackgroundSwitch.TabIndex = 72
        '
        'RowCountSwitch
        '
        Me.RowCountSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RowCountSwitch.Location = New System.Drawing.Point(91, 109)
        Me.RowCountSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.RowCountSwitch.Name = "RowCountSwitch"
        Me.RowCountSwitch.Size = New System.Drawing.Size(90, 32)
        Me.RowCountSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RowCountSwitch.TabIndex = 70
        '
        'NoChangeStartMenuGroup
        '
        Me.NoChangeStartMenuGroup.Controls.Add(Me.RunAsDifferentUserSwitch)
        Me.NoChangeStartMenuGroup.Controls.Add(Me.RunAsDifferentUserLabel)
        Me.NoChangeStartMenuGroup.Controls.Add(Me.NoUninstallLabel)
        Me.NoChangeStartMenuGroup.Controls.Add(Me.NoUninstallSwitch)
        Me.NoChangeStartMenuGroup.Location = New System.Drawing.Point(18, 257)
        Me.NoChangeStartMenuGroup.Name = "NoChangeStartMenuGroup"
        Me.NoChangeStartMenuGroup.Size = New System.Drawing.Size(709, 119)
        Me.NoChangeStartMenuGroup.TabIndex = 196
        Me.NoChangeStartMenuGroup.TabStop = False
        '
        'RunAsDifferentUserSwitch
        '
        Me.RunAsDifferentUserSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RunAsDifferentUserSwitch.Location = New System.Drawing.Point(60, 77)
        Me.RunAsDifferentUserSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.RunAsDifferentUserSwitch.Name = "RunAsDifferentUserSwitch"
        Me.RunAsDifferentUserSwitch.Size = New System.Drawing.Size(90, 32)
        Me.RunAsDifferentUserSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RunAsDifferentUserSwitch.TabIndex = 193
        '
        'RunAsDifferentUserLabel
        '
        Me.RunAsDifferentUserLabel.AutoSize = True
        Me.RunAsDifferentUserLabel.BackColor = System.Drawing.Color.Transparent
        Me.RunAsDifferentUserLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.RunAsDifferentUserLabel.Location = New System.Drawing.Point(158, 83)
        Me.RunAsDifferentUserLabel.Name = "RunAsDifferentUserLabel"
        Me.RunAsDifferentUserLabel.Size = New System.Drawing.Size(339, 19)
        Me.RunAsDifferentUserLabel.TabIndex = 194
        Me.RunAsDifferentUserLabel.Text = "Don't change tile positions on the start screen"
        '
        'NoUninstallLabel
        '
        Me.NoUninstallLabel.AutoSize = True
        Me.NoUninstallLabel.BackColor = System.Drawing.Color.Transparent
        Me.NoUninstallLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.NoUninstallLabel.Location = New System.Drawing.Point(158, 42)
        Me.NoUninstallLabel.Name = "NoUninstallLabel"
        Me.NoUninstallLabel.Size = New System.Drawing.Size(290, 19)
        Me.NoUninstallLabel.TabIndex = 192
        Me.NoUninstallLabel.Text = "Automatically exit Start Screen on Desktop"
        '
        'NoUninstallSwitch
        '
        Me.NoUninstallSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.NoUninstallSwitch.Location = New System.Drawing.Point(60, 37)
        Me.NoUninstallSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.NoUninstallSwitch.Name = "NoUninstallSwitch"
        Me.NoUninstallSwitch.Size = New System.Drawing.Size(90, 32)
        Me.NoUninstallSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NoUninstallSwitch.TabIndex = 191
        '
        'OkButton
        '
        Me.OkButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OkButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.OkButton.Image = CType(resources.GetObject("btxOK.Image"), System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(646, 426)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(109, 34)
        Me.OkButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OkButton.TabIndex = 88
        Me.OkButton.Text = "Apply"
        '
        'RestoreButton
        '
        Me.RestoreButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RestoreButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.RestoreButton.Image = CType(resources.GetObject("btxRestore.Image"), System.Drawing.Image)
        Me.RestoreButton.Location = New System.Drawing.Point(531, 426)
        Me.RestoreButton.Name = "RestoreButton"
        Me.RestoreButton.Size = New System.Drawing.Size(109, 34)
        Me.RestoreButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RestoreButton.TabIndex = 87
        Me.RestoreButton.Text = "Default"
        '
        'BackButton
        '
        Me.BackButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BackButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.BackButton.Image = CType(resources.GetObject("btxBack.Image"), System.Drawing.Image)
        Me.BackButton.Location = New System.Drawing.Point(13, 426)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(109, 34)
        Me.BackButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BackButton.TabIndex = 86
        Me.BackButton.Text = "Back"
        '
        'UCTweakStartScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.RestoreButton)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.StartScreenGroup)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "UCTweakStartScreen"
        Me.Size = New System.Drawing.Size(768, 465)
        Me.StartScreenGroup.ResumeLayout(False)
        Me.StartScreenGroup.PerformLayout()
        Me.NoChangeStartMenuGroup.ResumeLayout(False)
        Me.NoChangeStartMenuGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StartScreenGroup As System.Windows.Forms.GroupBox
    Friend WithEvents RunAsDifferentUserLabel As System.Windows.Forms.Label
    Friend WithEvents RunAsDifferentUserSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents NoUninstallLabel As System.Windows.Forms.Label
    Friend WithEvents NoUninstallSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents RowCountComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NoChangingBackgroundLabel As System.Windows.Forms.Label
    Friend WithEvents RowCountLabel As System.Windows.Forms.Label
    Friend WithEvents NoChangingBackgroundSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents RowCountSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents OkButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RestoreButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BackButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents NoChangeStartMenuLabel As System.Windows.Forms.Label
    Friend WithEvents NoChangeStartMenuSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents NoChangeStartMenuGroup As System.Windows.Forms.GroupBox
    Friend WithEvents LogOffLabel As System.Windows.Forms.Label
    Friend WithEvents LogOffSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents MakeAllAppsDefaultLabel As System.Windows.Forms.Label
    Friend WithEvents MakeAllAppsDefaultSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents DesktopBackgroundLabel As System.Windows.Forms.Label
    Friend WithEvents DesktopBackgroundSwitch As DevComponents.DotNetBar.Controls.SwitchButton
End Class
End Namespace
