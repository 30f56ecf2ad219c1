''' <summary>
''' TopMenuLi 的一个菜单按钮：画出图标与文字，选中时高亮，点击时引发 MyEvents(_BtnId)。
''' </summary>
Public Class TopMenu
    Inherits System.Windows.Forms.UserControl
    Dim BtnId As Integer
    Dim IsSel As Boolean
    Dim bIco As Image
    Dim MyLabelT As String = ""
    Public Event MyEvents(ByVal re As Integer)

    Sub New()
        Me.BackColor = Color.FromArgb(116, 154, 191) '与 BgDraw 的标题栏同色
    End Sub

    Public Property _BtnId As Integer
        Get
            Return BtnId
        End Get
        Set(ByVal value As Integer)
            BtnId = value
        End Set
    End Property
    Public Property _IsSel As Boolean
        Get
            Return IsSel
        End Get
        Set(ByVal value As Boolean)
            IsSel = value
            Me.Invalidate()
        End Set
    End Property
    Public Property _bIco As Image
        Get
            Return bIco
        End Get
        Set(ByVal value As Image)
            bIco = value
            Me.Invalidate()
        End Set
    End Property
    Public Property _MyLabelT As String
        Get
            Return MyLabelT
        End Get
        Set(ByVal value As String)
            MyLabelT = value
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        If IsSel Then g.FillRectangle(New SolidBrush(Color.FromArgb(158, 184, 209)), Me.ClientRectangle)
        Dim TextTop As Integer = 4
        If bIco IsNot Nothing Then
            g.DrawImage(bIco, (Me.Width - bIco.Width) \ 2, 4)
            TextTop = bIco.Height + 6
        End If
        Dim sf As New StringFormat With {.Alignment = StringAlignment.Center}
        g.DrawString(MyLabelT, Me.Font, Brushes.White, New RectangleF(0, TextTop, Me.Width, Me.Height - TextTop), sf)
    End Sub

    Private Sub TopMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click
        RaiseEvent MyEvents(BtnId)
    End Sub
End Class
