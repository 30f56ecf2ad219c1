Imports DoAss
Imports System.Threading
Imports Molu_Class.Encry
Imports Molu_Class.MyDes
Imports Molu_Class.Web
Imports Molu_Class.Ford
Imports Molu_Ctrl
Imports Molu_Mid.Tools


Namespace Global.DoAss_2015_10_03
Public Class Reg
    ''' <summary>
    ''' Fixed at form creation via NowToStr, not at login time.
    ''' </summary>
    Private Scli As String = NowToStr()

    Private Sub Reg_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub WebBox1_Load(sender As Object, e As EventArgs) Handles WebBox1.Load
    End Sub

    ''' <summary>
    ''' Reply needs three slash-separated parts: "x/alice/pw" sets User to alice and Password to pw;
    ''' the first part is ignored.
    ''' </summary>
    Private Sub WebBox1_WebAct(re As String) Handles WebBox1.WebAct
        Dim tmp = Split(re, "/")
        User = tmp(1)
        Password = tmp(2)
        LoginOk()
    End Sub

    Private Sub LoginOk()
        Try
            Dim Tmp As String
            Dim pass As New Molu_Class.Ford

            ' Only the hashed password goes into the URL; Password itself stays plain.
            Tmp = pass.MD5Y(Password, 32)


            Dim sUrl As String = "http://domainsite.example/api/login.asp?action=login" & "&userid=" & User & "&password=" & Tmp


            Doass.Index.Url = New Uri(sUrl)

            Dim web As New Molu_Class.GetSource(sUrl)
            AddHandler web.MyEvents, AddressOf getCode_MyEvents


            ' GetAll runs on a worker thread, so getCode_MyEvents fires off the UI thread and this
            ' Catch sees only setup errors.
            Dim thr As New Thread(AddressOf web.GetAll)
            thr.Start()

        Catch ex As Exception
            TopMost = False
            MsgBox("未知错误", vbOKCancel, "域名助理")
            TopMost = True
        End Try
    End Sub

    Private Sub getCode_MyEvents(ByVal re As String)
        Dim RE2 As String
        RE2 = User & "|" & Password


        ' Forms are touched in CloseMe, so it is marshalled to the UI thread through Invoke.
        Dim Close1 As New CloseHandler(AddressOf CloseMe) '绑定委托
        Select Case re
            ' VIPOK and VIPERR both log in and save user|password to session.molu, differing only
            ' in IsVip; unlisted replies change nothing.
            Case "VIPOK"
                IsVip = True
                IsLog = True
                Dim writeini As New Molu_Class.MyDes(RE2, Application.StartupPath & "\session.molu")
                writeini.WriteStr()
                Me.Invoke(Close1)


            Case "VIPERR"
                IsVip = False
                IsLog = True
                Dim writeini As New Molu_Class.MyDes(RE2, Application.StartupPath & "\session.molu")
                writeini.WriteStr()
                Me.Invoke(Close1)
            Case "LoginErr"
                IsVip = False
                IsLog = False
                MsgBox("用户名或者密码错误，请确认你的输入", vbOKCancel, "域名助理")

        End Select
    End Sub

    Delegate Sub CloseHandler()

    ''' <summary>
    ''' Refreshes the main form's user display and brings it forward before closing.
    ''' </summary>
    Private Sub CloseMe()
        Doass.SetUser()
        Doass.Focus()
        Doass.BringToFront()

        Me.Close()
    End Sub
End Class
End Namespace
