''' <summary>
''' 给无边框窗体加上皮肤：背景边框、标题、右上角按钮（托盘、最大化/还原、退出、关闭）、
''' 左侧导航菜单，按住顶部 60 像素可拖动窗体。
''' </summary>
Public Class FormSet
    Dim NowForm As Form

    Public Sub myFormSet(ByVal f As Form)
        NowForm = f
        f.FormBorderStyle = FormBorderStyle.None

        ' The tray control stays hidden with its icon off; every caption button gets it as
        ' LinkControl.
        Dim Tray As New SysIco
        Tray._GetForm = f
        Tray.Visible = False
        Tray.NotifyIcon1.Visible = False
        f.Controls.Add(Tray)

        Dim BtnLeft As Integer = f.Width - 10
        ' Buttons are placed right to left, 30 px each from Width-10: id 2 at Width-40, 3 at
        ' Width-70, 1 at Width-100, 0 at Width-130.
        For Each BtnId As Integer In New Integer() {2, 3, 1, 0}
            Dim Btn As New MyButton
            ' Choose is 1-based, hence BtnId + 1: id 0 gets _, 1 gets □, 2 gets ×, 3 gets ←.
            Dim Glyph As String = Choose(BtnId + 1, "_", "□", "×", "←")
            Btn.Normal_Pic = BtnPic(Glyph, Color.FromArgb(116, 154, 191))
            Btn.Hover_Pic = BtnPic(Glyph, Color.FromArgb(158, 184, 209))
            Btn.MouseDown_Pic = Btn.Hover_Pic
            Btn._ButtonId = BtnId
            Btn._NowShowForm = f
            Btn.LinkControl = Tray
            BtnLeft = BtnLeft - 30
            ' The 30x22 bounds match the bitmaps BtnPic makes.
            Btn.SetBounds(BtnLeft, 1, 30, 22)
            Btn.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            f.Controls.Add(Btn)
        Next

        Dim Tit As New Label
        Tit.Text = f.Text
        Tit.AutoSize = True
        Tit.ForeColor = Color.White
        Tit.Font = New Font(f.Font.FontFamily, 14, FontStyle.Bold)
        Tit.SetBounds(20, 18, 300, 30)
        Tit.Enabled = False
        f.Controls.Add(Tit)

        Dim LeftMenu As New myVscrollX
        LeftMenu._NowShowForm = f
        ' The menu starts at y=60, just under the drag strip, and its bottom stays 44 px above the
        ' form's bottom edge.
        LeftMenu.SetBounds(10, 60, 254, f.Height - 80 - 24)
        LeftMenu.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        f.Controls.Add(LeftMenu)

        Dim FormBg As New MyFormBg
        FormBg._NowShowForm = f
        FormBg.Form_line_c1 = Color.FromArgb(24, 72, 120)
        FormBg.Form_line_c2 = Color.FromArgb(158, 184, 209)
        FormBg.Form_line_c3 = Color.FromArgb(0, 78, 152)
        FormBg.Body_Bg_C = f.BackColor
        FormBg.Dock = DockStyle.Fill
        FormBg.Enabled = False
        f.Controls.Add(FormBg)
        ' Added last and then sent to the back, so while filling the form it lies beneath every
        ' other control.
        FormBg.SendToBack()

        ' Only presses that reach the form itself start a drag, so clicks landing on a child
        ' control in the top 60 px do not.
        AddHandler f.MouseDown, AddressOf Form_MouseDown
    End Sub

    Private Function BtnPic(ByVal Glyph As String, ByVal BgColor As Color) As Bitmap
        Dim pic As New Bitmap(30, 22)
        Dim g As Graphics = Graphics.FromImage(pic)
        g.Clear(BgColor)
        g.DrawString(Glyph, SystemFonts.DefaultFont, Brushes.White, 8, 4)
        g.Dispose()
        Return pic
    End Function

    Private Sub Form_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = MouseButtons.Left AndAlso e.Y < 60 Then
            DoDrag(NowForm)
        End If
    End Sub
End Class
