''' <summary>
''' Takes free text from TextBox1 and, on NewBtn2, hands it with the chosen suffix list to a
''' BiaoZhun whose Rep runs on its own thread. Each result string from myEvents goes to a CSV file
''' named at click time and, through Invoke, to GridViewCmd2, which adds one numbered grid row. The
''' run state is shared across these calls: DoNums numbers rows and resets per run, nowFile names
''' the output, and ShowNo and SelDo come from the child controls. Clicking a row whose status is
''' "未被注册" shows NoRegDoBox1 for that domain.
''' </summary>
Public Class InputTxt
    ''' <summary>
    ''' Rows added in the current run; it numbers the grid rows and feeds SaveCsv.
    ''' </summary>
    Dim DoNums As Integer = 0
    ''' <summary>
    ''' Comma-separated suffixes given to BiaoZhun; also the value restored when the list is
    ''' cleared.
    ''' </summary>
    Dim SelDo As String = "COM,ORG,NET,CN"
    ''' <summary>
    ''' When True, GridViewCmd2 keeps only rows whose status is "未被注册".
    ''' </summary>
    Dim ShowNo As Boolean = False
    Dim NoRegDoBox1 As NoRegDoBox = New NoRegDoBox()
    Private Sub InputTxt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CFS As New FormSet
        CFS.myFormSet(Me)
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        With BodyBox
            .Top = 60
            ' Keeps 60 above and 44 below the box, e.g. a 700-high form gives 700 - 80 - 24 = 596.
            .Height = Me.Height - 80 - 24
            .Left = 270
            .Width = Me.Width - 290
            .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Bottom Or AnchorStyles.Right
            .BackColor = Color.Silver
        End With
        NoRegDoBox1.Visible = False
        Me.Controls.Add(NoRegDoBox1) ''抢域名属性框
        With NoRegDoBox1
            .BringToFront()
            ' Centres the box, e.g. a 600-high form and a 300-high box give Top = 150.
            .Top = (Me.Height - .Height) / 2
            .Left = (Me.Width - .Width) / 2
        End With

        TextBox1.Text = _
        "在，这里，不仅仅@3#￥是！……&&简单的……%%输入@#*查询，你可以（输入任何（一篇文章，不管￥#里面#$%有任何乱七八糟的@#文字*&^字符，程序总能适配出合适的词去查询" & vbCrLf & _
        "文字稿:" & vbCrLf & _
        "In the streets of Paris, you come face-to-face with art." & vbCrLf & _
        "Hundreds of masks were created by Gregos, a truck driver turned self-taught street artist." & vbCrLf & _
        "And he 's just installed his 500th sculpture. The masks replicate the artist's features." & vbCrLf & _
        "Most are spread all over the French capital, but with his masks also adorning the streets of Japan, Brazil and the US, Gregos is one artist who is rarely out of sight." & vbCrLf & _
        "        Vocabulary(词汇) " & vbCrLf & _
        "face-to-face 面对面" & vbCrLf & _
        "self-taught 自学成材的 " & vbCrLf & _
        "        replicate(复制) " & vbCrLf & _
        "        features(面部特征) " & vbCrLf & _
        "adorning 装饰，装潢"
        NoVIP("文本检索查询", "自动保存查询结果及不能更改更改默认输入")
    End Sub

    Private Sub CheckList1_MyEvent(ByVal re As String) Handles CheckList1.MyEvent
        ' An empty selection falls back to the four default suffixes on both the control and
        ' SelDo, so a run never gets an empty list.
        If re = "" Then
            CheckList1._GetValue = "COM,ORG,NET,CN"
            SelDo = "COM,ORG,NET,CN"
        Else
            SelDo = re
        End If
    End Sub
    Dim nowFile As String
    Dim theBz As BiaoZhun
    Private Sub NewBtn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewBtn2.Click
        On Error Resume Next
        ' The previous run's lookups may still answer: those already under way land before the
        ' grid is cleared and a new file is named, and none after.
        If theBz IsNot Nothing Then RemoveHandler theBz.myEvents, AddressOf TheBz_myEvents
        Application.DoEvents()
        DoNums = 0
        ' Taken once per click, so every result of this run goes to the same file.
        nowFile = NowToStr()
        DataGridView2.Rows.Clear()
        RunBox.SplitterDistance = 168
        Dim ss As String = TextBox1.Text
        theBz = New BiaoZhun(ss, SelDo)
        Dim th As New Threading.Thread(AddressOf theBz.Rep)
        ' Attached before Start, so the first result cannot be raised before a handler exists.
        AddHandler theBz.myEvents, AddressOf TheBz_myEvents
        th.Start()
    End Sub

    Private Sub TheBz_myEvents(ByVal re As String)
        If re <> "RunOver" Then
            ' SaveCsv reads DoNums before GridViewCmd2 raises it; Invoke waits for the UI thread,
            ' so the next result sees the new count.
            SaveCsv("词条域名查询结果", nowFile, DoNums, 5000, re)
            ' The grid may only be changed on the UI thread, and this handler can run on the
            ' worker thread.
            Me.Invoke(New DelegateHandler(AddressOf GridViewCmd2), re)
        Else
            MsgBox("当前任务已经完成，VIP用户可以重新输入新的文本进行查询，非VIP用户将会在线程结束后停止。")
        End If
    End Sub
    Private Sub NewBtn2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBtn2.Load

    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus

    End Sub
    Public Delegate Sub DelegateHandler(ByVal str As String)
    Private Sub GridViewCmd2(ByVal Dnall As String)
        On Error Resume Next
        ' Fields are date, domain, status, and three times, e.g. "d|abc.com|未被注册|r|q|x".
        Dim mArray() As String = Split(Dnall, "|")
        Dim Result As String
        Dim RegTime, CXTime, DueTime As String
        ' Index of the row about to be added, since the grid was cleared at the run's start.
        Dim i As Double = DoNums
        Dim Dn As String = mArray(1)
        Dim Dt As String = mArray(0)
        Result = mArray(2)
        ' Filtered rows leave DoNums unchanged, so the shown numbers stay contiguous.
        If ShowNo Then
            If Result <> "未被注册" Then Exit Sub
        End If
        DoNums += 1
        DataGridView2.Rows.Add(1)
        RegTime = mArray(3)
        CXTime = mArray(4)
        DueTime = mArray(5)
        ' Strips spaces and line breaks from the domain before display.
        Dn = Replace(Replace(Replace(Dn, " ", ""), vbCr, ""), vbLf, "")

        ' Shows one-based numbers: row index 0 shows 1.
        DataGridView2.Rows(i).Cells(0).Value = i + 1
        DataGridView2.Rows(i).Cells(1).Value = Dn
        DataGridView2.Rows(i).Cells(2).Value = Dt
        DataGridView2.Rows(i).Cells(3).Value = Result
        If Result = "未被注册" Then
            DataGridView2.Rows(i).Cells(3).Style.ForeColor = Color.Blue
        End If
        DataGridView2.Rows(i).Cells(4).Value = RegTime
        DataGridView2.Rows(i).Cells(5).Value = CXTime
        DataGridView2.Rows(i).Cells(6).Value = DueTime
    End Sub

    Private Sub SingelCheck1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SingelCheck1.Load

    End Sub

    Private Sub SingelCheck1_MyEvent(ByVal re As Boolean) Handles SingelCheck1.MyEvent
        ShowNo = re
    End Sub

    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        On Error Resume Next
        Dim myIndex As Integer = e.RowIndex
        ' A header click gives row index -1; the lookup fails, Re stays empty and nothing opens.
        Dim Re As String = DataGridView2.Rows(myIndex).Cells(3).Value.ToString
        If Re = "未被注册" Then
            Dim ThisDomain As String
            Dim i As Double = e.RowIndex
            ThisDomain = DataGridView2.Rows(i).Cells(1).Value.ToString
            NoRegDoBox1._ThisDomain = ThisDomain
            NoRegDoBox1._Vistable = True
        End If
    End Sub

    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        ' Without SoftBuy the sample text stays read-only; the flag is rechecked on every click.
        If Not SoftBuy Then
            MsgBox("抱歉，非VIP用户不能更改默认设置，请支持国产软件，请支持原创作者，阿明在此感谢。")
            TextBox1.ReadOnly = True
        Else
            TextBox1.ReadOnly = False
        End If
    End Sub

    Private Sub TextBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseHover
        ' Hovering the text gives it all but 168 pixels of the split; hovering the grid gives
        ' those back.
        RunBox.SplitterDistance = RunBox.Height - 168
    End Sub

    Private Sub TextBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseLeave

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    Private Sub DataGridView2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.MouseHover
        RunBox.SplitterDistance = 168
    End Sub

    Private Sub DataGridView2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.MouseLeave
    End Sub

    Private Sub CheckList1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckList1.Load

    End Sub
End Class
