' Stand-in for the vendor's web servers: sign-in, update lists and files, the account pages the
' program's browser screens open, the snapping-task API, registration and billing, the
' pending-delete list, and a small site to crawl. Replies are built from the request and the
' stand-in's data; nothing is canned per test. Paths under /stub/ are for tests only: they set an
' account paid, give it a balance, set the version DoAss is offered or the updater's list, or drop a
' registered name.
Module Web
    Public UpdateList As String   ' the updater's list as /stub/list set it; Nothing serves data/update.html
    Sub Listen()
        Dim l As New HttpListener
        l.Prefixes.Add("http://*:80/")
        l.Start()
        Do
            Dim c As HttpListenerContext = l.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(AddressOf Answer, c)
        Loop
    End Sub

    Sub Answer(ByVal o As Object)
        Dim c As HttpListenerContext = o
        Dim q As Specialized.NameValueCollection = c.Request.QueryString
        Dim host As String = c.Request.Url.Host.ToLower()
        Dim p As String = c.Request.Url.AbsolutePath.ToLower()
        Dim body() As Byte
        Try
            If p.StartsWith("/download/") Then
                Dim t As String = Dropping.List(Path.GetFileNameWithoutExtension(p))
                If t Is Nothing Then c.Response.StatusCode = 404 : t = ""
                body = Encoding.ASCII.GetBytes(t)
            ElseIf p.StartsWith("/softdown/") Then
                body = Update(host, c.Request.Url.AbsolutePath.Substring(10))
                If body Is Nothing Then c.Response.StatusCode = 404 : body = New Byte() {}
            Else
                body = Gb.GetBytes(Page(host, p, q))
            End If
        Catch ex As Exception
            c.Response.StatusCode = 500
            body = Gb.GetBytes(ex.Message)
        End Try
        c.Response.ContentLength64 = body.Length
        c.Response.OutputStream.Write(body, 0, body.Length)
        c.Response.Close()
    End Sub

    ''' <summary>The update list, or a file it names: from data/files, or the current build of DoAss that start.sh puts in files/ beside this program.</summary>
    Function Update(ByVal host As String, ByVal file As String) As Byte()
        If file = "update.html" And host = "www.domainhelper.example" Then Return Gb.GetBytes(DoAssVersion)
        If file = "update.html" And UpdateList IsNot Nothing Then Return Gb.GetBytes(UpdateList)
        If file = "update.html" Then Return IO.File.ReadAllBytes(Path.Combine(DataDir, "update.html"))
        For Each dir As String In New String() {Path.Combine(DataDir, "files"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "files")}
            Dim full As String = Path.GetFullPath(Path.Combine(dir, file))
            If full.StartsWith(Path.GetFullPath(dir)) And IO.File.Exists(full) Then Return IO.File.ReadAllBytes(full)
        Next
        Return Nothing
    End Function

    Function Page(ByVal host As String, ByVal p As String, ByVal q As Specialized.NameValueCollection) As String
        Dim user As String = q("userid") & ""
        Dim known As Boolean = Accounts.ContainsKey(user)
        Select Case p
            Case "/softcilent/userlogint.asp"
                If Not known OrElse Accounts(user) <> q("password") Then Return "用户名或密码错误"
                If Paid.ContainsKey(user) AndAlso Paid(user) Then Return "loginok|" & Prices
                Return "nomoney您的账户尚未付费，目前为试用用户\N付费后可使用全部功能|" & Prices
            Case "/softcilent/userlogin.asp"
                Return Tasks(user, q)
            Case "/softcilent/domain_reg.asp"
                Return Register(user, q)
            Case "/softcilent/softad131021.asp", "/cilent120501/myinfo.asp", "/cilent120501/userbill.asp", "/cilent120501/clientreg.asp"
                Return Html(p.Substring(p.LastIndexOf("/") + 1), "<p>用户：" & user & "</p>")
            Case "/cilent120501/mydlist.asp"
                Dim links As String = ""
                For Each d As String In Owned(user)
                    links &= "<p>" & d & " <a href=""logdo.asp?userid=" & user & "&domain=" & d & """>控制面板</a> <a href=""/cilent120501/dorenew.asp@d=" & d & """>续费</a></p>"
                Next
                Return Html("我的域名", links)
            Case "/stub/paid"
                Paid(user) = (q("paid") = "1")
                Return "ok"
            Case "/stub/balance"
                Balance(user) = CInt(q("fen"))
                Return "ok"
            Case "/stub/version"
                DoAssVersion = q("v") & "|"
                Return "ok"
            Case "/stub/list"
                UpdateList = If(q("text") = "", Nothing, q("text"))
                Return "ok"
            Case "/stub/drop"
                SyncLock Lock
                    Registry.Remove(q("domain").ToLower())
                    Dropping.Drop(q("domain").ToLower())
                End SyncLock
                Return "ok"
        End Select
        ' Any other page is the site to crawl: a few pages of words that link to each other.
        Dim n As Integer = 0
        Integer.TryParse(Path.GetFileNameWithoutExtension(p).Replace("page", ""), n)
        Dim words() As String = {"market online travel", "music garden planet", "school energy design", "camera flower winter"}
        Dim linksTo As String = ""
        For i As Integer = 1 To 3
            If i <> n Then linksTo &= "<a href=""page" & i & ".html"">page" & i & "</a> "
        Next
        Return Html(host & " " & n, "<p>" & words(n Mod 4) & "</p>" & linksTo)
    End Function

    Function Html(ByVal title As String, ByVal inner As String) As String
        Return "<html><head><title>" & title & "</title></head><body>" & inner & "</body></html>"
    End Function

    Function Owned(ByVal user As String) As List(Of String)
        Dim r As New List(Of String)
        SyncLock Lock
            For Each kv As KeyValuePair(Of String, String()) In Registry
                If kv.Value.Length > 4 AndAlso kv.Value(4) = user Then r.Add(kv.Key)
            Next
        End SyncLock
        Return r
    End Function

    ''' <summary>The snapping-task API: getqd, addqd, delqd answer the account's list; u_yue its balance in fen.</summary>
    Function Tasks(ByVal user As String, ByVal q As Specialized.NameValueCollection) As String
        If q("action") = "u_yue" Then Return If(Balance.ContainsKey(user), Balance(user), 0).ToString()
        If Not Accounts.ContainsKey(user) OrElse Accounts(user) <> q("password") Then Return ""
        SyncLock Lock
            If Not Server.Tasks.ContainsKey(user) Then Server.Tasks(user) = New List(Of String)
            Dim list As List(Of String) = Server.Tasks(user)
            Dim d As String = (q("domain") & "").Trim().ToLower()
            If q("action") = "addqd" And d <> "" And Not list.Contains(d) Then list.Add(d)
            If q("action") = "delqd" Then list.Remove(d)
            Return String.Join("|", list.ToArray())
        End SyncLock
    End Function

    ''' <summary>Registration: 1000 when done, else the registrar's code (841102 sign-in, 841103 bad name, 841105 not free, 841101 balance).</summary>
    Function Register(ByVal user As String, ByVal q As Specialized.NameValueCollection) As String
        If Not Accounts.ContainsKey(user) OrElse Md5(Accounts(user)) <> q("password") Then Return "841102"
        Dim d As String = (q("domain") & "").Trim().ToLower()
        If d = "" Then Return "841104"
        If Not Text.RegularExpressions.Regex.IsMatch(d, "^[a-z0-9][a-z0-9\-]*\.[a-z]{2,6}(\.[a-z]{2})?$") Then Return "841103"
        Dim suffix As String = d.Substring(d.IndexOf(".") + 1)
        Dim pr() As String = Prices.Split("|"c)
        Dim price As Integer = 10000
        For i As Integer = 0 To pr.Length - 2 Step 2
            If pr(i) = suffix Then price = CInt(pr(i + 1))
        Next
        SyncLock Lock
            If Server.Lookup(d) IsNot Nothing Then Return "841105"
            Dim have As Integer = If(Balance.ContainsKey(user), Balance(user), 0)
            If have < price Then Return "841101"
            Balance(user) = have - price
            Registry(d) = New String() {"ok", Date.Today.ToString("yyyy-MM-dd"), Date.Today.ToString("yyyy-MM-dd"), Date.Today.AddYears(CInt(If(q("years"), "1"))).ToString("yyyy-MM-dd"), user}
        End SyncLock
        Return "1000"
    End Function
End Module
