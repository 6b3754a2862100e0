Namespace WinStoreAppSettings
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCTWindowsStoreRegion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCTWindowsStoreRegion))
        Me.WindowStoreRegionLabel = New System.Windows.Forms.Label()
        Me.PromptLabel = New System.Windows.Forms.Label()
        Me.CurrentLocationLabel = New System.Windows.Forms.Label()
        Me.RegionComboBox = New System.Windows.Forms.ComboBox()
        Me.BackButton = New DevComponents.DotNetBar.ButtonX()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.OpenWindowsStoreButton = New DevComponents.DotNetBar.ButtonX()
        Me.ConvertToUSButton = New DevComponents.DotNetBar.ButtonX()
        Me.ApplyButton = New DevComponents.DotNetBar.ButtonX()
        Me.ConvertToCurrentStoreLink = New System.Windows.Forms.LinkLabel()
        Me.RefreshButton = New DevComponents.DotNetBar.ButtonX()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WindowStoreRegionLabel
        '
        Me.WindowStoreRegionLabel.Location = New System.Drawing.Point(129, 13)
        Me.WindowStoreRegionLabel.Name = "lblWindowStoreRegion"
        Me.WindowStoreRegionLabel.Size = New System.Drawing.Size(619, 106)
        Me.WindowStoreRegionLabel.TabIndex = 12
        Me.WindowStoreRegionLabel.Text = resources.GetString("lblWindowStoreRegion.Text")
        '
        'PromptLabel
        '
        Me.PromptLabel.AutoSize = True
        Me.PromptLabel.Location = New System.Drawing.Point(180, 272)
        Me.PromptLabel.Name = "Label1"
        Me.PromptLabel.Size = New System.Drawing.Size(75, 19)
        Me.PromptLabel.TabIndex = 11
        Me.PromptLabel.Text = "Vị trí hiện tại"
        '
        'CurrentLocationLabel
        '
        Me.CurrentLocationLabel.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.CurrentLocationLabel.ForeColor = System.Drawing.Color.Red
        Me.CurrentLocationLabel.Location = New System.Drawing.Point(143, 161)
        Me.CurrentLocationLabel.Name = "lblCurrentLocation"
        Me.CurrentLocationLabel.Size = New System.Drawing.Size(482, 32)
        Me.CurrentLocationLabel.TabIndex = 10
        Me.CurrentLocationLabel.Text = "Vị trí hiện tại"
        Me.CurrentLocationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RegionComboBox
        '
        Me.RegionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RegionComboBox.FormattingEnabled = True
        Me.RegionComboBox.ItemHeight = 19
        Me.RegionComboBox.Location = New System.Drawing.Point(264, 270)
        Me.RegionComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RegionComboBox.Name = "ComboBox1"
        Me.RegionComboBox.Size = New System.Drawing.Size(295, 27)
        Me.RegionComboBox.TabIndex = 8
        '
        'BackButton
        '
        Me.BackButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BackButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BackButton.Image = CType(resources.GetObject("btxBack.Image"), System.Drawing.Image)
        Me.BackButton.Location = New System.Drawing.Point(11, 428)
        Me.BackButton.Name = "btxBack"
        Me.BackButton.Size = New System.Drawing.Size(109, 34)
        Me.BackButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BackButton.TabIndex = 84
        Me.BackButton.Text = "Quay về"
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(14, 13)
        Me.LogoPictureBox.Name = "PictureBox1"
        Me.LogoPictureBox.Size = New System.Drawing.Size(96, 96)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LogoPictureBox.TabIndex = 85
        Me.LogoPictureBox.TabStop = False
        '
        'OpenWindowsStoreButton
        '
        Me.OpenWindowsStoreButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OpenWindowsStoreButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.OpenWindowsStoreButton.Image = CType(resources.GetObject("btxOpenWindowsStore.Image"), System.Drawing.Image)
        Me.OpenWindowsStoreButton.Location = New System.Drawing.Point(414, 428)
        Me.OpenWindowsStoreButton.Name = "btxOpenWindowsStore"
        Me.OpenWindowsStoreButton.Size = New System.Drawing.Size(109, 34)
        Me.OpenWindowsStoreButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OpenWindowsStoreButton.TabIndex = 87
        Me.OpenWindowsStoreButton.Text = "Mở Windows Store"
        '
        'ConvertToUSButton
        '
        Me.ConvertToUSButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ConvertToUSButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ConvertToUSButton.Image = CType(resources.GetObject("btxConvertToUS.Image"), System.Drawing.Image)
        Me.ConvertToUSButton.Location = New System.Drawing.Point(531, 428)
        Me.ConvertToUSButton.Name = "btxConvertToUS"
        Me.ConvertToUSButton.Size = New System.Drawing.Size(109, 34)
        Me.ConvertToUSButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ConvertToUSButton.TabIndex = 88
        Me.ConvertToUSButton.Text = "Đổi sang US"
        '
        'ApplyButton
        '
        Me.ApplyButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ApplyButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ApplyButton.Image = CType(resources.GetObject("btxApply.Image"), System.Drawing.Image)
        Me.ApplyButton.Location = New System.Drawing.Point(648, 428)
        Me.ApplyButton.Name = "btxApply"
        Me.ApplyButton.Size = New System.Drawing.Size(109, 34)
        Me.ApplyButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ApplyButton.TabIndex = 89
        Me.ApplyButton.Text = "Ứng dụng"
        '
        'ConvertToCurrentStoreLink
        '
        Me.ConvertToCurrentStoreLink.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.ConvertToCurrentStoreLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.ConvertToCurrentStoreLink.Location = New System.Drawing.Point(82, 203)
        Me.ConvertToCurrentStoreLink.Name = "lilConvertToCurrentStore"
        Me.ConvertToCurrentStoreLink.Size = New System.Drawing.Size(604, 29)
        Me.ConvertToCurrentStoreLink.TabIndex = 90
        Me.ConvertToCurrentStoreLink.TabStop = True
        Me.ConvertToCurrentStoreLink.Text = "Tạo shortcut trên desktop để chuyển vào trực tiếp Windows Store VN"
        Me.ConvertToCurrentStoreLink.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RefreshButton
        '
        Me.RefreshButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RefreshButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.RefreshButton.Image = CType(resources.GetObject("btxRefresh.Image"), System.Drawing.Image)
        Me.RefreshButton.Location = New System.Drawing.Point(297, 428)
        Me.RefreshButton.Name = "btxRefresh"
        Me.RefreshButton.Size = New System.Drawing.Size(109, 34)
        Me.RefreshButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RefreshButton.TabIndex = 91
        Me.RefreshButton.Text = "Làm mới"
        '
        'UCTWindowsStoreRegion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.RefreshButton)
        Me.Controls.Add(Me.ConvertToCurrentStoreLink)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.ConvertToUSButton)
        Me.Controls.Add(Me.OpenWindowsStoreButton)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.WindowStoreRegionLabel)
        Me.Controls.Add(Me.PromptLabel)
        Me.Controls.Add(Me.CurrentLocationLabel)
        Me.Controls.Add(Me.RegionComboBox)
        Me.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCTWindowsStoreRegion"
        Me.Size = New System.Drawing.Size(768, 465)
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WindowStoreRegionLabel As System.Windows.Forms.Label
    Friend WithEvents PromptLabel As System.Windows.Forms.Label
    Friend WithEvents CurrentLocationLabel As System.Windows.Forms.Label
    Friend WithEvents RegionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BackButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents OpenWindowsStoreButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ConvertToUSButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ApplyButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ConvertToCurrentStoreLink As System.Windows.Forms.LinkLabel
    Friend WithEvents RefreshButton As DevComponents.DotNetBar.ButtonX
End Class
End Namespace
