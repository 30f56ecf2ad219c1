Public Class ControlTests
    <Fact>
    Public Sub MoreDosListsThePickedSuffixes()
        Dim m As New MoreDos
        Assert.Equal("", m.MySelDoList)
        m.MySelDoList = ".net|.com|.nosuch|"
        Assert.Equal(".com|.net|", m.MySelDoList)
    End Sub

    <Fact>
    Public Sub CheckListGivesTheCheckedSuffixesAndAnEmptyPickWhenNoneIsLeft()
        Dim got As String = Nothing
        Dim l As New CheckList
        AddHandler l.MyEvent, Sub(re) got = re
        l._GetValue = "COM,NET,ORG"
        Dim boxes = l.Controls.OfType(Of DoAss.CheckBox)().ToList()
        Ui.Raise(boxes(1), "Click")
        Assert.Equal("COM,ORG", got)
        Assert.False(boxes(1)._CheckValue)
        Ui.Raise(boxes(1), "Click")
        Assert.Equal("COM,ORG,NET", got)
        For Each b In boxes
            Ui.Raise(b, "Click")
        Next
        Assert.Equal("", got)
    End Sub

    <Fact>
    Public Sub WordsAreCutOnAnyPunctuationAndPaidResultsAreSavedInFilesOf5000()
        Assert.Equal("the,google,market,go,中文", ReplaceLR(ReplaceAb("the google, market: go!中文"), ","))
        Assert.Equal("a|b", ReplaceC("|a|b|a||", "|"))
        Assert.Equal("", replaceTS(ChrW(&H201C)) & replaceTS(ChrW(&H201D)))
        Dim name As String = "t" & Now.Ticks
        Dim dir As String = IO.Path.Combine(Application.StartupPath, "词条域名查询结果")
        SoftBuy = False
        SaveCsv("词条域名查询结果", name, 1, 5000, "w|w.com|未被注册")
        Assert.Empty(IO.Directory.GetFiles(Application.StartupPath, name & "*", IO.SearchOption.AllDirectories))
        SoftBuy = True
        SaveCsv("词条域名查询结果", name, 4999, 5000, "w|w.com|未被注册")
        SaveCsv("词条域名查询结果", name, 5000, 5000, "v|v.com|已经注册")
        Assert.Contains("w,w.com,未被注册", IO.File.ReadAllText(IO.Path.Combine(dir, name & "-0.csv")))
        Assert.Contains("v,v.com,已经注册", IO.File.ReadAllText(IO.Path.Combine(dir, name & "-1.csv")))
    End Sub

    <Fact>
    Public Sub APasswordBoxHidesItsTextEvenWithoutABackground()
        Dim f As New Form
        Dim b As New MyInputBox With {._IsPassword = True}
        f.Controls.Add(b)
        f.Show()
        Assert.Equal("*"c, b.MyBoxName.PasswordChar)
        f.Close()
    End Sub

    <Fact>
    Public Sub NoRegDoBoxRegistersAFreeNameOnlyWithBalance()
        CUSER = "test2" : CPASS = "abc123"
        Ui.Stub("balance?userid=test2&fen=0")
        Dim box As New NoRegDoBox
        Dim said As String = Nothing
        AddHandler box.MyEvents, Sub(s, re) said = re
        box._ThisDomain = "freename" & Now.Ticks & ".com"
        Dim reg As Button = box.Controls.OfType(Of Button)().Single()
        Ui.Raise(reg, "Click")
        Assert.Contains(ErrInfo(841101), said)
        Ui.Stub("balance?userid=test2&fen=10000")
        Ui.Raise(reg, "Click")
        Assert.Contains(ErrInfo(1000), said)
        Ui.Raise(reg, "Click")
        Assert.Contains(ErrInfo(841105), said)
    End Sub
End Class
