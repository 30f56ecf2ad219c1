''' <summary>
''' Scrolls Panel1 in step with a drag thumb (PictureBox4) and routes events from a set of button
''' controls to ShowHideForm. A mouse press on the control records where the pointer sits relative
''' to the thumb and starts a worker thread. Mouse-move events then update OldEy, and the worker
''' repeatedly marshals the resulting thumb position to MoveBarCmd on the UI thread, which clamps it
''' and moves Panel1 proportionally. MouseIsMove is the flag shared between the handlers and that
''' thread: mouse up, mouse leave or releasing over the thumb clears it and ends the loop. The
''' shared NowBtnId decides which button shows its highlighted image at load, and after each button
''' event it is replaced by the result of ShowHideForm.
''' </summary>
Public Class myVscrollX
    Public Delegate Sub DelegateHandler(ByVal str As Integer)
    ''' <summary>
    ''' Distance from the thumb's top to the pointer at press time, so the thumb keeps that offset
    ''' while it is dragged.
    ''' </summary>
    Dim MouseOnShare As Integer = 0
    Dim NewEy As Integer = 0
    Dim OldEy As Integer = 0
    ''' <summary>
    ''' Written by the UI event handlers and read by the MoveBar thread; the loop runs only while it
    ''' is True.
    ''' </summary>
    Dim MouseIsMove As Boolean = False
    ''' <summary>
    ''' A fresh thread is started on every mouse press, and this field holds only the latest one.
    ''' </summary>
    Dim MoveTh As Threading.Thread
    Private NowShowForm As Form
    ''' <summary>
    ''' The form handed to ShowHideForm as the current one; the button handler passes it on each
    ''' call.
    ''' </summary>
    Public Property _NowShowForm() As Form
        Get
            Return NowShowForm
        End Get
        Set(ByVal nFrmeObj As Form)
            NowShowForm = nFrmeObj
        End Set
    End Property
    Private Sub myVscrollX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fixes PictureBox1 as a 6-pixel strip against the right edge of the control.
        Me.PictureBox1.Width = 6
        Me.PictureBox1.Left = Me.Width - 6
        ' Errors in the highlighting below are ignored.
        On Error Resume Next
        ' NowBtnId picks the button that gets its highlighted image, and values outside 0 to 13
        ' highlight none. Ids 6 and 13 use LeftBtn21C and LeftBtn20C rather than resources
        ' numbered after the id.
        Select Case NowBtnId
            Case 0
                Me.Index.MyMouseN_Pic = My.Resources.LeftBtn00C
            Case 1
                Me.Singel.MyMouseN_Pic = My.Resources.LeftBtn01C
            Case 2
                Me.Rule.MyMouseN_Pic = My.Resources.LeftBtn02C
            Case 3
                Me.Input.MyMouseN_Pic = My.Resources.LeftBtn03C
            Case 4
                Me.Chinese.MyMouseN_Pic = My.Resources.LeftBtn04C
            Case 5
                Me.EnglishAct.MyMouseN_Pic = My.Resources.LeftBtn05C
            Case 6
                Me.BaiduAct.MyMouseN_Pic = My.Resources.LeftBtn21C
            Case 7
                Me.RDelete.MyMouseN_Pic = My.Resources.LeftBtn07C
            Case 8
                Me.ODelete.MyMouseN_Pic = My.Resources.LeftBtn08C
            Case 9
                Me.qiangzhu.MyMouseN_Pic = My.Resources.LeftBtn09C
            Case 10
                Me.Muban.MyMouseN_Pic = My.Resources.LeftBtn10C
            Case 11
                Me.Caiwu.MyMouseN_Pic = My.Resources.LeftBtn11C
            Case 12
                Me.Dolist.MyMouseN_Pic = My.Resources.LeftBtn12C
            Case 13
                Me.Wenben.MyMouseN_Pic = My.Resources.LeftBtn20C
        End Select

    End Sub

    Private Sub PictureBox4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseUp
        MouseIsMove = False
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub
    Private Sub myVscrollX_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' Example: a thumb top of 50 and a press at y 70 give an offset of 20, so a later pointer
        ' at y 100 puts the thumb top at 80.
        Me.MouseOnShare = e.Y - PictureBox4.Top
        ' The bar stays put until the pointer moves.
        Me.OldEy = e.Y
        MouseIsMove = True
        MoveTh = New Threading.Thread(AddressOf MoveBar)
        MoveTh.Start()
    End Sub
    Private Sub myVscrollX_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        ' Leaving the control ends the drag, so the MoveBar loop stops even if no mouse-up reaches
        ' this control.
        MouseIsMove = False
    End Sub

    Private Sub myVscrollX_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If MouseIsMove Then
            ' OldEy is the value MoveBar reads on each pass, and it is the only link from pointer
            ' movement to the thumb.
            Me.NewEy = e.Y
            If Me.OldEy <> Me.NewEy Then
                Me.OldEy = Me.NewEy
            End If
        End If
    End Sub

    Private Sub myVscrollX_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        MouseIsMove = False
    End Sub
    Private Sub MoveBar()
        ' Errors inside the loop are ignored, and it keeps calling Invoke until MouseIsMove turns
        ' false or the control is gone.
        On Error Resume Next
        While MouseIsMove And Not Me.IsDisposed
            Application.DoEvents()
            ' The thumb top follows the pointer minus the offset captured at press; clamping to
            ' the track happens later in MoveBarCmd.
            Dim NowBarY As Integer = Me.OldEy - Me.MouseOnShare
            Dim MvBar As New DelegateHandler(AddressOf MoveBarCmd)
            ' Invoke runs MoveBarCmd on the UI thread and waits for it, since control positions
            ' are changed there and not on this worker thread.
            Me.Invoke(MvBar, New Object() {NowBarY})
        End While

    End Sub
    Private Sub MoveBarCmd(ByVal NowBarY As Integer)
        Dim BarMvY As Integer
        ' VscrollMaxY is the thumb's travel range. BarMvY is the panel's range, which is negative
        ' when Panel1 is taller than the control, so the panel moves up as the thumb moves down.
        Dim VscrollMaxY As Integer = Me.Height - PictureBox4.Height
        BarMvY = Me.Height - Panel1.Height
        ' Clamps the thumb so it never runs past the bottom or above the top of the control.
        If NowBarY + PictureBox4.Height > Me.Height Then NowBarY = VscrollMaxY
        If NowBarY <= 0 Then NowBarY = 0
        PictureBox4.Top = NowBarY
        ' Maps the thumb position linearly onto the panel position. With Height 300, a thumb of 60
        ' and Panel1 of 540, VscrollMaxY is 240 and BarMvY is -240. A thumb top of 120 then gives
        ' Panel1.Top -120, and the bottom stop of 240 gives -240, which lines up the panel's
        ' bottom with the control's.
        Panel1.Top = CInt((NowBarY * BarMvY) / VscrollMaxY)
    End Sub

    Private Sub myVscrollX_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps the thumb inside the new height; Panel1.Top is left as it was.
        If PictureBox4.Top < 0 Then PictureBox4.Top = 0
        If PictureBox4.Top > (Me.Height - PictureBox4.Height) Then PictureBox4.Top = Me.Height - PictureBox4.Height
    End Sub
    Private Sub MyBtnList1_MyEvent(ByVal nReturn As String) Handles Caiwu.MyEvent, _
                                                                    Chinese.MyEvent, _
                                                                    Dolist.MyEvent, _
                                                                    EnglishAct.MyEvent, _
                                                                    Index.MyEvent, _
                                                                    Input.MyEvent, _
                                                                    Muban.MyEvent, _
                                                                    ODelete.MyEvent, _
                                                                    qiangzhu.MyEvent, _
                                                                    RDelete.MyEvent, _
                                                                    Rule.MyEvent, _
                                                                    Singel.MyEvent, _
                                                                    Wenben.MyEvent, _
                                                                    BaiduAct.MyEvent

        ' Each button raises MyEvent with its own name. The matching case passes the target form
        ' and the button's id to ShowHideForm and stores the returned value in NowBtnId. RDelete
        ' and ODelete both open OverDel, with ids 7 and 8. An unmatched name leaves NowBtnId
        ' unchanged.
        Select Case nReturn
            Case "Index"
                NowBtnId = ShowHideForm(Me.NowShowForm, CmdList, 0)
            Case "Singel"
                NowBtnId = ShowHideForm(Me.NowShowForm, SingleDo, 1)
            Case "BaiduAct"
                NowBtnId = ShowHideForm(Me.NowShowForm, baidu, 6)
            Case "Caiwu"
                NowBtnId = ShowHideForm(Me.NowShowForm, MyBill, 11)
            Case "Chinese"
                NowBtnId = ShowHideForm(Me.NowShowForm, pinyin, 4)
            Case "Dolist"
                NowBtnId = ShowHideForm(Me.NowShowForm, MyDoList, 12)
            Case "EnglishAct"
                NowBtnId = ShowHideForm(Me.NowShowForm, English, 5)
            Case "Input"
                NowBtnId = ShowHideForm(Me.NowShowForm, pInput, 3)
            Case "Muban"
                NowBtnId = ShowHideForm(Me.NowShowForm, MyInFo, 10)
            Case "ODelete"
                NowBtnId = ShowHideForm(Me.NowShowForm, OverDel, 8)
            Case "qiangzhu"
                NowBtnId = ShowHideForm(Me.NowShowForm, RobDomain, 9)
            Case "RDelete"
                NowBtnId = ShowHideForm(Me.NowShowForm, OverDel, 7)
            Case "Rule"
                NowBtnId = ShowHideForm(Me.NowShowForm, RuleDo, 2)
            Case "Wenben"
                NowBtnId = ShowHideForm(Me.NowShowForm, InputTxt, 13)
        End Select

    End Sub
    ''' <summary>
    ''' Uses the same id-to-image mapping as the load handler, but takes the id as a string; any
    ''' other string changes no image.
    ''' </summary>
    Private Sub SelectAct(ByVal nid As String)
        Select Case nid
            Case "0"
                Me.Index.MyMouseN_Pic = My.Resources.LeftBtn00C
            Case "1"
                Me.Singel.MyMouseN_Pic = My.Resources.LeftBtn01C
            Case "2"
                Me.Rule.MyMouseN_Pic = My.Resources.LeftBtn02C
            Case "3"
                Me.Input.MyMouseN_Pic = My.Resources.LeftBtn03C
            Case "4"
                Me.Chinese.MyMouseN_Pic = My.Resources.LeftBtn04C
            Case "5"
                Me.EnglishAct.MyMouseN_Pic = My.Resources.LeftBtn05C
            Case "6"
                Me.BaiduAct.MyMouseN_Pic = My.Resources.LeftBtn21C
            Case "7"
                Me.RDelete.MyMouseN_Pic = My.Resources.LeftBtn07C
            Case "8"
                Me.ODelete.MyMouseN_Pic = My.Resources.LeftBtn08C
            Case "9"
                Me.qiangzhu.MyMouseN_Pic = My.Resources.LeftBtn09C
            Case "10"
                Me.Muban.MyMouseN_Pic = My.Resources.LeftBtn10C
            Case "11"
                Me.Caiwu.MyMouseN_Pic = My.Resources.LeftBtn11C
            Case "12"
                Me.Dolist.MyMouseN_Pic = My.Resources.LeftBtn12C
            Case "13"
                Me.Wenben.MyMouseN_Pic = My.Resources.LeftBtn20C
        End Select
    End Sub

    Private Sub MyBtnList8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDelete.Load
    End Sub

    Private Sub Index_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Index.Load

    End Sub
End Class
