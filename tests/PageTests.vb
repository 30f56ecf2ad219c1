''' <summary>
''' Drives the word-to-name screen (InputTxt), the page reader GetHtmlNew and the page-crawling
''' screen (baidu) from start to finish. Each screen test first clears Ui's record of message boxes
''' and logs in as a paying or free user. It then shows the form, raises user events through
''' Ui.Raise and pumps with Ui.WaitFor, because rows and boxes arrive from worker threads. The
''' checks compare sorted grid names, the saved CSV files and the recorded box texts.
''' </summary>
Public Class PageTests
    ''' <summary>
    ''' Returns column 1, the domain name, of each row in grid order, so callers can sort the names
    ''' and compare them.
    ''' </summary>
    Private Shared Function Names(ByVal g As DataGridView) As List(Of String)
        Return Enumerable.Range(0, g.RowCount).Select(Function(i) CStr(g.Rows(i).Cells(1).Value)).ToList()
    End Function

    ' The forms stay open and the tests pump until the searches end: their worker threads report
    ' through Invoke.
    <Fact>
    Public Sub InputTxtTurnsTheWordsIntoNamesOnTheCheckedSuffixesAndSavesThem()
        Ui.Reset()
        Ui.LogIn(True)
        Dim f As New InputTxt
        f.Show()
        ' The boxes are taken in control order; clicking the ones at index 2 and 3 is what makes
        ' every expected name end in .com or .net.
        Dim boxes = f.CheckList1.Controls.OfType(Of DoAss.CheckBox)().ToList()
        Ui.Raise(boxes(2), "Click")
        Ui.Raise(boxes(3), "Click")
        ' Of these four words only google and gregos yield names, so two words on two suffixes
        ' give 2 × 2 = 4 rows.
        f.TextBox1.Text = "the google, gregos: go!"
        Ui.Raise(f.NewBtn2, "Click")
        Assert.True(Ui.WaitFor(Function() f.DataGridView2.Rows.Count = 4, 60))
        Assert.Equal({"google.com", "google.net", "gregos.com", "gregos.net"}, Names(f.DataGridView2).OrderBy(Function(s) s))
        Assert.True(Ui.WaitFor(Function() Ui.Said("当前任务已经完成")))
        ' The folder can hold files from earlier runs, so only files mentioning gregos are kept
        ' and the last one by name is read.
        Dim csv As String = IO.Directory.GetFiles(IO.Path.Combine(Application.StartupPath, "词条域名查询结果")).Where(Function(p) IO.File.ReadAllText(p).Contains("gregos")).OrderBy(Function(s) s).Last()
        Assert.Contains("google,google.com,已经注册", IO.File.ReadAllText(csv))

        Ui.Raise(f.SingelCheck1.Controls.OfType(Of DoAss.CheckBox)().Single(), "Click")
        ' A new query while one runs: only its own names reach the grid.
        f.TextBox1.Text = "alpha bravo charlie delta"
        Ui.Raise(f.NewBtn2, "Click")
        f.TextBox1.Text = "ilove replicate"
        Ui.Raise(f.NewBtn2, "Click")
        ' The first query is still running when the second starts. Pumping for five more seconds
        ' lets any late row from the first query land before the exact comparison.
        Assert.True(Ui.WaitFor(Function() f.DataGridView2.Rows.Count >= 3, 60))
        Ui.Drain(5)
        Assert.Equal({"ilove.net", "replicate.com", "replicate.net"}, Names(f.DataGridView2).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub APageIsReadInItsOwnCodeAndAHostOnlyAddressKeepsItsHostInLinks()
        Dim links As New List(Of String)
        Dim g As New GetHtmlNew("http://top.baidu.com", "UTF-8")
        AddHandler g.GetEvents, Sub(re, ty) If ty = "Url" Then links.Add(re)
        g.GetUrl()
        Assert.Contains("http://top.baidu.com/page1.html", links)
        ' The GB2312 page must be decoded in its own encoding for the Chinese text to match.
        Assert.Contains("用户：demouser", New GetHtmlNew("http://www.domainhelper.example/cilent120501/myinfo.asp?userid=demouser", "GB2312").GetPageCode())
    End Sub

    <Fact>
    Public Sub BaiduCrawlsThePageThenItsLinksForAPayingUserAndLocksTheUrlForOthers()
        Ui.Reset()
        Ui.LogIn(False)
        Dim f As New baidu
        f.Show()
        Assert.True(Ui.Said("非VIP用户不能自动保存查询结果"))
        Ui.Raise(f.TextBox1, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
        ' For a free user, clicking the address box leaves it read-only.
        Assert.True(f.TextBox1.ReadOnly)
        f.Close()

        ' SoftBuy is shared program state; a form built after this is set behaves as a paying
        ' user's.
        SoftBuy = True
        f = New baidu
        f.Show()
        Ui.Raise(f.NewBtn2, "Click")
        Assert.True(Ui.WaitFor(Function() Names(f.DataGridView2).Contains("market.com"), 60))
        ' The crawled site's own domain must not be listed among the names.
        Assert.DoesNotContain("baidu.com", Names(f.DataGridView2))
        Assert.True(Ui.WaitFor(Function() f.TextBox1.Text = "http://top.baidu.com/page1.html", 60))
        Assert.True(Ui.WaitFor(Function() Names(f.DataGridView2).Contains("music.cn"), 60))
        ' The search starts at row 1, so the clicked row always differs from row 0, which is made
        ' current next.
        Dim free As Integer = Enumerable.Range(1, f.DataGridView2.RowCount - 1).First(Function(i) f.DataGridView2.Rows(i).Cells(3).Value = "未被注册")
        f.DataGridView2.CurrentCell = f.DataGridView2.Rows(0).Cells(0)
        ' Column 3 is clicked on a row other than the current one; the panel must take its name
        ' from the clicked row.
        Ui.Invoke(f.DataGridView2, "OnCellClick", New DataGridViewCellEventArgs(3, free))
        Assert.Equal(f.DataGridView2.Rows(free).Cells(1).Value, f.Controls.OfType(Of NoRegDoBox)().Single()._ThisDomain)
        ' The crawl has to reach page3.html and three completion boxes must appear. Plain And
        ' evaluates both sides on every poll.
        Assert.True(Ui.WaitFor(Function() f.TextBox1.Text.EndsWith("page3.html") And Ui.SaidTimes("当前任务已经完成") = 3, 90))
        Ui.Drain(15)
    End Sub
End Class
