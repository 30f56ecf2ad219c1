Public Class LoginTests
    <Fact>
    Public Sub GoodLoginOfAnUnpaidAccountShowsHomeAndWrongPasswordStays()
        Ui.Reset()
        Dim home As Form = Ui.LogIn(False)
        Assert.Equal("demouser", CUSER)
        Assert.False(SoftBuy)
        Assert.True(Ui.Said("尚未付费"))
        Assert.Equal("5500", CpList(Array.IndexOf(CpList, "com") + 1))
        home.Close()

        Ui.Reset()
        Dim f As New Login
        f.Show()
        f.USERID.MyBoxName.Text = "demouser"
        f.PASSWORD.MyBoxName.Text = "wrong"
        Ui.Raise(f.MyBtnList1, "Click")
        Assert.True(Ui.WaitFor(Function() Ui.Said("用户名或密码错误")))
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub AnUpdateListWithoutAVersionNumberLeavesLoginUp()
        Ui.Stub("version?v=ERROR")
        Try
            Dim f As New Login
            f.Show()
            Ui.Drain(3)
            Assert.True(f.Visible)
            f.Close()
        Finally
            Ui.Stub("version?v=13101901")
        End Try
    End Sub

    <Fact>
    Public Sub RegisterButtonOpensTheRegistrationScreen()
        Dim f As New Login
        f.Show()
        Ui.Raise(f.MyBtnList2, "Click")
        Assert.True(Ui.WaitFor(Function() Ui.OpenForm("RegUser") IsNot Nothing))
        Assert.False(f.Visible)
        Ui.OpenForm("RegUser").Close()
    End Sub
End Class
