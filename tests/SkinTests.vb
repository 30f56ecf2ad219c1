''' <summary>
''' Covers the ZenleTor skin pieces. FormSet makes a form borderless and adds a myForm background
''' and a FormCtrl button strip whose width and place depend on _CtrlType. The strip chooses the
''' button under the pointer on MouseMove and acts on it on MouseUp; the close path asks a question
''' that Ui.Answer replies to. Further tests check how TopMenuLi splits its width and reports
''' choices, and how BgDraw paints regions of its bitmap.
''' </summary>
Public Class SkinTests
    Private Shared Function Strip(ByVal f As Form) As ZenleTor.FormCtrl
        Return f.Controls.OfType(Of ZenleTor.FormCtrl)().Single()
    End Function

    Private Shared Sub Press(ByVal c As Control, ByVal x As Integer)
        ' The move comes first because the strip picks its button on MouseMove; the MouseUp then
        ' acts on that button.
        Ui.Raise(c, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, x, 5, 0))
        Ui.Raise(c, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, x, 5, 0))
    End Sub

    <Fact>
    Public Sub FormSetSkinsTheFormAndPlacesTheStripByType()
        Dim f As New Form With {.Size = New Size(600, 400), .Text = "t"}
        f.Show()
        Dim s As New ZenleTor.FormSet(f, True, "示例", True)
        Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
        Assert.Equal("示例", f.Text)
        Assert.Single(f.Controls.OfType(Of ZenleTor.myForm)())
        ' The strip's width follows the type, and its left edge keeps 6 pixels from the right: on
        ' a 600-wide form the max strip sits at 600 − 102 − 6 = 492.
        For Each t In {New With {.Type = ZenleTor.FormCtrl.CtlType.max, .W = 102}, New With {.Type = ZenleTor.FormCtrl.CtlType.min, .W = 73}, New With {.Type = ZenleTor.FormCtrl.CtlType.cls, .W = 44}}
            s._CtrlType = t.Type
            Assert.Equal(t.W, Strip(f).Width)
            Assert.Equal(f.Width - t.W - 6, Strip(f).Left)
        Next
        ' Setting _MinSize resizes the form itself, here from 600×400 to 500×300.
        s._MinSize = New Size(500, 300)
        Assert.Equal(New Size(500, 300), f.Size)
        Dim before As Image = f.Controls.OfType(Of ZenleTor.myForm)().Single().BackgroundImage
        s._SetTit = "新标题"
        Assert.Equal("新标题", f.Text)
        ' A new title repaints the background into a new image object.
        Assert.NotSame(before, f.Controls.OfType(Of ZenleTor.myForm)().Single().BackgroundImage)
        f.Close()
    End Sub

    <Fact>
    Public Sub TheStripPicksTheButtonUnderThePointerAndClosesOrGoesToTheTray()
        Ui.Reset()
        Dim f As New Form With {.Size = New Size(600, 400)}
        f.Show()
        Dim s As New ZenleTor.FormSet(f, False, "t", True)
        ' Which button the pointer is on, per type (Xvfb has no window manager to show the
        ' minimised or maximised state).
        For Each t In {New With {.Type = ZenleTor.FormCtrl.CtlType.max, .X = {10, 40, 80}, .Btn = {0, 1, 2}}, New With {.Type = ZenleTor.FormCtrl.CtlType.min, .X = {10, 40, 60}, .Btn = {0, 2, 2}}, New With {.Type = ZenleTor.FormCtrl.CtlType.cls, .X = {5, 20, 40}, .Btn = {2, 2, 2}}}
            s._CtrlType = t.Type
            For i As Integer = 0 To 2
                Ui.Raise(Strip(f), "MouseMove", New MouseEventArgs(MouseButtons.None, 0, t.X(i), 5, 0))
                Assert.Equal(t.Btn(i), Strip(f).GetType().GetField("NowBtn", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Strip(f)))
            Next
        Next
        s._CtrlType = ZenleTor.FormCtrl.CtlType.max
        ' On the close question, Cancel keeps the form, No only hides it without disposing, and
        ' Yes disposes it.
        Ui.Answer = DialogResult.Cancel
        Press(Strip(f), 80)
        Assert.True(Ui.Said("会否退出域名助理"))
        Assert.True(f.Visible)
        Ui.Answer = DialogResult.No
        Press(Strip(f), 80)
        Assert.False(f.Visible)
        Assert.False(f.IsDisposed)
        Ui.Answer = DialogResult.Yes
        f.Show()
        Press(Strip(f), 80)
        Assert.True(f.IsDisposed)
        ' Answer is shared module state, so it goes back to OK for the tests that follow.
        Ui.Answer = DialogResult.OK

        Dim g As New Form With {.Size = New Size(600, 400)}
        g.Show()
        s = New ZenleTor.FormSet(g, True, "t", True)
        s._CtrlType = ZenleTor.FormCtrl.CtlType.cls
        ' With True as the second FormSet argument, a press on the cls strip disposes g.
        Press(Strip(g), 10)
        Assert.True(g.IsDisposed)
    End Sub

    <Fact>
    Public Sub TopMenuLiFillsTheRowAndReportsOnlyAChange()
        Dim l As New ZenleTor.TopMenuLi With {.Width = 103, .Height = 40}
        Dim picked As New List(Of Integer)
        AddHandler l.MenuAct, Sub(re) picked.Add(re)
        l.AddMenu(New ZenleTor.MenuValue(New Bitmap(16, 16), "一"))
        Dim first As Control = l.Controls(0)
        For Each n As String In {"二", "三", "四"}
            l.AddMenu(New ZenleTor.MenuValue(New Bitmap(16, 16), n))
        Next
        Dim items = l.Controls.OfType(Of ZenleTor.TopMenu)().ToList()
        Assert.Equal(4, items.Count)
        ' Adding menus rebuilds the row, so the first control created is disposed.
        Assert.True(first.IsDisposed)
        ' 103 pixels split over four items gives 103 \ 4 = 25 each, and the last takes the
        ' remaining 3 for 28.
        Assert.Equal({25, 25, 25, 28}, items.Select(Function(b) b.Width))
        Assert.Equal({0, 25, 50, 75}, items.Select(Function(b) b.Left))
        Assert.Equal("三", items(2)._MyLabelT)
        Assert.True(items(0)._IsSel)
        Ui.Raise(items(0), "Click")
        Ui.Raise(items(2), "Click")
        ' Clicking the already selected first item reports nothing; clicking the third reports its
        ' one-based position, 3.
        Assert.Equal({3}, picked)
    End Sub

    <Fact>
    Public Sub BgDrawPaintsBorderTitleStripAndPanel()
        Dim b As Bitmap = New ZenleTor.BgDraw(200, 120).DrawBg()
        ' Each pixel samples one region of the 200×120 image: outer border, inner border, title
        ' strip, panel edge and white panel interior.
        Assert.Equal(Color.FromArgb(77, 112, 150).ToArgb(), b.GetPixel(0, 60).ToArgb())
        Assert.Equal(Color.FromArgb(158, 184, 209).ToArgb(), b.GetPixel(1, 60).ToArgb())
        Assert.Equal(Color.FromArgb(116, 154, 191).ToArgb(), b.GetPixel(100, 45).ToArgb())
        Assert.Equal(Color.FromArgb(40, 106, 168).ToArgb(), b.GetPixel(8, 80).ToArgb())
        Assert.Equal(Color.White.ToArgb(), b.GetPixel(100, 80).ToArgb())
    End Sub
End Class
