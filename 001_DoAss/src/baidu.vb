''' <summary>
''' Takes a start URL, fetches the page on a background thread, hands its content and the chosen
''' suffix list to a BiaoZhun worker thread, and lists each result line in a virtual-mode
''' DataGridView2. TheBz_myEvents saves every result line with SaveCsv and passes it to GridViewCmd2
''' through Invoke. GridViewCmd2 appends a Customer to ReList, and CellValueNeeded reads the cells
''' back from ReList. On "RunOver" with SoftBuy True, the next UrlList entry is fetched. UrlList,
''' UrlId, DoNums and AllNum are shared by all these calls and are never reset between runs.
''' </summary>
Public Class baidu
    Private GetStr As String = ""
    ''' <summary>
    ''' Count of rows actually added to the grid; it also gives each row's serial number and is
    ''' passed to SaveCsv.
    ''' </summary>
    Private DoNums As Integer = 0
    ''' <summary>
    ''' Comma-separated suffix list given to each new BiaoZhun worker; CheckList1_MyEvent replaces
    ''' it.
    ''' </summary>
    Private SelDo As String = "COM,ORG,NET,CN"

    ''' <summary>
    ''' Has no Handles clause, so it runs only if a handler is attached to it; unlike NewBtn2_Click
    ''' it leaves nowFile unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetStr = TextBox1.Text
        UrlList.Add(GetStr)
        '新建取网页内容线程，面向源头：TextBox1载入的网页内容
        Dim Cnstr As New GetHtmlNew(GetStr, "UTF-8")
        AddHandler Cnstr.GetEvents, AddressOf NewThml_MyEvent
        Dim CnThrd As New Threading.Thread(AddressOf Cnstr.GetUrl)
        CnThrd.Start()

    End Sub
    ''' <summary>
    ''' Raised by the fetch thread. TY "Url" carries a URL, and any other TY carries page content,
    ''' which starts a BiaoZhun thread using the current SelDo.
    ''' </summary>
    Private Sub NewThml_MyEvent(ByVal RE As String, ByVal TY As String)
        If TY = "Url" Then
            ' Both branches are empty, so the call matters only because InList appends RE to
            ' UrlList when it is new.
            If InList(UrlList, RE) Then

            Else
            End If
        Else                                    '是内容
            NowString = RE
            Dim thrd As Threading.Thread
            '在此运行正则表达式
            Dim TheBz As New BiaoZhun(NowString, SelDo)
            thrd = New Threading.Thread(AddressOf TheBz.Rep)
            AddHandler TheBz.myEvents, AddressOf TheBz_myEvents
            thrd.Start()
        End If
    End Sub
    ''' <summary>
    ''' When True, only lines whose result is "未被注册" reach the grid; SingelCheck1_MyEvent sets it.
    ''' </summary>
    Private ShowNo As Boolean = True
    Private NoRegDoBox1 As New NoRegDoBox
    Private NowString As String = ""
    ''' <summary>
    ''' Queue of URLs to crawl; UrlId indexes the one in progress.
    ''' </summary>
    Private UrlList As New ArrayList
    ''' <summary>
    ''' Count of every result line received, whether shown or filtered out.
    ''' </summary>
    Private AllNum As Integer = 0
    Private UrlId As Integer = 0
    ''' <summary>
    ''' Set from NowToStr when NewBtn2 starts a run, and passed to SaveCsv for every line.
    ''' </summary>
    Private nowFile As String
    Private Sub TheBz_myEvents(ByVal re As String)

        If Not re = "RunOver" Then            '处理线程结果
            '处理流程
            SaveCsv("词条域名查询结果", nowFile, DoNums, 5000, re)
            ' Invoke runs GridViewCmd2 on the UI thread, so DataGridView2 and ReList are changed
            ' there.
            Invoke(New DelegateHandler(AddressOf GridViewCmd2), New Object() {re})
        Else
            '开始下一个网站的内容爬行
            If SoftBuy = True Then
                ' Example: UrlList holds 3 URLs and UrlId is 2, so UrlId becomes 3, equals Count,
                ' and the method exits before the message box.
                UrlId = UrlId + 1
                If UrlId >= UrlList.Count Then
                    Exit Sub
                Else
                    '开始下一个爬行
                    Dim NowUrl As String = UrlList.Item(UrlId).ToString
                    Invoke(New DelegateHandler(AddressOf NewText), New Object() {NowUrl})
                End If
            End If
            MsgBox("当前任务已经完成，VIP用户程序将会自动爬行到下一个关联网页，非VIP用户将会在线程结束后停止。")


        End If
    End Sub
    ''' <summary>
    ''' Reached through Invoke, so TextBox1 is set on the UI thread before the next fetch starts.
    ''' </summary>
    Private Sub NewText(ByVal url As String)
        TextBox1.Text = url
        AppRun(url, "UTF-8")
    End Sub

    ''' <summary>
    ''' Dnall needs at least six "|" fields: 0 and 1 are text, 2 is the result and 3 to 5 are dates
    ''' for FormatDate. With fewer fields, the empty Catch drops the line after AllNum has already
    ''' grown.
    ''' </summary>
    Private Sub GridViewCmd2(ByVal Dnall As String)
        '处理流程
        Try
            AllNum += 1
            ' The label is set before DoNums grows, so the first line received shows 0/1.
            NewBtn2._MyLabelT = "进度：" & DoNums & "/" & AllNum
            Dim StrA As Array
            StrA = Split(Dnall, "|")
            Dim Street As String = StrA(1)
            Dim CityName As String = StrA(0)
            Dim Result As String = StrA(2)
            If ShowNo = True Then '如果只显示未注册域名，而且查询结果不是未被注册，返回
                If Not Result = "未被注册" Then
                    Exit Sub
                End If
            End If
            DoNums += 1
            DataGridView2.Rows.Add(1)
            ' CStr(xh + 1) equals DoNums, the 1-based serial of this row.
            Dim xh As Double = DoNums - 1
            Dim rdate As String = StrA(3)
            Dim Sdate As String = StrA(4)
            Dim Edate As String = StrA(5)
            Street = Replace(Replace(Replace(Street, " ", ""), vbCr, ""), vbLf, "")
            Street = Replace(Replace(Replace(Street, " ", ""), vbCr, ""), vbLf, "")
            ' The new Customer's index in ReList is DoNums - 1, the same as its grid row, and
            ' CellValueNeeded relies on that.
            ReList.Add(New Customer(CStr(xh + 1), Street, CityName, Result, FormatDate(rdate), FormatDate(Sdate), FormatDate(Edate), "", "", ""))
            '起始行数加1,但刷新未必全部行数
            DataGridView2.RowCount = DoNums
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' On Error Resume Next lets header clicks or empty cells leave Isde empty, which exits; only
    ''' rows marked "未被注册" open NoRegDoBox1 with column 1.
    ''' </summary>
    Private Sub DataGridView2_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        On Error Resume Next
        Dim rowId As Integer = e.RowIndex
        Dim Isde As String = DataGridView2.Rows(rowId).Cells(3).Value.ToString
        If Isde = "未被注册" Then

        Else
            Exit Sub

        End If
        Dim SelDo As String
        Dim SelIndex As Double = e.RowIndex
        SelDo = DataGridView2.Rows(SelIndex).Cells(1).Value.ToString
        NoRegDoBox1._ThisDomain = SelDo
        NoRegDoBox1._Vistable = True

    End Sub
    ''' <summary>
    ''' In virtual mode the grid holds no values, so each painted cell is read from the Customer at
    ''' that row, with the column index choosing the field.
    ''' </summary>
    Private Sub dataGridView1_CellValueNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles DataGridView2.CellValueNeeded
        Try
            If e.RowIndex < 0 Then
                Return
            End If
            Dim rowCustomer As Customer = Nothing

            ' Store a reference to the Customer object for the row being painted.
            If e.RowIndex = rowInEdit Then
                rowCustomer = Me.customerInEdit

            Else
                rowCustomer = CType(Me.ReList(e.RowIndex), Customer)

            End If

            ' Set the cell value to paint using the Customer object retrieved.
            Dim xxx As Integer = DataGridView2.Columns(e.ColumnIndex).Index
            Dim nn As String = xxx.ToString
            Select Case nn
                Case "0"
                    e.Value = rowCustomer.Name0
                Case "1"
                    e.Value = rowCustomer.Name1
                Case "2"
                    e.Value = rowCustomer.Name2
                Case "3"
                    e.Value = rowCustomer.Name3
                    ' Marks unregistered rows in blue; these are the rows the cell click opens.
                    If rowCustomer.Name3 = "未被注册" Then
                        DataGridView2.Rows(e.RowIndex).Cells(3).Style.ForeColor = Color.Blue
                    End If
                Case "4"
                    e.Value = rowCustomer.Name4
                Case "5"
                    e.Value = rowCustomer.Name5
                Case "6"
                    e.Value = rowCustomer.Name6
            End Select
            DataGridView2.Rows(e.RowIndex).Height = 33
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' No code in this class changes this value, so CellValueNeeded always reads rows from ReList.
    ''' </summary>
    Private rowInEdit As Integer = -1 '先定义默认不允许编辑任何行，此乃必须的！
    Private customerInEdit As Customer
    Private ReList As New ArrayList
    Public Delegate Sub DelegateHandler(ByVal str As String)
    ''' <summary>
    ''' Lowercases Str. Returns True if Str matches a stored item exactly; otherwise appends it and
    ''' returns False.
    ''' </summary>
    Public Function InList(ByVal List As ArrayList, ByVal Str As String) As Boolean
        Str = LCase(Str)
        For i As Integer = 0 To List.Count - 1
            Dim xx As String = List.Item(i).ToString
            If xx = Str Then
                Return True
            End If
        Next
        List.Add(Str)
        Return False
    End Function
    Private Sub Cnstr_MyEvent(ByVal re As String)
    End Sub
    ''' <summary>
    ''' Places BodyBox below a 60-pixel band and right of a 270-pixel margin, centers the hidden
    ''' NoRegDoBox1 and sets the default URL.
    ''' </summary>
    Private Sub baidu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Setfm As New FormSet
        Setfm.myFormSet(Me)
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        With BodyBox
            .Top = 60
            .Height = Me.Height - 80 - 24
            .Left = 270
            .Width = Me.Width - 290
            .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom
            .BackColor = Color.Silver
        End With
        NoRegDoBox1.Visible = False
        Me.Controls.Add(NoRegDoBox1)
        With NoRegDoBox1
            .BringToFront()
            .Top = (Me.Height - .Height) / 2
            .Left = (Me.Width - .Width) / 2
        End With
        TextBox1.Text = "http://top.baidu.com/"
        NoVIP("网址跟踪查询", "自动保存查询结果及不能更改更改默认输入以及不能进行网页蜘蛛爬行")
    End Sub
    Private Sub SingelCheck1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SingelCheck1.Load

    End Sub
    ''' <summary>
    ''' Affects only lines arriving after the change; rows already in ReList stay.
    ''' </summary>
    Private Sub SingelCheck1_MyEvent(ByVal re As Boolean) Handles SingelCheck1.MyEvent
        ShowNo = re
    End Sub

    Private Sub NewBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBtn2.Click
        GetStr = TextBox1.Text
        nowFile = NowToStr()
        UrlList.Add(GetStr)
        AppRun(GetStr, "UTF-8")
    End Sub
    ''' <summary>
    ''' Each call starts its own thread, and the page content comes back through NewThml_MyEvent.
    ''' </summary>
    Public Sub AppRun(ByVal url As String, ByVal typ As String)
        '新建取网页内容线程，面向源头：TextBox1载入的网页内容
        Dim Cnstr As New GetHtmlNew(url, "UTF-8")
        AddHandler Cnstr.GetEvents, AddressOf NewThml_MyEvent
        Dim CnThrd As New Threading.Thread(AddressOf Cnstr.GetUrl)
        CnThrd.Start()
    End Sub
    Private Sub NewBtn2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBtn2.Load

    End Sub

    Private Sub CheckList1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckList1.Load

    End Sub
    ''' <summary>
    ''' An empty selection resets both CheckList1 and SelDo to the default list.
    ''' </summary>
    Private Sub CheckList1_MyEvent(ByVal re As String) Handles CheckList1.MyEvent
        If re = "" Then
            CheckList1._GetValue = "COM,ORG,NET,CN"
            SelDo = "COM,ORG,NET,CN"
        Else
            SelDo = re
        End If
    End Sub

    ''' <summary>
    ''' Whether the box can be edited is decided on every click from SoftBuy.
    ''' </summary>
    Private Sub TextBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        If SoftBuy = False Then
            MsgBox("抱歉，非VIP用户不能更改默认设置，请支持国产软件，请支持原创作者，阿明在此感谢。")
            TextBox1.ReadOnly = True
        Else
            TextBox1.ReadOnly = False
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
