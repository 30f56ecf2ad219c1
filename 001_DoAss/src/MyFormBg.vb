''' <summary>
''' 窗体背景：由外向内画三道边线，其内填充主体颜色。
''' </summary>
Public Class MyFormBg
    Inherits System.Windows.Forms.UserControl
    Dim NowShowForm As Form
    Dim BodyBgC As Color = Color.White
    ''' <summary>
    ''' Colors and widths run from the outer line inward; each defaults to black and 1 px.
    ''' </summary>
    Dim LineC() As Color = {Color.Black, Color.Black, Color.Black}
    Dim LineW() As Integer = {1, 1, 1}

    Sub New()
        Me.DoubleBuffered = True
    End Sub
    Public Property _NowShowForm() As Form
        Get
            Return NowShowForm
        End Get
        Set(ByVal value As Form)
            NowShowForm = value
        End Set
    End Property
    Public Property Body_Bg_C() As Color
        Get
            Return BodyBgC
        End Get
        Set(ByVal value As Color)
            ' This setter and each line setter below call Invalidate, so a change is drawn on the
            ' next paint.
            BodyBgC = value
            Me.Invalidate()
        End Set
    End Property
    Public Property Form_line_c1() As Color
        Get
            Return LineC(0)
        End Get
        Set(ByVal value As Color)
            LineC(0) = value
            Me.Invalidate()
        End Set
    End Property
    Public Property Form_line_c2() As Color
        Get
            Return LineC(1)
        End Get
        Set(ByVal value As Color)
            LineC(1) = value
            Me.Invalidate()
        End Set
    End Property
    Public Property Form_line_c3() As Color
        Get
            Return LineC(2)
        End Get
        Set(ByVal value As Color)
            LineC(2) = value
            Me.Invalidate()
        End Set
    End Property
    Public Property Form_line_w1() As Integer
        Get
            Return LineW(0)
        End Get
        Set(ByVal value As Integer)
            LineW(0) = value
            Me.Invalidate()
        End Set
    End Property
    Public Property Form_line_w2() As Integer
        Get
            Return LineW(1)
        End Get
        Set(ByVal value As Integer)
            LineW(1) = value
            Me.Invalidate()
        End Set
    End Property
    Public Property Form_line_w3() As Integer
        Get
            Return LineW(2)
        End Get
        Set(ByVal value As Integer)
            LineW(2) = value
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
        ' Each pass fills the whole remaining rectangle with one color and then shrinks it, so
        ' only a ring of that color's width survives under the next fill.
        For i As Integer = 0 To 2
            g.FillRectangle(New SolidBrush(LineC(i)), r)
            ' Example: at 200x100 with widths 1,1,1, the rings lie at offsets 0, 1 and 2, and the
            ' body fills (3,3) sized 194x94.
            r.Inflate(-LineW(i), -LineW(i))
        Next
        ' If the widths add up to half the width or height or more, the rectangle is empty and no
        ' body color shows.
        g.FillRectangle(New SolidBrush(BodyBgC), r)
    End Sub
End Class
