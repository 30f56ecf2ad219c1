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
End Class
