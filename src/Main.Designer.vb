<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.llCloseButtonWidth = New System.Windows.Forms.Label()
        Me.nudWidth = New System.Windows.Forms.NumericUpDown()
        Me.pDev = New System.Windows.Forms.Panel()
        Me.lllDev = New System.Windows.Forms.LinkLabel()
        Me.llDev = New System.Windows.Forms.Label()
        Me.pbDev = New System.Windows.Forms.PictureBox()
        Me.clRestore = New CommandLink()
        Me.clChange = New CommandLink()
        CType(Me.nudWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDev.SuspendLayout()
        CType(Me.pbDev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'llCloseButtonWidth
        '
        Me.llCloseButtonWidth.AutoSize = True
        Me.llCloseButtonWidth.Location = New System.Drawing.Point(12, 14)
        Me.llCloseButtonWidth.Name = "llCloseButtonWidth"
        Me.llCloseButtonWidth.Size = New System.Drawing.Size(113, 15)
        Me.llCloseButtonWidth.TabIndex = 0
        Me.llCloseButtonWidth.Text = "关闭按钮宽度:"
        '
        'nudWidth
        '
        Me.nudWidth.DecimalPlaces = 3
        Me.nudWidth.Location = New System.Drawing.Point(131, 12)
        Me.nudWidth.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.nudWidth.Name = "nudWidth"
        Me.nudWidth.Size = New System.Drawing.Size(71, 23)
        Me.nudWidth.TabIndex = 3
        Me.nudWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudWidth.Value = New Decimal(New Integer() {2333, 0, 0, 196608})
        '
        'pDev
        '
        Me.pDev.Controls.Add(Me.lllDev)
        Me.pDev.Controls.Add(Me.llDev)
        Me.pDev.Controls.Add(Me.pbDev)
        Me.pDev.Location = New System.Drawing.Point(20, 92)
        Me.pDev.Name = "pDev"
        Me.pDev.Size = New System.Drawing.Size(175, 50)
        Me.pDev.TabIndex = 8
        '
        'lllDev
        '
        Me.lllDev.Location = New System.Drawing.Point(50, 25)
        Me.lllDev.Name = "lllDev"
        Me.lllDev.Size = New System.Drawing.Size(125, 25)
        Me.lllDev.TabIndex = 2
        Me.lllDev.TabStop = True
        Me.lllDev.Text = "Alex Morgan"
        Me.lllDev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llDev
        '
        Me.llDev.Font = New System.Drawing.Font("Comic Sans MS", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llDev.Location = New System.Drawing.Point(50, 0)
        Me.llDev.Name = "llDev"
        Me.llDev.Size = New System.Drawing.Size(125, 25)
        Me.llDev.TabIndex = 1
        Me.llDev.Text = "小林 汉化"
        Me.llDev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbDev
        '
        Me.pbDev.Image = My.Resources.Resources.DeveloperIcon
        Me.pbDev.Location = New System.Drawing.Point(0, 0)
        Me.pbDev.Name = "pbDev"
        Me.pbDev.Size = New System.Drawing.Size(50, 50)
        Me.pbDev.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbDev.TabIndex = 0
        Me.pbDev.TabStop = False
        '
        'clRestore
        '
        Me.clRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.clRestore.Location = New System.Drawing.Point(109, 41)
        Me.clRestore.Name = "clRestore"
        Me.clRestore.Size = New System.Drawing.Size(93, 45)
        Me.clRestore.TabIndex = 2
        Me.clRestore.Text = "还原"
        Me.clRestore.UseVisualStyleBackColor = True
        '
        'clChange
        '
        Me.clChange.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.clChange.Location = New System.Drawing.Point(12, 41)
        Me.clChange.Name = "clChange"
        Me.clChange.Size = New System.Drawing.Size(93, 45)
        Me.clChange.TabIndex = 1
        Me.clChange.Text = "更改"
        Me.clChange.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(214, 154)
        Me.Controls.Add(Me.pDev)
        Me.Controls.Add(Me.nudWidth)
        Me.Controls.Add(Me.clRestore)
        Me.Controls.Add(Me.clChange)
        Me.Controls.Add(Me.llCloseButtonWidth)
        Me.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 关闭按钮大小调整"
        Me.TopMost = True
        CType(Me.nudWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pDev.ResumeLayout(False)
        CType(Me.pbDev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents llCloseButtonWidth As System.Windows.Forms.Label
    Friend WithEvents clChange As CommandLink
    Friend WithEvents clRestore As CommandLink
    Friend WithEvents nudWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents pDev As System.Windows.Forms.Panel
    Friend WithEvents lllDev As System.Windows.Forms.LinkLabel
    Friend WithEvents llDev As System.Windows.Forms.Label
    Friend WithEvents pbDev As System.Windows.Forms.PictureBox

End Class
