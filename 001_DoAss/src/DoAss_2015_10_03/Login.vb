Imports DoAss
Imports Molu_Class
Imports Molu_Ctrl
Imports System.Threading
Namespace Global.DoAss_2015_10_03
Public Class Login
    ''' <summary>
    ''' On load, the form tries to refill the account and password boxes from the session file.
    ''' MyDes reads the file and raises ReturnStr, which Des_ReturnStr handles.
    ''' </summary>
    Private Sub Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MyBase._IsClo = True
        MyBase._IsZoom = False
        MyBase._CtrlType = ZenleTor.FormCtrl.CtlType.NoSize
        MyBase.BringToFront()
        Dim Des As New MyDes("", Application.StartupPath & "\session.molu")
        AddHandler Des.ReturnStr, AddressOf Des_ReturnStr
        Des.ReadStr()
    End Sub
    Sub LoginOk()
        Try
            ' The value from Ford.MD5Y goes into the query string instead of the typed password.
            ' The login reply arrives later in getCode_MyEvents.
            PasswordMd5 = New Ford().MD5Y(Setting.Password, 32)
            Dim UrlStr As String = "http://domain-helper.example/api/login.asp?action=nlogin&userid=" & Setting.User & "&password=" & PasswordMd5
            Doass.Index.Url = New Uri(UrlStr)
            Dim re As New GetSource(UrlStr)
            AddHandler re.MyEvents, AddressOf getCode_MyEvents
            ' GetAll runs on a separate thread so the form stays responsive. Handlers raised from
            ' it may run off the UI thread, which is why closing goes through Invoke.
            Dim Tr As New Threading.Thread(AddressOf re.GetAll)
            Tr.Start()
        Catch ex As Exception
            MyBase.TopMost = False
            MsgBox("未知错误", vbOKCancel, "域名助理")
            MyBase.TopMost = True
        End Try
    End Sub

    Private Sub Des_ReturnStr(re As Object)
        Try
            ' The stored text is pipe-separated as written by getCode_MyEvents: user, password,
            ' key, count. Only the first two fields are used. With fewer than two fields, Str(1)
            ' throws and the empty catch leaves the second box unchanged.
            Dim Str As String() = Split(re, "|")
            TextBox1._Text = Str(0)
            TextBox2._Text = Str(1)
        Catch ex As Exception

        End Try

    End Sub
    Private Sub MyButton2_Click(sender As Object, e As EventArgs) Handles MyButton2.Click
        ' The placeholder text is removed from each box, so an untouched box yields an empty
        ' string and triggers the prompt below.
        Setting.User = TextBox1._Text.Replace(TextBox1._defaultTxt, "")
        Setting.Password = TextBox2._Text.Replace(TextBox2._defaultTxt, "")
        If Setting.User = "" Then
            MyBase.TopMost = False
            ' MsgBox returns OK or Cancel, and both are nonzero, so either button restores TopMost
            ' and leaves without logging in.
            If MsgBox("请输入账号", vbOKCancel, "警告提示") Then
                MyBase.TopMost = True
                Exit Sub
            End If
        ElseIf Setting.Password = "" Then
            MyBase.TopMost = False
            If MsgBox("请输入密码", vbOKCancel, "警告提示") Then
                MyBase.TopMost = True
                Exit Sub
            End If
        Else
            LoginOk()
        End If
    End Sub
    Public Delegate Sub CloseHandler()
    Sub getCode_MyEvents(re As String)
        ' The operator + binds tighter than &, so the count is incremented before joining. For
        ' example, user a, password b, key k and LoginNum 3 give "a|b|k|4".
        Dim d As String = Setting.User & "|" & Setting.Password & "|" & Setting.OnlyKey & "|" & Setting.LoginNum + 1
        Dim fun As New CloseHandler(AddressOf CloseMe)
        ' VIPOK and VIPERR save the session only when Remember1 is checked, while VOPOK saves it
        ' unconditionally. These three close the form. LoginErr keeps the form open, and any other
        ' reply is ignored.
        Select Case re
            Case "VIPOK"
                Setting.IsVip = True
                Setting.IsLog = True
                If Remember1._Isremember Then
                    Dim msg As New MyDes(d, Application.StartupPath & "\session.molu")
                    msg.WriteStr()
                End If
                MyBase.Invoke(fun)
                Exit Sub
            Case "VOPOK"
                Setting.IsVip = True
                Setting.IsLog = True
                Dim msg As New MyDes(d, Application.StartupPath & "\session.molu")
                msg.WriteStr()
                MyBase.Invoke(fun)
                Exit Sub
            Case "VIPERR"
                Setting.IsVip = False
                Setting.IsLog = True
                If Remember1._Isremember Then
                    Dim msg As New MyDes(d, Application.StartupPath & "\session.molu")
                    msg.WriteStr()
                End If
                MyBase.Invoke(fun)
                Exit Sub
            Case "LoginErr"
                Setting.IsVip = False
                Setting.IsLog = False
                MsgBox("用户名或者密码错误，请确认你的输入", vbOKCancel, "域名助理")
                Exit Sub
        End Select
    End Sub
    Private Sub MyButton2_Load(sender As Object, e As EventArgs)

    End Sub

    Private Sub MyButton2_Load_1(sender As Object, e As EventArgs) Handles MyButton2.Load

    End Sub

    Private Sub MyButton4_Load(sender As Object, e As EventArgs) Handles MyButton4.Load

    End Sub
    ''' <summary>
    ''' Scli is the token shared by the browser login URL and the session polling, so both must see
    ''' the same value.
    ''' </summary>
    Dim Scli As String = Setting.NowToStr()
    Private Sub MyButton4_Click(sender As Object, e As EventArgs) Handles MyButton4.Click
        Scli = Setting.NowToStr()
        ' The browser opens the external login page tagged with Scli. GetSession then polls the
        ' server for a session under that same token.
        Dim Url As String = "http://domain-helper.example/login/qq/redirect.asp?u=" & Setting.UnionUser & "&Scli=" & Scli
        Process.Start(Url)
        GetSession(Scli)
    End Sub

    Private Sub NewBtn4_Click(sender As Object, e As EventArgs) Handles MyButton3.Click
        Scli = Setting.NowToStr()
        Dim Url As String = "http://domain-helper.example/login/sina/redirect.asp?u=" & Setting.UnionUser & "&Scli=" & Scli
        Process.Start(Url)
        GetSession(Scli)
    End Sub
    Private Sub GetSession(li As Object)
        Dim Url As String = "http://domain-helper.example/api/session.asp?Scli=" & li
        Dim re As New GetSource(Url)
        AddHandler re.MyEvents, AddressOf getSession_MyEvents
        Dim Tr As New Threading.Thread(AddressOf re.GetAll)
        Tr.Start()
    End Sub
    Private Sub getSession_MyEvents(re As String)
        ' A closed form stops the polling.
        If IsDisposed Then Exit Sub
        If InStr(re, "|") > 0 Then
            Dim fun As New CloseHandler(AddressOf CloseMe)
            ' A reply containing a pipe has the form prefix|user. For example, "Login|abc" gives
            ' Sub_re "Login", and User and Password both become "abc".
            Dim Sub_re As String = Left(re, InStr(re, "|") - 1)
            Setting.User = re.Replace(Sub_re & "|", "")
            Setting.Password = Setting.User
            Select Case Sub_re
                Case "Login"
                    Setting.IsVip = True
                    Setting.IsLog = True
                Case "Vip"
                    Setting.IsVip = False
                    Setting.IsLog = True
            End Select
            MyBase.Invoke(fun)
            Exit Sub
        Else
            ' With no pipe, the session is not ready yet. This thread waits 500 ms and starts
            ' another request on a new thread, repeating until a reply arrives or the form is
            ' disposed.
            Threading.Thread.Sleep(500)
            GetSession(Scli)
        End If
    End Sub
    ''' <summary>
    ''' The main form takes over only after Setting holds the login state, so it calls Doass.SetUser
    ''' and focuses Doass before this form closes.
    ''' </summary>
    Private Sub CloseMe()
        Doass.SetUser()
        Doass.Focus()
        Doass.BringToFront()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Losing focus pulls the form back in front, keeping it above the main window.
    ''' </summary>
    Private Sub Login_LostFocus(sender As Object, e As EventArgs) Handles MyBase.LostFocus
        MyBase.BringToFront()
    End Sub

    Private Sub MyButton1_Load(sender As Object, e As EventArgs) Handles MyButton1.Load

    End Sub

    ''' <summary>
    ''' Opens Reg and closes this form.
    ''' </summary>
    Private Sub MyButton1_Click(sender As Object, e As EventArgs) Handles MyButton1.Click
        Reg.Show()
        Reg.BringToFront()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Holds the hashed password most recently sent by LoginOk.
    ''' </summary>
    Dim PasswordMd5 As String
End Class
End Namespace
