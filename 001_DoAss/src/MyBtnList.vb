''' <summary>
''' Draws a three-state image button by painting one of three bitmaps straight onto the control and
''' resizing the control to that bitmap. NowPic holds the bitmap the next FormDraw paints. Mouse
''' handlers set NowPic and then call FormDraw. A release raises MyEvent with the control's Name, so
''' one handler can serve many buttons and tell them apart by name.
''' </summary>
Public Class MyBtnList
    Sub New()
        InitializeComponent() '初始化控件
    End Sub
    Dim MypicN As Bitmap '按钮正常状态底板 
    Dim MypicH As Bitmap '按钮悬停状态底板 
    Dim MypicD As Bitmap '按钮按下状态底板 

    Dim NowPic As Bitmap
    Public Event MyEvent(ByVal nReturn As String)
    ''' <summary>
    ''' Only this setter redraws at once; the hover and pressed setters just store their bitmaps
    ''' until the next mouse event uses them.
    ''' </summary>
    Property MyMouseN_Pic() As System.Drawing.Bitmap
        Get
            Return MypicN
        End Get
        Set(ByVal value As System.Drawing.Bitmap)
            MypicN = value
            FormDraw()
        End Set
    End Property
    Property MyMouseH_Pic() As System.Drawing.Bitmap
        Get
            Return MypicH
        End Get
        Set(ByVal value As System.Drawing.Bitmap)
            MypicH = value
        End Set
    End Property
    Property MyMouseD_Pic() As System.Drawing.Bitmap
        Get
            Return MypicD
        End Get
        Set(ByVal value As System.Drawing.Bitmap)
            MypicD = value
        End Set
    End Property
    ''' <summary>
    ''' Every repaint shows the normal bitmap, whatever state the mouse left. It also resets NowPic
    ''' to a copy of it. If MypicN is Nothing, the exception is swallowed and nothing is drawn.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics
        g = Me.CreateGraphics()
        Try
            NowPic = New Bitmap(MypicN)
            g.Clear(Me.BackColor)
            Me.Width = NowPic.Width
            Me.Height = NowPic.Height
            g.DrawImage(NowPic, 0, 0, NowPic.Width, NowPic.Height)
        Catch exp As Exception
        End Try
    End Sub
    Private Sub BtnList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        NowPic = MypicN
        FormDraw()
    End Sub

    ''' <summary>
    ''' MouseHover fires only after the pointer rests, so a quick press can show the pressed image
    ''' without a hover first.
    ''' </summary>
    Private Sub BtnList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        NowPic = MypicD
        FormDraw()
    End Sub

    Private Sub BtnList_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseHover
        NowPic = MypicH
        FormDraw()
    End Sub

    Private Sub BtnList_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        NowPic = MypicN
        FormDraw()
    End Sub

    ''' <summary>
    ''' Release returns to the hover look, not the normal one, since the pointer is still over the
    ''' button. The event fires after the redraw.
    ''' </summary>
    Private Sub BtnList_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        NowPic = MypicH
        FormDraw()
        RaiseEvent MyEvent(Me.Name)
    End Sub
    ''' <summary>
    ''' Resizing to the bitmap keeps the control exactly as large as the image. A Nothing NowPic
    ''' throws inside Try and leaves the control unchanged.
    ''' </summary>
    Private Sub FormDraw()
        Dim g As Graphics
        g = Me.CreateGraphics()
        Try
            Me.Width = NowPic.Width
            Me.Height = NowPic.Height
            g.DrawImage(NowPic, 0, 0, NowPic.Width, NowPic.Height)
        Catch exp As Exception
        End Try
    End Sub
End Class
