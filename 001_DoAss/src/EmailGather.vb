Option Strict Off
Public Class EmailGather

    ''' <summary>
    ''' Closing this form calls End, which ends the entire application, not only this window.
    ''' </summary>
    Private Sub baidu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        End

    End Sub
    ''' <summary>
    ''' The load steps match the Custom form. Only the selected menu index and the page URL loaded
    ''' into WebBox1 differ.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MaximizedBounds = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea
        Dim Fset As New ZenleTor.FormSet(Me, False, Me.Text, True)
        Fset._CtrlType = ZenleTor.FormCtrl.CtlType.WinPort
        Fset._IsClo = False
        '加载菜单栏栏
        Dim LeftMe As Ctrls.LeftMenu
        LeftMe = New Ctrls.LeftMenu
        With LeftMe
            .Top = 51
            .Left = 9
            ' If the form is 600 px tall, the menu is 600 - 51 - 41 = 508 px. The bar sits at 560
            ' and is 31 px tall.
            .Height = Me.Height - .Top - 41
            .Width = 186
            .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Bottom
            .Visible = True
        End With
        '加载底部版权栏
        Dim BtBox As Ctrls.WebBox
        BtBox = New Ctrls.WebBox
        With BtBox
            .Left = 9
            .Height = 31
            .Top = Me.Height - 40
            .Width = Me.Width - 18
            ._NewWindow = True
            .Anchor = AnchorStyles.Left Or AnchorStyles.Bottom Or AnchorStyles.Right
            ._Url = "http://www.domainhelper.example/softcilent/bootom.asp?userid=" & CUSER & "&password=" & CPASS
        End With
        Me.Controls.Add(BtBox)
        Me.Controls.Add(LeftMe)

        ' Index 11 highlights this page's entry in the shared menu list MenuArr.
        LeftMe.SelLi = 11
        LeftMe.Mtyp = MenuArr
        LeftMe.BringToFront()
        ' The controls are brought forward after being added, so the designer-placed WebBox1 does
        ' not cover them.
        BtBox.BringToFront()
        WebBox1._Url = "http://www.domainhelper.example/softcilent/Email.asp?userid=" & CUSER & "&password=" & CPASS
    End Sub
End Class
