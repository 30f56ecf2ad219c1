Imports DoAss
Imports Fenmetra_Class
Imports Fenmetra_Mid

Namespace Global.DoAss_2015_10_03
Partial Public Class Doass

    ''' <summary>
    ''' NowId holds the Id of the last menu entry handled by LeftMenu1_MyEvents. SetUser replays it
    ''' so the visible panel is rebuilt with the current credentials. It starts empty, which matches
    ''' no Case, so a replay before any menu choice only changes the window title.
    ''' </summary>
    Private NowId As String = ""

    ''' <summary>
    ''' Set by L on its shutdown path. Doass_Shown reads it and hides the form once the form has
    ''' been shown.
    ''' </summary>
    Private MeHide As Boolean = False

    ''' <summary>
    ''' Version number used twice. GetServerBois compares it numerically with the first field of the
    ''' update page, and Load appends it to the title, where the Double prints without decimals as
    ''' 16061601.
    ''' </summary>
    Const SoftBios As Double = 16061601

    '加载
    Private Sub Doass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load builds the startup chain in this order. The session file is read, and its event
        ' fills Setting and starts the login request. The machine key is computed into
        ' Setting.OnlyKey. The welcome page is docked. The update check starts on its own thread.
        ' Any exception thrown here skips every later step without a message.
        Try
            '******************************当前登陆******************
            Dim Des As New MyDes("", Application.StartupPath & "\session.fenmetra")
            ' The handler is attached before ReadStr, so the string delivered through ReturnStr
            ' reaches Des_ReturnStr.
            AddHandler Des.ReturnStr, AddressOf Des_ReturnStr
            Des.ReadStr()

            Dim sys As New PCsys
            ' Attached before GetOnly for the same reason: the value comes back through MyEvents
            ' to Sys_MyEvents.
            AddHandler sys.MyEvents, AddressOf Sys_MyEvents
            sys.GetOnly()

            '******************************设置更新与标题******************************
            Setting.SoftName = "域名助理V" & SoftBios
            _SetTit = Setting.SoftName
            ' The welcome box is created here with the same Name, "WellCome", as the first menu
            ' case. A later click on that entry therefore finds it through CtrInLib instead of
            ' adding a second copy.
            Dim W As New MyWebBox
            AddHandler W.WebAct, AddressOf WebBox_Events
            W.Name = "WellCome"
            Panel1.Controls.Add(W)
            W.Dock = DockStyle.Fill
            W.Visible = True
            ' The flags are copied at this moment. If the login reply arrives later, this box
            ' keeps the old values until the menu entry is clicked again and the cached branch
            ' refreshes them.
            W._IsVip = Setting.IsVip
            W._IsLog = Setting.IsLog
            W.BringToFront()
            W._WebUrl = "http://www.softsite.example/insoft/WellCome.asp"

            ' The network fetch runs on a separate thread so Load does not wait for it. Any result
            ' is passed back to the UI thread through Me.Invoke.
            Dim TheThread As New System.Threading.Thread(AddressOf GetServerBois)
            TheThread.Start()

        Catch ex As Exception

        End Try


    End Sub


    '得到key
    Private Sub Sys_MyEvents(ByVal re As Object)

        ' The value from GetOnly goes through Ford's MD5Y with 32 and is upper-cased into
        ' Setting.OnlyKey. getCode_MyEvents compares this key with the TempKey stored in the
        ' session file and writes it back into that file.
        Setting.OnlyKey = UCase(New Ford().MD5Y(re, 32))

    End Sub

    ''' <summary>
    ''' Runs on the worker thread started in Load. It reads the update page, takes the first
    ''' "|"-separated field as a number, and opens the update window only when that number is
    ''' greater than SoftBios.
    ''' </summary>
    Private Sub GetServerBois()
        ' With On Error Resume Next, a failed fetch, split or conversion just moves to the next
        ' line. If CDbl fails, num keeps its default 0, so SoftBios < 0 is false and no update is
        ' shown.
        On Error Resume Next
        Dim url As String = "http://softsite.example/softdown/doass/update.html"
        Dim A As New GetSource(url)
        Dim r As String = A.GetHTML
        ' Example: a reply "16070101|text" gives ar(0) = "16070101" and num = 16070101, which
        ' exceeds 16061601, so ShowUpdata runs. A reply equal to or below 16061601 does nothing.
        Dim ar() As String = Split(r, "|")
        Dim B As String = ar(0)
        Dim num As Double = CDbl(B)
        If SoftBios < num Then
            Dim Call1 As New DelegateHandler(AddressOf ShowUpdata)
            ' Me.Invoke moves the call onto the form's UI thread, because this method runs on the
            ' worker thread and Windows Forms controls must be used from the thread that created
            ' them. ShowUpdata ignores the "me" argument.
            Me.Invoke(Call1, "me")
        End If
    End Sub

    '保持更新
    Public Delegate Sub DelegateHandler(ByVal str As String)

    Public Delegate Sub UserHandler()

    ''' <summary>
    ''' Hides the main window and shows the UpSoft form. The sh parameter is only there to match
    ''' DelegateHandler.
    ''' </summary>
    Private Sub ShowUpdata(ByVal sh As String)
        Me.Hide()
        UpSoft.Show()
    End Sub

    '补充

    Private Sub Des_ReturnStr(ByVal re As Object)
        ' Parses the session string in the same layout that getCode_MyEvents writes:
        ' user|password|key|count. It then hashes the password, points Index at the login URL, and
        ' fetches the same URL on a worker thread. The reply from that fetch is handled by
        ' getCode_MyEvents.
        Try
            Dim ar() As String = Split(re, "|")
            ' A two-field string such as "u|p" has UBound 1, so only User and Password are set,
            ' and TempKey and LoginNum keep their earlier values. A string with no "|" has no
            ' ar(1); that raises inside the outer Try, so no login request is started.
            If UBound(ar) < 2 Then
                Setting.User = ar(0)
                Setting.Password = ar(1)
            Else
                Setting.User = ar(0)
                Setting.Password = ar(1)
                Setting.TempKey = ar(2)
                ' For a three-field string "u|p|k", ar(3) is out of range, so the inner Catch sets
                ' LoginNum to 0. A non-numeric count also ends as 0. Either way TempKey is still
                ' set from ar(2).
                Try
                    Setting.LoginNum = CInt(ar(3))
                Catch ex As Exception
                    Setting.LoginNum = 0
                End Try

            End If

            Dim P As New Ford()
            ' The login URL carries the MD5Y digest of the password with length 32, not the value
            ' kept in Setting.Password.
            Dim apw As String = P.MD5Y(Setting.Password, 32)

            Dim url As String = "http://softsite.example/api/login.asp?action=nlogin&userid=" & Setting.User & "&password=" & apw
            ' Index, the embedded browser, loads the nlogin form of the login call. SetUser later
            ' loads the login form of the same call.
            Index.Url = New Uri(url)

            ' The handler is attached before the thread starts, so the reply string raised by
            ' GetAll reaches getCode_MyEvents.
            Dim S As New GetSource(url)
            AddHandler S.MyEvents, AddressOf getCode_MyEvents
            Dim ThreadCode As New System.Threading.Thread(AddressOf S.GetAll)
            ThreadCode.Start()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles the login reply. It first rewrites the session file with an updated counter, then
    ''' maps the reply code onto Setting.IsVip and Setting.IsLog.
    ''' </summary>
    Private Sub getCode_MyEvents(ByVal re As String)
        ' Here + binds tighter than &, so LoginNum + 1 is added as a number before being joined.
        ' With LoginNum 3 the line becomes "user|pw|KEY|4". Setting.LoginNum itself is not
        ' changed.
        Dim A As String = Setting.User & "|" & Setting.Password & "|" & Setting.OnlyKey & "|" & Setting.LoginNum + 1
        ' When the machine key differs from the TempKey read from the file, the stored count
        ' restarts at 0 and the new key is saved. This happens when the file has no key or holds
        ' another one, so the count only grows across runs with an unchanged key.
        If Setting.OnlyKey <> Setting.TempKey Then
            A = Setting.User & "|" & Setting.Password & "|" & Setting.OnlyKey & "|" & 0
        End If
        ' The file is rewritten for every reply code, including LoginErr and codes not listed
        ' below.
        Dim Wirter As New MyDes(A, Application.StartupPath & "\session.fenmetra")
        Wirter.WriteStr()
        ' VIPOK, VIPERR and LoginErr set both flags directly. VOPOK passes the count read from the
        ' file, before the increment, to L. For example, a stored 5 gives L(5) and VIP access,
        ' while a stored 6 gives L(6) and the shutdown path. Any other reply leaves both flags as
        ' they were.
        Select Case re
            Case "VIPOK"
                Setting.IsVip = True
                Setting.IsLog = True
            Case "VOPOK"
                L(Setting.LoginNum)
            Case "VIPERR"
                Setting.IsVip = False
                Setting.IsLog = True
            Case "LoginErr"
                Setting.IsVip = False
                Setting.IsLog = False
        End Select
    End Sub



    '左侧列表
    Private Sub LeftMenu1_MyEvents(ByVal Id As String) Handles LeftMenu1.MyEvents

        ' Maps a menu Id to one control kept in Panel1 and found by its Name. Each branch follows
        ' one pattern. CtrInLib hides every other control and returns the index, or -1. On -1 the
        ' control is created, docked, given the flags and hooked to its events. Otherwise the
        ' cached control gets fresh flags and is brought to the front.
        Dim ctrIndex As Integer = -1
        Dim ctrName As String = ""
        ' Stored before the Select, so even an unmatched Id becomes the one SetUser replays.
        NowId = Id
        '如果不是存在于字典则引入一个新的
        Try
            ' The title changes before the Select. An Id that matches no Case still produces a
            ' title ending in "---" plus that Id.
            _SetTit = Setting.SoftName & "---" & Id
            Select Case Id
                Case "欢迎使用本软件"
                    ctrName = "WellCome"
                    ctrIndex = CtrInLib(ctrName)

                    ' The handlers are added only on this creation path, so revisiting an entry
                    ' never subscribes the same handler twice.
                    If ctrIndex < 0 Then
                        Dim W As New MyWebBox
                        AddHandler W.WebAct, AddressOf WebBox_Events
                        W.Name = ctrName
                        Panel1.Controls.Add(W)
                        W.Dock = DockStyle.Fill
                        W.Visible = True
                        W._IsVip = Setting.IsVip
                        W._IsLog = Setting.IsLog
                        W.BringToFront()
                        W._WebUrl = "http://www.softsite.example/insoft/WellCome.asp"

                    Else
                        ' The cached box gets the current flags, because the login reply may have
                        ' arrived after the box was created.
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
                Case "域名网址导航"
                    ctrName = "UrlNav"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim W As New MyWebBox
                        AddHandler W.WebAct, AddressOf WebBox_Events
                        W.Name = ctrName
                        Panel1.Controls.Add(W)
                        W.Dock = DockStyle.Fill
                        W.Visible = True
                        W._IsVip = Setting.IsVip
                        W._IsLog = Setting.IsLog
                        W.BringToFront()
                        W._WebUrl = "http://www.softsite.example/insoft/UrlNav.asp"

                    Else
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
                Case "单个域名查询"
                    ctrName = "SINGLE"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        ' Controls that raise ReturnSoft go to SoftSta for the login and VIP
                        ' check. Those that also raise RegDomian send a domain to the registration
                        ' page through RegDomian.
                        Dim S As New SingelDomain
                        S.Name = ctrName
                        Panel1.Controls.Add(S)
                        S.Dock = DockStyle.Fill
                        S.Visible = True
                        S._IsVip = Setting.IsVip
                        S._IsLog = Setting.IsLog
                        S.BringToFront()
                        AddHandler S.ReturnSoft, AddressOf SoftSta
                        AddHandler S.RegDomian, AddressOf RegDomian
                    Else
                        CType(Panel1.Controls(ctrIndex), SingelDomain)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), SingelDomain)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
                Case "规则生成查询"
                    ctrName = "RULE"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New RuleDo
                        R.Name = ctrName
                        Panel1.Controls.Add(R)
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                        AddHandler R.RegDomian, AddressOf RegDomian
                    Else
                        CType(Panel1.Controls(ctrIndex), RuleDo)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), RuleDo)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                Case "批量输入查询"
                    ctrName = "INPUT"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New InputDomian
                        R.Name = ctrName
                        Panel1.Controls.Add(R)
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                        AddHandler R.RegDomian, AddressOf RegDomian
                    Else
                        CType(Panel1.Controls(ctrIndex), InputDomian)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), InputDomian)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                Case "百科词条查询"
                    ctrName = "BAIDU"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New Baidu
                        R.Name = ctrName
                        Panel1.Controls.Add(R)
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                        AddHandler R.RegDomian, AddressOf RegDomian
                    Else
                        CType(Panel1.Controls(ctrIndex), Baidu)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), Baidu)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                Case "双拼组合查询"
                    ctrName = "PY2"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim p As New Pinyin()
                        p.Name = ctrName
                        ' Four menu entries share the Pinyin control. They differ only in _StrType
                        ' (Two, Three, TwoEng, ThreeEng) and in Name, so each keeps its own
                        ' instance in Panel1.
                        p._StrType = PyTyp.Two
                        Panel1.Controls.Add(p)
                        p.Dock = DockStyle.Fill
                        p.Visible = True
                        p._IsVip = Setting.IsVip
                        p._IsLog = Setting.IsLog
                        p.BringToFront()
                        AddHandler p.ReturnSoft, AddressOf SoftSta
                        AddHandler p.RegDomian, AddressOf RegDomian
                    Else
                        CType(Panel1.Controls(ctrIndex), Pinyin)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), Pinyin)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
                Case "三拼组合查询"
                    ctrName = "PY3"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim p As New Pinyin()
                        p.Name = ctrName
                        p._StrType = PyTyp.Three
                        Panel1.Controls.Add(p)
                        p.Dock = DockStyle.Fill
                        p.Visible = True
                        p._IsVip = Setting.IsVip
                        p._IsLog = Setting.IsLog
                        p.BringToFront()
                        AddHandler p.ReturnSoft, AddressOf SoftSta
                        AddHandler p.RegDomian, AddressOf RegDomian
                    Else
                        CType(Panel1.Controls(ctrIndex), Pinyin)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), Pinyin)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                Case "双英组合查询"
                    ctrName = "EN2"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim p As New Pinyin()
                        p.Name = ctrName
                        p._StrType = PyTyp.TwoEng
                        Panel1.Controls.Add(p)
                        p.Dock = DockStyle.Fill
                        p.Visible = True
                        p._IsVip = Setting.IsVip
                        p._IsLog = Setting.IsLog
                        p.BringToFront()
                        AddHandler p.ReturnSoft, AddressOf SoftSta
                        AddHandler p.RegDomian, AddressOf RegDomian
                    Else
                        CType(Panel1.Controls(ctrIndex), Pinyin)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), Pinyin)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                Case "三英组合查询"
                    ctrName = "EN3"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim p As New Pinyin()
                        p.Name = ctrName
                        p._StrType = PyTyp.ThreeEng
                        Panel1.Controls.Add(p)
                        p.Dock = DockStyle.Fill
                        p.Visible = True
                        p._IsVip = Setting.IsVip
                        p._IsLog = Setting.IsLog
                        p.BringToFront()
                        AddHandler p.ReturnSoft, AddressOf SoftSta
                        AddHandler p.RegDomian, AddressOf RegDomian
                    Else
                        CType(Panel1.Controls(ctrIndex), Pinyin)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), Pinyin)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                Case "联想生成查询"
                    ctrName = "ASSO"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New asso
                        R.Name = ctrName
                        Panel1.Controls.Add(R)
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                        AddHandler R.RegDomian, AddressOf RegDomian
                    Else
                        CType(Panel1.Controls(ctrIndex), asso)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), asso)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                Case "域名批量估价"
                    ctrName = "GUJIA"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New Gujia
                        R.Name = ctrName
                        Panel1.Controls.Add(R)
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                    Else
                        CType(Panel1.Controls(ctrIndex), Gujia)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), Gujia)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
                Case "待删域名查询"
                    ctrName = "READDEL"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New ReadyDel
                        R.Name = ctrName
                        Panel1.Controls.Add(R)
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                    Else
                        CType(Panel1.Controls(ctrIndex), ReadyDel)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), ReadyDel)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
                Case "过期域名捡漏"
                    ctrName = "OVERDEL"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New ReadyDel
                        R.Name = ctrName
                        ' Uses the same ReadyDel type as READDEL, with _IsOver set to True. The
                        ' distinct Name OVERDEL keeps the two instances separate. Unlike READDEL,
                        ' this one also hooks RegDomian.
                        R._IsOver = True
                        Panel1.Controls.Add(R)
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                        AddHandler R.RegDomian, AddressOf RegDomian
                    Else
                        CType(Panel1.Controls(ctrIndex), ReadyDel)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), ReadyDel)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                Case "抢注域名列表"
                    ctrName = "RushDoList"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New RushDoList
                        R.Name = ctrName
                        Panel1.Controls.Add(R)
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                    Else
                        CType(Panel1.Controls(ctrIndex), RushDoList)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), RushDoList)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                Case "通用版抢注机"

                    ctrName = "RushDo"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New RushDo
                        R.Name = ctrName
                        Panel1.Controls.Add(R)
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                    Else
                        CType(Panel1.Controls(ctrIndex), RushDo)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), RushDo)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If


                Case "我的注册资料"
                    ctrName = "Myinfo"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim W As New MyWebBox
                        AddHandler W.WebAct, AddressOf WebBox_Events
                        W.Name = ctrName
                        Panel1.Controls.Add(W)
                        W.Dock = DockStyle.Fill
                        W.Visible = True
                        W._IsVip = Setting.IsVip
                        W._IsLog = Setting.IsLog
                        W.BringToFront()
                        ' The account page URL holds the user id and the hashed password. On every
                        ' revisit the URL is rebuilt and Reload is called, so credentials changed
                        ' through SetUser take effect.
                        W._WebUrl = "http://www.softsite.example/softcilent/myinfotemp.asp?userid=" & Setting.User & "&password=" & New Ford().MD5Y(Setting.Password, 32)
                    Else
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsVip = Setting.IsVip
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._WebUrl = "http://www.softsite.example/softcilent/myinfotemp.asp?userid=" & Setting.User & "&password=" & New Ford().MD5Y(Setting.Password, 32)
                        CType(Panel1.Controls(ctrIndex), MyWebBox).Reload()
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                    ' The login window opens on top of the page when the user is not logged in.
                    ' The page itself has already been created or brought forward.
                    If Setting.IsLog = False Then
                        ShowLogin()
                    End If

                Case "我的域名管理"
                    ctrName = "MyDoList"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim W As New MyWebBox
                        AddHandler W.WebAct, AddressOf WebBox_Events
                        W.Name = ctrName
                        Panel1.Controls.Add(W)
                        W.Dock = DockStyle.Fill
                        W.Visible = True
                        W._IsVip = Setting.IsVip
                        W._IsLog = Setting.IsLog
                        W.BringToFront()
                        W._BoderColor = Color.White
                        W._WebUrl = "http://www.softsite.example/softcilent/MydlistTemp.asp?userid=" & Setting.User & "&password=" & New Ford().MD5Y(Setting.Password, 32)
                    Else
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsVip = Setting.IsVip
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._WebUrl = "http://www.softsite.example/softcilent/MydlistTemp.asp?userid=" & Setting.User & "&password=" & New Ford().MD5Y(Setting.Password, 32)
                        CType(Panel1.Controls(ctrIndex), MyWebBox).Reload()
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                    If Setting.IsLog = False Then
                        ShowLogin()
                    End If

                Case "我的账户情况"
                    ctrName = "MyCon"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim W As New MyWebBox
                        AddHandler W.WebAct, AddressOf WebBox_Events
                        W.Name = ctrName
                        Panel1.Controls.Add(W)
                        W.Dock = DockStyle.Fill
                        W.Visible = True
                        W._IsVip = Setting.IsVip
                        W._IsLog = Setting.IsLog
                        W.BringToFront()
                        W._WebUrl = "http://www.softsite.example/softcilent/userbillTemp.asp?userid=" & Setting.User & "&password=" & New Ford().MD5Y(Setting.Password, 32)
                    Else
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsVip = Setting.IsVip
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._WebUrl = "http://www.softsite.example/softcilent/userbillTemp.asp?userid=" & Setting.User & "&password=" & New Ford().MD5Y(Setting.Password, 32)
                        CType(Panel1.Controls(ctrIndex), MyWebBox).Reload()
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                    If Setting.IsLog = False Then
                        ShowLogin()
                    End If

                Case "域名邮箱采集"
                    ctrName = "EmailSearch"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New EmailSearch
                        R.Name = ctrName
                        ' The email and phone entries share EmailSearch. _IsPhone, False here and
                        ' True in PhoneSearch, and the Name keep them apart.
                        R._IsPhone = False
                        Panel1.Controls.Add(R)
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                    Else
                        CType(Panel1.Controls(ctrIndex), EmailSearch)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), EmailSearch)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
                Case "手机采集发送"
                    ctrName = "PhoneSearch"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New EmailSearch
                        R.Name = ctrName
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R._IsPhone = True
                        Panel1.Controls.Add(R)
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                    Else
                        CType(Panel1.Controls(ctrIndex), EmailSearch)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), EmailSearch)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
                ' UCase makes this Case compare against the upper-cased literal. Only an Id sent
                ' in capitals selects it, while the control is stored under the mixed-case Name.
                Case UCase("ResellerClub")
                    ctrName = "ResellerClub"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New Reseller
                        R.Name = ctrName
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        Panel1.Controls.Add(R)
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                    Else
                        CType(Panel1.Controls(ctrIndex), Reseller)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), Reseller)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                    ' Like the account pages, this entry shows the control first and then asks for
                    ' login when IsLog is False.
                    If Setting.IsLog = False Then
                        ShowLogin()
                    End If

                Case "万网版抢注机"
                    ctrName = "Wanwang"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim W As New RushApp
                        W.Name = ctrName
                        W.Dock = DockStyle.Fill
                        W.Visible = True
                        W._IsVip = Setting.IsVip
                        W._IsLog = Setting.IsLog
                        ' Three agent entries use RushApp. They differ by the key in _Url, which
                        ' is already percent-encoded and passed as it stands, by the prompt in
                        ' _Tit, and by Name.
                        W._Url = "http://www.softsite.example/insoft/wanwang.asp?key=%cd%f2%cd%f8"
                        W._Tit = "输入你在万网的代理账号"
                        Panel1.Controls.Add(W)
                        W.BringToFront()
                        AddHandler W.ReturnSoft, AddressOf SoftSta
                    Else
                        CType(Panel1.Controls(ctrIndex), RushApp)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), RushApp)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
                Case "新网版抢注机"
                    ctrName = "Xinwang"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim W As New RushApp
                        W.Name = ctrName
                        W.Dock = DockStyle.Fill
                        W.Visible = True
                        W._IsVip = Setting.IsVip
                        W._IsLog = Setting.IsLog
                        W._Url = "http://www.softsite.example/insoft/wanwang.asp?key=%d0%c2%cd%f8"
                        W._Tit = "输入你在新网的代理账号"
                        Panel1.Controls.Add(W)
                        W.BringToFront()
                    Else
                        CType(Panel1.Controls(ctrIndex), RushApp)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), RushApp)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
                Case "中国数据版抢注"
                    ctrName = "Zgsj"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim W As New RushApp
                        W.Name = ctrName
                        W.Dock = DockStyle.Fill
                        W.Visible = True
                        W._IsVip = Setting.IsVip
                        W._IsLog = Setting.IsLog
                        W._Url = "http://www.softsite.example/insoft/wanwang.asp?key=%d6%d0%b9%fa%ca%fd%be%dd"
                        W._Tit = "输入你在中国数据的代理账号"
                        Panel1.Controls.Add(W)
                        W.BringToFront()
                    Else
                        CType(Panel1.Controls(ctrIndex), RushApp)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), RushApp)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
                Case "定制版抢注机"

                    ctrName = "Dingzhi"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim W As New MyWebBox
                        AddHandler W.WebAct, AddressOf WebBox_Events
                        W.Name = ctrName
                        Panel1.Controls.Add(W)
                        W.Dock = DockStyle.Fill
                        W.Visible = True
                        W._IsVip = Setting.IsVip
                        W._IsLog = Setting.IsLog
                        W.BringToFront()
                        ' Pages shown in MyWebBox report back through WebAct, handled by
                        ' WebBox_Events, which reads commands such as loginerr or renew.
                        W._WebUrl = "http://www.softsite.example/insoft/dingzhi.asp"

                    Else
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                Case "数字组合查询"
                    ctrName = "Number"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New Number
                        R.Name = ctrName
                        Panel1.Controls.Add(R)
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                        AddHandler R.RegDomian, AddressOf RegDomian
                    Else
                        CType(Panel1.Controls(ctrIndex), Number)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), Number)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
                Case "域名展示轮播"

                    ctrName = "DoShow"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim W As New MyWebBox
                        AddHandler W.WebAct, AddressOf WebBox_Events
                        W.Name = ctrName
                        Panel1.Controls.Add(W)
                        W.Dock = DockStyle.Fill
                        W.Visible = True
                        W._IsVip = Setting.IsVip
                        W._IsLog = Setting.IsLog
                        W.BringToFront()
                        W._WebUrl = "http://www.softsite.example/insoft/DoShow.asp"

                    Else
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), MyWebBox)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If

                Case "字典匹配查询"
                    ctrName = "Redo"
                    ctrIndex = CtrInLib(ctrName)

                    If ctrIndex < 0 Then
                        Dim R As New ReplaceDo
                        R.Name = ctrName
                        Panel1.Controls.Add(R)
                        R.Dock = DockStyle.Fill
                        R.Visible = True
                        R._IsVip = Setting.IsVip
                        R._IsLog = Setting.IsLog
                        R.BringToFront()
                        AddHandler R.ReturnSoft, AddressOf SoftSta
                        AddHandler R.RegDomian, AddressOf RegDomian
                    Else
                        CType(Panel1.Controls(ctrIndex), ReplaceDo)._IsLog = Setting.IsLog
                        CType(Panel1.Controls(ctrIndex), ReplaceDo)._IsVip = Setting.IsVip
                        Panel1.Controls(ctrIndex).BringToFront()
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' N is untyped, so the comparison with 5 is late-bound. A count of 5 or less grants VIP and
    ''' logged-in status. A count above 5 takes the shutdown branch.
    ''' </summary>
    Sub L(ByVal N)
        If N > 5 Then
            Try

                ' The conversion on this line fails, which moves control into the Catch block.
                ' There, ex provides the exception text written into the log message.
                N = Int("")

            Catch ex As Exception
                ' The log text combines the current time, the exception text and Setting.PubErr,
                ' and the file lives next to the executable.
                Dim LogfileName As String = Application.StartupPath & "\程序错误日志.txt"
                Dim LongMsg As String = "错误时间：" & Now & vbNewLine & vbNewLine & ex.ToString & vbNewLine & vbNewLine & vbNewLine & Setting.PubErr & vbNewLine & vbNewLine & vbNewLine

                ' Set before the message box so that, if the form is still shown, Doass_Shown
                ' hides it.
                MeHide = True

                If MsgBox("程序出现严重错误，将会强制关闭，具体错误请查看：" & LogfileName, MsgBoxStyle.OkCancel) Then
                    End
                End If
                Dim r As New Fenmetra_Class.Text(LogfileName, LongMsg)
                r.WriteFile()
            End Try
        Else
            Setting.IsVip = True
            Setting.IsLog = True
        End If

    End Sub

    ''' <summary>
    ''' Returns the index of the control whose Name equals n, or -1 when none does. As a side effect
    ''' it makes only matching controls visible.
    ''' </summary>
    Private Function CtrInLib(ByVal n As String) As Integer '集合
        Dim R As Integer = -1
        ' Every control is visited, so when nothing matches all of them end up hidden and the
        ' caller's new control appears alone. If two controls share a name, both stay visible and
        ' the later index is returned.
        For i As Integer = 0 To Panel1.Controls.Count - 1
            If Panel1.Controls(i).Name.ToString = n Then
                R = i
                Panel1.Controls(i).Visible = True
            Else
                Panel1.Controls(i).Visible = False
            End If

        Next
        Return R
    End Function

    ''' <summary>
    ''' Receives a command string from a web page, in the form command@argument, and dispatches on
    ''' the command. Unknown commands are shown to the user as they arrived, after normalising.
    ''' </summary>
    Private Sub WebBox_Events(ByVal s As String) '网页交互

        If Strings.Right(s, 1) = "/" Then
            s = Strings.Left(s, Len(s) - 1)
        End If

        ' Lower-casing applies to the whole string, so the argument passed on in N(1) is lower
        ' case too.
        s = LCase(s)

        Dim N() As String = Split(s, "@")

        Select Case N(0)
            Case "loginerr"
                ShowLogin()
            Case "pushout"
                MsgBox("openweb()转出" & N(1), MsgBoxStyle.OkCancel, "域名助理")
            Case "renew"
                ' OpenWeb gets the user, the password and a URL carrying the argument as D, and
                ' Open sends it. The renew and getindo commands differ only in that URL.
                Dim J As New OpenWeb(Setting.User, Setting.Password, "http://www.softsite.example/user/doReNew.asp?D=" & N(1))
                J.Open()
            Case "getindo"
                Dim J As New OpenWeb(Setting.User, Setting.Password, "http://www.softsite.example/softcilent/LoginDo.asp?D=" & N(1))
                J.Open()
            Case Else
                ' Shows the normalised string, not the original.
                MsgBox(s, MsgBoxStyle.OkCancel, "域名助理")
        End Select

    End Sub

    ''' <summary>
    ''' Called by child controls through ReturnSoft. Only a value equal to False triggers anything.
    ''' It asks for login first. If logged in but not VIP, it offers the upgrade page. A logged-in
    ''' VIP user reporting False gets no message.
    ''' </summary>
    Private Sub SoftSta(ByVal re As Object)

        ' re is Object, so the comparison with False is late-bound, and a True value skips the
        ' whole block.
        If re = False Then
            If Setting.IsLog = False Then
                ShowLogin()
                Exit Sub
            End If
            If Setting.IsVip = False Then
                ' Only the OK button opens the upgrade page with the stored credentials; Cancel
                ' returns without action.
                Select Case MsgBox("非VIP会员无法进行此操作，请支持国产软件，请支持示例工作室" & vbNewLine & vbNewLine & "             点击确认进入购买页，点击取消将返回不操作", MsgBoxStyle.OkCancel, "警告提示")
                    Case MsgBoxResult.Ok

                        Dim J As New OpenWeb(Setting.User, Setting.Password, "http://www.softsite.example/user/Vipup.asp")
                        J.Open()
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the registration page for domain d when logged in. Otherwise it shows the login window
    ''' and stops.
    ''' </summary>
    Private Sub RegDomian(ByVal d As String)
        If Setting.IsLog = False Then
            ShowLogin()
            Exit Sub
        End If
        Dim J As New OpenWeb(Setting.User, Setting.Password, "http://www.softsite.example/DoReg.asp?D=" & d)
        J.Open()
    End Sub

    '修改登陆
    Public Sub SetUser()
        ' Replays the current menu entry so its control gets fresh flags and, on account pages, a
        ' URL with the new credentials. It then sends Index to the login call, using action=login.
        LeftMenu1_MyEvents(NowId)
        ' Same digest as in Des_ReturnStr, so the server receives the password in the same form.
        Dim appw As String = New Ford().MD5Y(Setting.Password, 32)
        Dim url As String = "http://softsite.example/api/login.asp?action=login&userid=" & Setting.User & "&password=" & appw
        Index.Url = New Uri(url)
    End Sub

    Private Sub Index_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Index.DocumentCompleted

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick reloads whatever page Index has loaded, including the login URL set in
        ' Des_ReturnStr or SetUser.
        Index.Refresh()
    End Sub

    ''' <summary>
    ''' Login is the form's default instance. BringToFront raises it when it was already open behind
    ''' other windows.
    ''' </summary>
    Private Sub ShowLogin()
        Login.Show()
        Login.BringToFront()
    End Sub

    Private Sub Doass_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Hiding is done here, after the form has appeared, because a Hide during Load would be
        ' undone when the form is then shown.
        If MeHide Then
            Me.Hide()
        End If
    End Sub
End Class
End Namespace
