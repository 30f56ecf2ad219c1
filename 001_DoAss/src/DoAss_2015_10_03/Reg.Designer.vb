Imports DoAss
Namespace Global.DoAss_2015_10_03
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Reg
    Inherits ZenleTor.MyWin.SkinMain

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Reg))
        Me.WebBox1 = New Molu_Ctrl.WebBox()
        Me.SuspendLayout()
        '
        'WebBox1
        '
        Me.WebBox1._BoderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.WebBox1._NewWindow = True
        Me.WebBox1._ShowBar = False
        Me.WebBox1._Url = "http://www.domainsite.example/insoft/reg.asp"
        Me.WebBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.WebBox1.Location = New System.Drawing.Point(2, 54)
        Me.WebBox1.Name = "WebBox1"
        Me.WebBox1.Size = New System.Drawing.Size(549, 285)
        Me.WebBox1.TabIndex = 1
        '
        'Reg
        '
        Me._SetTit = "域名助理账号注册器"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(552, 340)
        Me.Controls.Add(Me.WebBox1)
        Me.Name = "Reg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "域名助理账号注册器"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBox1 As Molu_Ctrl.WebBox
End Class
End Namespace
