Public Class MenuTests
    Private Shared Function Menu(ByVal f As Form) As myVscrollX
        Return f.Controls.OfType(Of myVscrollX)().Single()
    End Function

    <Fact>
    Public Sub EachMenuButtonOpensItsScreenAndHidesThePreviousOne()
        Ui.Reset()
        Dim now As Form = Ui.LogIn(False)
        Dim pairs() As String = {"Singel:SingleDo", "Rule:RuleDo", "Input:pInput", "Chinese:pinyin", "EnglishAct:English", "BaiduAct:baidu", "RDelete:OverDel", "qiangzhu:RobDomain", "Muban:MyInFo", "Caiwu:MyBill", "Dolist:MyDoList", "Wenben:InputTxt", "ODelete:OverDel", "Index:CmdList"}
        For Each p As String In pairs
            Dim btn As String = p.Split(":"c)(0), screen As String = p.Split(":"c)(1)
            Dim before As Form = now
            Ui.Raise(Menu(now).Controls.Find(btn, True)(0), "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.True(Ui.WaitFor(Function() Ui.OpenForm(screen) IsNot Nothing), btn)
            now = Ui.OpenForm(screen)
            If before.Name <> screen Then Assert.False(before.Visible, btn)
        Next
    End Sub

    <Fact>
    Public Sub APressLeavesTheBarWhereItIsAndADragEndsWithTheMenu()
        Dim home As New CmdList
        home.Show()
        Dim m As myVscrollX = Menu(home)
        Dim drag = Sub(what As String, y As Integer) Ui.Raise(m, what, New MouseEventArgs(MouseButtons.Left, 1, 5, y, 0))
        drag("MouseDown", m.PictureBox4.Top + 10)
        drag("MouseMove", m.PictureBox4.Top + 110)
        Assert.True(Ui.WaitFor(Function() m.PictureBox4.Top > 50))
        drag("MouseUp", 0)
        Dim top As Integer = m.PictureBox4.Top
        drag("MouseDown", top + 20)
        Ui.Drain(1)
        Assert.Equal(top, m.PictureBox4.Top)

        Dim mover As Threading.Thread = m.GetType().GetField("MoveTh", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m)
        home.Close()
        Assert.True(Ui.WaitFor(Function() Not mover.IsAlive, 5))
    End Sub
End Class
