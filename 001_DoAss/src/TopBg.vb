''' <summary>
''' Lays out a top banner from five picture boxes, choosing images, sizes, anchors and z-order once
''' on load from the state in thisCtrSta. The state must be set through _ThisCtrSta before the
''' control loads, because only the Load handler reads it and nothing redraws later. States 0, 1, 4
''' and 6 return inside their case. States 2, 3, 5 and any unlisted value fall through to shared
''' code that right-aligns PictureBox3 against PictureBox4 and stretches PictureBox2 up to it.
''' </summary>
Public Class TopBg
    '0为login，1为register，2为main，3未开票信息正确,4已开发票,5查询,6为回收站
    Private thisCtrSta As Integer = 5

    Public Property _ThisCtrSta() As Integer
        Get
            Return thisCtrSta
        End Get
        Set(ByVal value As Integer)
            thisCtrSta = value
        End Set
    End Property

    Private Sub TopBg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '画顶部背景
        PictureBox1.Enabled = False
        PictureBox2.Enabled = False
        PictureBox3.Enabled = False
        PictureBox4.Enabled = False
        PictureBox5.Enabled = False
        Select Case thisCtrSta
            Case 0
                PictureBox1.Image = My.Resources.temp1
                PictureBox1.Left = 0
                PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
                PictureBox2.BackgroundImage = My.Resources.temp2
                PictureBox2.BackgroundImageLayout = ImageLayout.Tile
                PictureBox2.Left = 0
                PictureBox2.Width = Me.Width
                PictureBox2.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
                PictureBox3.Image = My.Resources.temp3
                PictureBox3.SizeMode = PictureBoxSizeMode.AutoSize
                ' PictureBox3 ends 58 px past the right edge, so its right part is cut off, and
                ' the right anchor keeps that offset on resize.
                PictureBox3.Left = Me.Width - PictureBox3.Width + 58
                PictureBox3.Anchor = AnchorStyles.Right Or AnchorStyles.Top
                PictureBox4.SizeMode = PictureBoxSizeMode.StretchImage
                ' Uses PictureBox3's width after AutoSize has fitted it to its image.
                PictureBox4.Left = PictureBox3.Left + 20
                PictureBox4.Width = PictureBox3.Width
                PictureBox5.Image = My.Resources.temp5
                PictureBox5.SizeMode = PictureBoxSizeMode.AutoSize
                PictureBox5.Left = Me.Width - PictureBox5.Width
                Return
            Case 1
                PictureBox1.Image = My.Resources.temp1
                PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
                PictureBox2.BackgroundImage = My.Resources.temp2
                PictureBox2.BackgroundImageLayout = ImageLayout.Tile
                PictureBox2.Left = 0
                PictureBox2.Width = Me.Width
                PictureBox2.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
                ' AutoSize on the next lines refits PictureBox3 to its image, so 238 lasts only if
                ' the image is that wide.
                PictureBox3.Width = 238
                PictureBox3.Image = My.Resources.temp3
                PictureBox3.SizeMode = PictureBoxSizeMode.AutoSize
                PictureBox3.Left = Me.Width - PictureBox3.Width - 168
                PictureBox3.Anchor = AnchorStyles.Right Or AnchorStyles.Top
                PictureBox4.SizeMode = PictureBoxSizeMode.StretchImage
                ' Unlike state 0, the offset is a fixed 238 rather than PictureBox3's final width.
                PictureBox4.Left = PictureBox3.Left + 238
                PictureBox4.Width = PictureBox3.Width
                PictureBox5.Image = My.Resources.temp5
                PictureBox5.SizeMode = PictureBoxSizeMode.AutoSize
                PictureBox5.Left = Me.Width - PictureBox5.Width
                Return
            Case 2
                PictureBox1.Image = My.Resources.temp7
                ' No SizeMode is set in this state, so the boxes keep their designer modes.
                PictureBox2.Left = PictureBox1.Width
                PictureBox2.BackgroundImage = My.Resources.temp8
                PictureBox3.Image = My.Resources.temp9
                ' Placing PictureBox4 at Me.Width makes the shared code use the right edge as the
                ' limit. With Me.Width 800 and PictureBox3 width 238, PictureBox3.Left becomes
                ' 562, and PictureBox2 spans from PictureBox1's right edge to 800.
                PictureBox4.Left = Me.Width
                PictureBox5.Left = Me.Width
                PictureBox2.Width = Me.Width
                PictureBox3.Width = 238
            Case 3
                PictureBox1.Image = My.Resources.PIN1
                ' Sending PictureBox1 to the back lets PictureBox2 and PictureBox3 draw over it
                ' where they overlap.
                PictureBox1.SendToBack()
                PictureBox2.BackgroundImage = My.Resources.PIN2
                PictureBox2.Left = PictureBox1.Width
                ' The shared code recomputes this width to the same value, because
                ' PictureBox4.Left becomes Me.Width.
                PictureBox2.Width = Me.Width - PictureBox2.Left
                PictureBox2.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
                PictureBox3.Image = My.Resources.PIN3
                PictureBox3.SizeMode = PictureBoxSizeMode.AutoSize
                PictureBox4.Left = Me.Width
                PictureBox5.Visible = False
            Case 4
                PictureBox1.Image = My.Resources.temp10
                PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
                PictureBox2.BackgroundImage = My.Resources.temp11
                PictureBox2.Left = 0
                PictureBox2.Width = Me.Width
                PictureBox2.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
                PictureBox3.Image = My.Resources.temp14
                PictureBox3.SizeMode = PictureBoxSizeMode.AutoSize
                ' PictureBox4 and PictureBox5 keep their designer positions here.
                PictureBox3.Left = Me.Width - PictureBox3.Width
                PictureBox3.BringToFront()
                PictureBox3.Anchor = AnchorStyles.Right Or AnchorStyles.Top
                Return
            Case 5
                PictureBox1.Image = My.Resources.temp19
                PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
                PictureBox2.BackgroundImage = My.Resources.temp17
                PictureBox2.Left = 0
                PictureBox2.Width = Me.Width
                PictureBox2.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
                PictureBox3.Image = My.Resources.temp18
                PictureBox3.BringToFront()
                PictureBox3.Anchor = AnchorStyles.Right Or AnchorStyles.Top
                ' The shared code then puts PictureBox3 flush right and leaves PictureBox2 at full
                ' width from 0.
                PictureBox4.Left = Me.Width
                PictureBox5.Visible = False
            Case 6
                PictureBox1.Image = My.Resources.temp19
                ' Normal mode with width 90 crops the image rather than resizing the box.
                PictureBox1.SizeMode = PictureBoxSizeMode.Normal
                PictureBox1.Width = 90
                PictureBox2.BackgroundImage = My.Resources.temp17
                PictureBox2.Left = 0
                PictureBox2.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
                PictureBox2.Width = Me.Width
                PictureBox3.Image = My.Resources.temp18
                PictureBox3.SizeMode = PictureBoxSizeMode.AutoSize
                PictureBox3.BringToFront()
                PictureBox3.Anchor = AnchorStyles.Right Or AnchorStyles.Top
                PictureBox3.Left = Me.Width - PictureBox3.Width
                PictureBox4.Image = My.Resources.temp19
                PictureBox4.SizeMode = PictureBoxSizeMode.AutoSize
                PictureBox4.Anchor = AnchorStyles.Left Or AnchorStyles.Top
                PictureBox4.Left = 20
                PictureBox4.BringToFront()
                ' Raised last, so PictureBox1 is above PictureBox4, which is above PictureBox3.
                PictureBox1.BringToFront()

                PictureBox5.Visible = False
                Return
        End Select
        ' For unlisted states, PictureBox4 is still at its designer position here.
        PictureBox3.Left = PictureBox4.Left - PictureBox3.Width
        PictureBox2.Width = PictureBox4.Left - PictureBox2.Left

    End Sub


End Class
