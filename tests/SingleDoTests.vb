''' <summary>
''' Checks a single keyword on every suffix that AllWhois lists and compares the grid and the saved
''' CSV with known WHOIS dates. A second test points WhoisTable at a server that cannot be reached
''' and expects the "sErr" result.
''' </summary>
Public Class SingleDoTests
    Private Shared Function Rows(ByVal f As SingleDo) As List(Of DataGridViewRow)
        Return f.DataGridView2.Rows.Cast(Of DataGridViewRow)().ToList()
    End Function

    <Fact>
    Public Sub AKeywordIsCheckedOnEverySuffixAndAPayingUserGetsTheCsv()
        Ui.Reset()
        Ui.LogIn(True)
        Dim f As New SingleDo
        f.Show()
        ' One grid row is expected for each comma-separated suffix of AllWhois().
        Dim suffixes As Integer = Split(AllWhois(), ",").Length
        Dim folder As String = IO.Path.Combine(Application.StartupPath, "单条域名查询结果")

        f.TextBox1.Text = "google"
        f.Button1.PerformClick()
        ' The query counts as over only when the row count equals the suffix count and every
        ' status cell reads "查询结束".
        Assert.True(Ui.WaitFor(Function() f.DataGridView2.Rows.Count = suffixes AndAlso Rows(f).All(Function(r) r.Cells(2).Value = "查询结束"), 90))
        Dim com As DataGridViewRow = Rows(f).Single(Function(r) r.Cells(1).Value = "google.com")
        Assert.Equal("已经注册", com.Cells(3).Value)
        Assert.Equal("1997年09月15日", com.Cells(4).Value)
        Assert.Equal("2028年09月14日", com.Cells(6).Value)
        Dim net As DataGridViewRow = Rows(f).Single(Function(r) r.Cells(1).Value = "google.net")
        Assert.Equal("未被注册", net.Cells(3).Value)
        Assert.Equal("快速注册", net.Cells(7).Value)
        f.DataGridView2.CurrentCell = com.Cells(0)
        ' Row com is current while column 7 of net's row, its quick-register link, is clicked; the
        ' panel must open for google.net.
        Ui.Invoke(f.DataGridView2, "OnCellContentClick", New DataGridViewCellEventArgs(7, net.Index))
        Dim box As NoRegDoBox = f.Controls.OfType(Of NoRegDoBox)().Single()
        Assert.True(box.Visible)
        Assert.Equal("google.net", box._ThisDomain)
        ' A press 10 pixels from the panel's right edge, near its top, hides it.
        Ui.Raise(box, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, box.Width - 10, 10, 0))
        Assert.False(box.Visible)
        ' Max picks the last file name in the folder.
        Dim csv As String = IO.Directory.GetFiles(folder).Max()
        Assert.True(Ui.WaitFor(Function() IO.File.ReadAllLines(csv).Count(Function(l) l.StartsWith("google.")) = suffixes))
        ' The saved line carries one more date than the grid checks above.
        Assert.Contains("google.com,已经注册,1997年09月15日,2019年09月09日,2028年09月14日", IO.File.ReadAllText(csv))
        Assert.DoesNotContain("GetStrErr", IO.File.ReadAllText(csv))

        ' A single space counts as empty input.
        f.TextBox1.Text = " "
        f.Button1.PerformClick()
        Assert.True(Ui.Said("请输入你要查询的域名"))
        f.Close()
    End Sub

    <Fact>
    Public Sub AWhoisServerThatCannotBeReachedGivesNoAnswer()
        ' WhoisTable is shared state, so it is restored in Finally even when the assertion fails.
        Dim table As String = WhoisTable
        Try
            ' Nothing on this machine serves WHOIS on its IPv6 loopback.
            WhoisTable = "|zz,::1|"
            Assert.Equal("sErr", New domain("a.zz").DoMainIsReg())
        Finally
            WhoisTable = table
        End Try
    End Sub
End Class
