' Draws and drives the caption buttons (minimise, maximise, close) of a borderless form from one
' sprite image, My.Resources.Form. The sprite's rows at y=0, 21 and 42 hold the normal, hover and
' pressed looks. The layout type sets which buttons show and how wide the control is. Mouse moves
' record the button under the pointer and the sprite row, DrawBtnNormal repaints the background
' image, and mouse-up runs the action on the parent form. Closing either closes the form or, after
' asking, hides it behind the Intask icon until that icon is clicked.
Imports System
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Resources
Imports System.Windows.Forms

Public Class FormCtrl
    ''' <summary>
    ''' When True, the close button closes the form at once without asking.
    ''' </summary>
    Dim IsClo As Boolean
    '存放从资源文件里面抠出按钮图片、GDI整体绘制的窗体的区域
    Dim From_MinNormal As Rectangle
    Dim From_MinHover As Rectangle
    Dim From_MinDown As Rectangle
    Dim From_MaxNormal As Rectangle
    Dim From_MaxHover As Rectangle
    Dim From_MaxDown As Rectangle
    Dim From_ClsNormal As Rectangle
    Dim From_ClsHover As Rectangle
    Dim From_ClsDown As Rectangle

    Dim From_Cls_Normal As Rectangle
    Dim From_Cls_Hover As Rectangle
    Dim From_Cls_Down As Rectangle
    Dim NowCtl As CtlType
    Dim NowCtrAct As Integer

    Dim MouseSta As Integer '记录鼠标状态 0：离开 1：在按钮上 2：按在按钮上
    ''' <summary>
    ''' Indexes both the sprite's button columns and the CtrAct values. It keeps its last value
    ''' after the pointer leaves.
    ''' </summary>
    Dim NowBtn As Integer '0:min 1:max 2:cls

    '存放鼠标动作时要从资源文件里面抠出的按钮图片的区域
    Private ActFrRect As System.Drawing.Rectangle
    '存放鼠标动作时按钮图片要绘制到窗体上的区域
    Private ActToRect As System.Drawing.Rectangle
    ''' <summary>
    ''' Values 0 to 2 match NowBtn, so BtnAct can compare the button index against them directly.
    ''' </summary>
    Public Enum CtrAct
        min = 0
        max = 1
        cls = 2
        none = 4
    End Enum
    Public Enum MouSta
        MouseOn = 1
        MouseClick = 2
        MouseLeave = 0
    End Enum
    ''' <summary>
    ''' Sets the strip layout: max shows all three buttons (102 px), min shows minimise and close
    ''' (73 px), and cls shows only close (44 px).
    ''' </summary>
    Public Enum CtlType
        max = 0
        min = 1
        cls = 2
    End Enum

    Public Event MyEvents(ByVal re As Integer)

    Public Property _type As CtlType
        Get
            Return NowCtl
        End Get
        Set(ByVal value As CtlType)
            NowCtl = value
            ' Repaints before the size changes. Setting Width and Height then raises Resize, which
            ' repaints again at the new size.
            DrawBtnNormal()
            Me.Height = 21
            Select Case NowCtl
                Case CtlType.max
                    Me.Width = 102
                Case CtlType.min
                    Me.Width = 73
                Case Else
                    Me.Width = 44
            End Select
        End Set
    End Property

    Public Property _isClo As Boolean
        Get
            Return IsClo
        End Get
        Set(value As Boolean)
            IsClo = value
        End Set
    End Property
    Private Sub FormCtrl_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Intask.BalloonTipText = "域名助理"
        Me.Intask.Icon = My.Resources.MyLogo
        DrawBtnNormal()
    End Sub
    Private Sub FormCtrl_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseLeave
        MouseSta = MouSta.MouseLeave
        DrawBtnNormal()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole background from the sprite's normal row for the current layout. It then
    ''' lays the hover or pressed piece of the current button over it. Each call makes a new bitmap.
    ''' </summary>
    Private Sub DrawBtnNormal()
        Dim MyImg As Bitmap = New Bitmap(Me.Width, Me.Height, PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(MyImg)
        Dim fr As Rectangle '源矩形区域
        Dim tor As Rectangle '目标矩形区域
        g.SmoothingMode = SmoothingMode.HighQuality
        Dim mya As Image = My.Resources.Form
        Select Case NowCtl
            Case CtlType.max
                fr = New Rectangle(0, 0, 102, 21) '源区域 
                tor = New Rectangle(0, 0, 102, 21) '目标区域
                g.DrawImage(mya, tor, fr, GraphicsUnit.Pixel)
            Case CtlType.min
                fr = New Rectangle(0, 0, 30, 21) '源区域 
                tor = New Rectangle(0, 0, 30, 21) '目标区域
                g.DrawImage(mya, tor, fr, GraphicsUnit.Pixel)
                '-----------------
                fr = New Rectangle(59, 0, 43, 21) '源区域 
                tor = New Rectangle(30, 0, 43, 21) '目标区域
                g.DrawImage(mya, tor, fr, GraphicsUnit.Pixel)

            Case CtlType.cls
                fr = New Rectangle(58, 0, 44, 21) '源区域 
                tor = New Rectangle(0, 0, 44, 21) '目标区域
                g.DrawImage(mya, tor, fr, GraphicsUnit.Pixel)
        End Select

        ' The hover or pressed overlay is drawn only when MouseSta is 1 or 2, so ActFrRect and
        ' ActToRect must already hold that button's areas.
        Select Case MouseSta
            Case MouSta.MouseOn, MouSta.MouseClick
                g.DrawImage(mya, ActToRect, ActFrRect, GraphicsUnit.Pixel)
        End Select
        Me.BackgroundImage = MyImg
        g.Dispose()
    End Sub

    Private Sub FormCtrl_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        DrawBtnNormal()
    End Sub
    ''' <summary>
    ''' 按当前类型的按钮布局找出鼠标下的按钮，记下它在图中的区域（第 MouseSta 行）和在控件上的区域。
    ''' </summary>
    Private Sub FormCtrl_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        ' These column edges give widths of 30, 28 and 44 px for minimise, maximise and close.
        Dim BtnX() As Integer = {0, 30, 58, 102} '图中 最小化、最大化、关闭 的起止位置
        Dim Lefts() As Integer
        Select Case NowCtl
            Case CtlType.max
                Lefts = New Integer() {0, 30, 58}
            Case CtlType.min
                ' A value of -1 marks a button that is absent from this layout, so the search
                ' below skips it.
                Lefts = New Integer() {0, -1, 30}
            Case Else
                Lefts = New Integer() {-1, -1, 0}
        End Select
        ' Searches from the rightmost button; the first whose left edge is at or left of the
        ' pointer wins. In the min layout, x=40 picks close and x=12 picks minimise.
        For i As Integer = 2 To 0 Step -1
            If Lefts(i) >= 0 And e.X >= Lefts(i) Then
                NowBtn = i
                Exit For
            End If
        Next
        If e.Button = MouseButtons.Left Then MouseSta = MouSta.MouseClick Else MouseSta = MouSta.MouseOn
        Dim w As Integer = BtnX(NowBtn + 1) - BtnX(NowBtn)
        ' The sprite row comes from MouseSta. For example, hovering at x=40 in the min layout
        ' gives source (58,21,44,21) and target (30,0,44,21).
        ActFrRect = New Rectangle(BtnX(NowBtn), 21 * MouseSta, w, 21)
        ActToRect = New Rectangle(Lefts(NowBtn), 0, w, 21)
        DrawBtnNormal()
    End Sub

    Private Sub FormCtrl_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        ' Returns to the hover look before acting, because the action may hide or close the form.
        MouseSta = MouSta.MouseOn
        DrawBtnNormal()
        If e.Button = MouseButtons.Left Then BtnAct()
    End Sub

    ''' <summary>
    ''' Acts on the form that contains this control, for the button last recorded by MouseMove.
    ''' </summary>
    Private Sub BtnAct()
        Select Case NowBtn
            Case CtrAct.min
                Me.FindForm().WindowState = FormWindowState.Minimized
            Case CtrAct.max
                If FindForm.WindowState = FormWindowState.Maximized Then
                    Me.FindForm().WindowState = FormWindowState.Normal
                Else
                    Me.FindForm().WindowState = FormWindowState.Maximized
                End If

            Case CtrAct.cls
                If IsClo Then
                    Me.FindForm.Close()
                Else
                    ' Yes closes the form. No falls through to hide the form behind Intask. Cancel
                    ' leaves everything as it is.
                    Select Case MsgBox("会否退出域名助理，是将退出，否将显示程序到任务栏", MsgBoxStyle.YesNoCancel)
                        Case MsgBoxResult.Yes
                            Me.FindForm.Close()
                            Exit Sub
                        Case MsgBoxResult.No
                            Exit Select
                        Case Else
                            Exit Sub
                    End Select
                    ' Intask's text joins the fixed prefix with the form's title.
                    Intask.Text = "域名助理--" & Me.FindForm.Text
                    Me.Intask.Visible = True
                    Me.FindForm.Hide()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Shows the hidden form again and removes the icon, undoing the hide done in BtnAct.
    ''' </summary>
    Private Sub Intask_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Intask.Click
        Me.FindForm.Show()
        Me.Intask.Visible = False
    End Sub
End Class
