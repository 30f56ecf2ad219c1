<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pInput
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.BodyBox = New System.Windows.Forms.Panel
        Me.MoreDos1 = New DoAss.MoreDos
        Me.RunBox = New System.Windows.Forms.SplitContainer
        Me.Loading1 = New DoAss.loading
        Me.TextBox1 = New System.Windows.Forms.RichTextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TopBg1 = New DoAss.TopBg
        Me.ClearNodo = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.NoDoList = New System.Windows.Forms.ListBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BodyBox.SuspendLayout()
        Me.RunBox.Panel1.SuspendLayout()
        Me.RunBox.Panel2.SuspendLayout()
        Me.RunBox.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BodyBox
        '
        Me.BodyBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BodyBox.AutoSize = False
        Me.BodyBox.BackColor = System.Drawing.Color.Silver
        Me.BodyBox.Controls.Add(Me.MoreDos1)
        Me.BodyBox.Controls.Add(Me.RunBox)
        Me.BodyBox.Location = New System.Drawing.Point(11, 48)
        Me.BodyBox.Name = "BodyBox"
        Me.BodyBox.Padding = New System.Windows.Forms.Padding(1)
        Me.BodyBox.Size = New System.Drawing.Size(971, 542)
        Me.BodyBox.TabIndex = 21
        '
        'MoreDos1
        '
        Me.MoreDos1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.MoreDos1.Location = New System.Drawing.Point(607, 1)
        Me.MoreDos1.MySelDoList = ".com|"
        Me.MoreDos1.Name = "MoreDos1"
        Me.MoreDos1.Size = New System.Drawing.Size(205, 50)
        Me.MoreDos1.TabIndex = 6
        '
        'RunBox
        '
        Me.RunBox.BackColor = System.Drawing.Color.White
        Me.RunBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RunBox.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.RunBox.IsSplitterFixed = True
        Me.RunBox.Location = New System.Drawing.Point(1, 1)
        Me.RunBox.Name = "RunBox"
        Me.RunBox.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'RunBox.Panel1
        '
        Me.RunBox.Panel1.BackColor = System.Drawing.Color.White
        Me.RunBox.Panel1.Controls.Add(Me.Loading1)
        Me.RunBox.Panel1.Controls.Add(Me.TextBox1)
        Me.RunBox.Panel1.Controls.Add(Me.Button2)
        Me.RunBox.Panel1.Controls.Add(Me.Button1)
        Me.RunBox.Panel1.Controls.Add(Me.TopBg1)
        '
        'RunBox.Panel2
        '
        Me.RunBox.Panel2.Controls.Add(Me.ClearNodo)
        Me.RunBox.Panel2.Controls.Add(Me.Button3)
        Me.RunBox.Panel2.Controls.Add(Me.NoDoList)
        Me.RunBox.Panel2.Controls.Add(Me.PictureBox1)
        Me.RunBox.Panel2.Controls.Add(Me.DataGridView2)
        Me.RunBox.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.RunBox.Size = New System.Drawing.Size(969, 540)
        Me.RunBox.SplitterDistance = 104
        Me.RunBox.TabIndex = 0
        '
        'Loading1
        '
        Me.Loading1._LoadInfo = "正在加载中，请稍后……"
        Me.Loading1._ShowBgPIc = False
        Me.Loading1._TimerRun = False
        Me.Loading1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Loading1.Location = New System.Drawing.Point(113, 32)
        Me.Loading1.Name = "Loading1"
        Me.Loading1.Size = New System.Drawing.Size(490, 33)
        Me.Loading1.TabIndex = 7
        Me.Loading1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(15, 14)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(721, 75)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Text = ""
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(749, 54)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(95, 35)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "导入数据"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(862, 54)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 35)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "开始查询"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TopBg1
        '
        Me.TopBg1._ThisCtrSta = 2
        Me.TopBg1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TopBg1.Location = New System.Drawing.Point(0, 0)
        Me.TopBg1.Name = "TopBg1"
        Me.TopBg1.Size = New System.Drawing.Size(970, 107)
        Me.TopBg1.TabIndex = 1
        '
        'ClearNodo
        '
        Me.ClearNodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClearNodo.Location = New System.Drawing.Point(797, 393)
        Me.ClearNodo.Name = "ClearNodo"
        Me.ClearNodo.Size = New System.Drawing.Size(80, 33)
        Me.ClearNodo.TabIndex = 8
        Me.ClearNodo.Text = "清空列表"
        Me.ClearNodo.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(883, 393)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(81, 33)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "保存数据"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'NoDoList
        '
        Me.NoDoList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NoDoList.FormattingEnabled = True
        Me.NoDoList.ItemHeight = 12
        Me.NoDoList.Location = New System.Drawing.Point(798, 41)
        Me.NoDoList.Name = "NoDoList"
        Me.NoDoList.Size = New System.Drawing.Size(166, 352)
        Me.NoDoList.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.Resources.temp6
        Me.PictureBox1.Location = New System.Drawing.Point(798, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(166, 36)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.ColumnHeadersHeight = 28
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.DataGridView2.EnableHeadersVisualStyles = False
        Me.DataGridView2.GridColor = System.Drawing.Color.Gainsboro
        Me.DataGridView2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DataGridView2.Location = New System.Drawing.Point(5, 7)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(5)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowHeadersWidth = 5
        Me.DataGridView2.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(5)
        Me.DataGridView2.RowTemplate.Height = 32
        Me.DataGridView2.Size = New System.Drawing.Size(785, 419)
        Me.DataGridView2.TabIndex = 4
        '
        'Column1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1.HeaderText = "序号"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 63
        '
        'Column2
        '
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
        Me.Column3.Visible = False
        Me.Column3.Width = 88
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
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column7.HeaderText = "到期时间"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 87
        '
        'pInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.BodyBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "pInput"
        Me.Text = "域名批量输入查询"
        Me.BodyBox.ResumeLayout(False)
        Me.RunBox.Panel1.ResumeLayout(False)
        Me.RunBox.Panel2.ResumeLayout(False)
        Me.RunBox.Panel2.PerformLayout()
        Me.RunBox.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BodyBox As System.Windows.Forms.Panel
    Friend WithEvents RunBox As System.Windows.Forms.SplitContainer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TopBg1 As DoAss.TopBg
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MoreDos1 As DoAss.MoreDos
    Friend WithEvents TextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Loading1 As DoAss.loading
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents NoDoList As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ClearNodo As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
