' Downloads a daily list of domains due for deletion, filters it by the date, length, suffix and
' type chosen in four setting panels, and checks each remaining name on its own thread, filling
' DataGridView2 with the results. Button1 refuses to start until all four settings are chosen.
' GetDodate then either reuses a cached file for that day or starts an async download, and the
' cached file or the finished download is passed to RunallTH. RunallTH hands the text to a
' SelectDomain worker, whose MyEvent raises each matching name and finally "RunOver". Each name
' starts a SingleDomain thread, whose results are marshalled to the UI thread with Invoke and
' written by GridViewCmd2.
Imports System
Imports System.Net
Imports System.IO
Imports System.Threading

Partial Public Class OverDel
#Region "声明变量 "
    ''' <summary>
    ''' Its DownloadFileCompleted and DownloadProgressChanged handlers, declared below with Handles,
    ''' carry the run on after GetDodate starts a download.
    ''' </summary>
    Private WithEvents myWebclient As New WebClient()
    Private m_lngDocSize As Double
    Private NowBtnId As Integer
    Private ServerId As Integer = 0
    ''' <summary>
    ''' GetDodate overwrites this with the chosen day's yyyy-MM-dd.txt name before each download,
    ''' and the completion handler rebuilds the local path from it.
    ''' </summary>
    Private FileName As String = "2012-07-01.txt"
    Private FillGdRun As Boolean = False
    Private DoRegInFoId As Integer = 0
    Private Doarr As Array
    Private ThCai(3) As System.Threading.Thread
    Private ThPv(10) As System.Threading.Thread
    Private ThPr(10) As System.Threading.Thread
    Private ThDo(10) As System.Threading.Thread
    Private Thfill As System.Threading.Thread
    Private GetDolist As String
    ''' <summary>
    ''' These four settings are written by the panels' VisibleChanged handlers; 0 means nothing
    ''' chosen yet, and Button1 stops while any of them is 0.
    ''' </summary>
    Private SetDoDat As Integer = 0
    Private SetDolen As Integer = 0
    Private SetDoCom As Integer = 0
    Private SetDoTyp As Integer = 0
    Private FillGridRun As Boolean = False
    Private SelDoLIst As String = ""
    Private SoDolistMain As String = ""
    Private SoDolistOther As String = ""
    Private NowMyDo As String = ""
    Private MyDelegate As ThreadStart
    Private MyThread As Thread
    Public Delegate Sub DelegateHandler(ByVal str As [String])
    Private Gid As Integer = 0
    Private nowprice As Integer = 0
    Private xuuprice As Integer = 0
    Private SelectDomain As String = ""
    Private Aid As Integer = 0
    Private NoRegDoBox1 As New NoRegDoBox

    ''' <summary>
    ''' Count of result rows added since the last search; GridViewCmd2 also uses it to find the
    ''' index of the row it just added.
    ''' </summary>
    Private DoNums As Integer = 0
    Private NowSel As SelectDomain
    Private GetTH As System.Threading.Thread
#End Region

