Imports System.IO
Imports System
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Public Class Login
    Dim SelectReLog As Boolean = True   '登录与注册选择 TRUE 登录
    ''' <summary>
    ''' Path of the text file beside the executable that remembers the last user id. Login_Load
    ''' creates it with "demouser" when it is missing, or reads it into SeriesNumber. A successful
    ''' login passes it to writetext with the logged-in user.
    ''' </summary>
    Dim SnFile As String = Application.StartupPath & "\SeriesNumber.txt"
    Dim SeriesNumber As String = ""
    Dim PassPath As String                '记住密码文件
    ''' <summary>
    ''' Compared as a number with the first "|"-separated field of the server update page. A larger
    ''' server value opens the update form.
    ''' </summary>
    Private Const SoftBios As Double = 13101901 '本软件版本基本号，用于比较服务器返回数值

    ''' <summary>
    ''' Worker thread started at the end of Login_Load to run GetServerBois, so the update request
    ''' does not block the form from showing.
    ''' </summary>
    Private UpdataTh As System.Threading.Thread
    Dim imgId As Integer = 1

    ''' <summary>
    ''' Lets the worker thread hand ShowUpdata to the UI thread through Me.Invoke, because forms
    ''' must be touched only on the thread that created them.
    ''' </summary>
    Public Delegate Sub DelegateHandler(ByVal str As String)
    Private Sub MyBtnList3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseBtn.Click
        End
    End Sub

    ''' <summary>
    ''' Dragging starts only for the left button inside the top 50 pixels. A press at Y=30 drags the
    ''' window, while one at Y=60 does nothing.
    ''' </summary>
    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        '这行可实现拖动无标题窗体

        If e.Button = Windows.Forms.MouseButtons.Left _
            AndAlso e.Y < 50 Then

            ' 如果控件在窗体的最上面50 像素里面时可以拖动，不然就不能拖动
            DoDrag(Me)

        End If
    End Sub

    Private Sub MyBtnList3_Load(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MyBtnList1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBtnList1.Click
        '登录
        Dim a As String = ""
        Dim svrhtml As String
        Dim su As String = USERID._ThisTxt
        Dim sp As String = PASSWORD._ThisTxt
        Dim GetHtml As GetHtml
        Application.DoEvents()
        ' The query carries the typed id and password, a fixed softid of 1, and the TIMEOD()
        ' value. The reply is decoded as GB2312 by GetHtml.
        svrhtml = "http://www.domainhelper.example/softcilent/userlogint.asp?action=login&userid=" & su & "&password=" & sp & "&softid=1&at=" & TIMEOD()
        GetHtml = New GetHtml()
        a = GetHtml.GetHTML(svrhtml, "GB2312") ''并转换为网页代码
        ' A reply beginning with "loginok" succeeds. The text after the marker becomes CPRICE and
        ' is split on "|". For example, "loginok10|20" gives CpList {"10","20"}.
        If Microsoft.VisualBasic.Left(a, 7) = "loginok" Then
            CUSER = su
            CPASS = sp
            CPRICE = Replace(a, "loginok", "")

            CpList = Split(CPRICE, "|")

            ShowHideForm(Me, CmdList, 0)
            Dim ss As String = writetext(SnFile, 2, CUSER)

            SoftBuy = True '软件已购买
            Call RemPass()


        Else
            ' A reply containing "nomoney" anywhere still logs the user in, but with SoftBuy
            ' False. Its first "|" field, without the marker and with each literal "\N" turned
            ' into a line break, is shown first.
            If InStr(a, "nomoney") <> 0 Then
                Dim s As Object = Split(a, "|")
                CUSER = su
                CPASS = sp
                s = Replace(s(0), "nomoney", "")
                s = Replace(s, "\N", vbCrLf)
                ' The OK/Cancel choice has no effect; the flow continues the same way either way.
                If MsgBox(s, MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                End If

                CPRICE = Replace(a, "loginok", "")

                CpList = Split(CPRICE, "|")

                ShowHideForm(Me, CmdList, 0)
                Dim ss As String = writetext(SnFile, 2, CUSER)

                SoftBuy = False '软件未未购买
                Call RemPass()

            ElseIf Microsoft.VisualBasic.Left(a, 6) = "NOHTML" Or Len(a) < 50 Then
                MsgBox(a)
            End If
        End If
    End Sub

    Private Sub MyBtnList2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBtnList2.Click
        ShowHideForm(Me, RegUser, -1)
    End Sub

    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'LOGIN FORM
        On Error Resume Next
        Call YiCI(Me)

        With MyFormBg1
            .Top = 0
            .Left = 0
            .Width = Me.Width - FormBorderStyle
            .Height = Me.Height - FormBorderStyle
        End With

        With CloseBtn
            .Top = 0
            .Left = Me.Width - .Width - 10
        End With

        With Panel1
            .Width = Me.Width - 22
        End With

        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        PictureBox4.Image = ImageList1.Images.Item(5)

        If Not blnFileExist(SnFile) Then
            Dim str As New StreamWriter(SnFile)
            str.WriteLine("demouser")
            str.Close()
        Else
            SeriesNumber = System.IO.File.ReadAllText(SnFile)
            SeriesNumber = Replace(Replace(SeriesNumber, vbCr, ""), vbLf, "")
        End If
        '判定软件名获取联盟

        Dim EXEM As String = Application.StartupPath
        ' UnionUser comes from the last folder name of the startup path, in lower case. For
        ' "C:\Soft\abc_doass" it becomes "abc_doass", and the cut before the last "_" leaves
        ' "abc". Without an underscore, "C:\Soft\DoAssXyz" gives "xyz".
        UnionUser = LCase(Microsoft.VisualBasic.Right(EXEM, Len(EXEM) - InStrRev(EXEM, "\")))
        If InStr(UnionUser, "_") > 0 Then
            UnionUser = Microsoft.VisualBasic.Left(UnionUser, InStrRev(UnionUser, "_") - 1)
        Else
            UnionUser = Replace(UnionUser, "doass", "")
        End If
        UnionUser = Trim(UnionUser)

        If SeriesNumber <> "" Then
            USERID._ThisTxt = SeriesNumber
            USERID.MyBoxName.Visible = True
        End If

        ' Empty when the password file is missing, empty, or unreadable, so the password box is
        ' then left unfilled.
        Dim passw As Object = GetPass()


        If passw <> "" Then
            PASSWORD._ThisTxt = passw
            PASSWORD.MyBoxName.Visible = True
        End If
        Me.Text = "超级站用户登录"
        Call BulidFord(Application.StartupPath & "\每日下载待删除域名")
        Call BulidFord(Application.StartupPath & "\规则查询未注册域名")
        Call BulidFord(Application.StartupPath & "\输入查询未注册域名")
        Call BulidFord(Application.StartupPath & "\过期捡漏未注册域名")
        Call BulidFord(Application.StartupPath & "\域名抢注日志记录")
        Call BulidFord(Application.StartupPath & "\单条域名查询结果")
        Call BulidFord(Application.StartupPath & "\拼音域名查询结果")
        Call BulidFord(Application.StartupPath & "\英语域名查询结果")
        Call BulidFord(Application.StartupPath & "\词条域名查询结果")

        UpdataTh = New System.Threading.Thread(AddressOf GetServerBois)
        UpdataTh.Start()

    End Sub

    Private Sub MyCheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyCheckBox1.Click

    End Sub

    Private Sub USERID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles USERID.KeyDown

    End Sub

    ''' <summary>
    ''' Creates CJZPASS.TXT in the system folder if needed. It then writes CPASS there when the
    ''' checkbox reports 1, or an empty string otherwise. Errors, such as no write access to that
    ''' folder, are skipped by On Error Resume Next.
    ''' </summary>
    Private Sub RemPass()
        Dim Remb As Integer = MyCheckBox1.Checks '是否记住密码
        On Error Resume Next
        PassPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.System)
        PassPath = PassPath & "\CJZPASS.TXT"
        If Not blnFileExist(PassPath) Then ''如果不存在文件，建立
            Dim CVSt As New StreamWriter(PassPath)
            CVSt.WriteLine("")
            CVSt.Close()
        End If
        If Remb = 1 Then
            Dim ss As String = writetext(PassPath, 2, CPASS)
        Else
            Dim ss As String = writetext(PassPath, 2, "")
        End If
    End Sub

    ''' <summary>
    ''' Reads the same file as RemPass, removes CR/LF and trims it. Any exception yields "".
    ''' </summary>
    Private Function GetPass()

        Dim Remb As Integer = MyCheckBox1.Checks '是否记住密码
        Dim RC As Object
        Try
            PassPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.System)
            PassPath = PassPath & "\CJZPASS.TXT"
            If Not blnFileExist(PassPath) Then ''如果不存在文件，建立
                Dim CVSt As New StreamWriter(PassPath)
                CVSt.WriteLine("")
                CVSt.Close()
            End If
            RC = System.IO.File.ReadAllText(PassPath)
            RC = Trim(Replace(Replace(RC, vbCr, ""), vbLf, ""))
        Catch ex As Exception
            RC = ""
        End Try

        Return RC
    End Function

    ''' <summary>
    ''' Runs on UpdataTh. An empty or non-numeric first field, for example when the fetch fails,
    ''' leaves the login form as it is.
    ''' </summary>
    Private Sub GetServerBois()
        ' 服务器程序版本号
        Dim h As String = "http://www.domainhelper.example/softdown/update.html"
        Dim GetHtml As GetHtml = New GetHtml()
        Dim UpdatePage As String = GetHtml.GetHTML(h, "GB2312")
        Dim UpdateList() As String = Split(UpdatePage, "|")
        Dim ServerBios As String = UpdateList(0)
        ' 本机版本号 小于 服务器版本号时
        If IsNumeric(ServerBios) AndAlso SoftBios < CDbl(ServerBios) Then
            Dim d As New DelegateHandler(AddressOf ShowUpdata)
            ' Invoke waits until the UI thread has run ShowUpdata. ShowUpdata does not use the
            ' "me" argument.
            Me.Invoke(d, "me")
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. It hides the login form and opens UpData.Form1 in its place.
    ''' </summary>
    Private Sub ShowUpdata(ByVal sh As String)
        '让线程跑到主进程上
        Me.Hide()
        Call New UpData.Form1().Show()
    End Sub

    Private Sub MyBtnList1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBtnList1.Load

    End Sub

    Private Sub MyFormBg1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyFormBg1.Load

    End Sub
End Class
