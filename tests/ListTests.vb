Public Class ListTests
    <Fact>
    Public Sub RuleDoExpandsThePatternAndShowsEveryNameTheLastIncluded()
        Ui.Reset()
        Ui.LogIn(True)
        Dim f As New RuleDo
        f.Show()
        f.TextBox1.Text = "snap[数字]"
        f.MoreDos1.MySelDoList = ".com|"
        f.Button1.PerformClick()
        Assert.True(Ui.WaitFor(Function() f.DataGridView2.RowCount = 10, 60))
        Dim names = Enumerable.Range(0, 10).Select(Function(i) f.DataGridView2.Rows(i).Cells(1).Value).ToList()
        Assert.Equal(Enumerable.Range(0, 10).Select(Function(i) "snap" & i & ".com"), names)
        Assert.Equal("未被注册", f.DataGridView2.Rows(9).Cells(3).Value)
        Assert.True(Ui.WaitFor(Function() f.Button1.Text = "开始查询"))
        f.DataGridView2.CurrentCell = f.DataGridView2.Rows(0).Cells(0)
        Ui.Invoke(f.DataGridView2, "OnCellClick", New DataGridViewCellEventArgs(3, 9))
        Assert.Equal("snap9.com", f.Controls.OfType(Of NoRegDoBox)().Single()._ThisDomain)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReplaceKTurnsEachTokenIntoItsList()
        Assert.Equal("[0,1,2,3,4,5,6,7,8,9]", ReplaceK("[数字]"))
        Assert.Equal(26, ReplaceK("[字母]").Split(","c).Length)
        Assert.Equal(36, ReplaceK("[随机]").Split(","c).Length)
        Assert.Contains(",zh,", ReplaceK("[声母]"))
        Assert.Contains(",ang,", ReplaceK("[韵母]"))
        For Each t As String In {"[两位单拼]", "[两位单词]"}
            Assert.True(ReplaceK(t).Trim("["c, "]"c).Split(","c).All(Function(w) w.Length = 2), t)
        Next
        For Each t As String In {"[三位单拼]", "[三位单词]"}
            Assert.True(ReplaceK(t).Trim("["c, "]"c).Split(","c).All(Function(w) w.Length = 3), t)
        Next
        Assert.True(ReplaceK("[四位单词]").Trim("["c, "]"c).Split(","c).All(Function(w) w.Length = 4))
        Assert.Equal(".com,.net", ThisReplaceStr(".com|.net|"))
        Assert.Equal("a,b,c", ThisReplaceStr(" a ，b" & vbCrLf & "c,"))
    End Sub

    <Fact>
    Public Sub PInputChecksTheTypedListOnEachSuffixAndSavesFreeNamesForPayingUsersOnly()
        Ui.Reset()
        Ui.LogIn(False)
        Dim f As New pInput
        f.Show()
        f.Button2.PerformClick()
        f.Button3.PerformClick()
        Assert.Equal(2, Ui.SaidTimes("非VIP用户无法保存未注册列表"))

        f.GetType().GetField("GetDoStr", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, "a.com" & vbLf & "b.info" & vbLf & "c.com.cn")
        Ui.Invoke(f, "GetInputStr")
        Assert.Equal("a,b,c", ThisReplaceStr(f.TextBox1.Text))

        SoftBuy = True
        f.TextBox1.Text = "missu,zzqx"
        f.MoreDos1.MySelDoList = ".com|.net|"
        f.Button1.PerformClick()
        Assert.True(Ui.WaitFor(Function() f.DataGridView2.Rows.Count = 4, 60))
        Assert.Equal({"zzqx.com", "zzqx.net", "missu.com"}.OrderBy(Function(s) s), f.NoDoList.Items.Cast(Of String)().OrderBy(Function(s) s))
        f.Button3.PerformClick()
        Assert.True(Ui.Said("文件保存成功"))
        Dim saved As String = IO.Directory.GetFiles(IO.Path.Combine(Application.StartupPath, "输入查询未注册域名")).OrderBy(Function(s) s).Last()
        Assert.Equal(3, IO.File.ReadAllLines(saved).Count(Function(l) l.Contains(".")))

        ' A new query while one runs: only its own names reach the grid.
        f.TextBox1.Text = "snapa,snapb,snapc,snapd,snape,snapf"
        f.Button1.PerformClick()
        f.TextBox1.Text = "zzqx"
        f.Button1.PerformClick()
        Assert.True(Ui.WaitFor(Function() f.DataGridView2.Rows.Count >= 2, 60))
        Ui.Drain(5)
        Assert.Equal({"zzqx.com", "zzqx.net"}, f.DataGridView2.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).OrderBy(Function(s) s))

        Dim folder As String = IO.Path.GetDirectoryName(saved)
        IO.Directory.Move(folder, folder & ".away")
        Try
            f.Button3.PerformClick()
            Assert.True(Ui.Said("文件保存失败"))
        Finally
            IO.Directory.Move(folder & ".away", folder)
        End Try
        f.Close()
    End Sub
End Class
