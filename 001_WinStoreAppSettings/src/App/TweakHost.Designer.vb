Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TweakHost
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.WindowsStoreButton = New DevComponents.DotNetBar.ButtonX()
        Me.StartScreenButton = New DevComponents.DotNetBar.ButtonX()
        Me.LockScreenButton = New DevComponents.DotNetBar.ButtonX()
        Me.StoreRegionButton = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.WindowsStoreButton)
        Me.ButtonPanel.Controls.Add(Me.StartScreenButton)
        Me.ButtonPanel.Controls.Add(Me.LockScreenButton)
        Me.ButtonPanel.Controls.Add(Me.StoreRegionButton)
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.TabIndex = 0
        '
        'WindowsStoreButton
        '
        Me.WindowsStoreButton.Location = New System.Drawing.Point(254, 120)
        Me.WindowsStoreButton.Name = "WindowsStoreButton"
        Me.WindowsStoreButton.Size = New System.Drawing.Size(260, 40)
        Me.WindowsStoreButton.TabIndex = 0
        Me.WindowsStoreButton.Text = "Windows Store"
        '
        'StartScreenButton
        '
        Me.StartScreenButton.Location = New System.Drawing.Point(254, 180)
        Me.StartScreenButton.Name = "StartScreenButton"
        Me.StartScreenButton.Size = New System.Drawing.Size(260, 40)
        Me.StartScreenButton.TabIndex = 1
        Me.StartScreenButton.Text = "Start screen"
        '
        'LockScreenButton
        '
        Me.LockScreenButton.Location = New System.Drawing.Point(254, 240)
        Me.LockScreenButton.Name = "LockScreenButton"
        Me.LockScreenButton.Size = New System.Drawing.Size(260, 40)
        Me.LockScreenButton.TabIndex = 2
        Me.LockScreenButton.Text = "Lock screen and apps"
        '
        'StoreRegionButton
        '
        Me.StoreRegionButton.Location = New System.Drawing.Point(254, 300)
        Me.StoreRegionButton.Name = "StoreRegionButton"
        Me.StoreRegionButton.Size = New System.Drawing.Size(260, 40)
        Me.StoreRegionButton.TabIndex = 3
        Me.StoreRegionButton.Text = "Windows Store region"
        '
        'TweakHost
        '
        Me.ClientSize = New System.Drawing.Size(768, 465)
        Me.Controls.Add(Me.ButtonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "TweakHost"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows Store and Start screen settings"
        Me.ButtonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents WindowsStoreButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StartScreenButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LockScreenButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StoreRegionButton As DevComponents.DotNetBar.ButtonX
End Class
End Namespace
