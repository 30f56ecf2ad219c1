Imports System.Drawing.Graphics

Partial Public Class MyButton

    Dim NormalPic As Bitmap '按钮正常状态底板 
    Dim HoverPic As Bitmap '按钮悬停状态底板 
    Dim MouseDownPic As Bitmap '按钮按下状态底板 
    ''' <summary>
    ''' Bitmap that FormDraw paints; each mouse handler replaces it with a fresh copy of one of the
    ''' three state bitmaps.
    ''' </summary>
    Dim Nowpic As Bitmap
    Dim II = 0
    Dim NowShowForm As Form
    Dim ButtonId As Integer
    Dim LControl As SysIco
    ''' <summary>
    ''' Target of button id 0, whose release sets its _InSys to True.
    ''' </summary>
    Property LinkControl() As SysIco
        Get
            Return LControl
        End Get
        Set(ByVal value As SysIco)
            LControl = value
        End Set
    End Property
    '正常状态底板
    Property Normal_Pic() As System.Drawing.Bitmap
        Get
            Return NormalPic
        End Get
        Set(ByVal value As System.Drawing.Bitmap)
            ' Stores a copy made with New Bitmap, so later changes to the caller's bitmap do not
            ' reach the button. The hover and pressed setters do the same.
            NormalPic = New Bitmap(value)
        End Set
    End Property
    Property Hover_Pic() As System.Drawing.Bitmap
        Get
            Return HoverPic
        End Get
        Set(ByVal value As System.Drawing.Bitmap)
            HoverPic = New Bitmap(value)
        End Set
    End Property
    Property MouseDown_Pic() As System.Drawing.Bitmap
        Get
            Return MouseDownPic
        End Get
        Set(ByVal value As System.Drawing.Bitmap)
            MouseDownPic = New Bitmap(value)
        End Set
    End Property
    ''' <summary>
    ''' Form that ids 1 and 3 act on.
    ''' </summary>
    Property _NowShowForm() As System.Windows.Forms.Form
        Get
            Return NowShowForm
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            NowShowForm = value
        End Set
    End Property
    ''' <summary>
    ''' Picks the action taken on mouse release in MyButton_MouseUp; ids outside 0–3 only redraw.
    ''' </summary>
    Property _ButtonId() As Integer
        Get
            Return ButtonId
        End Get
        Set(ByVal value As Integer)
            ButtonId = value
        End Set
    End Property
    ''' <summary>
    ''' Paints with the supplied e.Graphics and always shows the normal bitmap, resizing the control
    ''' to fit it.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Try

            Nowpic = New Bitmap(NormalPic)
            g.Clear(Me.BackColor)
            Me.Width = Nowpic.Width
            Me.Height = Nowpic.Height
            g.DrawImage(Nowpic, 0, 0, Nowpic.Width, Nowpic.Height)
        Catch exp As Exception
        End Try
    End Sub

    Private Sub MyButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseHover
        Nowpic = New Bitmap(HoverPic)
        FormDraw()
    End Sub

    Private Sub MyButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        Nowpic = New Bitmap(NormalPic)
        FormDraw()
    End Sub

    ''' <summary>
    ''' Redraws the normal look first, then acts by ButtonId: 0 flags LControl, 1 toggles the form
    ''' between maximized and normal, 2 ends the whole application at once with End, and 3 closes
    ''' the form.
    ''' </summary>
    Private Sub MyButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        Nowpic = New Bitmap(NormalPic)
        FormDraw()
        ' Errors after this point, such as a Nothing LControl or NowShowForm, are skipped, so the
        ' release does nothing further.
        On Error Resume Next
        Select Case ButtonId
            Case 0
                LControl._InSys = True
            Case 1
                If NowShowForm.WindowState = FormWindowState.Maximized Then
                    NowShowForm.WindowState = FormWindowState.Normal
                Else
                    NowShowForm.WindowState = FormWindowState.Maximized
                End If
            Case 2
                End
            Case 3
                NowShowForm.Close()
        End Select

    End Sub

    Private Sub MyButton_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nowpic = New Bitmap(NormalPic)
        FormDraw()
    End Sub
    ''' <summary>
    ''' Clears to BackColor before drawing, so transparent parts of a smaller image do not keep
    ''' pixels from the previous state.
    ''' </summary>
    Private Sub FormDraw()
        Dim g As Graphics = Me.CreateGraphics
        Try
            g.Clear(Me.BackColor)

            Me.Width = Nowpic.Width
            Me.Height = Nowpic.Height
            g.DrawImage(Nowpic, 0, 0, Nowpic.Width, Nowpic.Height)
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Carries no Handles clause in this file, so it draws the pressed bitmap only where it is
    ''' attached as a handler.
    ''' </summary>
    Private Sub MyButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Nowpic = New Bitmap(MouseDownPic)
        FormDraw()
    End Sub

    Private Sub MyButton_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
