Imports DoAss
Namespace Global.DoAss_2015_10_03
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Doass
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Doass))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Index = New System.Windows.Forms.WebBrowser()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LeftMenu1 = New Fenmetra_Ctrl.LeftMenu()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LeftMenu1
        '
        Me.LeftMenu1.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LeftMenu1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LeftMenu1.Location = New System.Drawing.Point(1, 51)
        Me.LeftMenu1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LeftMenu1.Name = "LeftMenu1"
        Me.LeftMenu1.Size = New System.Drawing.Size(190, 548)
        Me.LeftMenu1.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Index)
        Me.Panel1.Location = New System.Drawing.Point(193, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(825, 537)
        Me.Panel1.TabIndex = 2
        '
        'Index
        '
        Me.Index.Location = New System.Drawing.Point(653, 410)
        Me.Index.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Index.Name = "Index"
        Me.Index.Size = New System.Drawing.Size(172, 127)
        Me.Index.TabIndex = 1
        Me.Index.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 30000
        '
        'Doass
        '
        Me._IsClo = False
        Me._IsZoom = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1024, 600)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LeftMenu1)
        Me.Name = "Doass"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "域名助理 V15.11.20.01"
        Me.TransparencyKey = System.Drawing.Color.White
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LeftMenu1 As Fenmetra_Ctrl.LeftMenu
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Index As System.Windows.Forms.WebBrowser
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
End Namespace