#Region "下载事件"

    ''' <summary>
    ''' 捕获下载完成事件
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e">下载完成事件参数</param>
    Private Sub myWebclient_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles myWebclient.DownloadFileCompleted
        If e.Error Is Nothing And Not e.Cancelled Then

            ' The list is processed only when the download finished without error. On failure
            ' the loading bar shows why.
            RunallTH(Application.StartupPath & "\每日下载待删除域名\" & FileName)
        Else
            ShowInfo("下载失败，请稍后再试")
        End If
    End Sub

    ''' <summary>
    ''' 显示进度信息
    ''' </summary>
    ''' <param name="str"></param>
    ''' <remarks></remarks>
    Private Sub ShowInfo(ByVal str As String)
        Loading1._TimerRun = False
        Loading1._LoadInfo = str
    End Sub


    ''' <summary>
    ''' 下载进度变化时调用
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e">下载进度变化事件参数e</param>
    Private Sub myWebclient_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles myWebclient.DownloadProgressChanged
        Dim totalBytes As Double = 0
        totalBytes = e.TotalBytesToReceive
        m_lngDocSize = e.BytesReceived
        ' A response under 100,000 bytes is not taken as the real list, so its download is
        ' cancelled. A server that gives no size (-1) is not taken as small.
        If totalBytes >= 0 And totalBytes < 100000 Then
            ServerId += 1
            myWebclient.CancelAsync()
        End If
        Loading1._LoadInfo = "已完成" & e.ProgressPercentage & "%，数据正在下载中，请耐心等待……"


        ' Progress can reach 100% before DownloadFileCompleted fires, so this message covers the
        ' gap until RunallTH starts filtering.
        If (e.ProgressPercentage = 100) Then
            Loading1._LoadInfo = "已下载完成，正在进行数据整理，请稍后"
        End If

    End Sub
    ''' <summary>
    ''' Any read failure, such as a missing or locked file, yields an empty string, so RunallTH then
    ''' filters an empty list instead of throwing.
    ''' </summary>
    Private Function GetTxt(ByVal FilePath As String)
        Try
            Application.DoEvents()
            Return System.IO.File.ReadAllText(FilePath)
        Catch ex As Exception
            Return ""
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Sizes the body box from the form size and places the four setting panels 48 px below it at x
    ''' offsets 12, 172, 310 and 448. These offsets line up with the click bands in
    ''' TopBg1_MouseDown.
    ''' </summary>
    Private Sub ReadyDel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ThisSet As New FormSet
        ThisSet.myFormSet(Me)
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea

        With BodyBox
            .Top = 60
            .Height = Me.Height - 80 - 24
            .Left = 270
            .Width = Me.Width - 290
            .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            .BackColor = Color.Silver
        End With

        With DelDoSetting1
            .Top = BodyBox.Top + 48
            .Left = BodyBox.Left + 12
        End With
        With DelDoSetting2
            .Top = BodyBox.Top + 48
            .Left = BodyBox.Left + 172
        End With
        With DelDoSetting3
            .Top = BodyBox.Top + 48
            .Left = BodyBox.Left + 310
        End With
        With DelDoSetting4
            .Top = BodyBox.Top + 48
            .Left = BodyBox.Left + 448
        End With

        NoRegDoBox1.Visible = False

        ' NoRegDoBox1 is created in code rather than by the designer, so it is added to Controls
        ' and wired to its MouseDown handler here.
        Me.Controls.Add(NoRegDoBox1)
        AddHandler NoRegDoBox1.MouseDown, AddressOf NoRegDoBox1_MouseDown
        With NoRegDoBox1
            .BringToFront()
            ' Centres the box: with a form height of 600 and a box height of 200, Top becomes 200.
            .Top = (Me.Height - .Height) / 2
            .Left = (Me.Width - .Width) / 2
        End With


    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any runtime error in this handler is skipped silently rather than shown.
        On Error Resume Next
        If SoftBuy = False Then
            MsgBox("非VIP用户无法使用该功能，请尊重作者的劳动成果，请支持原创作者，请支持国产软件")
            Exit Sub
        End If

        If SetDoDat = 0 Then MsgBox("请选择域名删除日期") : Exit Sub
        If SetDoCom = 0 Then MsgBox("请选择删除域名后缀") : Exit Sub
        If SetDolen = 0 Then MsgBox("请选择删除域名长度") : Exit Sub
        If SetDoTyp = 0 Then MsgBox("请选择删除域名类型") : Exit Sub
        ' Clearing the grid together with DoNums keeps the row index in GridViewCmd2 in step with
        ' the rows actually present.
        Me.DataGridView2.Rows.Clear()
        DoNums = 0
        ' The date picker stores 1 to 12, and SumDay counts days back from today. So selection 1
        ' fetches yesterday's list, the day Label1 shows.
        NowBtnId = SetDoDat

        NowMyDo = ""
        Loading1.Visible = True

        GetDodate(0)
    End Sub
    Private Sub GetDodate(ByVal ServerId As Integer)
        FillGdRun = False
        Dim NowD As DateTime
        Dim DoFilePath As String = ""
        ' SumDay returns a yyyy-MM-dd string that is converted back to a date here. Selection 3
        ' gives the day three days before today, and FileName becomes that date text plus ".txt".
        NowD = SumDay(NowBtnId)

        FileName = Format(NowD, "yyyy-MM-dd")
        FileName = FileName & ".txt"

        Dim Dopath As String = System.Windows.Forms.Application.StartupPath & "\每日下载待删除域名\"
        If blnFileExist(Dopath & FileName) Then
            Dim fi As System.IO.FileInfo = New System.IO.FileInfo(Dopath & FileName)
            Dim N As Double = fi.Length
            ' A cached file over 1,000,000 bytes is taken as already complete and filtered
            ' straight away; a missing or smaller file is downloaded again.
            If N > 1000000 Then
                RunallTH(Dopath & FileName)
                Exit Sub
            End If
        End If
        Dim DownUrl As String

        ' The remote name uses M-dd-yyyy (month without a leading zero), while the local copy
        ' keeps the yyyy-MM-dd name.
        DownUrl = Format(NowD, "M-dd-yyyy")
        DoFilePath = "http://www.namejet.com/download/" & DownUrl & ".txt"

        Try
            My.Computer.FileSystem.DeleteDirectory((Dopath & FileName), FileIO.DeleteDirectoryOption.ThrowIfDirectoryNonEmpty)
        Catch ex As Exception
            Err.Clear()
        End Try
        ' Returns at once; the run continues in myWebclient_DownloadFileCompleted.
        myWebclient.DownloadFileAsync(New System.Uri(DoFilePath), Dopath & FileName)

    End Sub

    Private Sub RunallTH(ByVal path As String)
        '整理下载的列表：按类型、后缀、长度筛选后逐个查询
        Dim DoLen As Integer = SetDolen + 2
        If SetDolen = 11 Then DoLen = 100
        ' Carriage returns are dropped and line feeds become commas, so a CRLF file holding
        ' "a.com" and "b.net" becomes "a.com,b.net".
        Dim DoTxt As String = Replace(Replace(GetTxt(path), vbCr, ""), vbLf, ",")
        NowSel = New SelectDomain(DoTxt, SetDoTyp, GetDoCom(SetDoCom), DoLen)
        ' MyEvent is raised from GetTH, not from the UI thread, so its handler must not touch
        ' controls directly.
        AddHandler NowSel.MyEvent, AddressOf NowSel_MyEvent
        GetTH = New System.Threading.Thread(AddressOf NowSel.RunSel)
        GetTH.Start()
    End Sub

    ''' <summary>
    ''' Runs on the filtering thread. Each name other than "RunOver" gets its own SingleDomain
    ''' thread, so the number of threads grows with the number of matches. "RunOver" only updates
    ''' the loading text, through Invoke. Any exception is swallowed.
    ''' </summary>
    Private Sub NowSel_MyEvent(ByVal re As String)
        Try
            If re <> "RunOver" Then

                Dim newDoFr As New SingleDomain(re)
                Dim NowTh As New Threading.Thread(AddressOf newDoFr.TovDomain)
                AddHandler newDoFr.MyEvent, AddressOf sDomain_MyEvent
                NowTh.Start()
            Else
                Dim de As New DelegateHandler(AddressOf ShowRuninfo)
                Me.Invoke(de, "整理已经完成")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ShowRuninfo(ByVal re As Object)
        Loading1._LoadInfo = re
    End Sub
    ''' <summary>
    ''' Runs on a SingleDomain thread. Invoke blocks until GridViewCmd2 finishes on the UI thread,
    ''' so the DoNums increments and row additions happen one at a time.
    ''' </summary>
    Private Sub sDomain_MyEvent(ByVal re As String)
        Try

            If re <> "RunOver" Then
                Dim de As New DelegateHandler(AddressOf GridViewCmd2)
                Me.Invoke(de, re)

                Exit Sub
            End If
        Catch ex As Exception
            ex = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Expects "name|status|registered|paid|removal". Under On Error Resume Next, a record with
    ''' fewer fields still gets a row, with its later cells left unset instead of raising an error.
    ''' </summary>
    Private Sub GridViewCmd2(ByVal Dnall As String)
        On Error Resume Next
        DoNums += 1

        Me.DataGridView2.Rows.Add(1)

        Dim Dodatas As Array
        Dim NowRow As Double
        Dim DoNames As String
        Dim DoBool As String
        Dim Doregdat As String
        Dim Dopaydat As String
        Dim Doremove As String

        Dodatas = Split(Dnall, "|")
        ' The row just added is the last one, because Button1 cleared the grid and every added row
        ' increments DoNums exactly once.
        NowRow = DoNums - 1
        DoNames = Dodatas(0)
        DoBool = Dodatas(1)
        Doregdat = FormatDate(Dodatas(2))
        Dopaydat = FormatDate(Dodatas(3))
        Doremove = FormatDate(Dodatas(4))

        ' Column 0 shows a 1-based sequence number.
        Me.DataGridView2.Rows(NowRow).Cells(0).Value = NowRow + 1
        Me.DataGridView2.Rows(NowRow).Cells(1).Value = DoNames
        Me.DataGridView2.Rows(NowRow).Cells(2).Value = "查询结束"
        Me.DataGridView2.Rows(NowRow).Cells(3).Value = DoBool
        ' Names reported as 未被注册 are coloured blue and given the 快速注册 action; every other status
        ' gets 备忘收藏.
        If DoBool = "未被注册" Then
            Me.DataGridView2.Rows(NowRow).Cells(3).Style.ForeColor = Color.Blue
            Me.DataGridView2.Rows(NowRow).Cells(7).Value = "快速注册"
        Else
            Me.DataGridView2.Rows(NowRow).Cells(7).Value = "备忘收藏"
        End If

        Me.DataGridView2.Rows(NowRow).Cells(4).Value = Doregdat
        Me.DataGridView2.Rows(NowRow).Cells(5).Value = Dopaydat
        Me.DataGridView2.Rows(NowRow).Cells(6).Value = Doremove

    End Sub


    ''' <summary>
    ''' Opens NoRegDoBox1 for the row's domain in column 1 when the clicked cell holds the status
    ''' 未被注册 or the action 快速注册. Clicks on the header row (RowIndex -1) fail and are skipped by On
    ''' Error Resume Next.
    ''' </summary>
    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        On Error Resume Next
        Dim DoBool As String

        DoBool = Me.DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString

        If DoBool = "未被注册" Or DoBool = "快速注册" Then
            Dim SelRo As Double
            Dim ThisDomain As String
            SelRo = e.RowIndex
            ThisDomain = Me.DataGridView2.Rows(SelRo).Cells(1).Value.ToString
            NoRegDoBox1._ThisDomain = ThisDomain
            NoRegDoBox1._Vistable = True
        End If

    End Sub



    Private Sub TopBg1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TopBg1.MouseDown
        ' Only clicks between y 11 and 46 count. Each x band starts at the Left offset its panel
        ' was given in ReadyDel_Load and toggles that panel's visibility.
        If e.Y > 11 And e.Y < 46 Then
            If e.X > 10 And e.X < 152 Then
                If DelDoSetting1.Visible = True Then
                    DelDoSetting1.Visible = False
                Else
                    DelDoSetting1.Visible = True
                End If

            End If
            If e.X > 172 And e.X < 292 Then
                If DelDoSetting2.Visible = True Then
                    DelDoSetting2.Visible = False
                Else
                    DelDoSetting2.Visible = True
                End If
            End If
            If e.X > 310 And e.X < 428 Then
                If DelDoSetting3.Visible = True Then
                    DelDoSetting3.Visible = False
                Else
                    DelDoSetting3.Visible = True
                End If
            End If
            If e.X > 448 And e.X < 557 Then
                If DelDoSetting4.Visible = True Then
                    DelDoSetting4.Visible = False
                Else
                    DelDoSetting4.Visible = True
                End If
            End If

        End If
    End Sub

    Private Sub DelDoSetting1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelDoSetting1.Load

    End Sub

    ''' <summary>
    ''' VisibleChanged fires both when the panel opens and when it closes, so the value is read
    ''' again each time, and closing the panel after a choice commits it. Values 1 to 12 show the
    ''' target date on Label1.
    ''' </summary>
    Private Sub DelDoSetting1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DelDoSetting1.VisibleChanged
        Dim ThisV As String = ""
        Select Case DelDoSetting1._ThisSelValue
            Case 1 To 12
                ThisV = SumDay(DelDoSetting1._ThisSelValue)
            Case Else
                ThisV = "日期"
        End Select

        Me.Label1.Text = ThisV
        SetDoDat = DelDoSetting1._ThisSelValue
    End Sub

    Private Sub DelDoSetting2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DelDoSetting2.VisibleChanged
        Dim ThisV As String = ""
        Select Case DelDoSetting2._ThisSelValue
            Case 1
                ThisV = "三位"
            Case 2
                ThisV = "四位"
            Case 3
                ThisV = "五位"
            Case 4
                ThisV = "六位"
            Case 5
                ThisV = "七位"
            Case 6
                ThisV = "八位"
            Case 7
                ThisV = "九位"
            Case 8
                ThisV = "十位"
            Case 9
                ThisV = "十一位"
            Case 10
                ThisV = "十二位"
            Case 11
                ThisV = "更多位"
            Case Else
                ThisV = "长度"
        End Select

        ' SetDolen keeps the raw panel value; RunallTH converts it to a length.
        Me.Label2.Text = ThisV
        SetDolen = DelDoSetting2._ThisSelValue
    End Sub

    Private Sub DelDoSetting3_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DelDoSetting3.VisibleChanged
        Dim ThisV As String = ""
        Select Case DelDoSetting3._ThisSelValue
            Case 1
                ThisV = "COM"
            Case 2
                ThisV = "NET"
            Case 3
                ThisV = "INFO"
            Case 4
                ThisV = "BIZ"
            Case 5
                ThisV = "TV"
            Case 6
                ThisV = "CC"
            Case 7
                ThisV = "全部"
            Case Else
                ThisV = "后缀"
        End Select
        Me.Label3.Text = ThisV
        SetDoCom = DelDoSetting3._ThisSelValue
    End Sub
    ''' <summary>
    ''' Maps suffix choices 1 to 6 to lower-case extensions. 7 (全部) and any other value, including
    ''' 0, give "All", so the initial "com" is never returned.
    ''' </summary>
    Private Function GetDoCom(ByVal id As Integer) As String
        Dim ThisV As String = "com"
        Select Case id
            Case 1
                ThisV = "com"
            Case 2
                ThisV = "net"
            Case 3
                ThisV = "info"
            Case 4
                ThisV = "biz"
            Case 5
                ThisV = "tv"
            Case 6
                ThisV = "cc"
            Case Else
                ThisV = "All"
        End Select
        Return ThisV
    End Function
    Private Sub DelDoSetting4_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DelDoSetting4.VisibleChanged
        Dim ThisV As String = ""
        Select Case DelDoSetting4._ThisSelValue
            Case 1
                ThisV = "纯数字"
            Case 2
                ThisV = "纯字母"
            Case 3
                ThisV = "混合型"
            Case 4
                ThisV = "全部"
            Case Else
                ThisV = "类型"
        End Select
        Me.Label4.Text = ThisV
        SetDoTyp = DelDoSetting4._ThisSelValue
    End Sub

    ''' <summary>
    ''' A press in the 32×32 top-right corner hides the box; a press anywhere else starts a drag
    ''' through DoDragC.
    ''' </summary>
    Private Sub NoRegDoBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.X < NoRegDoBox1.Width - 32 Or e.Y > 32 Then
            DoDragC(NoRegDoBox1)
        Else
            NoRegDoBox1._Vistable = False
        End If
    End Sub

    ''' <summary>
    ''' Subtracts num days from the current time and returns the date part as yyyy-MM-dd text. num 0
    ''' gives today, and num 1 gives yesterday.
    ''' </summary>
    Private Function SumDay(ByVal num As Integer)
        Dim NowD As String
        Dim ReDate As DateTime
        Dim NewN As Integer = num * -1
        ReDate = DateAdd(DateInterval.Day, NewN, Now)
        NowD = Format(ReDate, "yyyy-MM-dd")
        Return NowD
    End Function
End Class
