<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyInputBox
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
        Me.MyBoxName = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'MyBoxName
        '
        Me.MyBoxName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MyBoxName.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MyBoxName.Location = New System.Drawing.Point(19, 15)
        Me.MyBoxName.Name = "MyBoxName"
        Me.MyBoxName.Size = New System.Drawing.Size(262, 22)
        Me.MyBoxName.TabIndex = 0
        '
        'MyInputBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.INPUT_PASS_BOX0
        Me.Controls.Add(Me.MyBoxName)
        Me.Name = "MyInputBox"
        Me.Size = New System.Drawing.Size(443, 174)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyBoxName As System.Windows.Forms.TextBox

End Class
