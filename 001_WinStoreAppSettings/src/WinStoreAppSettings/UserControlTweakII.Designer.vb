Namespace WinStoreAppSettings
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlTweakII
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlTweakII))
        Me.MainGroupBox = New System.Windows.Forms.GroupBox()
        Me.NoCloseLabel = New System.Windows.Forms.Label()
        Me.TurnoffLockScreenLabel = New System.Windows.Forms.Label()
        Me.NoCloseSwitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.TurnoffLockScreenSwitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.LockScreenGroupBox = New System.Windows.Forms.GroupBox()
        Me.DisableChangeLockScreenLabel = New System.Windows.Forms.Label()
        Me.DisableChangeLockScreenSwitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.NoControlPanelLabel = New System.Windows.Forms.Label()
        Me.NoControlPanelSwitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.ClearTilesOnExitLabel = New System.Windows.Forms.Label()
        Me.ClearTilesOnExitSwitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.AssociationActivationModeLabel = New System.Windows.Forms.Label()
        Me.AssociationActivationModeSwitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.NoCloseGroupBox = New System.Windows.Forms.GroupBox()
        Me.ShowHibernateOptionSwitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.ShowHibernateOptionLabel = New System.Windows.Forms.Label()
        Me.OkButton = New DevComponents.DotNetBar.ButtonX()
        Me.RestoreButton = New DevComponents.DotNetBar.ButtonX()
        Me.BackButton = New DevComponents.DotNetBar.ButtonX()
        Me.MainGroupBox.SuspendLayout()
        Me.LockScreenGroupBox.SuspendLayout()
        Me.NoCloseGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.NoCloseLabel)
        Me.MainGroupBox.Controls.Add(Me.TurnoffLockScreenLabel)
        Me.MainGroupBox.Controls.Add(Me.NoCloseSwitch)
        Me.MainGroupBox.Controls.Add(Me.TurnoffLockScreenSwitch)
        Me.MainGroupBox.Controls.Add(Me.LockScreenGroupBox)
        Me.MainGroupBox.Controls.Add(Me.NoControlPanelLabel)
        Me.MainGroupBox.Controls.Add(Me.NoControlPanelSwitch)
        Me.MainGroupBox.Controls.Add(Me.ClearTilesOnExitLabel)
        Me.MainGroupBox.Controls.Add(Me.ClearTilesOnExitSwitch)
        Me.MainGroupBox.Controls.Add(Me.AssociationActivationModeLabel)
        Me.MainGroupBox.Controls.Add(Me.AssociationActivationModeSwitch)
        Me.MainGroupBox.Controls.Add(Me.NoCloseGroupBox)
        Me.MainGroupBox.Location = New System.Drawing.Point(14, 3)
        Me.MainGroupBox.Name = "MainGroupBox"
        Me.MainGroupBox.Size = New System.Drawing.Size(741, 415)
        Me.MainGroupBox.TabIndex = 90
        Me.MainGroupBox.TabStop = False
        '
        'NoCloseLabel
        '
        Me.NoCloseLabel.AutoSize = True
        Me.NoCloseLabel.BackColor = System.Drawing.Color.Transparent
        Me.NoCloseLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.NoCloseLabel.Location = New System.Drawing.Point(146, 123)
        Me.NoCloseLabel.Name = "NoCloseLabel"
        Me.NoCloseLabel.Size = New System.Drawing.Size(493, 19)
        Me.NoCloseLabel.TabIndex = 94
        Me.NoCloseLabel.Text = "Allow to exit Start screen in Desktop mode"
        '
        'TurnoffLockScreenLabel
        '
        Me.TurnoffLockScreenLabel.AutoSize = True
        Me.TurnoffLockScreenLabel.BackColor = System.Drawing.Color.Transparent
        Me.TurnoffLockScreenLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.TurnoffLockScreenLabel.Location = New System.Drawing.Point(138, 23)
        Me.TurnoffLockScreenLabel.Name = "TurnoffLockScreenLabel"
        Me.TurnoffLockScreenLabel.Size = New System.Drawing.Size(211, 19)
        Me.TurnoffLockScreenLabel.TabIndex = 90
        Me.TurnoffLockScreenLabel.Text = "Start screen display options"
        '
        'NoCloseSwitch
        '
        Me.NoCloseSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.NoCloseSwitch.Location = New System.Drawing.Point(38, 119)
        Me.NoCloseSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.NoCloseSwitch.Name = "NoCloseSwitch"
        Me.NoCloseSwitch.Size = New System.Drawing.Size(90, 32)
        Me.NoCloseSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.NoCloseSwitch.TabIndex = 93
        '
        'TurnoffLockScreenSwitch
        '
        Me.TurnoffLockScreenSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TurnoffLockScreenSwitch.Location = New System.Drawing.Point(38, 18)
        Me.TurnoffLockScreenSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TurnoffLockScreenSwitch.Name = "TurnoffLockScreenSwitch"
        Me.TurnoffLockScreenSwitch.Size = New System.Drawing.Size(90, 32)
        Me.TurnoffLockScreenSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.TurnoffLockScreenSwitch.TabIndex = 89
        '
        'LockScreenGroupBox
        '
        Me.LockScreenGroupBox.Controls.Add(Me.DisableChangeLockScreenLabel)
        Me.LockScreenGroupBox.Controls.Add(Me.DisableChangeLockScreenSwitch)
        Me.LockScreenGroupBox.Location = New System.Drawing.Point(15, 23)
        Me.LockScreenGroupBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LockScreenGroupBox.Name = "LockScreenGroupBox"
        Me.LockScreenGroupBox.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LockScreenGroupBox.Size = New System.Drawing.Size(710, 81)
        Me.LockScreenGroupBox.TabIndex = 91
        Me.LockScreenGroupBox.TabStop = False
        '
        'DisableChangeLockScreenLabel
        '
        Me.DisableChangeLockScreenLabel.AutoSize = True
        Me.DisableChangeLockScreenLabel.BackColor = System.Drawing.Color.Transparent
        Me.DisableChangeLockScreenLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DisableChangeLockScreenLabel.Location = New System.Drawing.Point(177, 44)
        Me.DisableChangeLockScreenLabel.Name = "DisableChangeLockScreenLabel"
        Me.DisableChangeLockScreenLabel.Size = New System.Drawing.Size(307, 19)
        Me.DisableChangeLockScreenLabel.TabIndex = 67
        Me.DisableChangeLockScreenLabel.Text = "User can change lock screen image"
        '
        'DisableChangeLockScreenSwitch
        '
        Me.DisableChangeLockScreenSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DisableChangeLockScreenSwitch.Location = New System.Drawing.Point(75, 38)
        Me.DisableChangeLockScreenSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.DisableChangeLockScreenSwitch.Name = "DisableChangeLockScreenSwitch"
        Me.DisableChangeLockScreenSwitch.Size = New System.Drawing.Size(90, 32)
        Me.DisableChangeLockScreenSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.DisableChangeLockScreenSwitch.TabIndex = 66
        '
        'NoControlPanelLabel
        '
        Me.NoControlPanelLabel.AutoSize = True
        Me.NoControlPanelLabel.BackColor = System.Drawing.Color.Transparent
        Me.NoControlPanelLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.NoControlPanelLabel.Location = New System.Drawing.Point(138, 317)
        Me.NoControlPanelLabel.Name = "NoControlPanelLabel"
        Me.NoControlPanelLabel.Size = New System.Drawing.Size(305, 19)
        Me.NoControlPanelLabel.TabIndex = 88
        Me.NoControlPanelLabel.Text = "Turn off lock screen and lock screen wallpapers"
        '
        'NoControlPanelSwitch
        '
        Me.NoControlPanelSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.NoControlPanelSwitch.Location = New System.Drawing.Point(38, 313)
        Me.NoControlPanelSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.NoControlPanelSwitch.Name = "NoControlPanelSwitch"
        Me.NoControlPanelSwitch.Size = New System.Drawing.Size(90, 32)
        Me.NoControlPanelSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.NoControlPanelSwitch.TabIndex = 87
        '
        'ClearTilesOnExitLabel
        '
        Me.ClearTilesOnExitLabel.AutoSize = True
        Me.ClearTilesOnExitLabel.BackColor = System.Drawing.Color.Transparent
        Me.ClearTilesOnExitLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ClearTilesOnExitLabel.Location = New System.Drawing.Point(138, 271)
        Me.ClearTilesOnExitLabel.Name = "ClearTilesOnExitLabel"
        Me.ClearTilesOnExitLabel.Size = New System.Drawing.Size(225, 19)
        Me.ClearTilesOnExitLabel.TabIndex = 84
        Me.ClearTilesOnExitLabel.Text = "Disable control panel settings"
        '
        'ClearTilesOnExitSwitch
        '
        Me.ClearTilesOnExitSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ClearTilesOnExitSwitch.Location = New System.Drawing.Point(38, 267)
        Me.ClearTilesOnExitSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ClearTilesOnExitSwitch.Name = "ClearTilesOnExitSwitch"
        Me.ClearTilesOnExitSwitch.Size = New System.Drawing.Size(90, 32)
        Me.ClearTilesOnExitSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ClearTilesOnExitSwitch.TabIndex = 83
        '
        'AssociationActivationModeLabel
        '
        Me.AssociationActivationModeLabel.AutoSize = True
        Me.AssociationActivationModeLabel.BackColor = System.Drawing.Color.Transparent
        Me.AssociationActivationModeLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.AssociationActivationModeLabel.Location = New System.Drawing.Point(138, 225)
        Me.AssociationActivationModeLabel.Name = "AssociationActivationModeLabel"
        Me.AssociationActivationModeLabel.Size = New System.Drawing.Size(442, 19)
        Me.AssociationActivationModeLabel.TabIndex = 82
        Me.AssociationActivationModeLabel.Text = "Show Hibernate on power menu of Start screen context menu"
        '
        'AssociationActivationModeSwitch
        '
        Me.AssociationActivationModeSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AssociationActivationModeSwitch.Location = New System.Drawing.Point(38, 221)
        Me.AssociationActivationModeSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.AssociationActivationModeSwitch.Name = "AssociationActivationModeSwitch"
        Me.AssociationActivationModeSwitch.Size = New System.Drawing.Size(90, 32)
        Me.AssociationActivationModeSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.AssociationActivationModeSwitch.TabIndex = 81
        '
        'NoCloseGroupBox
        '
        Me.NoCloseGroupBox.Controls.Add(Me.ShowHibernateOptionSwitch)
        Me.NoCloseGroupBox.Controls.Add(Me.ShowHibernateOptionLabel)
        Me.NoCloseGroupBox.Location = New System.Drawing.Point(15, 123)
        Me.NoCloseGroupBox.Name = "NoCloseGroupBox"
        Me.NoCloseGroupBox.Size = New System.Drawing.Size(710, 81)
        Me.NoCloseGroupBox.TabIndex = 92
        Me.NoCloseGroupBox.TabStop = False
        '
        'ShowHibernateOptionSwitch
        '
        Me.ShowHibernateOptionSwitch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ShowHibernateOptionSwitch.Location = New System.Drawing.Point(75, 38)
        Me.ShowHibernateOptionSwitch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ShowHibernateOptionSwitch.Name = "ShowHibernateOptionSwitch"
        Me.ShowHibernateOptionSwitch.Size = New System.Drawing.Size(90, 32)
        Me.ShowHibernateOptionSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ShowHibernateOptionSwitch.TabIndex = 85
        '
        'ShowHibernateOptionLabel
        '
        Me.ShowHibernateOptionLabel.AutoSize = True
        Me.ShowHibernateOptionLabel.BackColor = System.Drawing.Color.Transparent
        Me.ShowHibernateOptionLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ShowHibernateOptionLabel.Location = New System.Drawing.Point(177, 43)
        Me.ShowHibernateOptionLabel.Name = "ShowHibernateOptionLabel"
        Me.ShowHibernateOptionLabel.Size = New System.Drawing.Size(343, 19)
        Me.ShowHibernateOptionLabel.TabIndex = 86
        Me.ShowHibernateOptionLabel.Text = "No more Close button in windows store apps"
        '
        'OkButton
        '
        Me.OkButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OkButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.OkButton.Image = CType(resources.GetObject("btxOK.Image"), System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(646, 427)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(109, 34)
        Me.OkButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.OkButton.TabIndex = 89
        Me.OkButton.Text = "OK"
        '
        'RestoreButton
        '
        Me.RestoreButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RestoreButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.RestoreButton.Image = CType(resources.GetObject("btxRestore.Image"), System.Drawing.Image)
        Me.RestoreButton.Location = New System.Drawing.Point(531, 427)
        Me.RestoreButton.Name = "RestoreButton"
        Me.RestoreButton.Size = New System.Drawing.Size(109, 34)
        Me.RestoreButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RestoreButton.TabIndex = 88
        Me.RestoreButton.Text = "Restore"
        '
        'BackButton
        '
        Me.BackButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BackButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BackButton.Image = CType(resources.GetObject("btxBack.Image"), System.Drawing.Image)
        Me.BackButton.Location = New System.Drawing.Point(11, 427)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(109, 34)
        Me.BackButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.BackButton.TabIndex = 87
        Me.BackButton.Text = "Back"
        '
        'UserControlTweakII
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.MainGroupBox)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.RestoreButton)
        Me.Controls.Add(Me.BackButton)
        Me.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UserControlTweakII"
        Me.Size = New System.Drawing.Size(768, 465)
        Me.MainGroupBox.ResumeLayout(False)
        Me.MainGroupBox.PerformLayout()
        Me.LockScreenGroupBox.ResumeLayout(False)
        Me.LockScreenGroupBox.PerformLayout()
        Me.NoCloseGroupBox.ResumeLayout(False)
        Me.NoCloseGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ClearTilesOnExitLabel As System.Windows.Forms.Label
    Friend WithEvents ClearTilesOnExitSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents AssociationActivationModeLabel As System.Windows.Forms.Label
    Friend WithEvents AssociationActivationModeSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents OkButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RestoreButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BackButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ShowHibernateOptionLabel As System.Windows.Forms.Label
    Friend WithEvents ShowHibernateOptionSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents NoControlPanelLabel As System.Windows.Forms.Label
    Friend WithEvents NoControlPanelSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents TurnoffLockScreenLabel As System.Windows.Forms.Label
    Friend WithEvents TurnoffLockScreenSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents LockScreenGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DisableChangeLockScreenLabel As System.Windows.Forms.Label
    Friend WithEvents DisableChangeLockScreenSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents NoCloseLabel As System.Windows.Forms.Label
    Friend WithEvents NoCloseSwitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents NoCloseGroupBox As System.Windows.Forms.GroupBox

End Class
End Namespace
