<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDevices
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
        Me.LsvDevice = New System.Windows.Forms.ListView()
        Me.ILDevice = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'LsvDevice
        '
        Me.LsvDevice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LsvDevice.LargeImageList = Me.ILDevice
        Me.LsvDevice.Location = New System.Drawing.Point(0, 0)
        Me.LsvDevice.Name = "LsvDevice"
        Me.LsvDevice.ShowItemToolTips = True
        Me.LsvDevice.Size = New System.Drawing.Size(646, 489)
        Me.LsvDevice.TabIndex = 1
        Me.LsvDevice.UseCompatibleStateImageBehavior = False
        '
        'ILDevice
        '
        Me.ILDevice.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILDevice.ImageSize = New System.Drawing.Size(32, 32)
        Me.ILDevice.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 200
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 40
        '
        'frmDevices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me.LsvDevice)
        Me.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmDevices"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LsvDevice As System.Windows.Forms.ListView
    Friend WithEvents ILDevice As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
