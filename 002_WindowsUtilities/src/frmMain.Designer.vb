<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.BIIEProperty = New DevComponents.DotNetBar.ButtonItem()
        Me.BIPlusin = New DevComponents.DotNetBar.ButtonItem()
        Me.BIPluginBlocker = New DevComponents.DotNetBar.ButtonItem()
        Me.BIFavoritesChecker = New DevComponents.DotNetBar.ButtonItem()
        Me.BIHosts = New DevComponents.DotNetBar.ButtonItem()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.Bar2 = New DevComponents.DotNetBar.Bar()
        Me.btiCreateToDesktop = New DevComponents.DotNetBar.ButtonItem()
        Me.CBIRunAsAdministrator = New DevComponents.DotNetBar.CheckBoxItem()
        Me.btiPinToTaskbar = New DevComponents.DotNetBar.ButtonItem()
        Me.btiPinToStartScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.btiLaunch = New DevComponents.DotNetBar.ButtonItem()
        Me.btiView = New DevComponents.DotNetBar.ButtonItem()
        Me.btiViewLargeIcon = New DevComponents.DotNetBar.ButtonItem()
        Me.btiViewList = New DevComponents.DotNetBar.ButtonItem()
        Me.btiExit = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel()
        Me.btiSystem = New DevComponents.DotNetBar.ButtonItem()
        Me.btiDevice = New DevComponents.DotNetBar.ButtonItem()
        Me.btiSecurity = New DevComponents.DotNetBar.ButtonItem()
        Me.btiDisk = New DevComponents.DotNetBar.ButtonItem()
        Me.btiFile = New DevComponents.DotNetBar.ButtonItem()
        Me.btiNetwork = New DevComponents.DotNetBar.ButtonItem()
        Me.btiOther = New DevComponents.DotNetBar.ButtonItem()
        Me.btiControlPanel = New DevComponents.DotNetBar.ButtonItem()
        Me.btiModernApps = New DevComponents.DotNetBar.ButtonItem()
        Me.btiModernSettings = New DevComponents.DotNetBar.ButtonItem()
        Me.btiSettingsPane = New DevComponents.DotNetBar.ButtonItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCreateDesktopShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiPinToTaskbar = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPinToStartScreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiLaunch = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BIIEProperty
        '
        Me.BIIEProperty.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIIEProperty.Image = CType(resources.GetObject("BIIEProperty.Image"), System.Drawing.Image)
        Me.BIIEProperty.Name = "BIIEProperty"
        Me.BIIEProperty.Text = "&Launch"
        '
        'BIPlusin
        '
        Me.BIPlusin.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIPlusin.Image = CType(resources.GetObject("BIPlusin.Image"), System.Drawing.Image)
        Me.BIPlusin.Name = "BIPlusin"
        Me.BIPlusin.Text = "&New"
        '
        'BIPluginBlocker
        '
        Me.BIPluginBlocker.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIPluginBlocker.Image = CType(resources.GetObject("BIPluginBlocker.Image"), System.Drawing.Image)
        Me.BIPluginBlocker.Name = "BIPluginBlocker"
        Me.BIPluginBlocker.Text = "&Save As..."
        '
        'BIFavoritesChecker
        '
        Me.BIFavoritesChecker.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIFavoritesChecker.Image = CType(resources.GetObject("BIFavoritesChecker.Image"), System.Drawing.Image)
        Me.BIFavoritesChecker.Name = "BIFavoritesChecker"
        Me.BIFavoritesChecker.Text = "&Delete"
        '
        'BIHosts
        '
        Me.BIHosts.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIHosts.Image = CType(resources.GetObject("BIHosts.Image"), System.Drawing.Image)
        Me.BIHosts.Name = "BIHosts"
        Me.BIHosts.Text = "&Properties"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'Bar2
        '
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar2.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btiCreateToDesktop, Me.CBIRunAsAdministrator, Me.btiPinToTaskbar, Me.btiPinToStartScreen, Me.btiLaunch, Me.btiView, Me.btiExit})
        Me.Bar2.Location = New System.Drawing.Point(0, 0)
        Me.Bar2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(868, 43)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar2.TabIndex = 62
        Me.Bar2.TabStop = False
        '
        'btiCreateToDesktop
        '
        Me.btiCreateToDesktop.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiCreateToDesktop.Enabled = False
        Me.btiCreateToDesktop.Image = CType(resources.GetObject("btiCreateToDesktop.Image"), System.Drawing.Image)
        Me.btiCreateToDesktop.Name = "btiCreateToDesktop"
        Me.btiCreateToDesktop.Text = "&Create To Desktop"
        Me.btiCreateToDesktop.Tooltip = "Create To Desktop"
        '
        'CBIRunAsAdministrator
        '
        Me.CBIRunAsAdministrator.Enabled = False
        Me.CBIRunAsAdministrator.Name = "CBIRunAsAdministrator"
        Me.CBIRunAsAdministrator.Text = "&Run As Administrator"
        Me.CBIRunAsAdministrator.Tooltip = "Run As Administrator"
        '
        'btiPinToTaskbar
        '
        Me.btiPinToTaskbar.BeginGroup = True
        Me.btiPinToTaskbar.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiPinToTaskbar.Enabled = False
        Me.btiPinToTaskbar.Image = CType(resources.GetObject("btiPinToTaskbar.Image"), System.Drawing.Image)
        Me.btiPinToTaskbar.Name = "btiPinToTaskbar"
        Me.btiPinToTaskbar.Text = "Pin To &Taskbar"
        Me.btiPinToTaskbar.Tooltip = "Run As Administrator"
        '
        'btiPinToStartScreen
        '
        Me.btiPinToStartScreen.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiPinToStartScreen.Enabled = False
        Me.btiPinToStartScreen.Image = CType(resources.GetObject("btiPinToStartScreen.Image"), System.Drawing.Image)
        Me.btiPinToStartScreen.Name = "btiPinToStartScreen"
        Me.btiPinToStartScreen.Text = "Pin To &Start Screen"
        Me.btiPinToStartScreen.Tooltip = "Run As Administrator"
        '
        'btiLaunch
        '
        Me.btiLaunch.BeginGroup = True
        Me.btiLaunch.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiLaunch.Enabled = False
        Me.btiLaunch.Image = CType(resources.GetObject("btiLaunch.Image"), System.Drawing.Image)
        Me.btiLaunch.Name = "btiLaunch"
        Me.btiLaunch.Text = "&Launch"
        Me.btiLaunch.Tooltip = "Launch"
        '
        'btiView
        '
        Me.btiView.AutoExpandOnClick = True
        Me.btiView.BeginGroup = True
        Me.btiView.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiView.Image = CType(resources.GetObject("btiView.Image"), System.Drawing.Image)
        Me.btiView.Name = "btiView"
        Me.btiView.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btiViewLargeIcon, Me.btiViewList})
        Me.btiView.Text = "&View"
        Me.btiView.Tooltip = "View"
        '
        'btiViewLargeIcon
        '
        Me.btiViewLargeIcon.Name = "btiViewLargeIcon"
        Me.btiViewLargeIcon.Text = "&Large Icon"
        '
        'btiViewList
        '
        Me.btiViewList.Name = "btiViewList"
        Me.btiViewList.Text = "&Detail"
        '
        'btiExit
        '
        Me.btiExit.BeginGroup = True
        Me.btiExit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiExit.FixedSize = New System.Drawing.Size(70, 40)
        Me.btiExit.Image = CType(resources.GetObject("btiExit.Image"), System.Drawing.Image)
        Me.btiExit.Name = "btiExit"
        Me.btiExit.Text = "E&xit"
        Me.btiExit.Tooltip = "Exit"
        '
        'ItemPanel1
        '
        Me.ItemPanel1.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.ItemPanel1.BackgroundStyle.Class = "DockSiteBackground"
        Me.ItemPanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanel1.ContainerControlProcessDialogKey = True
        Me.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ItemPanel1.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btiSystem, Me.btiDevice, Me.btiSecurity, Me.btiDisk, Me.btiFile, Me.btiNetwork, Me.btiOther, Me.btiControlPanel, Me.btiModernApps, Me.btiModernSettings, Me.btiSettingsPane})
        Me.ItemPanel1.ItemSpacing = 7
        Me.ItemPanel1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanel1.Location = New System.Drawing.Point(0, 43)
        Me.ItemPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.Size = New System.Drawing.Size(154, 537)
        Me.ItemPanel1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ItemPanel1.TabIndex = 64
        '
        'btiSystem
        '
        Me.btiSystem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiSystem.Image = CType(resources.GetObject("btiSystem.Image"), System.Drawing.Image)
        Me.btiSystem.Name = "btiSystem"
        Me.btiSystem.Text = "&System"
        '
        'btiDevice
        '
        Me.btiDevice.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiDevice.Image = CType(resources.GetObject("btiDevice.Image"), System.Drawing.Image)
        Me.btiDevice.Name = "btiDevice"
        Me.btiDevice.Text = "&Device"
        '
        'btiSecurity
        '
        Me.btiSecurity.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiSecurity.Image = CType(resources.GetObject("btiSecurity.Image"), System.Drawing.Image)
        Me.btiSecurity.Name = "btiSecurity"
        Me.btiSecurity.Text = "&Security"
        '
        'btiDisk
        '
        Me.btiDisk.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiDisk.Image = CType(resources.GetObject("btiDisk.Image"), System.Drawing.Image)
        Me.btiDisk.Name = "btiDisk"
        Me.btiDisk.Text = "&Disk"
        '
        'btiFile
        '
        Me.btiFile.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiFile.Image = CType(resources.GetObject("btiFile.Image"), System.Drawing.Image)
        Me.btiFile.Name = "btiFile"
        Me.btiFile.Text = "&File"
        '
        'btiNetwork
        '
        Me.btiNetwork.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiNetwork.Image = CType(resources.GetObject("btiNetwork.Image"), System.Drawing.Image)
        Me.btiNetwork.Name = "btiNetwork"
        Me.btiNetwork.Text = "&Network"
        '
        'btiOther
        '
        Me.btiOther.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiOther.Image = CType(resources.GetObject("btiOther.Image"), System.Drawing.Image)
        Me.btiOther.Name = "btiOther"
        Me.btiOther.Text = "&Other"
        '
        'btiControlPanel
        '
        Me.btiControlPanel.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiControlPanel.Image = CType(resources.GetObject("btiControlPanel.Image"), System.Drawing.Image)
        Me.btiControlPanel.Name = "btiControlPanel"
        Me.btiControlPanel.Text = "Control &Panel"
        '
        'btiModernApps
        '
        Me.btiModernApps.BeginGroup = True
        Me.btiModernApps.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiModernApps.Image = CType(resources.GetObject("btiModernApps.Image"), System.Drawing.Image)
        Me.btiModernApps.Name = "btiModernApps"
        Me.btiModernApps.Text = "St&ore"
        '
        'btiModernSettings
        '
        Me.btiModernSettings.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiModernSettings.Image = CType(resources.GetObject("btiModernSettings.Image"), System.Drawing.Image)
        Me.btiModernSettings.Name = "btiModernSettings"
        Me.btiModernSettings.Text = "S&ettings"
        '
        'btiSettingsPane
        '
        Me.btiSettingsPane.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btiSettingsPane.Image = CType(resources.GetObject("btiSettingsPane.Image"), System.Drawing.Image)
        Me.btiSettingsPane.Name = "btiSettingsPane"
        Me.btiSettingsPane.Text = "Settings P&ane"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCreateDesktopShortcut, Me.ToolStripSeparator1, Me.tsmiPinToTaskbar, Me.tsmiPinToStartScreen, Me.ToolStripSeparator2, Me.tsmiLaunch})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(184, 104)
        '
        'tsmiCreateDesktopShortcut
        '
        Me.tsmiCreateDesktopShortcut.Name = "tsmiCreateDesktopShortcut"
        Me.tsmiCreateDesktopShortcut.Size = New System.Drawing.Size(183, 22)
        Me.tsmiCreateDesktopShortcut.Text = "&Create To Desktop"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(180, 6)
        '
        'tsmiPinToTaskbar
        '
        Me.tsmiPinToTaskbar.Name = "tsmiPinToTaskbar"
        Me.tsmiPinToTaskbar.Size = New System.Drawing.Size(183, 22)
        Me.tsmiPinToTaskbar.Text = "Pin To &Taskbar"
        '
        'tsmiPinToStartScreen
        '
        Me.tsmiPinToStartScreen.Name = "tsmiPinToStartScreen"
        Me.tsmiPinToStartScreen.Size = New System.Drawing.Size(183, 22)
        Me.tsmiPinToStartScreen.Text = "Pin To &Start Screen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(180, 6)
        '
        'tsmiLaunch
        '
        Me.tsmiLaunch.Name = "tsmiLaunch"
        Me.tsmiLaunch.Size = New System.Drawing.Size(183, 22)
        Me.tsmiLaunch.Text = "&Launch"
        '
        'Main_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(868, 580)
        Me.Controls.Add(Me.ItemPanel1)
        Me.Controls.Add(Me.Bar2)
        Me.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.MaximizeBox = False
        Me.Name = "Main_Frm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BIIEProperty As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIPlusin As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIPluginBlocker As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIFavoritesChecker As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIHosts As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents btiCreateToDesktop As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiPinToTaskbar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiLaunch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemPanel1 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents btiSystem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiDevice As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiSecurity As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiDisk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiNetwork As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiOther As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiControlPanel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CBIRunAsAdministrator As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiCreateDesktopShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPinToTaskbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiLaunch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btiPinToStartScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents tsmiPinToStartScreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btiModernSettings As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiSettingsPane As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiView As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiViewLargeIcon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiViewList As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btiModernApps As DevComponents.DotNetBar.ButtonItem
End Class
