<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DoTrack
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoTrack))
        Me.BodyBox = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ComListBox = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.TractBottomBox2 = New DoAss.TractBottomBox
        Me.Com_icos = New System.Windows.Forms.ImageList(Me.components)
        Me.BodyBox.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BodyBox
        '
        Me.BodyBox.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.BodyBox.Controls.Add(Me.Button2)
        Me.BodyBox.Controls.Add(Me.Panel1)
        Me.BodyBox.Controls.Add(Me.Button1)
        Me.BodyBox.Controls.Add(Me.TractBottomBox2)
        Me.BodyBox.Location = New System.Drawing.Point(54, 34)
        Me.BodyBox.Name = "BodyBox"
        Me.BodyBox.Size = New System.Drawing.Size(756, 311)
        Me.BodyBox.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(457, 35)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(114, 33)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Panel1.Controls.Add(Me.ComListBox)
        Me.Panel1.Location = New System.Drawing.Point(5, 89)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(740, 210)
        Me.Panel1.TabIndex = 6
        '
        'ComListBox
        '
        Me.ComListBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComListBox.Location = New System.Drawing.Point(0, 0)
        Me.ComListBox.Margin = New System.Windows.Forms.Padding(0)
        Me.ComListBox.Name = "ComListBox"
        Me.ComListBox.Size = New System.Drawing.Size(738, 158)
        Me.ComListBox.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(619, 35)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 33)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TractBottomBox2
        '
        Me.TractBottomBox2._Content = "这是关于Google公司的基本介绍。"
        Me.TractBottomBox2._LineTop = 80
        Me.TractBottomBox2._ShowIco = My.Resources.Resources.BtnPICO05
        Me.TractBottomBox2._ShowType = 1
        Me.TractBottomBox2._Title = "Google"
        Me.TractBottomBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TractBottomBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.TractBottomBox2.Location = New System.Drawing.Point(4, 7)
        Me.TractBottomBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.TractBottomBox2.Name = "TractBottomBox2"
        Me.TractBottomBox2.Size = New System.Drawing.Size(746, 294)
        Me.TractBottomBox2.TabIndex = 2
        '
        'Com_icos
        '
        Me.Com_icos.ImageStream = CType(resources.GetObject("Com_icos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Com_icos.TransparentColor = System.Drawing.Color.Transparent
        Me.Com_icos.Images.SetKeyName(0, "2007112120281567.png")
        Me.Com_icos.Images.SetKeyName(1, "2007112120281593.png")
        Me.Com_icos.Images.SetKeyName(2, "2007112120281859.png")
        Me.Com_icos.Images.SetKeyName(3, "2007112120281895.png")
        Me.Com_icos.Images.SetKeyName(4, "2007112120282373.png")
        Me.Com_icos.Images.SetKeyName(5, "2007112120282550.png")
        Me.Com_icos.Images.SetKeyName(6, "2007112120282778.png")
        Me.Com_icos.Images.SetKeyName(7, "2007112120282996.png")
        Me.Com_icos.Images.SetKeyName(8, "2007112120283267.png")
        Me.Com_icos.Images.SetKeyName(9, "2007112120283660.png")
        Me.Com_icos.Images.SetKeyName(10, "2007112120283958.png")
        '
        'DoTrack
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(842, 387)
        Me.Controls.Add(Me.BodyBox)
        Me.Name = "DoTrack"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DoTrack"
        Me.BodyBox.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BodyBox As System.Windows.Forms.Panel
    Friend WithEvents TractBottomBox2 As DoAss.TractBottomBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ComListBox As System.Windows.Forms.Panel
    Friend WithEvents Com_icos As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
