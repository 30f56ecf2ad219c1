''' <summary>
''' 未注册域名对话框：显示一个未注册域名，点击注册后向服务器提交注册，
''' 以 Module1.ErrInfo 显示返回结果并引发 MyEvents。右上角 32x32 为关闭区，其余处按下由宿主窗体处理（拖动）。
''' </summary>
Public Class NoRegDoBox
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Raised after each registration attempt with the same text shown in ReLab.
    ''' </summary>
    Public Event MyEvents(ByVal sender As Object, ByVal re As String)
    Dim ThisDomain As String = ""
    Dim TitLab As New Label
    Dim DoLab As New Label
    Dim ReLab As New Label
    Dim PassBox As New TextBox
    Dim WithEvents RegBtn As New Button

    Sub New()
        Me.Size = New Size(320, 170)
        Me.BackColor = Color.White
        Me.BorderStyle = BorderStyle.FixedSingle
        TitLab.SetBounds(8, 8, 270, 20)
        TitLab.Text = "该域名未被注册，可以立即注册"
        DoLab.SetBounds(8, 36, 300, 24)
        DoLab.Font = New Font(Me.Font.FontFamily, 12, FontStyle.Bold)
        PassBox.SetBounds(8, 66, 180, 21)
        RegBtn.SetBounds(200, 64, 100, 25)
        RegBtn.Text = "立即注册"
        ReLab.SetBounds(8, 98, 300, 60)
        Me.Controls.AddRange(New Control() {TitLab, DoLab, PassBox, RegBtn, ReLab})
    End Sub
    Public Property _ThisDomain() As String
        Get
            Return ThisDomain
        End Get
        Set(ByVal value As String)
            ThisDomain = value
            DoLab.Text = value
            ' A new domain also replaces any earlier result in ReLab with the prompt for the
            ' optional password.
            ReLab.Text = "域名密码（可不填）："
        End Set
    End Property
    Public Property _Vistable() As Boolean
        Get
            Return Me.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.Visible = value
            ' BringToFront runs only on showing, so the box sits above its siblings.
            If value Then Me.BringToFront()
        End Set
    End Property
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' MyBase.OnPaint is not called; only the × glyph is drawn, 22 px from the right edge
        ' inside the close area.
        e.Graphics.DrawString("×", Me.Font, Brushes.Gray, Me.Width - 22, 6)
    End Sub
    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' On the 320 px default width the close area is x ≥ 288 and y ≤ 32; the base call still
        ' raises MouseDown for the host after hiding.
        If e.X >= Me.Width - 32 And e.Y <= 32 Then Me.Visible = False
        MyBase.OnMouseDown(e)
    End Sub

    Private Sub RegBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegBtn.Click
        Dim registUrl As String = "http://domainsvc.example/softcilent/domain_reg.asp?action=softdoreg&userid=" & CUSER & "&password=" & MD5X(CPASS, 32) & "&domain=" & ThisDomain & "&years=1&dopwd=" & PassBox.Text
        Dim DoRe As String = Trim(New GetHtml().GetHTML(registUrl, "GB2312"))
        ' A numeric reply is a code turned into text by ErrInfo; any other reply is shown as it
        ' came.
        If IsNumeric(DoRe) Then DoRe = ErrInfo(CInt(DoRe))
        ReLab.Text = ThisDomain & "：" & DoRe
        RaiseEvent MyEvents(Me, ReLab.Text)
    End Sub
End Class
