Public Class OverDelTests
    Private Shared Sub Pick(ByVal d As DelDoSetting, ByVal value As Integer)
        d.Visible = True
        Ui.Raise(d.Controls.OfType(Of Label)().Single(Function(l) l.Tag = value), "Click")
    End Sub

    <Fact>
    Public Sub AQueryDownloadsTheDayFiltersItAndChecksEachName()
        Ui.Reset()
        Ui.LogIn(False)
        Dim f As New OverDel
        f.Show()
        f.Button1.PerformClick()
        Assert.True(Ui.Said("非VIP用户无法使用该功能"))

        SoftBuy = True
        f.Button1.PerformClick()
        Assert.True(Ui.Said("请选择域名删除日期"))
        Pick(f.DelDoSetting1, 1)
        Assert.Equal(Format(Now.AddDays(-1), "yyyy-MM-dd"), f.Label1.Text)
        f.Button1.PerformClick()
        Assert.True(Ui.Said("请选择删除域名后缀"))
        Pick(f.DelDoSetting3, 1)
        f.Button1.PerformClick()
        Assert.True(Ui.Said("请选择删除域名长度"))
        Pick(f.DelDoSetting2, 2)
        f.Button1.PerformClick()
        Assert.True(Ui.Said("请选择删除域名类型"))
        Pick(f.DelDoSetting4, 2)
        f.Button1.PerformClick()

        Assert.True(Ui.WaitFor(Function() f.Loading1._LoadInfo = "整理已经完成", 120))
        Ui.Drain(5)
        Dim list As String = IO.Path.Combine(Application.StartupPath, "每日下载待删除域名", Format(Now.AddDays(-1), "yyyy-MM-dd") & ".txt")
        Dim wanted = IO.File.ReadAllLines(list).Where(Function(n) System.Text.RegularExpressions.Regex.IsMatch(n, "^[a-z]{4}\.com$")).ToList()
        Dim rows = f.DataGridView2.Rows.Cast(Of DataGridViewRow)().ToList()
        Assert.NotEmpty(wanted)
        Assert.Equal(wanted.OrderBy(Function(s) s), rows.Select(Function(r) CStr(r.Cells(1).Value)).OrderBy(Function(s) s))
        Assert.Contains(rows, Function(r) r.Cells(3).Value = "未被注册")
        Assert.Contains(rows, Function(r) r.Cells(3).Value = "已经注册")

        ' A download that cannot be saved is told on the loading bar.
        Dim folder As String = IO.Path.GetDirectoryName(list)
        IO.Directory.Move(folder, folder & ".away")
        Try
            f.Button1.PerformClick()
            Assert.True(Ui.WaitFor(Function() f.Loading1._LoadInfo = "下载失败，请稍后再试", 30))
        Finally
            IO.Directory.Move(folder & ".away", folder)
        End Try
    End Sub

    <Fact>
    Public Sub SelectDomainFiltersByKindLengthAndSuffix()
        Dim got As New List(Of String)
        Dim run = Function(kind As Integer, suffix As String, len As Integer)
                      got.Clear()
                      Dim s As New SelectDomain("abcd.com,1234.com,ab12.com,abcd.net,abcde.com", kind, suffix, len)
                      AddHandler s.MyEvent, Sub(re) If re <> "RunOver" Then got.Add(re)
                      s.RunSel()
                      Return String.Join(",", got)
                  End Function
        Assert.Equal("1234.com", run(1, "com", 4))
        Assert.Equal("abcd.com", run(2, "com", 4))
        Assert.Equal("ab12.com", run(3, "com", 4))
        Assert.Equal("abcd.com,abcd.net", run(2, "All", 4))
        Assert.Equal("abcd.com,abcde.com", run(2, "com", 100))
        Assert.Equal("abcd.com,1234.com,ab12.com,abcde.com", run(4, "com", 100))
    End Sub
End Class
