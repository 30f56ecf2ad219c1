' Login window for the application. On load it sizes the form through FormSet, adds a LogBox
' control, and starts two worker threads: one reads settings from Age.dll, the other checks the
' server version. Settings come back through GetAll_MyReturn and are stored in PublicFn and shared
' fields. LogBox reports its buttons through BtnACt, and both ways into the main window use Invoke
' to call OpenForm, which copies the credentials and shows CmdList. The version check can show
' UpData and then always asks the UI thread to build the menu.
Imports ZenleTor
Imports DoLib
Imports System.Threading
Public Class NewLogin
    Public Delegate Sub DelegateHandler(str As String)
    Public Delegate Sub Bmenu()
    Dim NowLogBox As New Ctrls.LogBox
    ''' <summary>
    ''' Closing this window ends the whole process through End, which is why OpenForm hides the
    ''' login form instead of closing it.
    ''' </summary>
    Private Sub NewLogin_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
        End
    End Sub


    ''' <summary>
    ''' Compared with the first "|" field of the downloaded page, and an update is offered only when
    ''' the server value is larger.
    ''' </summary>
    Private Const SoftBios As Double = 14121501
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = "域名助理用户登录器"
            Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
            Dim SetForm As New ZenleTor.FormSet(Me, False, Me.Text, True)
            SetForm._MinSize = New Size(389, 280)
            SetForm._CtrlType = ZenleTor.FormCtrl.CtlType.所有控件
            With NowLogBox
                .Location = New Point(18, 54)
                .Size = New Size(358, 214)
                .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            End With
            AddHandler NowLogBox.BtnACt, AddressOf NowLogBox_BtnACt
            Me.Controls.Add(NowLogBox)
            NowLogBox.BringToFront()

            ' getPara starts its own thread, so the settings reader and the version check run at
            ' the same time and their callbacks can arrive in any order.
            getPara()
            Dim T1 As New Thread(AddressOf GetServerBois)
            T1.Start()
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' btn names the LogBox button and act its outcome or argument. "Login" with "VIPOK" sets
    ''' SoftBuy to True and "Vip" sets it to False, and both open the main window. For "Reg", act is
    ''' passed straight to Process.Start.
    ''' </summary>
    Private Sub NowLogBox_BtnACt(ByVal btn As String, ByVal act As String)
        Select Case btn
            Case "Login"
                Select Case act
                    Case "UserIdErr"
                        MsgBox("用户名不能为空，请返回修改")
                    Case "PasswordErr"
                        MsgBox("密码不能为空，请返回修改")
                    Case "LoginErr"
                        MsgBox("账号或密码错误，请返回修改")
                    Case "VIPOK"
                        SoftBuy = True
                        Dim DHD1 As New DelegateHandler(AddressOf OpenForm)
                        Me.Invoke(DHD1, "ok")
                    Case Else
                        MsgBox("未知错误，请稍后再试，或联系作者")
                End Select
            Case "Reg"
                System.Diagnostics.Process.Start(act)
            Case "Vip"
                SoftBuy = False
                Dim DHD1 As New DelegateHandler(AddressOf OpenForm)
                Me.Invoke(DHD1, "ok")
        End Select
    End Sub
    ''' <summary>
    ''' Reads user id and password from the box before CmdList is shown. The login form is minimized
    ''' and hidden, not closed, so the process keeps running.
    ''' </summary>
    Private Sub OpenForm()
        CUSER = NowLogBox._Userid
        CPASS = NowLogBox._UserPass
        CmdList.Show()
        CmdList.WindowState = FormWindowState.Normal
        Me.WindowState = FormWindowState.Minimized
        Me.Hide()
    End Sub
    Private Sub getPara()
        Try
            Dim Tes As New FileToList(Application.StartupPath + "\Age.dll")
            AddHandler Tes.MyReturn, AddressOf GetAll_MyReturn
            Dim t As New Thread(AddressOf Tes.GetList)
            t.Start()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each label/value pair from FileToList lands here, and unknown labels are ignored. "union" is
    ''' stored in the shared field and also pushed into the login box.
    ''' </summary>
    Private Sub GetAll_MyReturn(ByVal lab As String, ByVal re As String)
        Try
            Select Case lab
                Case "Doass_name"
                    PublicFn.Soft_Name = re
                Case "Doass_ad"
                    PublicFn.Ad_Url = re
                Case "DoReg_Page"
                    PublicFn.DoReg_Page = re
                Case "union"
                    UnionUser = re
                    NowLogBox._UnionUser = re
                Case "VipBuy_Page"
                    PublicFn.User_Reg = re
            End Select
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' With On Error Resume Next, a failed download or conversion skips ahead and the menu is still
    ''' built. For example, an empty page leaves Bios at 0, so no update is shown. A page starting
    ''' "14121601|" gives a larger value, so ShowUpdata runs first.
    ''' </summary>
    Private Sub GetServerBois()
        On Error Resume Next
        Dim url As String = "http://update.example/softdown/doass/update.html"
        Dim GetWeb As New GetSource(url)
        Dim Sh As String = GetWeb.GetHTML
        Dim arr As Array = Split(Sh, "|")
        Dim Bios As Double = arr(0)
        If SoftBios < Bios Then

            Dim DHD1 As New DelegateHandler(AddressOf ShowUpdata)
            Me.Invoke(DHD1, "me")
        End If
        Dim Bmune As New Bmenu(AddressOf BulidMenu)
        Me.Invoke(Bmune)
    End Sub

    Private Sub ShowUpdata(ByVal sh As String)
        Me.Hide()
        UpData.Show()
    End Sub

End Class
