Imports DoLib
Imports System.Threading
Imports ZenleTor
Imports Ctrls


''' <summary>
''' A form that keeps a list of domain names in RushList.ini, in the DomainList section beside the
''' executable, and shows each one with its dates and status. A domain can be typed in and checked
''' against a pattern, imported from a file, or rechecked all at once. Each of these starts a
''' DomainQ lookup off the UI thread. Its ReDoinfo result is written back to the ini under the
''' domain name and then marshalled onto the form's thread with Invoke before it touches the list
''' view. A separate text box logs time-stamped messages passed to FillTag.
''' </summary>
Public Class RushRun
    '域名列表
    Private Listi As Integer = 0
    Private Rush As RushCheck

    Public Sub New()
        InitializeComponent()
        AddHandler NewBtn4.Click, AddressOf NewBtn4_Click
    End Sub

    Private Sub RushRun_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        LoadList()
    End Sub
    ''' <summary>
    ''' The End statement stops the whole process, including any lookups still running in the
    ''' background.
    ''' </summary>
    Private Sub RushRun_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        End

    End Sub
    Private Sub RushRun_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Keeps a maximized window inside the working area, so it doesn't cover the taskbar.
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        '初始化窗体
        Dim fset As New FormSet(Me, False, Me.Text, True)
        fset._CtrlType = ZenleTor.FormCtrl.CtlType.大能广告
        Dim leftmenu As New LeftMenu

        With leftmenu
            .Top = 51
            .Left = 9
            ' The menu runs from y=51 to 41 px above the form's bottom, and its bottom anchor
            ' keeps it stretched when the form is resized.
            .Height = Me.Height - .Top - 41
            .Width = 186

            .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Bottom
            .Visible = True
        End With
        Dim B As New Ctrls.WebBox
        With B
            .Left = 9
            .Height = 31
            ' The footer web box sits in the 40 px strip under the menu and spans the form's width
            ' less 9 px on each side.
            .Top = Me.Height - 40
            .Width = Me.Width - 18
            ._NewWindow = True
            ._Url = "http://www.portal.example/softcilent/bootom.asp?userid=" & Module1.CUSER & "&password=" & Module1.CPASS

        End With
        Me.Controls.Add(B)
        Me.Controls.Add(leftmenu)
        leftmenu.SelLi = 9
        leftmenu.Mtyp = MenuArr
        leftmenu.BringToFront()
        B.BringToFront()
        Dim a As String = "域名管理密码：" & PublicFn.Userid

        dPassword._dText = a
        dPassword._text = a


        ' Eight columns, which match the eight cells built for each row in LoadList and FillList.
        NewListView1.AddTit("序号|域名|更新时间,60|到期时间,60|预计时间,60|域名状态,60|状态解释,60|相关操作,60")
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NewListView1.GetCheck()
    End Sub

    ''' <summary>
    ''' 从本地读取列表
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadList()

        Try
            NewListView1.clear()
            Dim Plist As New cIni(Application.StartupPath & "\RushList.ini", "DomainList")
            Dim vilues() As Object
            vilues = New Object() {}
            Plist.ReadValues("DomainList", vilues)
            ' When the section has no keys, UBound is -1 and no rows are added.
            For Listi As Integer = 0 To UBound(vilues)
                Dim Dname As String = vilues(Listi)
                Dim plist1 = New cIni(Application.StartupPath & "\RushList.ini", "DomainList")
                ' Reads the stored string for this key, and DoInfo then takes it in through
                ' _SetVal so the row can be filled from its properties.
                Dim doname As String = plist1.ReadValue("DomainList", Dname)
                Dim doth As New DoInfo(Dname)
                doth._SetVal = doname
                Dim strR() As String
                ' The row number here follows the ini order, starting at 1. The last cell holds
                ' the text that ListViewNF2_ItemSelect treats as the delete action.
                strR = New String(7) {Listi + 1, doth.Dname, doth.UpTime, doth.OverTime, doth.DelTime, doth.Status, doth.DoStaStr, "删除"}
                NewListView1._WiList = strR
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' 刷新列表
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReList()
        Try

            NewListView1.clear()
            Dim Plist As New cIni(Application.StartupPath & "\RushList.ini", "DomainList")
            Dim vilues() As Object
            vilues = New Object() {}
            Plist.ReadValues("DomainList", vilues)
            Listi = 0
            For i As Integer = 0 To UBound(vilues)
                Dim Dname As String = vilues(i)
                Dim doth As New DomainQ(Dname)
                AddHandler doth.ReDoinfo, AddressOf Doth_GetDoinfo
                Dim Tthe As New Threading.ThreadStart(AddressOf doth.DoMainIsReg)
                Dim TText As New Thread(Tthe)
                ' BeginInvoke runs DoMainIsReg on a thread-pool thread, so each domain is looked
                ' up at the same time as the others. The results come back through Doth_GetDoinfo
                ' in whatever order they finish.
                Tthe.BeginInvoke(Nothing, Nothing)
            Next
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' 收到返回并存到本地
    ''' </summary>
    ''' <remarks></remarks>

    Public Delegate Sub DelegateHandler(ByVal DoName As DoInfo)
    Private Sub Doth_GetDoinfo(ByVal re As DoLib.DoInfo)
        Dim Plist As New cIni(Application.StartupPath & "\RushList.ini", "DomainList")
        ' The result is stored under the domain name as its key, so a new check overwrites the
        ' earlier value for that domain.
        Plist.WriteValue("DomainList", re.Dname, re.ToStr)


        Try

            Dim d As New DelegateHandler(AddressOf FillList)
            ' The list view may only be changed on the UI thread. If Invoke throws, no row is
            ' added, but the ini has already been updated.
            Me.Invoke(d, New Object() {re})
        Catch

        End Try
    End Sub
    Private Sub NewBtn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBtn3.Click
        Dim Dname As String = MytextBox1._text
        Dim vili As New ViliDate
        vili._Input = LCase(Dname)
        ' After lowercasing, the name needs at least two label characters, starts and ends with a
        ' letter or digit, and ends in one of the six listed suffixes. For example, "ab-c.com"
        ' passes, while "a.com" and "-ab.com" fail.
        vili._Reg = "^[a-z0-9][a-z0-9\-]{0,60}[a-z0-9](\.com|\.net|\.org|\.cc|\.cn|\.tv)$"
        If vili.vilidate Then

            ' The lookup gets the text as it was typed, not the lowercased copy used for checking.
            Dim doth As New DomainQ(Dname)
            AddHandler doth.ReDoinfo, AddressOf Doth_ReDoinfo
            Dim Tthe As New Threading.ThreadStart(AddressOf doth.DoMainIsReg)
            Dim TText As New Thread(Tthe)
            Tthe.BeginInvoke(Nothing, Nothing)

        Else
            MsgBox("域名格式不正确，请修改你的输入")
        End If
    End Sub
    Private Sub Doth_ReDoinfo(ByVal re As DoLib.DoInfo)
        Dim Plist As New cIni(Application.StartupPath & "\RushList.ini", "DomainList")
        Plist.WriteValue("DomainList", re.Dname, re.ToStr)
        MsgBox(re.Dname & "添加成功")
        ' This runs on the lookup's thread, so the list is reloaded on the form's own thread.
        Me.Invoke(New MethodInvoker(AddressOf LoadList))
    End Sub

    Private Sub NewBtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBtn1.Click
        ReList()
    End Sub
    Private Sub FillList(ByVal D As DoInfo)
        Try
            ' Rows are numbered in the order the lookups finish, not in ini order.
            Listi = Listi + 1
            Dim strR() As String
            strR = New String(7) {Listi, D.Dname, D.UpTime, D.OverTime, D.DelTime, D.Status, D.DoStaStr, "删除"}
            NewListView1._WiList = strR

        Catch ex As Exception
            ex = Nothing
        End Try

    End Sub
    Private Sub ListViewNF2_ItemSelect(ByVal NowDo As DoLib.DoInfo, ByVal str As String) Handles NewListView1.ItemSelect
        MsgBox(str)
        ' Only the ini entry is removed. The visible row stays until LoadList rebuilds the list,
        ' which happens each time the form is activated.
        If str = "删除" Then
            Dim Plist As New cIni(Application.StartupPath & "\RushList.ini", "DomainList")
            Plist.RemoveValue("DomainList", NowDo.Dname)
            MsgBox(NowDo.Dname & "删除成功")
        End If

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Rush_RunRush(ByVal re As String)
        ' Removes the label prefix set in RushRun_Load so that only the password part is passed to
        ' MyApi.
        Dim A As New MyApi(re, PublicFn.Userid, PublicFn.PassWord, Module3.Dpass.Replace("域名管理密码：", ""))
        AddHandler A.MyReturn, AddressOf Api_MyReturn
        Dim TT0 As New Threading.ThreadStart(AddressOf A.DoToReg)
        TT0.BeginInvoke(Nothing, Nothing)
    End Sub
    Private Sub Api_MyReturn(ByVal Str As String)
        Dim d As New RushHandler(AddressOf FillTag)
        ' MyReturn is raised off the UI thread, so the log is updated through Invoke.
        Me.Invoke(d, New Object() {Str})
    End Sub

    Private Sub Rush_MyReturn(ByVal re As String)
        Dim d As New RushHandler(AddressOf FillTag)
        Me.Invoke(d, New Object() {re})
    End Sub
    Public Delegate Sub RushHandler(ByVal str As String)
    Private Sub FillTag(ByVal re As String)

        ' Each message is added on a new line after the current time. Once the text is longer than
        ' 2000 characters, the whole box is cleared. A single message that pushes it past the
        ' limit is therefore shown only until this check runs.
        Me.TextBox1.Text = TextBox1.Text & vbCrLf & Now() & "  " & re
        TextBox1.SelectionStart = TextBox1.Text.Length
        TextBox1.SelectionLength = 0
        TextBox1.ScrollToCaret()
        If TextBox1.Text.Length > 2000 Then
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub NewBtn4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBtn4.Load

    End Sub

    Private Sub NewBtn2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBtn2.Click
        OpenByFile()
    End Sub
    Private Sub gTxt_MyEvent(ByVal act As String, ByVal re As String)
        Dim Repo As New MyReplace(re)
        '使用两个参数的方式
        AddHandler Repo.ReturnStr, AddressOf GetDo_ReturnStr
        ' Each string that MyReplace returns is taken as one domain name and passed to
        ' GetDo_ReturnStr.
        Dim TText As New Thread(AddressOf Repo.ReplaceC_Str)
        TText.Start()
    End Sub
    ''' <summary>
    ''' 获取域名的一些信息，并反回
    ''' </summary>
    ''' <param name="re"></param>
    ''' <remarks></remarks>
    Private Sub GetDo_ReturnStr(ByVal re As String)
        ' "#RunOver#" marks the end of the import and starts no lookup.
        If re = "#RunOver#" Then
        Else
            Dim Dname As String = re
            Dim doth As New DomainQ(Dname)
            ' Imported domains use the same handler as a full refresh, so they are saved to the
            ' ini and added as numbered rows.
            AddHandler doth.ReDoinfo, AddressOf Doth_GetDoinfo
            Dim Tthe As New Threading.ThreadStart(AddressOf doth.DoMainIsReg)
            Dim TText As New Thread(Tthe)
            Tthe.BeginInvoke(Nothing, Nothing)
        End If

    End Sub

    Public Sub OpenByFile()
        Dim openFile As New OpenFileDialog

        '设置起始目录
        openFile.InitialDirectory = Application.StartupPath
        '过滤文件类型
        openFile.Filter = "所有文件(*.*)|*.*"
        openFile.RestoreDirectory = True
        openFile.Title = " 导入文件到抢注列表"
        If openFile.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            '导入文件
            Dim dotext As New DoLib.Text(openFile.FileName)
            AddHandler dotext.MyEvent, AddressOf gTxt_MyEvent
            ' Reading the file runs on its own thread. Its MyEvent leads to gTxt_MyEvent, which
            ' processes the text.
            Dim TT As New Thread(AddressOf dotext.GetStrS)
            TT.Start()


        End If
        Try


        Catch ex As Exception

        End Try

    End Sub

    Private Sub NewBtn5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBtn5.Click

        ' Hides the form to the tray. A single click or a double click on the icon brings it back.
        NotifyIcon1.Visible = True
        Me.Hide()


    End Sub

    Private Sub NotifyIcon1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        NotifyIcon1.Visible = False
        Me.Show()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        NotifyIcon1.Visible = False
        Me.Show()
    End Sub

    Private Sub NewBtn6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBtn6.Click
        Try
            ' Clears the running flag on the RushCheck instance. Any exception here, such as Rush
            ' being Nothing, is ignored.
            Rush._IsRun = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NewBtn7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBtn7.Click
        NewListView1.SelAll()
    End Sub

End Class
