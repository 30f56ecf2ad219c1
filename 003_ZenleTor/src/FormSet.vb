' Turns an existing form into a borderless, self-drawn window. It strips the border, docks a
' disabled myForm behind the other controls, puts a FormCtrl button strip at the top right, and
' hooks the form's mouse events for moving and edge resizing. The constructor calls SetBg once, so
' the form should already have its size and minimum size. Later changes to layout type, title,
' minimum size or close behaviour go through the properties, which update the form or the button
' strip directly. Moving and resizing are handed to the system by releasing mouse capture and
' sending WM_NCLBUTTONDOWN with a hit-test code.
Imports System
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Collections
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Public Class FormSet
    Dim NowForm As Form
    Dim FormBg As myForm
    Dim TmArr As ArrayList '窗体最大化、还原、重定向时用于储存表格列宽的数组
    Dim NowResize As Boolean
    Dim Ftit As String
    Dim CtrType As Integer
    Dim MinSize As Size
    Dim CtlBtn As FormCtrl
    Dim TmShow As Boolean '记录最大化前窗体是否显示
    Public Event TmReturn(re As Integer)

    Public Delegate Sub DelegateHandler(ByVal b As Image)

    ''' <summary>
    ''' f 为宿主窗体，IsClo 为关闭时不询问，Tit 为标题，Rs 为可从边缘缩放。
    ''' </summary>
    Public Sub New(ByVal f As Form, ByVal IsClo As Boolean, ByVal Tit As String, ByVal Rs As Boolean)
        ' MinSize is read before SetBg runs, because SetBg writes it back as the form's minimum
        ' size.
        NowForm = f
        Ftit = Tit
        NowResize = Rs
        MinSize = f.MinimumSize
        FormBg = New myForm
        CtlBtn = New FormCtrl
        CtlBtn._isClo = IsClo
        SetBg()
    End Sub

    Public Property _MinSize As Size
        Get
            Return MinSize
        End Get
        Set(ByVal value As Size)
            ' Setting a minimum also resizes the form to exactly that size.
            MinSize = value
            Me.NowForm.MinimumSize = MinSize
            Me.NowForm.Size = MinSize
        End Set
    End Property

    Public Property _CtrlType As FormCtrl.CtlType
        Get
            Return CtrType
        End Get
        Set(ByVal value As FormCtrl.CtlType)
            ' Stored as an Integer and read back as a CtlType. SetBtn then resizes the strip and
            ' moves it back to the right edge.
            CtrType = value
            SetBtn()
        End Set
    End Property

    Public Property _SetTit As String '窗体标题
        Get
            Return Ftit
        End Get

        Set(ByVal value As String)
            Ftit = value
            NowForm.Text = Ftit
            ' After the title is stored and shown on the form, FormBg.ReBg is called.
            FormBg.ReBg()
        End Set
    End Property

    Public Property _IsClo As Boolean
        Get
            Return CtlBtn._isClo
        End Get
        Set(value As Boolean)
            CtlBtn._isClo = value
        End Set
    End Property
    ''' <summary>
    ''' Paints a BgDraw background at the form's current size directly into the form's
    ''' BackgroundImage.
    ''' </summary>
    Private Sub SetBgTh()
        Dim MyImg As BgDraw = New BgDraw(Me.NowForm.Width, Me.NowForm.Height)
        Me.NowForm.BackgroundImage = MyImg.DrawBg()
    End Sub

    Public Sub SetBg()
        Application.DoEvents()
        With NowForm
            .FormBorderStyle = FormBorderStyle.None
            .Icon = NowForm.Icon
            .Text = Ftit
            .StartPosition = FormStartPosition.CenterScreen
            .MinimumSize = MinSize
            ' TopMost is set here and cleared at the end of SetBg, so the form stays on top only
            ' while it is being rebuilt.
            .FindForm.TopMost = True
            .KeyPreview = True
            .ShowInTaskbar = True
        End With
        AddHandler Me.NowForm.MouseMove, AddressOf Me.NowForm_MouseMove
        AddHandler Me.NowForm.MouseDoubleClick, AddressOf Me.NowForm_MouseDoubleClick
        '------------添加无边框窗体
        With FormBg
            .Width = NowForm.Width
            .Height = NowForm.Height
            .Dock = DockStyle.Fill
            ' The control is disabled and sent to the back, so it paints behind the other controls
            ' and takes no input.
            .Enabled = False
            .SendToBack()
        End With
        Me.NowForm.Controls.Add(FormBg)
        With CtlBtn
            ._type = CtrType
            .Top = 0
            ' Places the strip 6 px from the right edge. The right/top anchor keeps it there as
            ' the form resizes.
            .Left = Me.NowForm.Width - .Width - 6
            .Anchor = AnchorStyles.Right Or AnchorStyles.Top
        End With
        NowForm.Controls.Add(CtlBtn)
        CtlBtn.BringToFront()
        NowForm.FindForm.TopMost = False
    End Sub 'SetBG
    Public Sub SetBtn()
        With CtlBtn
            ._type = CtrType
            .Top = 0
            .Left = Me.NowForm.Width - .Width - 6
            .Anchor = AnchorStyles.Right Or AnchorStyles.Top
        End With
    End Sub

    '-----------------------------------
    Private Sub NowForm_ResizeEnd(sender As Object, e As EventArgs)

    End Sub

    Private Sub NowForm_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Only double-clicks within the top 58 px toggle between maximised and normal.
        If e.Y < 58 Then
            If NowForm.WindowState = FormWindowState.Maximized Then
                NowForm.WindowState = FormWindowState.Normal
            Else
                NowForm.WindowState = FormWindowState.Maximized
            End If
        End If
    End Sub 'NowForm_MouseDoubleClick

    Private Sub NowForm_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If NowResize Then
            Call FormMove(Me.NowForm, e.Button, e.X, e.Y, True)
        Else
            Call FormMove(Me.NowForm, e.Button, e.X, e.Y, False)
        End If
    End Sub

    '窗体移动、缩放
    Private Sub FormMove(ByVal forms As System.Windows.Forms.Form, ByVal b As Integer, ByVal x As Integer, ByVal y As Integer, ByVal rs As Boolean)
        ' Holds the index into nums of the edge under the pointer. It stays 0 when no edge
        ' matches, but that case is sent as a caption drag instead.
        Dim nun As Integer
        If rs Then '可缩放
            ' RightBand and BottomBand mark where the right and bottom bands begin. An 800 px wide
            ' form has its right band past x=792.
            Dim RightBand As Integer = forms.Width - 8
            Dim BottomBand As Integer = forms.Height - 8
            Dim nums(7) As Integer 'SendMessage过程用到的参数(这个是根据微软的代码写的)
            ' These are the standard hit-test codes for left, top-left, top, top-right, right,
            ' bottom-right, bottom and bottom-left, in the same order as the edge checks below.
            nums(0) = &HA
            nums(1) = &HD
            nums(2) = &HC
            nums(3) = &HE
            nums(4) = &HB
            nums(5) = &H11
            nums(6) = &HF
            nums(7) = &H10
            ' Each band is 8 px deep, and corners are tested against both bands. On an 800x600
            ' form, the point (796,596) is past both bands, so it picks nun 5, the bottom-right
            ' code 0x11.
            If x < 8 And y >= 8 And y <= BottomBand Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.SizeWE
                nun = 0
            ElseIf x < 8 And y < 8 Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.SizeNWSE
                nun = 1
            ElseIf x >= 8 And y < 8 And x < RightBand Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.SizeNS
                nun = 2
            ElseIf x > RightBand And y < 8 Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.SizeNESW
                nun = 3
            ElseIf x > RightBand And y >= 8 And y <= BottomBand Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.SizeWE
                nun = 4
            ElseIf x > RightBand And y > BottomBand Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.SizeNWSE
                nun = 5
            ElseIf x <= RightBand And y > BottomBand And x >= 8 Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.SizeNS
                nun = 6
            ElseIf x < 8 And y > BottomBand Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.SizeNESW
                nun = 7
            End If
            If b = MouseButtons.Left Then
                ' The cursor is still Default only when no edge branch set it. A press there sends
                ' code 2, the caption code, so the system moves the form.
                If System.Windows.Forms.Cursor.Current = Cursors.Default Then
                    ' Capture is released first so the system's own move or size loop can take
                    ' over the mouse.
                    Call ReleaseCapture()
                    Call SendMessage(forms.Handle, WM_NCLBUTTONDOWN, 2, 0) 'ncButtonDown  
                Else
                    Call ReleaseCapture()
                    Call SendMessage(forms.Handle, WM_NCLBUTTONDOWN, nums(nun), 0)
                End If
            End If
        Else
            If b = MouseButtons.Left Then
                Call ReleaseCapture()
                ' When resizing is off, only presses in the top 50 px drag the form.
                If y < 50 Then
                    Call DoDrag(forms) '电脑可用的普通移动写法
                End If
            End If
        End If
    End Sub
End Class
