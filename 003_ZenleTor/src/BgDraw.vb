' Renders a window background bitmap at a given size. It draws a blue frame with two border lines,
' a white panel inset 8 px at the sides and bottom and starting 50 px from the top, the logo
' scaled to 32 px high at the top left, and the label text beside it. The logo and label can be
' swapped through the properties before DrawBg is called.
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Windows.Forms

Public Class BgDraw
    Dim MyLogo As System.Drawing.Image = My.Resources.MainIco
    Dim LogoW As Integer = MyLogo.Width
    Dim LogoH As Integer = MyLogo.Height
    ''' <summary>
    ''' The constructor overwrites this default size with the width and height passed in.
    ''' </summary>
    Dim Myw As Integer = 1024
    Dim Myh As Integer = 768
    Dim MyLabelT As String = "域名助理"


    Public Event ReBg(ByVal b As Drawing.Image)
    Public Property _Logo As System.Drawing.Image
        Get
            Return MyLogo
        End Get
        Set(ByVal value As System.Drawing.Image)
            MyLogo = value
        End Set
    End Property

    Public Property _Label As String
        Get
            Return MyLabelT
        End Get
        Set(ByVal value As String)
            MyLabelT = value
        End Set
    End Property
    Sub New(ByVal w As Integer, ByVal h As Integer)
        Myw = w
        Myh = h
    End Sub

    ''' <summary>
    ''' Draws into a new 32-bit ARGB bitmap of the stored size. If drawing throws, the bitmap is
    ''' still returned as far as it was drawn.
    ''' </summary>
    Public Function DrawBg()
        Dim MyImg As Bitmap = New Bitmap(Myw, Myh, PixelFormat.Format32bppArgb)
        Dim g As Graphics
        Dim myBrush As SolidBrush
        Dim myFont As Font
        Dim fsBrush As SolidBrush
        Dim fr As Rectangle '源矩形区域
        Dim tor As Rectangle '目标矩形区域
        Try

            g = Graphics.FromImage(MyImg)
            g.SmoothingMode = SmoothingMode.HighQuality
            myBrush = New SolidBrush(Color.FromArgb(116, 154, 191))
            g.FillRectangle(myBrush, 0, 0, Myw, Myh)
            g.DrawRectangle(New Pen(Color.FromArgb(77, 112, 150)), 0, 0, Myw - 1, Myh - 1)
            g.DrawRectangle(New Pen(Color.FromArgb(158, 184, 209)), 1, 1, Myw - 3, Myh - 3)

            myBrush = New SolidBrush(Color.FromArgb(255, 255, 255))
            g.FillRectangle(myBrush, 8, 50, Myw - 16, Myh - 58)
            g.DrawRectangle(New Pen(Color.FromArgb(40, 106, 168)), 8, 50, Myw - 17, Myh - 59)

            fr = New Rectangle(0, 0, MyLogo.Width, MyLogo.Width) '源区域
            ' The width keeps the logo's aspect ratio at a height of 32. For example, a 64x48 logo
            ' gives 64*32/48 ≈ 42.7, stored as 43, and is drawn at (10,10).
            tor = New Rectangle(10, 10, MyLogo.Width * 32 / MyLogo.Height, 32) '目标区域

            g.DrawImage(MyLogo, tor, fr, GraphicsUnit.Pixel)

            fsBrush = New SolidBrush(Color.White)
            myFont = New Font("微软雅黑", 16)
            ' The text box starts at x=48, just right of a logo up to 38 px wide drawn from x=10.
            ' It is 32 px high, level with the logo.
            g.DrawString(MyLabelT, myFont, fsBrush, New RectangleF(48, 10, Myw - 68, 32))

            g.Dispose()
        Catch ex As Exception
            ex = Nothing
        End Try
        Return MyImg
    End Function 'DrawBG
End Class
