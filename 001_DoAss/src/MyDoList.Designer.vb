<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyDoList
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
        Me.Loading1 = New loading()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'Loading1
        '
        Me.Loading1._LoadInfo = "正在加载中，请稍后，网络状况不佳可能会比较耗时，请耐心等待……"
        Me.Loading1._ShowBgPIc = False
        Me.Loading1._TimerRun = False
        Me.Loading1.BackColor = System.Drawing.Color.White
        Me.Loading1.Location = New System.Drawing.Point(255, 165)
        Me.Loading1.Name = "Loading1"
        Me.Loading1.Size = New System.Drawing.Size(248, 30)
        Me.Loading1.TabIndex = 19
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(12, 28)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(766, 318)
        Me.WebBrowser1.TabIndex = 18
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        '
        'MyDoList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 380)
        Me.Controls.Add(Me.Loading1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Name = "MyDoList"
        Me.Text = "我的域名列表"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Loading1 As DoAss.loading
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
End Class
