''' <summary>
''' Draws a check box or option button itself and reports clicks. ChangeV carries the text and the
''' state from before the click. The state then flips for a check box or is set for an option
''' button, and each setter that affects drawing repaints the control.
''' </summary>
Public Enum CheckType
    CheckBox = 0
    OptionBtn = 1
End Enum

''' <summary>
''' 自绘复选框或单选钮。点击时先报告点击前的状态 ChangeV(文字, 原状态)，再改变状态；
''' 单选钮点击只会选中。
''' </summary>
Public Class CheckBox
    Inherits System.Windows.Forms.UserControl
    Dim CheckTyp As CheckType = CheckType.CheckBox
    Dim CheckValue As Boolean = False
    Dim CheckText As String = ""
    Public Event ChangeV(ByVal str As String, ByVal sel As Boolean)

    Sub New()
        Me.Size = New Size(24, 24)
        Me.BackColor = Color.White
    End Sub
    Public Property _CheckType() As CheckType
        Get
            Return CheckTyp
        End Get
        Set(ByVal value As CheckType)
            CheckTyp = value
            Me.Invalidate()
        End Set
    End Property
    Public Property _CheckValue() As Boolean
        Get
            Return CheckValue
        End Get
        Set(ByVal value As Boolean)
            CheckValue = value
            Me.Invalidate()
        End Set
    End Property
    Public Property _CheckText() As String
        Get
            Return CheckText
        End Get
        Set(ByVal value As String)
            ' No repaint here, since OnPaint never draws the text; CheckText only travels out
            ' through ChangeV.
            CheckText = value
        End Set
    End Property

    Private Sub CheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' Listeners receive the old value, so for a check box the new state is its inverse, and an
        ' option button always ends True.
        RaiseEvent ChangeV(CheckText, CheckValue)
        If CheckTyp = CheckType.OptionBtn Then
            _CheckValue = True
        Else
            _CheckValue = Not CheckValue
        End If
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' At the default 24x24 size r is (3,3,17,17), so the 1 px outline ends at x=20 and stays
        ' inside the control.
        Dim r As New Rectangle(3, 3, Me.Width - 7, Me.Height - 7)
        If CheckTyp = CheckType.OptionBtn Then
            g.DrawEllipse(Pens.SteelBlue, r)
            If CheckValue Then g.FillEllipse(Brushes.SteelBlue, r.X + 4, r.Y + 4, r.Width - 8, r.Height - 8)
        Else
            g.DrawRectangle(Pens.SteelBlue, r)
            ' For that r the tick runs through (6,11), (10,16) and (17,6).
            If CheckValue Then g.DrawLines(New Pen(Color.SteelBlue, 2), New Point() {New Point(r.X + 3, r.Y + r.Height \ 2), New Point(r.X + r.Width \ 2 - 1, r.Bottom - 4), New Point(r.Right - 3, r.Y + 3)})
        End If
    End Sub
End Class
