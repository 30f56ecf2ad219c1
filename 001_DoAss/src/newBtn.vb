''' <summary>
''' User control that paints its own button face into BackgroundImage. DrawLabel cuts one state band
''' out of the buttonUI sprite sheet, stretches it to the control's size, then adds the icon and the
''' centred caption. Mouse handlers choose the band through PicArae (0 normal, 2 pressed, 1 on hover
''' and release) and redraw. Setting the icon or caption and resizing also redraw, because the
''' bitmap is built at the current size.
''' </summary>
Public Class newBtn

    '定义序号
    Dim PicArae As Integer = 0

    Dim ThDraw As System.Threading.Thread

    '图标默认
    Dim bIco As System.Drawing.Image = My.Resources.BtnPICO01
    Dim MyLabelT As String = "我的按钮"

    Public Property _bIco() As System.Drawing.Image
        Get
            Return bIco
        End Get
        Set(ByVal value As System.Drawing.Image)
            bIco = value
            DrawLabel()
        End Set
    End Property


    Public Property _MyLabelT() As String
        Get
            Return MyLabelT
        End Get
        Set(ByVal value As String)
            MyLabelT = value
            DrawLabel()
        End Set
    End Property

    Private Sub newBtn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        DrawLabel()
    End Sub

    Private Sub DrawLabel()


        Try
            Dim MyPic As System.Drawing.Bitmap
            Dim g As System.Drawing.Graphics
            Dim MyPic2 As System.Drawing.Image = My.Resources.buttonUI

            Dim W As Integer = Me.Width
            Dim h As Integer = Me.Height
            MyPic = New System.Drawing.Bitmap(W, h, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
            g = System.Drawing.Graphics.FromImage(MyPic)

            Dim pRec As System.Drawing.Rectangle
            Dim rRec As System.Drawing.Rectangle

            Dim T As Integer = PicArae * 36

            ' Nine-slice: source columns 0-5 are the left edge, 6-155 the middle and 157-164 the
            ' right edge; rows T to T+5 are the top, T+6 to T+29 the middle and T+30 to T+35 the
            ' bottom. Corners keep their size while edges and centre stretch, and the middle gets
            ' W - 14 because the left slice is 6 wide and the right one is 8.
            pRec = New System.Drawing.Rectangle(0, T, 6, 6)
            rRec = New System.Drawing.Rectangle(0, 0, 6, 6)
            g.DrawImage(MyPic2, rRec, pRec, System.Drawing.GraphicsUnit.Pixel)

            pRec = New System.Drawing.Rectangle(6, T, 150, 6)
            rRec = New System.Drawing.Rectangle(6, 0, W - 14, 6)
            g.DrawImage(MyPic2, rRec, pRec, System.Drawing.GraphicsUnit.Pixel)

            pRec = New System.Drawing.Rectangle(157, T, 8, 6)
            rRec = New System.Drawing.Rectangle(W - 8, 0, 8, 6)
            g.DrawImage(MyPic2, rRec, pRec, System.Drawing.GraphicsUnit.Pixel)


            pRec = New System.Drawing.Rectangle(0, T + 6, 6, 24)
            rRec = New System.Drawing.Rectangle(0, 6, 6, h - 12)
            g.DrawImage(MyPic2, rRec, pRec, System.Drawing.GraphicsUnit.Pixel)

            pRec = New System.Drawing.Rectangle(6, T + 6, 150, 23)
            rRec = New System.Drawing.Rectangle(6, 6, W - 14, h - 12)
            g.DrawImage(MyPic2, rRec, pRec, System.Drawing.GraphicsUnit.Pixel)

            pRec = New System.Drawing.Rectangle(157, T + 6, 8, 24)
            rRec = New System.Drawing.Rectangle(W - 8, 6, 8, h - 12)
            g.DrawImage(MyPic2, rRec, pRec, System.Drawing.GraphicsUnit.Pixel)

            pRec = New System.Drawing.Rectangle(0, T + 30, 6, 6)
            rRec = New System.Drawing.Rectangle(0, h - 6, 6, 6)
            g.DrawImage(MyPic2, rRec, pRec, System.Drawing.GraphicsUnit.Pixel)

            pRec = New System.Drawing.Rectangle(6, T + 30, 150, 6)
            rRec = New System.Drawing.Rectangle(6, h - 6, W - 14, 6)
            g.DrawImage(MyPic2, rRec, pRec, System.Drawing.GraphicsUnit.Pixel)

            pRec = New System.Drawing.Rectangle(157, T + 30, 8, 6)
            rRec = New System.Drawing.Rectangle(W - 8, h - 6, 8, 6)
            g.DrawImage(MyPic2, rRec, pRec, System.Drawing.GraphicsUnit.Pixel)


            Dim wk As Integer = bIco.Width
            Dim hk As Integer = bIco.Height
            pRec = New System.Drawing.Rectangle(0, 0, wk, hk)
            ' The icon is scaled into a square h - 20 on a side at (10, 9); a 40-pixel-high button
            ' gives 20 by 20.
            rRec = New System.Drawing.Rectangle(10, 9, h - 20, h - 20)
            g.DrawImage(bIco, rRec, pRec, System.Drawing.GraphicsUnit.Pixel)

            Dim sbr As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Black)
            Dim f As System.Drawing.Font = New System.Drawing.Font(Me.Font.Style, 8)

            Dim sF As System.Drawing.StringFormat = New System.Drawing.StringFormat

            sF.Alignment = System.Drawing.StringAlignment.Center
            sF.LineAlignment = System.Drawing.StringAlignment.Center
            ' The empty caption is replaced in the field itself, so the property getter returns
            ' the default afterwards.
            If MyLabelT = "" Then
                MyLabelT = "按钮"
            End If

            ' The caption box starts at x = 12 + h - 24 and spans W - h; e.g. W 120 and h 40 give
            ' x 28 and width 80.
            g.DrawString(MyLabelT, f, sbr, New System.Drawing.RectangleF(12 + (h - 24), 0, W - h, h), sF)
            g.Dispose() : sbr.Dispose() : f.Dispose() : sF.Dispose() : MyPic2.Dispose()
            ' The old background is disposed only after the new bitmap is ready, so repeated
            ' redraws do not pile up bitmaps.
            If Me.BackgroundImage IsNot Nothing Then Me.BackgroundImage.Dispose()
            Me.BackgroundImage = MyPic
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Band 2 shows while the button is held; mouse up returns to band 1 because the pointer is
    ''' still over the control.
    ''' </summary>
    Private Sub newBtn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        PicArae = 2
        DrawLabel()
    End Sub

    Private Sub newBtn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseHover
        PicArae = 1
        DrawLabel()

    End Sub

    Private Sub newBtn_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        PicArae = 0
        DrawLabel()

    End Sub

    Private Sub newBtn_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        PicArae = 1
        DrawLabel()
    End Sub

    Private Sub newBtn_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        DrawLabel()

    End Sub
End Class
