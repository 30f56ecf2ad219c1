Imports ZenleTor

Public Class Union
    ''' <summary>
    ''' Closing this form runs End, which stops the whole application rather than only disposing the
    ''' form.
    ''' </summary>
    Private Sub baidu_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Limiting maximized bounds to the primary screen's working area keeps a maximized window
        ' from covering the taskbar.
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        Dim Fset As FormSet
        Fset = New FormSet(Me, False, Me.Text, True)
        Fset._CtrlType = FormCtrl.CtlType.左栏
        Fset._IsClo = False

        Dim MENU As New Ctrls.LeftMenu
        With MENU
            .Top = 51
            .Left = 9
            ' The menu leaves 41 pixels below it. With form height 600, the menu spans 51 to 559
            ' and the footer spans 560 to 591.
            .Height = Me.Height - .Top - 41
            .Width = 186
            .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Bottom
            .Visible = True
        End With
        Dim Foot As New Ctrls.WebBox
        With Foot
            .Left = 9
            .Height = 31
            .Top = Me.Height - 40
            ' Subtracting 18 mirrors the 9-pixel left margin on the right.
            .Width = Me.Width - 18
            ._NewWindow = True
            .Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            ._Url = "http://www.portal.example/softcilent/bootom.asp?userid=" & CUSER & "&password=" & CPASS
        End With

        Me.Controls.Add(Foot)
        Me.Controls.Add(MENU)
        MENU.SelLi = 15
        MENU.Mtyp = MenuArr
        ' Bringing both added controls to the front keeps them above controls already on the form,
        ' with the footer on top.
        MENU.BringToFront()
        Foot.BringToFront()
        Me.WebBox1._Url = "http://www.portal.example/softcilent/union.asp?userid=" & CUSER & "&password=" & CPASS
        SaveAge()

    End Sub
End Class
