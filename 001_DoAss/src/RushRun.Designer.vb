<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RushRun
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

    '注意:  以下过程为 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RushRun))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NewBtn7 = New Ctrls.newBtn()
        Me.NewListView1 = New Ctrls.NewListView()
        Me.dPassword = New Ctrls.MytextBox()
        Me.NewBtn3 = New Ctrls.newBtn()
        Me.MytextBox1 = New Ctrls.MytextBox()
        Me.NewBtn2 = New Ctrls.newBtn()
        Me.NewBtn1 = New Ctrls.newBtn()
        Me.NewBtn5 = New Ctrls.newBtn()
        Me.NewBtn4 = New Ctrls.newBtn()
        Me.NewBtn6 = New Ctrls.newBtn()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(723, 187)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(267, 239)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "域名抢注状态监控"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Location = New System.Drawing.Point(3, 17)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(261, 219)
        Me.TextBox1.TabIndex = 0
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "域名抢注机"
        '
        'NewBtn7
        '
        Me.NewBtn7._bIco = CType(resources.GetObject("NewBtn7._bIco"), System.Drawing.Image)
        Me.NewBtn7._MyLabelT = "全选"
        Me.NewBtn7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewBtn7.BackgroundImage = CType(resources.GetObject("NewBtn7.BackgroundImage"), System.Drawing.Image)
        Me.NewBtn7.Location = New System.Drawing.Point(717, 143)
        Me.NewBtn7.Name = "NewBtn7"
        Me.NewBtn7.Size = New System.Drawing.Size(81, 40)
        Me.NewBtn7.TabIndex = 30
        '
        'NewListView1
        '
        Me.NewListView1._BoderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.NewListView1._IsSel = True
        Me.NewListView1._WiList = New String(-1) {}
        Me.NewListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewListView1.Location = New System.Drawing.Point(204, 63)
        Me.NewListView1.Name = "NewListView1"
        Me.NewListView1.Size = New System.Drawing.Size(512, 406)
        Me.NewListView1.TabIndex = 29
        '
        'dPassword
        '
        Me.dPassword._bIco = CType(resources.GetObject("dPassword._bIco"), System.Drawing.Image)
        Me.dPassword._borderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.dPassword._dText = "测试"
        Me.dPassword._passWord = False
        Me.dPassword._ShowIco = False
        Me.dPassword._text = ""
        Me.dPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dPassword.BackgroundImage = CType(resources.GetObject("dPassword.BackgroundImage"), System.Drawing.Image)
        Me.dPassword.Location = New System.Drawing.Point(723, 105)
        Me.dPassword.Name = "dPassword"
        Me.dPassword.Size = New System.Drawing.Size(267, 32)
        Me.dPassword.TabIndex = 24
        '
        'NewBtn3
        '
        Me.NewBtn3._bIco = CType(resources.GetObject("NewBtn3._bIco"), System.Drawing.Image)
        Me.NewBtn3._MyLabelT = "添加域名"
        Me.NewBtn3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewBtn3.BackgroundImage = CType(resources.GetObject("NewBtn3.BackgroundImage"), System.Drawing.Image)
        Me.NewBtn3.Location = New System.Drawing.Point(891, 57)
        Me.NewBtn3.Name = "NewBtn3"
        Me.NewBtn3.Size = New System.Drawing.Size(106, 45)
        Me.NewBtn3.TabIndex = 23
        '
        'MytextBox1
        '
        Me.MytextBox1._bIco = CType(resources.GetObject("MytextBox1._bIco"), System.Drawing.Image)
        Me.MytextBox1._borderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.MytextBox1._dText = "测试"
        Me.MytextBox1._passWord = False
        Me.MytextBox1._ShowIco = False
        Me.MytextBox1._text = ""
        Me.MytextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MytextBox1.BackgroundImage = CType(resources.GetObject("MytextBox1.BackgroundImage"), System.Drawing.Image)
        Me.MytextBox1.Location = New System.Drawing.Point(723, 63)
        Me.MytextBox1.Name = "MytextBox1"
        Me.MytextBox1.Size = New System.Drawing.Size(163, 33)
        Me.MytextBox1.TabIndex = 22
        '
        'NewBtn2
        '
        Me.NewBtn2._bIco = CType(resources.GetObject("NewBtn2._bIco"), System.Drawing.Image)
        Me.NewBtn2._MyLabelT = "导入域名"
        Me.NewBtn2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewBtn2.BackgroundImage = CType(resources.GetObject("NewBtn2.BackgroundImage"), System.Drawing.Image)
        Me.NewBtn2.Location = New System.Drawing.Point(903, 142)
        Me.NewBtn2.Name = "NewBtn2"
        Me.NewBtn2.Size = New System.Drawing.Size(94, 40)
        Me.NewBtn2.TabIndex = 21
        '
        'NewBtn1
        '
        Me.NewBtn1._bIco = CType(resources.GetObject("NewBtn1._bIco"), System.Drawing.Image)
        Me.NewBtn1._MyLabelT = "强制刷新"
        Me.NewBtn1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewBtn1.BackgroundImage = CType(resources.GetObject("NewBtn1.BackgroundImage"), System.Drawing.Image)
        Me.NewBtn1.Location = New System.Drawing.Point(800, 143)
        Me.NewBtn1.Name = "NewBtn1"
        Me.NewBtn1.Size = New System.Drawing.Size(100, 40)
        Me.NewBtn1.TabIndex = 20
        '
        'NewBtn5
        '
        Me.NewBtn5._bIco = CType(resources.GetObject("NewBtn5._bIco"), System.Drawing.Image)
        Me.NewBtn5._MyLabelT = "最小化到托盘"
        Me.NewBtn5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewBtn5.BackgroundImage = CType(resources.GetObject("NewBtn5.BackgroundImage"), System.Drawing.Image)
        Me.NewBtn5.Location = New System.Drawing.Point(880, 432)
        Me.NewBtn5.Name = "NewBtn5"
        Me.NewBtn5.Size = New System.Drawing.Size(117, 40)
        Me.NewBtn5.TabIndex = 27
        '
        'NewBtn4
        '
        Me.NewBtn4._bIco = CType(resources.GetObject("NewBtn4._bIco"), System.Drawing.Image)
        Me.NewBtn4._MyLabelT = "开始"
        Me.NewBtn4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewBtn4.BackgroundImage = CType(resources.GetObject("NewBtn4.BackgroundImage"), System.Drawing.Image)
        Me.NewBtn4.Location = New System.Drawing.Point(800, 432)
        Me.NewBtn4.Name = "NewBtn4"
        Me.NewBtn4.Size = New System.Drawing.Size(81, 40)
        Me.NewBtn4.TabIndex = 26
        '
        'NewBtn6
        '
        Me.NewBtn6._bIco = CType(resources.GetObject("NewBtn6._bIco"), System.Drawing.Image)
        Me.NewBtn6._MyLabelT = "结束"
        Me.NewBtn6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewBtn6.BackgroundImage = CType(resources.GetObject("NewBtn6.BackgroundImage"), System.Drawing.Image)
        Me.NewBtn6.Location = New System.Drawing.Point(719, 433)
        Me.NewBtn6.Name = "NewBtn6"
        Me.NewBtn6.Size = New System.Drawing.Size(78, 40)
        Me.NewBtn6.TabIndex = 28
        '
        'RushRun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 523)
        Me.Controls.Add(Me.NewBtn7)
        Me.Controls.Add(Me.NewListView1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dPassword)
        Me.Controls.Add(Me.NewBtn3)
        Me.Controls.Add(Me.MytextBox1)
        Me.Controls.Add(Me.NewBtn2)
        Me.Controls.Add(Me.NewBtn1)
        Me.Controls.Add(Me.NewBtn5)
        Me.Controls.Add(Me.NewBtn4)
        Me.Controls.Add(Me.NewBtn6)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RushRun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "通用版域名抢注机"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents dPassword As Ctrls.MytextBox
    Friend WithEvents NewBtn3 As Ctrls.newBtn
    Friend WithEvents MytextBox1 As Ctrls.MytextBox
    Friend WithEvents NewBtn2 As Ctrls.newBtn
    Friend WithEvents NewBtn1 As Ctrls.newBtn
    Friend WithEvents NewBtn5 As Ctrls.newBtn
    Friend WithEvents NewBtn4 As Ctrls.newBtn
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents NewBtn6 As Ctrls.newBtn
    Friend WithEvents NewListView1 As Ctrls.NewListView
    Friend WithEvents NewBtn7 As Ctrls.newBtn

End Class
