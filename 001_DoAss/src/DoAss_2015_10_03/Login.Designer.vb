Imports DoAss
Namespace Global.DoAss_2015_10_03
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
    Inherits ZenleTor.MyWin.SkinMain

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MyButton4 = New Molu_Ctrl.MyButton()
        Me.MyButton3 = New Molu_Ctrl.MyButton()
        Me.Remember1 = New Molu_Ctrl.remember()
        Me.MyButton2 = New Molu_Ctrl.MyButton()
        Me.MyButton1 = New Molu_Ctrl.MyButton()
        Me.TextBox2 = New Molu_Ctrl.TextBox()
        Me.TextBox1 = New Molu_Ctrl.TextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.FrameLeft
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(272, 51)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(10, 196)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(281, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 28)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "使用第三方登录"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(311, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 12)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "无需注册，一键登录"
        '
        'MyButton4
        '
        Me.MyButton4._Ico = My.Resources.Resources.qq
        Me.MyButton4._ShowIco = True
        Me.MyButton4.BackgroundImage = CType(resources.GetObject("MyButton4.BackgroundImage"), System.Drawing.Image)
        Me.MyButton4.Location = New System.Drawing.Point(288, 140)
        Me.MyButton4.Name = "MyButton4"
        Me.MyButton4.Size = New System.Drawing.Size(153, 42)
        Me.MyButton4.TabIndex = 15
        Me.MyButton4.TextStr = "使用腾讯QQ登陆"
        '
        'MyButton3
        '
        Me.MyButton3._Ico = My.Resources.Resources.Sina
        Me.MyButton3._ShowIco = True
        Me.MyButton3.BackgroundImage = CType(resources.GetObject("MyButton3.BackgroundImage"), System.Drawing.Image)
        Me.MyButton3.Location = New System.Drawing.Point(286, 188)
        Me.MyButton3.Name = "MyButton3"
        Me.MyButton3.Size = New System.Drawing.Size(153, 41)
        Me.MyButton3.TabIndex = 13
        Me.MyButton3.TextStr = "使用新浪微博登陆"
        '
        'Remember1
        '
        Me.Remember1._Isremember = False
        Me.Remember1.BackColor = System.Drawing.Color.White
        Me.Remember1.BackgroundImage = CType(resources.GetObject("Remember1.BackgroundImage"), System.Drawing.Image)
        Me.Remember1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Remember1.Location = New System.Drawing.Point(12, 144)
        Me.Remember1.Name = "Remember1"
        Me.Remember1.Size = New System.Drawing.Size(246, 38)
        Me.Remember1.TabIndex = 11
        '
        'MyButton2
        '
        Me.MyButton2._Ico = My.Resources.Resources.key
        Me.MyButton2._ShowIco = True
        Me.MyButton2.BackgroundImage = CType(resources.GetObject("MyButton2.BackgroundImage"), System.Drawing.Image)
        Me.MyButton2.Location = New System.Drawing.Point(143, 188)
        Me.MyButton2.Name = "MyButton2"
        Me.MyButton2.Size = New System.Drawing.Size(115, 42)
        Me.MyButton2.TabIndex = 6
        Me.MyButton2.TextStr = "登陆"
        '
        'MyButton1
        '
        Me.MyButton1._Ico = My.Resources.Resources.Edit
        Me.MyButton1._ShowIco = True
        Me.MyButton1.BackgroundImage = CType(resources.GetObject("MyButton1.BackgroundImage"), System.Drawing.Image)
        Me.MyButton1.Location = New System.Drawing.Point(12, 188)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(114, 42)
        Me.MyButton1.TabIndex = 5
        Me.MyButton1.TextStr = "注册"
        '
        'TextBox2
        '
        Me.TextBox2._defaultTxt = "请输入密码"
        Me.TextBox2._Ico = My.Resources.Resources.padlock
        Me.TextBox2._IsPassword = True
        Me.TextBox2._IsRich = False
        Me.TextBox2._Lines = 0
        Me.TextBox2._OneLine = True
        Me.TextBox2._ShowIco = True
        Me.TextBox2._Text = "请输入密码"
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BackgroundImage = CType(resources.GetObject("TextBox2.BackgroundImage"), System.Drawing.Image)
        Me.TextBox2.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(12, 104)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(246, 32)
        Me.TextBox2.TabIndex = 3
        '
        'TextBox1
        '
        Me.TextBox1._defaultTxt = "请输入用户名"
        Me.TextBox1._Ico = My.Resources.Resources.user
        Me.TextBox1._IsPassword = False
        Me.TextBox1._IsRich = False
        Me.TextBox1._Lines = 0
        Me.TextBox1._OneLine = True
        Me.TextBox1._ShowIco = True
        Me.TextBox1._Text = "请输入用户名"
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BackgroundImage = CType(resources.GetObject("TextBox1.BackgroundImage"), System.Drawing.Image)
        Me.TextBox1.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(12, 62)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(246, 32)
        Me.TextBox1.TabIndex = 1
        '
        'Login
        '
        Me._IsClo = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(453, 248)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MyButton4)
        Me.Controls.Add(Me.MyButton3)
        Me.Controls.Add(Me.Remember1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MyButton2)
        Me.Controls.Add(Me.MyButton1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "域名助理登录器"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As Molu_Ctrl.TextBox
    Friend WithEvents TextBox2 As Molu_Ctrl.TextBox
    Friend WithEvents MyButton1 As Molu_Ctrl.MyButton
    Friend WithEvents MyButton2 As Molu_Ctrl.MyButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Remember1 As Molu_Ctrl.remember
    Friend WithEvents MyButton3 As Molu_Ctrl.MyButton
    Friend WithEvents MyButton4 As Molu_Ctrl.MyButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
End Namespace
