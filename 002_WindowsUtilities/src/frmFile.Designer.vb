<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFile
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
        Me.LsvFile = New System.Windows.Forms.ListView()
        Me.ILFile = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'LsvFile
        '
        Me.LsvFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LsvFile.LargeImageList = Me.ILFile
        Me.LsvFile.Location = New System.Drawing.Point(0, 0)
        Me.LsvFile.Name = "LsvFile"
        Me.LsvFile.ShowItemToolTips = True
        Me.LsvFile.Size = New System.Drawing.Size(646, 489)
        Me.LsvFile.TabIndex = 1
        Me.LsvFile.UseCompatibleStateImageBehavior = False
        '
        'ILFile
        '
        Me.ILFile.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILFile.ImageSize = New System.Drawing.Size(32, 32)
        Me.ILFile.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 200
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 40
        '
        'frmFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me.LsvFile)
        Me.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmFile"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LsvFile As System.Windows.Forms.ListView
    Friend WithEvents ILFile As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
