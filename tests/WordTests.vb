''' <summary>
''' Tests the pinyin and English name generators. A free user is refused; a paying user's prefix is
''' joined with each entry of a word list on .com only. The grid then gets one row per list entry,
''' NoDoList holds exactly the free rows, and Button3 saves them to a file whose non-blank lines
''' equal NoDoList's count.
''' </summary>
Public Class WordTests
    Private Shared Function Saved(ByVal folder As String) As String()
        Dim dir As String = IO.Path.Combine(Application.StartupPath, folder)
        ' Reads the last file by name in the folder and drops blank lines, so the count equals the
        ' saved names.
        Return IO.File.ReadAllLines(IO.Directory.GetFiles(dir).OrderBy(Function(s) s).Last()).Where(Function(l) l <> "").ToArray()
    End Function

    Private Shared Function Free(ByVal g As DataGridView) As Integer
        ' Counts rows whose status in column 3 is "未被注册", the not-registered state.
        Return g.Rows.Cast(Of DataGridViewRow)().Count(Function(r) r.Cells(3).Value = "未被注册")
    End Function

    <Fact>
    Public Sub PinyinBuildsPrefixTimesSyllablesAndSavesTheFreeNames()
        Ui.Reset()
        Ui.LogIn(False)
        Dim f As New pinyin
        f.Show()
        f.Button2.PerformClick()
        Assert.True(Ui.Said("抱歉，该功能暂未对普通用户开放"))

        SoftBuy = True
        f.Button1.PerformClick()
        f.TextBox1.Text = "i"
        ' The picker group is reached through the private field PinYin2 by reflection.
        Dim group As otherSet = f.GetType().GetField("PinYin2", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
        Ui.Raise(group.Label3, "Click")
        Assert.True(Ui.WaitFor(Function() f.PinYinSelType.Text = "{|P2}*{AB}"))
        f.MoreDos1.MySelDoList = ".com|"
        f.Button2.PerformClick()
        ' One row per P2 syllable: prefix i plus each syllable plus .com, as in iba.com.
        Dim names As Integer = Split(P2, ",").Length
        Assert.True(Ui.WaitFor(Function() f.DataGridView2.Rows.Count = names, 90))
        Assert.Equal(Free(f.DataGridView2), f.NoDoList.Items.Count)
        Assert.Contains("iba.com", f.NoDoList.Items.Cast(Of String)())
        f.Button3.PerformClick()
        Assert.Equal(f.NoDoList.Items.Count, Saved("拼音域名查询结果").Length)

        ' ABAB on two syllable groups is not offered yet: its notice ends the query.
        Ui.Raise(group.Label2, "Click")
        Dim pattern As otherSet = f.GetType().GetField("PinYin3", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
        Ui.Raise(pattern.Label6, "Click")
        ' Label2 adds the second syllable group and Label6 picks the ABAB pattern.
        Assert.True(Ui.WaitFor(Function() f.PinYinSelType.Text = "{|P2|P1}*{ABAB}"))
        f.Button2.PerformClick()
        Assert.True(Ui.Said("该功能正在开发中"))
        Ui.Drain(3)
        ' The grid keeps the row count of the earlier query, so the refused query adds no rows.
        Assert.Equal(names, f.DataGridView2.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub EnglishReplacesEachLengthWithItsWordsAndSavesInItsOwnFolder()
        Ui.Reset()
        Ui.LogIn(False)
        Dim f As New English
        f.Show()
        f.Button2.PerformClick()
        Assert.True(Ui.Said("抱歉，该功能暂未对普通用户开放"))
        f.Button1.PerformClick()
        ' ReplacePstr swaps each length token for its word list, keeping the "|" between them.
        Assert.Equal(E1 & "|" & E3, f.ReplacePstr("E1|E3"))

        SoftBuy = True
        f.TextBox1.Text = "i"
        Ui.Raise(f.Panel1.Controls.OfType(Of Label)().Single(Function(l) l.Text = "{三位}"), "Click")
        f.MoreDos1.MySelDoList = ".com|"
        f.Button2.PerformClick()
        ' Choosing the three-letter words gives one row per E3 entry, such as icat.com.
        Dim words As Integer = Split(E3, ",").Length
        Assert.True(Ui.WaitFor(Function() f.DataGridView2.Rows.Count = words, 90))
        Assert.Equal(Free(f.DataGridView2), f.NoDoList.Items.Count)
        Assert.Contains("icat.com", f.NoDoList.Items.Cast(Of String)())
        f.Button3.PerformClick()
        Assert.Equal(f.NoDoList.Items.Count, Saved("英语域名查询结果").Length)
        f.Close()
    End Sub
End Class
