''' <summary>
''' Drop-catching front end that loads the user's watch list from a remote service into
''' DataGridView2, lets the user add or delete entries, checks the account balance against the price
''' of the ticked domains, and then starts worker threads that report domain status. Network calls
''' run on background threads, and their completion events are marshalled back to the UI thread
''' through Me.Invoke with DelegateHandler. When a worker reports an empty status for a domain, a
''' registration request is sent at once and its reply is written to the log box. Gid, RobP, RobLog
''' and RunDoList are shared fields changed by these handlers.
''' </summary>
Public Class RobDomain

    Dim myDoCmd As domain

    Dim ThDo As Threading.Thread

    Dim MyTh(0 To 10) As Threading.Thread
    Dim ThPv(0 To 10) As Threading.Thread
    Dim ThPr(0 To 10) As Threading.Thread
    Dim ThRob(0 To 20) As Threading.Thread
    Dim ThBulid As Threading.Thread
    Dim NowDoid As Integer = 0
    Dim DCount As Integer = 0
    Dim DoList As String = ""
    Dim InputStr As String = ""
    Dim SingleRun As Boolean = False
    Dim Gid As Integer = 0

    ''' <summary>
    ''' Number of workers RobRun starts; TrackBar1_Scroll keeps it at 5 or below when SoftBuy is
    ''' False, and RobTh has slots 0 to 20.
    ''' </summary>
    Dim tNum As Integer = 5
    ''' <summary>
    ''' Domain list given to every RobClass; GetM_MyEvent replaces it with the "|"-prefixed
    ''' selection from GetSeldo before any worker starts.
    ''' </summary>
    Dim RobP As String = "12345687"
    Dim RobTh(20) As Threading.Thread
    Dim DoPassWord As String = ""
    Dim RobNoNum As Integer = 0
    Dim RunDoList As String = ""
    Dim nowprice As Integer = 0
    Dim xuuprice As Integer = 0
    Dim SelectDomain As String = ""
    Dim RobLog As String = ""
    Dim SelDo As String = ""
    Dim MyDelegate As Threading.ThreadStart
    Dim MyThread As Threading.Thread
    Delegate Sub DelegateHandler(ByVal str As String)
    Private NoRegDoBox1 As New NoRegDoBox

    Private Sub RobDomain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label3.Text = "提示：实际抢注速度在监控速度20倍左右，主要是为了使用足够的资源进行抢注，故监控速度稍慢。另，并非线程越多抢注效果越好，效果受网速及客户端计算机性能影响。"

        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        Dim MyFormSet As New FormSet
        MyFormSet.myFormSet(Me)
        With BodyBox
            .Top = 60
            .Height = Me.Height - 80 - 24
            .Left = 270
            .Width = Me.Width - 290
            .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom
        End With

        DataGridView2.Rows.Clear()
        Gid = 0

        Call GetDoList()


        NoRegDoBox1.Visible = False

        Me.Controls.Add(NoRegDoBox1)
        AddHandler NoRegDoBox1.MouseDown, AddressOf NoRegDoBox1_MouseDown
        With NoRegDoBox1
            .BringToFront()
            ' The division yields a Double that is rounded when assigned to Top and Left, which
            ' centres the popup on the form.
            .Top = (Me.Height - .Height) / 2
            .Left = (Me.Width - .Width) / 2
        End With
    End Sub

    Private Sub GetDoList()
        Gid = 0
        DataGridView2.Rows.Clear()
        Dim sgy As String = "http://domainsvc.example/softcilent/userlogin.asp?action=getqd&userid=" & CUSER & "&password=" & CPASS & "&ch=" & NowToStr()
        Dim ggg As New GetHtmlNew(sgy, "GB2312")
        Dim ThDo2 As New Threading.Thread(AddressOf ggg.GetHtmlSub)
        ' The handler is attached before Start so that the download thread cannot finish and raise
        ' the event before anyone is listening.
        AddHandler ggg.MyEvent, AddressOf GetUrl_MyEvent
        ThDo2.Start()

    End Sub

    ''' <summary>
    ''' Runs on the download thread. The delete request in DataGridView2_CellContentClick also
    ''' routes here, so the server's reply to a delete is handled as a fresh list. The MsgBox blocks
    ''' this background thread until it is dismissed.
    ''' </summary>
    Private Sub GetUrl_MyEvent(ByVal re As String)
        Dim htmlText As String = re
        InputStr = Replace(htmlText, "|", ",")

        MsgBox("获取抢注域名，可能需要一点时间进行验证，请稍作等待……")
        Dim RobDt As New RobDelTh(htmlText)

        MyDelegate = AddressOf RobDt.QueryRun
        MyThread = New Threading.Thread(MyDelegate)
        AddHandler RobDt.MyEvent, AddressOf MyRule_MyEvent
        MyThread.Start()


    End Sub

    Private Sub MyRule_MyEvent(ByVal re As String)
        Try

            ' "RunOver" marks the end of the RobDelTh stream and adds no row.
            If re <> "RunOver" Then
                Dim GcomV22 As New DelegateHandler(AddressOf GridViewCmd2)
                Me.Invoke(GcomV22, re)
            End If
        Catch ex As Exception
            ' Any exception from Invoke, for example while the form is closing, is discarded.
            ex = Nothing
        End Try
    End Sub

    Private Sub GridViewCmd2(ByVal Dnall As String)
        ' The row index Gid - 1 works only because Rows.Add appends at the end and Gid is reset to
        ' 0 whenever the grid is cleared.
        DataGridView2.Rows.Add()
        Gid += 1
        ' A record with fewer than six fields leaves the missing variables as Nothing instead of
        ' stopping, so partial rows are still shown.
        On Error Resume Next
        Dim RobArray As Array = Split(Dnall, "|")
        Dim BeiZhu, xhDate, dDate, douTsDate, domain, Domsta, delDate As String
        domain = RobArray(0)
        xhDate = RobArray(1)
        ' xhDate and dDate both take field 1, and field 2 is read into douTsDate but never
        ' displayed. For "a.com|d1|d2|note|d3|s", column 2 shows d1, column 3 note, column 4 d3
        ' and column 5 s.
        dDate = RobArray(1)
        douTsDate = RobArray(2)
        BeiZhu = RobArray(3)
        delDate = RobArray(4)
        Domsta = RobArray(5)


        DataGridView2.Rows(Gid - 1).Cells(0).Value = Gid
        DataGridView2.Rows(Gid - 1).Cells(1).Value = domain
        DataGridView2.Rows(Gid - 1).Cells(2).Value = dDate
        DataGridView2.Rows(Gid - 1).Cells(3).Value = BeiZhu
        DataGridView2.Rows(Gid - 1).Cells(4).Value = delDate
        DataGridView2.Rows(Gid - 1).Cells(5).Value = Domsta
        DataGridView2.Rows(Gid - 1).Cells(6).Value = Dostr(Domsta)
        ' Column 7 starts at 0, so a new row is unticked; GetSeldo reads this cell to build the
        ' selection.
        DataGridView2.Rows(Gid - 1).Cells(7).Value = 0
        DataGridView2.Rows(Gid - 1).Cells(8).Value = "删除任务"


    End Sub


    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        On Error Resume Next
        Dim GetDoName As String
        Dim cellTotal As Integer = e.ColumnIndex

        Dim rowTotal As Integer = e.RowIndex
        ' The domain is captured before Rows.Clear runs in the delete branch, because the row is
        ' gone after that.
        Dim rowDomain As String = DataGridView2.Rows(rowTotal).Cells(1).Value.ToString
        GetDoName = DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
        ' Only the delete column (8) does anything; clicks on other cells fall through.
        Select Case cellTotal
            Case 8
                If MsgBox("是否确认删除该域名", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    DataGridView2.Rows.Clear()
                    Dim Grurl As String = "http://domainsvc.example/softcilent/userlogin.asp?action=delqd&userid=" & CUSER & "&password=" & CPASS & "&domain=" & rowDomain
                    Dim GCountY As New GetHtmlNew(Grurl, "GB2312")
                    AddHandler GCountY.MyEvent, AddressOf GetUrl_MyEvent
                    Gid = 0
                    ThDo = New Threading.Thread(AddressOf GCountY.GetHtmlSub)
                    ThDo.Start()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Raised on a worker thread with "domain|status". An empty status is taken to mean the domain
    ''' is free, and DoRegFn runs synchronously on the UI thread through Invoke.
    ''' </summary>
    Private Sub TheStatusTh_MyEvent(ByVal re As String)

        Dim myResArray As Array = Split(re, "|")
        Dim ResDomain, ResStatus As String
        ResDomain = myResArray(0)
        ResStatus = myResArray(1)
        If ResStatus = "" Then
            ResStatus = "好机会，该域名已经被删除，已经发送注册请求，神给我力量吧。pending"
            Dim GcomV0 As New DelegateHandler(AddressOf DoRegFn)
            Me.Invoke(GcomV0, ResDomain)
        End If
        RobLog = RobLog & vbNewLine & "::::" & ResDomain & "::::" & ResStatus & ":" & Format(Now(), "HHmmssffff")
        ' Keeps only the newest 600 characters of the log by taking them from the right.
        If RobLog.Length > 600 Then
            RobLog = Strings.Right(RobLog, 600)
        End If
        Dim GcomV1 As New DelegateHandler(AddressOf RobLogPrint)
        Me.Invoke(GcomV1, RobLog)

        ' A domain whose status has no "pending" is removed from RunDoList.
        If InStr(ResStatus, "pending") <= 0 Then
            RunDoList = Replace(Replace(RunDoList, "|" & ResDomain, ""), "。pending", "")

        End If
    End Sub
    Private Sub DoRegFn(ByVal Tdomain As String)
        DoPassWord = TextBox2.Text
        ' This request sends MD5X(CPASS, 32), while the list calls send CPASS as is. dopwd is read
        ' from TextBox2 at the moment of registration.
        Dim registUrl As String = "http://domainsvc.example/softcilent/domain_reg.asp?action=softdoreg&userid=" & CUSER & "&password=" & MD5X(CPASS, 32) & "&domain=" & Tdomain & "&years=1&dopwd=" & DoPassWord
        Dim ghtm As New GetHtml
        ' DoRegFn is reached through Me.Invoke, so this synchronous fetch runs on the UI thread
        ' and the form waits for the reply.
        Dim DoRe As String = ghtm.GetHTML(registUrl, "GB2312")
        ' The next RobLogPrint call replaces TextBox3 with RobLog, so this reply stays visible
        ' only until then.
        TextBox3.Text = TextBox3.Text & vbNewLine & "::::" & Tdomain & "::::" & DoRe
    End Sub

    Private Sub RobLogPrint(ByVal PrinStr As String)
        On Error Resume Next
        TextBox3.Text = PrinStr
        TextBox3.SelectionStart = PrinStr.Length
        TextBox3.ScrollToCaret()
    End Sub

    Private Sub NoRegDoBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The top-right 32 by 32 area acts as a close button. With Width 300, a click at X=280,
        ' Y=10 hides the box, while X=100 starts a drag.
        If e.X < (NoRegDoBox1.Width - 32) Or e.Y > 32 Then
            DoDragC(NoRegDoBox1)
        Else
            NoRegDoBox1._Vistable = False
        End If

    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        tNum = TrackBar1.Value


        If SoftBuy = False Then
            If tNum > 5 Then
                MsgBox("多线程抢注域名极度占用服务器资源，非VIP用户只能使用5线程抢注，请谅解。")
                tNum = 5
                TrackBar1.Value = 5
            End If
        End If

        Label1.Text = "线程数：" & tNum
    End Sub

    ''' <summary>
    ''' Builds a "|"-prefixed list of domains whose column-7 value converts to True. With a.com
    ''' ticked and b.com not, the result is "|a.com". An unticked row removes an earlier identical
    ''' entry and leaves an empty slot, and rows that fail to convert are skipped by the Catch.
    ''' </summary>
    Function GetSeldo()
        Dim selDo As String
        Dim i As Integer
        selDo = ""
        For i = 0 To DataGridView2.Rows.Count - 1
            Try
                Dim retb As String = DataGridView2.Rows(i).Cells(7).Value.ToString
                Dim reDo As String = DataGridView2.Rows(i).Cells(1).Value.ToString
                If retb Then
                    selDo = selDo & "|" & reDo
                Else
                    selDo = Replace(selDo, "|" & reDo, "|")
                End If
            Catch ex As Exception

            End Try
        Next
        Return selDo
    End Function


    Private Sub RobRun()
        Dim i As Integer
        ' Each worker gets its own RobClass built from the same RobP, with both the display and
        ' the status handlers attached.
        For i = 0 To tNum - 1
            Dim sRun As New RobClass(RobP)
            AddHandler sRun.MyEvent, AddressOf sRun_MyEvent
            AddHandler sRun.MyEvent, AddressOf TheStatusTh_MyEvent
            RobTh(i) = New Threading.Thread(AddressOf sRun.nRun)
            RobTh(i).Start()
        Next
    End Sub

    Private Sub sRun_MyEvent(ByVal re As String)
        Dim GcomV7 As New DelegateHandler(AddressOf ShowStr)
        Me.Invoke(GcomV7, re)
    End Sub

    ''' <summary>
    ''' Prepends the newest message and keeps the first 500 characters, so older text drops off the
    ''' end. RobLog, by contrast, keeps its last 600.
    ''' </summary>
    Private Sub ShowStr(ByVal str As String)
        Dim kkp As String
        kkp = TextBox3.Text
        kkp = str & ":::" & Format(Now(), "HHmmssffff") & vbNewLine & kkp
        If Len(kkp) > 500 Then
            kkp = Strings.Left(kkp, 500)
        End If

        TextBox3.Text = kkp
    End Sub

    Private Sub GetUmoney()
        Dim sgy As String = "http://domainsvc.example/softcilent/userlogin.asp?action=u_yue&userid=" & CUSER
        Dim ggg As New GetHtmlNew(sgy, "GB2312")
        AddHandler ggg.MyEvent, AddressOf GetM_MyEvent
        Dim ThDo2 As New Threading.Thread(AddressOf ggg.GetHtmlSub)
        ThDo2.Start()

    End Sub

    Private Sub GetM_MyEvent(ByVal re As String)
        Dim UMoney As Double
        Dim needPay As Double
        Dim Paysum As Double

        Try
            SelDo = GetSeldo()

            ' The balance arrives in hundredths: "12345" gives 123.45. A reply that is not a
            ' number throws, and the message is shown.
            UMoney = CInt(re) / 100
            needPay = getPay(SelDo)
            Paysum = needPay - UMoney
            If UMoney < needPay Then
                MsgBox("你需要为此次抢注支付" & needPay & "元，你的当前账户余额：" & UMoney & "元" & vbNewLine & "你需要充值：" & needPay - UMoney & "元。", , "用户余额不足")
                Exit Sub
            Else
                RobP = SelDo
                RobRun()
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Works on the list returned by GetSeldo. The loop starts at 1 because the leading "|" makes
    ''' element 0 empty: "|a.com|b.net" splits into "", "a.com" and "b.net".
    ''' </summary>
    Private Function getPay(ByVal doList As String) As Double
        Dim retValue As Double = 0
        Dim s As Array = Split(GetSeldo(), "|")
        Dim st As Integer
        For st = 1 To UBound(s)
            retValue = retValue + SinglePay(s(st))
        Next
        Return retValue
    End Function

    ''' <summary>
    ''' CpList is scanned as pairs, an extension followed by its price in hundredths. For "com"
    ''' followed by "5500", a .com domain costs 55. The last match wins, and an extension that is
    ''' not listed costs 100.
    ''' </summary>
    Private Function SinglePay(ByVal domain As String) As Double
        Dim retValue As Double = 100
        Dim sty As Integer
        For sty = 1 To UBound(CpList)
            If CpList(sty) = GetCom(domain) Then
                retValue = CInt(CpList(sty + 1)) / 100
            End If
        Next
        Return retValue
    End Function

    ''' <summary>
    ''' Returns the text after the last dot, so "a.example.com" gives "com". A string with no dot is
    ''' returned whole.
    ''' </summary>
    Private Function GetCom(ByVal domain As String) As String
        Dim retValue As String
        Dim comStr As String = domain
        Dim s As Array = Split(domain, ".")
        retValue = s(UBound(s))
        Return retValue
    End Function


    Private Sub NewBtn1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles NewBtn1.Click
        DataGridView2.Rows.Clear()
        Gid = 0
        GetDoList()
    End Sub

    Private Sub NewBtn2_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles NewBtn2.Click
        On Error Resume Next
        GetUmoney()
    End Sub

    ''' <summary>
    ''' The add request is synchronous and its reply is ignored. The list is then reloaded, and the
    ''' input box is cleared on both branches.
    ''' </summary>
    Private Sub NewBtn3_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles NewBtn3.Click
        Dim domain As String = LCase(TextBox1.Text)
        If domain = "" Then
            MsgBox("域名输入为空，请核实")
        Else
            Dim sgy As String = "http://domainsvc.example/softcilent/userlogin.asp?action=addqd&userid=" & CUSER & "&password=" & CPASS & "&domain=" & domain
            Dim ggg As New GetHtml
            Dim sghrh As String
            sghrh = ggg.GetHTML(sgy, "GB2312")
            DataGridView2.Rows.Clear()
            GetDoList()
        End If
        TextBox1.Text = ""
    End Sub

    Private Sub NewBtn1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBtn1.Load

    End Sub

    Private Sub NewBtn2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBtn2.Load

    End Sub
End Class
