''' <summary>
''' Draws a frame image, two end images and a thumb image, and lets the left mouse button drag the
''' thumb up and down. MouseDown stores in ShapeM where inside the thumb the press landed. MouseMove
''' uses that to set the thumb top ShapeT, clamps it and repaints at once, while OnPaint draws the
''' same layers from ShapeT.
''' </summary>
Public Class myVscroll
    ''' <summary>
    ''' Top of the thumb in pixels; drags keep it at 10 or more.
    ''' </summary>
    Dim ShapeT As Integer = 10
    ''' <summary>
    ''' Thumb height used only for the hit test and the clamping, not read from the image.
    ''' </summary>
    Dim ShapeH As Integer = 217
    Dim ShapeM As Integer = 0

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim left As Single = 0.0
        Dim top As Single = 0.0
        Dim W As Int16 = Me.Width
        Dim H As Int16 = Me.Height
        Dim g As System.Drawing.Graphics = e.Graphics

        Try
            Dim bt As New Bitmap(My.Resources.FrameLeft)
            g.DrawImage(bt, 25, 0, bt.Width, Me.Height)

            bt = New Bitmap(My.Resources.Shape_48_1)
            g.DrawImage(bt, 0, 5, bt.Width, bt.Height)

            bt = New Bitmap(My.Resources.Shape_48_2)
            g.DrawImage(bt, 0, Me.Height - 19, bt.Width, bt.Height)

            bt = New Bitmap(My.Resources.Shape1)
            g.DrawImage(bt, 0, ShapeT, bt.Width, bt.Height)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub myVscroll_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub myVscroll_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

        ' Pressing at Y=50 with ShapeT=10 gives ShapeM=40, so the thumb keeps that offset under
        ' the cursor while dragged.
        ShapeM = e.Y - ShapeT
    End Sub


    Private Sub myVscroll_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left And e.Y < ShapeT + ShapeH And e.Y > ShapeT AndAlso (ShapeT > 9 And ShapeT + ShapeH < Me.Height - 5) Then
            ShapeT = e.Y - ShapeM
            If ShapeT < 10 Then ShapeT = 10
            ' With Height=300 and ShapeH=217 the lowest top is 300-6-217=77.
            If ShapeT + ShapeH > Me.Height - 6 Then ShapeT = Me.Height - 6 - ShapeH

            ' Repaints right away rather than waiting for OnPaint, repeating its drawing steps.
            Dim g As Graphics = Me.CreateGraphics
            Try
                ' The whole control is drawn anew, so the thumb at its old place goes.
                g.Clear(Me.BackColor)
                Dim bt As New Bitmap(My.Resources.FrameLeft)
                g.DrawImage(bt, 25, 0, bt.Width, Me.Height)
                bt.Dispose()

                bt = New Bitmap(My.Resources.Shape_48_1)
                g.DrawImage(bt, 0, 5, bt.Width, bt.Height)
                bt.Dispose()

                bt = New Bitmap(My.Resources.Shape_48_2)
                g.DrawImage(bt, 0, Me.Height - 19, bt.Width, bt.Height)
                bt.Dispose()

                bt = New Bitmap(My.Resources.Shape1)
                g.DrawImage(bt, 0, ShapeT, bt.Width, bt.Height)
                bt.Dispose()
            Catch ex As Exception

            End Try
            g.Dispose()
        End If


    End Sub
End Class
