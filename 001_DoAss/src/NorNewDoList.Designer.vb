<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NorNewDoList
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
    '可以使用 Windows 窗体设计器修改它。不要
    '使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NorNewDoList))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.CompnayName = New System.Windows.Forms.Label()
        Me.CompnayUrl = New System.Windows.Forms.LinkLabel()
        Me.RnumberL = New System.Windows.Forms.Label()
        Me.InumberL = New System.Windows.Forms.Label()
        Me.OnumberL = New System.Windows.Forms.Label()
        Me.DnumberL = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 34)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(963, 51)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = My.Resources.Resources.BtnPICO02
        Me.PictureBox2.Location = New System.Drawing.Point(9, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(71, 69)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'CompnayName
        '
        Me.CompnayName.AutoSize = True
        Me.CompnayName.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CompnayName.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CompnayName.Location = New System.Drawing.Point(86, 6)
        Me.CompnayName.Name = "CompnayName"
        Me.CompnayName.Size = New System.Drawing.Size(95, 14)
        Me.CompnayName.TabIndex = 2
        Me.CompnayName.Text = "CompnayName"
        '
        'CompnayUrl
        '
        Me.CompnayUrl.AutoSize = True
        Me.CompnayUrl.LinkColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CompnayUrl.Location = New System.Drawing.Point(87, 34)
        Me.CompnayUrl.Name = "CompnayUrl"
        Me.CompnayUrl.Size = New System.Drawing.Size(65, 12)
        Me.CompnayUrl.TabIndex = 3
        Me.CompnayUrl.TabStop = True
        Me.CompnayUrl.Text = "CompnayUrl"
        '
        'RnumberL
        '
        Me.RnumberL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RnumberL.AutoSize = True
        Me.RnumberL.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RnumberL.ForeColor = System.Drawing.Color.Gray
        Me.RnumberL.Location = New System.Drawing.Point(611, 23)
        Me.RnumberL.Name = "RnumberL"
        Me.RnumberL.Size = New System.Drawing.Size(11, 12)
        Me.RnumberL.TabIndex = 4
        Me.RnumberL.Text = "0"
        '
        'InumberL
        '
        Me.InumberL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InumberL.AutoSize = True
        Me.InumberL.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.InumberL.ForeColor = System.Drawing.Color.Gray
        Me.InumberL.Location = New System.Drawing.Point(699, 23)
        Me.InumberL.Name = "InumberL"
        Me.InumberL.Size = New System.Drawing.Size(11, 12)
        Me.InumberL.TabIndex = 5
        Me.InumberL.Text = "0"
        '
        'OnumberL
        '
        Me.OnumberL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OnumberL.AutoSize = True
        Me.OnumberL.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.OnumberL.ForeColor = System.Drawing.Color.Gray
        Me.OnumberL.Location = New System.Drawing.Point(792, 23)
        Me.OnumberL.Name = "OnumberL"
        Me.OnumberL.Size = New System.Drawing.Size(11, 12)
        Me.OnumberL.TabIndex = 6
        Me.OnumberL.Text = "0"
        '
        'DnumberL
        '
        Me.DnumberL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DnumberL.AutoSize = True
        Me.DnumberL.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DnumberL.ForeColor = System.Drawing.Color.Gray
        Me.DnumberL.Location = New System.Drawing.Point(872, 23)
        Me.DnumberL.Name = "DnumberL"
        Me.DnumberL.Size = New System.Drawing.Size(11, 12)
        Me.DnumberL.TabIndex = 7
        Me.DnumberL.Text = "0"
        '
        'NorNewDoList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.DnumberL)
        Me.Controls.Add(Me.OnumberL)
        Me.Controls.Add(Me.InumberL)
        Me.Controls.Add(Me.RnumberL)
        Me.Controls.Add(Me.CompnayUrl)
        Me.Controls.Add(Me.CompnayName)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "NorNewDoList"
        Me.Size = New System.Drawing.Size(963, 85)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents CompnayName As System.Windows.Forms.Label
    Friend WithEvents CompnayUrl As System.Windows.Forms.LinkLabel
    Friend WithEvents RnumberL As System.Windows.Forms.Label
    Friend WithEvents InumberL As System.Windows.Forms.Label
    Friend WithEvents OnumberL As System.Windows.Forms.Label
    Friend WithEvents DnumberL As System.Windows.Forms.Label

End Class
