<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaiduSeting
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
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BaiduSeting))
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.CheckBox25 = New DoAss.CheckBox()
    Me.CheckBox24 = New DoAss.CheckBox()
    Me.CheckBox23 = New DoAss.CheckBox()
    Me.CheckBox22 = New DoAss.CheckBox()
    Me.CheckBox21 = New DoAss.CheckBox()
    Me.CheckBox20 = New DoAss.CheckBox()
    Me.CheckBox19 = New DoAss.CheckBox()
    Me.CheckBox18 = New DoAss.CheckBox()
    Me.CheckBox17 = New DoAss.CheckBox()
    Me.CheckBox16 = New DoAss.CheckBox()
    Me.CheckBox15 = New DoAss.CheckBox()
    Me.CheckBox14 = New DoAss.CheckBox()
    Me.CheckBox13 = New DoAss.CheckBox()
    Me.CheckBox12 = New DoAss.CheckBox()
    Me.CheckBox11 = New DoAss.CheckBox()
    Me.CheckBox10 = New DoAss.CheckBox()
    Me.CheckBox9 = New DoAss.CheckBox()
    Me.CheckBox8 = New DoAss.CheckBox()
    Me.CheckBox7 = New DoAss.CheckBox()
    Me.CheckBox6 = New DoAss.CheckBox()
    Me.CheckBox5 = New DoAss.CheckBox()
    Me.CheckBox4 = New DoAss.CheckBox()
    Me.CheckBox3 = New DoAss.CheckBox()
    Me.CheckBox2 = New DoAss.CheckBox()
    Me.CheckBox1 = New DoAss.CheckBox()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PictureBox1
    '
    Me.PictureBox1.Enabled = False
    Me.PictureBox1.Image = My.Resources.Resources.baidu11
    Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
    Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(760, 368)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.PictureBox1.TabIndex = 0
    Me.PictureBox1.TabStop = False
    '
    'Button1
    '
    Me.Button1.Location = New System.Drawing.Point(309, 308)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(141, 38)
    Me.Button1.TabIndex = 26
    Me.Button1.Text = "设置完成"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'CheckBox25
    '
    Me.CheckBox25._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox25._CheckValue = False
    Me.CheckBox25.BackgroundImage = CType(resources.GetObject("CheckBox25.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox25.Location = New System.Drawing.Point(484, 263)
    Me.CheckBox25.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox25.Name = "CheckBox25"
    Me.CheckBox25.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox25.TabIndex = 25
    '
    'CheckBox24
    '
    Me.CheckBox24._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox24._CheckValue = False
    Me.CheckBox24.BackgroundImage = CType(resources.GetObject("CheckBox24.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox24.Location = New System.Drawing.Point(405, 263)
    Me.CheckBox24.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox24.Name = "CheckBox24"
    Me.CheckBox24.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox24.TabIndex = 24
    '
    'CheckBox23
    '
    Me.CheckBox23._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox23._CheckValue = False
    Me.CheckBox23.BackgroundImage = CType(resources.GetObject("CheckBox23.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox23.Location = New System.Drawing.Point(329, 263)
    Me.CheckBox23.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox23.Name = "CheckBox23"
    Me.CheckBox23.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox23.TabIndex = 23
    '
    'CheckBox22
    '
    Me.CheckBox22._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox22._CheckValue = False
    Me.CheckBox22.BackgroundImage = CType(resources.GetObject("CheckBox22.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox22.Location = New System.Drawing.Point(239, 263)
    Me.CheckBox22.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox22.Name = "CheckBox22"
    Me.CheckBox22.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox22.TabIndex = 22
    '
    'CheckBox21
    '
    Me.CheckBox21._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox21._CheckValue = True
    Me.CheckBox21.BackgroundImage = CType(resources.GetObject("CheckBox21.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox21.Location = New System.Drawing.Point(153, 263)
    Me.CheckBox21.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox21.Name = "CheckBox21"
    Me.CheckBox21.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox21.TabIndex = 21
    '
    'CheckBox20
    '
    Me.CheckBox20._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox20._CheckValue = False
    Me.CheckBox20.BackgroundImage = CType(resources.GetObject("CheckBox20.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox20.Location = New System.Drawing.Point(630, 227)
    Me.CheckBox20.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox20.Name = "CheckBox20"
    Me.CheckBox20.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox20.TabIndex = 20
    '
    'CheckBox19
    '
    Me.CheckBox19._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox19._CheckValue = False
    Me.CheckBox19.BackgroundImage = CType(resources.GetObject("CheckBox19.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox19.Location = New System.Drawing.Point(526, 227)
    Me.CheckBox19.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox19.Name = "CheckBox19"
    Me.CheckBox19.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox19.TabIndex = 19
    '
    'CheckBox18
    '
    Me.CheckBox18._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox18._CheckValue = False
    Me.CheckBox18.BackgroundImage = CType(resources.GetObject("CheckBox18.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox18.Location = New System.Drawing.Point(426, 227)
    Me.CheckBox18.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox18.Name = "CheckBox18"
    Me.CheckBox18.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox18.TabIndex = 18
    '
    'CheckBox17
    '
    Me.CheckBox17._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox17._CheckValue = False
    Me.CheckBox17.BackgroundImage = CType(resources.GetObject("CheckBox17.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox17.Location = New System.Drawing.Point(329, 227)
    Me.CheckBox17.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox17.Name = "CheckBox17"
    Me.CheckBox17.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox17.TabIndex = 17
    '
    'CheckBox16
    '
    Me.CheckBox16._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox16._CheckValue = True
    Me.CheckBox16.BackgroundImage = CType(resources.GetObject("CheckBox16.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox16.Location = New System.Drawing.Point(239, 227)
    Me.CheckBox16.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox16.Name = "CheckBox16"
    Me.CheckBox16.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox16.TabIndex = 16
    '
    'CheckBox15
    '
    Me.CheckBox15._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox15._CheckValue = True
    Me.CheckBox15.BackgroundImage = CType(resources.GetObject("CheckBox15.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox15.Location = New System.Drawing.Point(153, 227)
    Me.CheckBox15.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox15.Name = "CheckBox15"
    Me.CheckBox15.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox15.TabIndex = 15
    '
    'CheckBox14
    '
    Me.CheckBox14._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox14._CheckValue = False
    Me.CheckBox14.BackgroundImage = CType(resources.GetObject("CheckBox14.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox14.Location = New System.Drawing.Point(239, 192)
    Me.CheckBox14.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox14.Name = "CheckBox14"
    Me.CheckBox14.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox14.TabIndex = 14
    '
    'CheckBox13
    '
    Me.CheckBox13._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox13._CheckValue = True
    Me.CheckBox13.BackgroundImage = CType(resources.GetObject("CheckBox13.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox13.Location = New System.Drawing.Point(153, 192)
    Me.CheckBox13.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox13.Name = "CheckBox13"
    Me.CheckBox13.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox13.TabIndex = 13
    '
    'CheckBox12
    '
    Me.CheckBox12._CheckType = DoAss.CheckType.OptionBtn
    Me.CheckBox12._CheckValue = False
    Me.CheckBox12.BackgroundImage = CType(resources.GetObject("CheckBox12.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox12.Location = New System.Drawing.Point(371, 116)
    Me.CheckBox12.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox12.Name = "CheckBox12"
    Me.CheckBox12.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox12.TabIndex = 12
    '
    'CheckBox11
    '
    Me.CheckBox11._CheckType = DoAss.CheckType.OptionBtn
    Me.CheckBox11._CheckValue = False
    Me.CheckBox11.BackgroundImage = CType(resources.GetObject("CheckBox11.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox11.Location = New System.Drawing.Point(266, 116)
    Me.CheckBox11.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox11.Name = "CheckBox11"
    Me.CheckBox11.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox11.TabIndex = 11
    '
    'CheckBox10
    '
    Me.CheckBox10._CheckType = DoAss.CheckType.OptionBtn
    Me.CheckBox10._CheckValue = True
    Me.CheckBox10.BackgroundImage = CType(resources.GetObject("CheckBox10.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox10.Location = New System.Drawing.Point(153, 116)
    Me.CheckBox10.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox10.Name = "CheckBox10"
    Me.CheckBox10.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox10.TabIndex = 10
    '
    'CheckBox9
    '
    Me.CheckBox9._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox9._CheckValue = False
    Me.CheckBox9.BackgroundImage = CType(resources.GetObject("CheckBox9.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox9.Location = New System.Drawing.Point(547, 43)
    Me.CheckBox9.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox9.Name = "CheckBox9"
    Me.CheckBox9.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox9.TabIndex = 9
    '
    'CheckBox8
    '
    Me.CheckBox8._CheckType = DoAss.CheckType.OptionBtn
    Me.CheckBox8._CheckValue = False
    Me.CheckBox8.AutoSize = True
    Me.CheckBox8.BackColor = System.Drawing.Color.Transparent
    Me.CheckBox8.BackgroundImage = CType(resources.GetObject("CheckBox8.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox8.Location = New System.Drawing.Point(394, 80)
    Me.CheckBox8.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox8.Name = "CheckBox8"
    Me.CheckBox8.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox8.TabIndex = 8
    '
    'CheckBox7
    '
    Me.CheckBox7._CheckType = DoAss.CheckType.OptionBtn
    Me.CheckBox7._CheckValue = False
    Me.CheckBox7.BackgroundImage = CType(resources.GetObject("CheckBox7.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox7.Location = New System.Drawing.Point(276, 80)
    Me.CheckBox7.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox7.Name = "CheckBox7"
    Me.CheckBox7.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox7.TabIndex = 7
    '
    'CheckBox6
    '
    Me.CheckBox6._CheckType = DoAss.CheckType.OptionBtn
    Me.CheckBox6._CheckValue = True
    Me.CheckBox6.BackgroundImage = CType(resources.GetObject("CheckBox6.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox6.Location = New System.Drawing.Point(153, 80)
    Me.CheckBox6.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox6.Name = "CheckBox6"
    Me.CheckBox6.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox6.TabIndex = 6
    '
    'CheckBox5
    '
    Me.CheckBox5._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox5._CheckValue = False
    Me.CheckBox5.BackgroundImage = CType(resources.GetObject("CheckBox5.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox5.Location = New System.Drawing.Point(473, 43)
    Me.CheckBox5.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox5.Name = "CheckBox5"
    Me.CheckBox5.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox5.TabIndex = 5
    '
    'CheckBox4
    '
    Me.CheckBox4._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox4._CheckValue = False
    Me.CheckBox4.BackgroundImage = CType(resources.GetObject("CheckBox4.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox4.Location = New System.Drawing.Point(394, 43)
    Me.CheckBox4.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox4.Name = "CheckBox4"
    Me.CheckBox4.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox4.TabIndex = 4
    '
    'CheckBox3
    '
    Me.CheckBox3._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox3._CheckValue = True
    Me.CheckBox3.BackgroundImage = CType(resources.GetObject("CheckBox3.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox3.Location = New System.Drawing.Point(317, 43)
    Me.CheckBox3.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox3.Name = "CheckBox3"
    Me.CheckBox3.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox3.TabIndex = 3
    '
    'CheckBox2
    '
    Me.CheckBox2._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox2._CheckValue = True
    Me.CheckBox2.BackgroundImage = CType(resources.GetObject("CheckBox2.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox2.Location = New System.Drawing.Point(239, 43)
    Me.CheckBox2.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox2.Name = "CheckBox2"
    Me.CheckBox2.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox2.TabIndex = 2
    '
    'CheckBox1
    '
    Me.CheckBox1._CheckType = DoAss.CheckType.CheckBox
    Me.CheckBox1._CheckValue = True
    Me.CheckBox1.BackgroundImage = CType(resources.GetObject("CheckBox1.BackgroundImage"), System.Drawing.Image)
    Me.CheckBox1.Location = New System.Drawing.Point(153, 43)
    Me.CheckBox1.Margin = New System.Windows.Forms.Padding(0)
    Me.CheckBox1.Name = "CheckBox1"
    Me.CheckBox1.Size = New System.Drawing.Size(24, 24)
    Me.CheckBox1.TabIndex = 1
    '
    'BaiduSeting
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSize = True
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.CheckBox25)
    Me.Controls.Add(Me.CheckBox24)
    Me.Controls.Add(Me.CheckBox23)
    Me.Controls.Add(Me.CheckBox22)
    Me.Controls.Add(Me.CheckBox21)
    Me.Controls.Add(Me.CheckBox20)
    Me.Controls.Add(Me.CheckBox19)
    Me.Controls.Add(Me.CheckBox18)
    Me.Controls.Add(Me.CheckBox17)
    Me.Controls.Add(Me.CheckBox16)
    Me.Controls.Add(Me.CheckBox15)
    Me.Controls.Add(Me.CheckBox14)
    Me.Controls.Add(Me.CheckBox13)
    Me.Controls.Add(Me.CheckBox12)
    Me.Controls.Add(Me.CheckBox11)
    Me.Controls.Add(Me.CheckBox10)
    Me.Controls.Add(Me.CheckBox9)
    Me.Controls.Add(Me.CheckBox8)
    Me.Controls.Add(Me.CheckBox7)
    Me.Controls.Add(Me.CheckBox6)
    Me.Controls.Add(Me.CheckBox5)
    Me.Controls.Add(Me.CheckBox4)
    Me.Controls.Add(Me.CheckBox3)
    Me.Controls.Add(Me.CheckBox2)
    Me.Controls.Add(Me.CheckBox1)
    Me.Controls.Add(Me.PictureBox1)
    Me.Margin = New System.Windows.Forms.Padding(0)
    Me.Name = "BaiduSeting"
    Me.Size = New System.Drawing.Size(760, 368)
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As DoAss.CheckBox
    Friend WithEvents CheckBox2 As DoAss.CheckBox
    Friend WithEvents CheckBox3 As DoAss.CheckBox
    Friend WithEvents CheckBox4 As DoAss.CheckBox
    Friend WithEvents CheckBox5 As DoAss.CheckBox
    Friend WithEvents CheckBox6 As DoAss.CheckBox
    Friend WithEvents CheckBox7 As DoAss.CheckBox
    Friend WithEvents CheckBox8 As DoAss.CheckBox
    Friend WithEvents CheckBox9 As DoAss.CheckBox
    Friend WithEvents CheckBox10 As DoAss.CheckBox
    Friend WithEvents CheckBox11 As DoAss.CheckBox
    Friend WithEvents CheckBox12 As DoAss.CheckBox
    Friend WithEvents CheckBox13 As DoAss.CheckBox
    Friend WithEvents CheckBox14 As DoAss.CheckBox
    Friend WithEvents CheckBox15 As DoAss.CheckBox
    Friend WithEvents CheckBox16 As DoAss.CheckBox
    Friend WithEvents CheckBox17 As DoAss.CheckBox
    Friend WithEvents CheckBox18 As DoAss.CheckBox
    Friend WithEvents CheckBox19 As DoAss.CheckBox
    Friend WithEvents CheckBox20 As DoAss.CheckBox
    Friend WithEvents CheckBox21 As DoAss.CheckBox
    Friend WithEvents CheckBox22 As DoAss.CheckBox
    Friend WithEvents CheckBox23 As DoAss.CheckBox
    Friend WithEvents CheckBox24 As DoAss.CheckBox
    Friend WithEvents CheckBox25 As DoAss.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
