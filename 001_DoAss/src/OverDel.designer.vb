<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OverDel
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OverDel))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BodyBox = New System.Windows.Forms.Panel()
        Me.RunBox = New System.Windows.Forms.SplitContainer()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Loading1 = New DoAss.loading()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TopBg1 = New DoAss.TopBg()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DelDoSetting4 = New DoAss.DelDoSetting()
        Me.DelDoSetting3 = New DoAss.DelDoSetting()
        Me.DelDoSetting2 = New DoAss.DelDoSetting()
        Me.DelDoSetting1 = New DoAss.DelDoSetting()
        Me.BodyBox.SuspendLayout()
        Me.RunBox.Panel1.SuspendLayout()
        Me.RunBox.Panel2.SuspendLayout()
        Me.RunBox.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BodyBox
        '
        Me.BodyBox.BackColor = System.Drawing.Color.Silver
        Me.BodyBox.Controls.Add(Me.RunBox)
        Me.BodyBox.Location = New System.Drawing.Point(147, 14)
        Me.BodyBox.Name = "BodyBox"
        Me.BodyBox.Padding = New System.Windows.Forms.Padding(1)
        Me.BodyBox.Size = New System.Drawing.Size(699, 397)
        Me.BodyBox.TabIndex = 1
        '
        'RunBox
        '
        Me.RunBox.BackColor = System.Drawing.Color.White
        Me.RunBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RunBox.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.RunBox.Location = New System.Drawing.Point(1, 1)
        Me.RunBox.Name = "RunBox"
        Me.RunBox.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'RunBox.Panel1
        '
        Me.RunBox.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RunBox.Panel1.Controls.Add(Me.Label4)
        Me.RunBox.Panel1.Controls.Add(Me.Label3)
        Me.RunBox.Panel1.Controls.Add(Me.Label2)
        Me.RunBox.Panel1.Controls.Add(Me.Label1)
        Me.RunBox.Panel1.Controls.Add(Me.Loading1)
        Me.RunBox.Panel1.Controls.Add(Me.Button1)
        Me.RunBox.Panel1.Controls.Add(Me.TopBg1)
        Me.RunBox.Panel1MinSize = 105
        '
        'RunBox.Panel2
        '
        Me.RunBox.Panel2.Controls.Add(Me.DataGridView2)
        Me.RunBox.Size = New System.Drawing.Size(697, 395)
        Me.RunBox.SplitterDistance = 105
        Me.RunBox.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(479, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 18)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "类型"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(343, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 18)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "后缀"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Enabled = False
        Me.Label2.Location = New System.Drawing.Point(205, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 18)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "长度"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(46, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 18)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "日期"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Loading1
        '
        Me.Loading1._LoadInfo = "已完成0%，数据正在下载中，请耐心等待……"
        Me.Loading1._ShowBgPIc = True
        Me.Loading1._TimerRun = False
        Me.Loading1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Loading1.BackColor = System.Drawing.Color.Transparent
        Me.Loading1.BackgroundImage = CType(resources.GetObject("Loading1.BackgroundImage"), System.Drawing.Image)
        Me.Loading1.Location = New System.Drawing.Point(16, 56)
        Me.Loading1.Margin = New System.Windows.Forms.Padding(0)
        Me.Loading1.Name = "Loading1"
        Me.Loading1.Size = New System.Drawing.Size(670, 31)
        Me.Loading1.TabIndex = 4
        Me.Loading1.Visible = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(609, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 35)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "查询"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TopBg1
        '
        Me.TopBg1._ThisCtrSta = 6
        Me.TopBg1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TopBg1.Location = New System.Drawing.Point(0, 0)
        Me.TopBg1.Name = "TopBg1"
        Me.TopBg1.Size = New System.Drawing.Size(698, 107)
        Me.TopBg1.TabIndex = 5
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.ColumnHeadersHeight = 32
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.EnableHeadersVisualStyles = False
        Me.DataGridView2.GridColor = System.Drawing.Color.Gainsboro
        Me.DataGridView2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DataGridView2.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(5)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowHeadersWidth = 5
        Me.DataGridView2.RowTemplate.Height = 32
        Me.DataGridView2.Size = New System.Drawing.Size(697, 286)
        Me.DataGridView2.TabIndex = 16
        '
        'Column1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "序号"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 63
        '
        'Column2
        '
        Me.Column2.Frozen = True
        Me.Column2.HeaderText = "域名列表"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 87
        '
        'Column3
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column3.HeaderText = "查询状态"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 87
        '
        'Column4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column4.HeaderText = "查询结果"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 87
        '
        'Column5
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column5.HeaderText = "注册时间"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 87
        '
        'Column6
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column6.HeaderText = "续费时间"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 87
        '
        'Column7
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column7.HeaderText = "到期时间"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 87
        '
        'Column8
        '
        Me.Column8.HeaderText = "域名操作"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 87
        '
        'DelDoSetting4
        '
        Me.DelDoSetting4._ThisSelValue = 0
        Me.DelDoSetting4._ThisSetId = 3
        Me.DelDoSetting4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DelDoSetting4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DelDoSetting4.Location = New System.Drawing.Point(55, 285)
        Me.DelDoSetting4.Name = "DelDoSetting4"
        Me.DelDoSetting4.Size = New System.Drawing.Size(118, 100)
        Me.DelDoSetting4.TabIndex = 5
        Me.DelDoSetting4.Visible = False
        '
        'DelDoSetting3
        '
        Me.DelDoSetting3._ThisSelValue = 0
        Me.DelDoSetting3._ThisSetId = 2
        Me.DelDoSetting3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DelDoSetting3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DelDoSetting3.Location = New System.Drawing.Point(12, 115)
        Me.DelDoSetting3.Name = "DelDoSetting3"
        Me.DelDoSetting3.Size = New System.Drawing.Size(118, 175)
        Me.DelDoSetting3.TabIndex = 4
        Me.DelDoSetting3.Visible = False
        '
        'DelDoSetting2
        '
        Me.DelDoSetting2._ThisSelValue = 0
        Me.DelDoSetting2._ThisSetId = 1
        Me.DelDoSetting2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DelDoSetting2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DelDoSetting2.Location = New System.Drawing.Point(38, 4)
        Me.DelDoSetting2.Name = "DelDoSetting2"
        Me.DelDoSetting2.Size = New System.Drawing.Size(118, 275)
        Me.DelDoSetting2.TabIndex = 3
        Me.DelDoSetting2.Visible = False
        '
        'DelDoSetting1
        '
        Me.DelDoSetting1._ThisSelValue = 0
        Me.DelDoSetting1._ThisSetId = 4
        Me.DelDoSetting1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DelDoSetting1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DelDoSetting1.Location = New System.Drawing.Point(12, 4)
        Me.DelDoSetting1.Name = "DelDoSetting1"
        Me.DelDoSetting1.Size = New System.Drawing.Size(140, 276)
        Me.DelDoSetting1.TabIndex = 2
        Me.DelDoSetting1.Visible = False
        '
        'OverDel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(875, 423)
        Me.Controls.Add(Me.DelDoSetting4)
        Me.Controls.Add(Me.DelDoSetting3)
        Me.Controls.Add(Me.DelDoSetting2)
        Me.Controls.Add(Me.DelDoSetting1)
        Me.Controls.Add(Me.BodyBox)
        Me.Name = "OverDel"
        Me.Text = "过期域名捡漏"
        Me.BodyBox.ResumeLayout(False)
        Me.RunBox.Panel1.ResumeLayout(False)
        Me.RunBox.Panel2.ResumeLayout(False)
        Me.RunBox.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BodyBox As System.Windows.Forms.Panel
    Friend WithEvents RunBox As System.Windows.Forms.SplitContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Loading1 As DoAss.loading
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TopBg1 As DoAss.TopBg
    Friend WithEvents DelDoSetting1 As DoAss.DelDoSetting
    Friend WithEvents DelDoSetting2 As DoAss.DelDoSetting
    Friend WithEvents DelDoSetting3 As DoAss.DelDoSetting
    Friend WithEvents DelDoSetting4 As DoAss.DelDoSetting
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
