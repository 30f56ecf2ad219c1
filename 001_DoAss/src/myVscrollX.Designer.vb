<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myVscrollX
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
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MyBtnList16 = New DoAss.MyBtnList()
        Me.MyBtnList15 = New DoAss.MyBtnList()
        Me.Wenben = New DoAss.MyBtnList()
        Me.Index = New DoAss.MyBtnList()
        Me.Dolist = New DoAss.MyBtnList()
        Me.Caiwu = New DoAss.MyBtnList()
        Me.Muban = New DoAss.MyBtnList()
        Me.qiangzhu = New DoAss.MyBtnList()
        Me.ODelete = New DoAss.MyBtnList()
        Me.RDelete = New DoAss.MyBtnList()
        Me.BaiduAct = New DoAss.MyBtnList()
        Me.EnglishAct = New DoAss.MyBtnList()
        Me.Chinese = New DoAss.MyBtnList()
        Me.Input = New DoAss.MyBtnList()
        Me.Rule = New DoAss.MyBtnList()
        Me.Singel = New DoAss.MyBtnList()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.MyBtnList16)
        Me.Panel1.Controls.Add(Me.MyBtnList15)
        Me.Panel1.Controls.Add(Me.Wenben)
        Me.Panel1.Controls.Add(Me.Index)
        Me.Panel1.Controls.Add(Me.Dolist)
        Me.Panel1.Controls.Add(Me.Caiwu)
        Me.Panel1.Controls.Add(Me.Muban)
        Me.Panel1.Controls.Add(Me.qiangzhu)
        Me.Panel1.Controls.Add(Me.ODelete)
        Me.Panel1.Controls.Add(Me.RDelete)
        Me.Panel1.Controls.Add(Me.BaiduAct)
        Me.Panel1.Controls.Add(Me.EnglishAct)
        Me.Panel1.Controls.Add(Me.Chinese)
        Me.Panel1.Controls.Add(Me.Input)
        Me.Panel1.Controls.Add(Me.Rule)
        Me.Panel1.Controls.Add(Me.Singel)
        Me.Panel1.Location = New System.Drawing.Point(5, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(212, 786)
        Me.Panel1.TabIndex = 4
        '
        'MyBtnList16
        '
        Me.MyBtnList16.AutoSize = True
        Me.MyBtnList16.Location = New System.Drawing.Point(3, 843)
        Me.MyBtnList16.MyMouseD_Pic = My.Resources.Resources.LeftBtn15C
        Me.MyBtnList16.MyMouseH_Pic = My.Resources.Resources.LeftBtn15H
        Me.MyBtnList16.MyMouseN_Pic = My.Resources.Resources.LeftBtn15N
        Me.MyBtnList16.Name = "MyBtnList16"
        Me.MyBtnList16.Size = New System.Drawing.Size(200, 50)
        Me.MyBtnList16.TabIndex = 50
        '
        'MyBtnList15
        '
        Me.MyBtnList15.AutoSize = True
        Me.MyBtnList15.Location = New System.Drawing.Point(3, 787)
        Me.MyBtnList15.MyMouseD_Pic = My.Resources.Resources.LeftBtn14C
        Me.MyBtnList15.MyMouseH_Pic = My.Resources.Resources.LeftBtn14H
        Me.MyBtnList15.MyMouseN_Pic = My.Resources.Resources.LeftBtn14N
        Me.MyBtnList15.Name = "MyBtnList15"
        Me.MyBtnList15.Size = New System.Drawing.Size(200, 50)
        Me.MyBtnList15.TabIndex = 49
        '
        'Wenben
        '
        Me.Wenben.AutoSize = True
        Me.Wenben.BackColor = System.Drawing.Color.White
        Me.Wenben.Location = New System.Drawing.Point(3, 563)
        Me.Wenben.MyMouseD_Pic = My.Resources.Resources.LeftBtn20C
        Me.Wenben.MyMouseH_Pic = My.Resources.Resources.LeftBtn20H
        Me.Wenben.MyMouseN_Pic = My.Resources.Resources.LeftBtn20N
        Me.Wenben.Name = "Wenben"
        Me.Wenben.Size = New System.Drawing.Size(200, 50)
        Me.Wenben.TabIndex = 48
        '
        'Index
        '
        Me.Index.AutoSize = True
        Me.Index.BackColor = System.Drawing.Color.White
        Me.Index.Location = New System.Drawing.Point(3, 3)
        Me.Index.MyMouseD_Pic = My.Resources.Resources.LeftBtn00C
        Me.Index.MyMouseH_Pic = My.Resources.Resources.LeftBtn00H
        Me.Index.MyMouseN_Pic = My.Resources.Resources.LeftBtn00N
        Me.Index.Name = "Index"
        Me.Index.Size = New System.Drawing.Size(200, 50)
        Me.Index.TabIndex = 34
        '
        'Dolist
        '
        Me.Dolist.AutoSize = True
        Me.Dolist.BackColor = System.Drawing.Color.White
        Me.Dolist.Location = New System.Drawing.Point(3, 395)
        Me.Dolist.MyMouseD_Pic = My.Resources.Resources.LeftBtn12C
        Me.Dolist.MyMouseH_Pic = My.Resources.Resources.LeftBtn12H
        Me.Dolist.MyMouseN_Pic = My.Resources.Resources.LeftBtn12N
        Me.Dolist.Name = "Dolist"
        Me.Dolist.Size = New System.Drawing.Size(200, 50)
        Me.Dolist.TabIndex = 46
        '
        'Caiwu
        '
        Me.Caiwu.AutoSize = True
        Me.Caiwu.BackColor = System.Drawing.Color.White
        Me.Caiwu.Location = New System.Drawing.Point(3, 507)
        Me.Caiwu.MyMouseD_Pic = My.Resources.Resources.LeftBtn11C
        Me.Caiwu.MyMouseH_Pic = My.Resources.Resources.LeftBtn11H
        Me.Caiwu.MyMouseN_Pic = My.Resources.Resources.LeftBtn11N
        Me.Caiwu.Name = "Caiwu"
        Me.Caiwu.Size = New System.Drawing.Size(200, 50)
        Me.Caiwu.TabIndex = 45
        '
        'Muban
        '
        Me.Muban.AutoSize = True
        Me.Muban.BackColor = System.Drawing.Color.White
        Me.Muban.Location = New System.Drawing.Point(3, 451)
        Me.Muban.MyMouseD_Pic = My.Resources.Resources.LeftBtn10C
        Me.Muban.MyMouseH_Pic = My.Resources.Resources.LeftBtn10H
        Me.Muban.MyMouseN_Pic = My.Resources.Resources.LeftBtn10N
        Me.Muban.Name = "Muban"
        Me.Muban.Size = New System.Drawing.Size(200, 50)
        Me.Muban.TabIndex = 44
        '
        'qiangzhu
        '
        Me.qiangzhu.AutoSize = True
        Me.qiangzhu.BackColor = System.Drawing.Color.White
        Me.qiangzhu.Location = New System.Drawing.Point(3, 283)
        Me.qiangzhu.MyMouseD_Pic = My.Resources.Resources.LeftBtn09C
        Me.qiangzhu.MyMouseH_Pic = My.Resources.Resources.LeftBtn09H
        Me.qiangzhu.MyMouseN_Pic = My.Resources.Resources.LeftBtn09N
        Me.qiangzhu.Name = "qiangzhu"
        Me.qiangzhu.Size = New System.Drawing.Size(200, 50)
        Me.qiangzhu.TabIndex = 43
        '
        'ODelete
        '
        Me.ODelete.AutoSize = True
        Me.ODelete.BackColor = System.Drawing.Color.White
        Me.ODelete.Location = New System.Drawing.Point(3, 339)
        Me.ODelete.MyMouseD_Pic = My.Resources.Resources.LeftBtn08C
        Me.ODelete.MyMouseH_Pic = My.Resources.Resources.LeftBtn08H
        Me.ODelete.MyMouseN_Pic = My.Resources.Resources.LeftBtn08N
        Me.ODelete.Name = "ODelete"
        Me.ODelete.Size = New System.Drawing.Size(200, 50)
        Me.ODelete.TabIndex = 42
        '
        'RDelete
        '
        Me.RDelete.AutoSize = True
        Me.RDelete.BackColor = System.Drawing.Color.White
        Me.RDelete.Location = New System.Drawing.Point(3, 227)
        Me.RDelete.MyMouseD_Pic = My.Resources.Resources.LeftBtn07C
        Me.RDelete.MyMouseH_Pic = My.Resources.Resources.LeftBtn07H
        Me.RDelete.MyMouseN_Pic = My.Resources.Resources.LeftBtn07N
        Me.RDelete.Name = "RDelete"
        Me.RDelete.Size = New System.Drawing.Size(200, 50)
        Me.RDelete.TabIndex = 41
        '
        'BaiduAct
        '
        Me.BaiduAct.AutoSize = True
        Me.BaiduAct.BackColor = System.Drawing.Color.White
        Me.BaiduAct.Location = New System.Drawing.Point(3, 731)
        Me.BaiduAct.MyMouseD_Pic = My.Resources.Resources.LeftBtn21C
        Me.BaiduAct.MyMouseH_Pic = My.Resources.Resources.LeftBtn21H
        Me.BaiduAct.MyMouseN_Pic = My.Resources.Resources.LeftBtn21N
        Me.BaiduAct.Name = "BaiduAct"
        Me.BaiduAct.Size = New System.Drawing.Size(200, 50)
        Me.BaiduAct.TabIndex = 40
        '
        'EnglishAct
        '
        Me.EnglishAct.AutoSize = True
        Me.EnglishAct.BackColor = System.Drawing.Color.White
        Me.EnglishAct.Location = New System.Drawing.Point(3, 675)
        Me.EnglishAct.MyMouseD_Pic = My.Resources.Resources.LeftBtn05C
        Me.EnglishAct.MyMouseH_Pic = My.Resources.Resources.LeftBtn05H
        Me.EnglishAct.MyMouseN_Pic = My.Resources.Resources.LeftBtn05N
        Me.EnglishAct.Name = "EnglishAct"
        Me.EnglishAct.Size = New System.Drawing.Size(200, 50)
        Me.EnglishAct.TabIndex = 39
        '
        'Chinese
        '
        Me.Chinese.AutoSize = True
        Me.Chinese.BackColor = System.Drawing.Color.White
        Me.Chinese.Location = New System.Drawing.Point(3, 619)
        Me.Chinese.MyMouseD_Pic = My.Resources.Resources.LeftBtn04C
        Me.Chinese.MyMouseH_Pic = My.Resources.Resources.LeftBtn04H
        Me.Chinese.MyMouseN_Pic = My.Resources.Resources.LeftBtn04N
        Me.Chinese.Name = "Chinese"
        Me.Chinese.Size = New System.Drawing.Size(200, 50)
        Me.Chinese.TabIndex = 38
        '
        'Input
        '
        Me.Input.AutoSize = True
        Me.Input.BackColor = System.Drawing.Color.White
        Me.Input.Location = New System.Drawing.Point(3, 171)
        Me.Input.MyMouseD_Pic = My.Resources.Resources.LeftBtn03C
        Me.Input.MyMouseH_Pic = My.Resources.Resources.LeftBtn03H
        Me.Input.MyMouseN_Pic = My.Resources.Resources.LeftBtn03N
        Me.Input.Name = "Input"
        Me.Input.Size = New System.Drawing.Size(200, 50)
        Me.Input.TabIndex = 37
        '
        'Rule
        '
        Me.Rule.AutoSize = True
        Me.Rule.BackColor = System.Drawing.Color.White
        Me.Rule.Location = New System.Drawing.Point(3, 115)
        Me.Rule.MyMouseD_Pic = My.Resources.Resources.LeftBtn02C
        Me.Rule.MyMouseH_Pic = My.Resources.Resources.LeftBtn02H
        Me.Rule.MyMouseN_Pic = My.Resources.Resources.LeftBtn02N
        Me.Rule.Name = "Rule"
        Me.Rule.Size = New System.Drawing.Size(200, 50)
        Me.Rule.TabIndex = 36
        '
        'Singel
        '
        Me.Singel.AutoSize = True
        Me.Singel.BackColor = System.Drawing.Color.White
        Me.Singel.Location = New System.Drawing.Point(3, 59)
        Me.Singel.MyMouseD_Pic = My.Resources.Resources.LeftBtn01C
        Me.Singel.MyMouseH_Pic = My.Resources.Resources.LeftBtn01H
        Me.Singel.MyMouseN_Pic = My.Resources.Resources.LeftBtn01N
        Me.Singel.Name = "Singel"
        Me.Singel.Size = New System.Drawing.Size(200, 50)
        Me.Singel.TabIndex = 35
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.Enabled = False
        Me.PictureBox4.Image = My.Resources.Resources.Shape1
        Me.PictureBox4.Location = New System.Drawing.Point(228, 1)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(11, 181)
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Enabled = False
        Me.PictureBox3.Image = My.Resources.Resources.Shape_48_2
        Me.PictureBox3.Location = New System.Drawing.Point(228, 1557)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(9, 9)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PictureBox2.Enabled = False
        Me.PictureBox2.Image = My.Resources.Resources.Shape_48_1
        Me.PictureBox2.Location = New System.Drawing.Point(228, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(9, 1200)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.FrameLeft
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(242, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(10, 1566)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'myVscrollX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "myVscrollX"
        Me.Size = New System.Drawing.Size(254, 1566)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Index As DoAss.MyBtnList
    Friend WithEvents Dolist As DoAss.MyBtnList
    Friend WithEvents Caiwu As DoAss.MyBtnList
    Friend WithEvents Muban As DoAss.MyBtnList
    Friend WithEvents qiangzhu As DoAss.MyBtnList
    Friend WithEvents ODelete As DoAss.MyBtnList
    Friend WithEvents RDelete As DoAss.MyBtnList
    Friend WithEvents BaiduAct As DoAss.MyBtnList
    Friend WithEvents EnglishAct As DoAss.MyBtnList
    Friend WithEvents Chinese As DoAss.MyBtnList
    Friend WithEvents Input As DoAss.MyBtnList
    Friend WithEvents Rule As DoAss.MyBtnList
    Friend WithEvents Singel As DoAss.MyBtnList
    Friend WithEvents Wenben As DoAss.MyBtnList
    Friend WithEvents MyBtnList15 As DoAss.MyBtnList
    Friend WithEvents MyBtnList16 As DoAss.MyBtnList

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
