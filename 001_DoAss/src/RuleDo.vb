' Runs a background lookup over a typed prefix combined with the selected suffixes, and shows each
' result as it arrives. NewDoTh.AllRun runs on its own thread and raises MyEvent once per result.
' MyRule_MyEvent marshals each result onto the UI thread, where GridViewCmd2 parses it into a
' Customer, appends it to ReList and grows DataGridView2.RowCount. The grid then asks for cell
' text through CellValueNeeded, which reads it back from ReList. Clicking a row whose status is
' the unregistered text opens NoRegDoBox1 for that domain.
Imports System.Threading

Public Class RuleDo
    Private InputStr As String
    Public Delegate Sub DelegateHandler(ByVal str As String)
    Dim nowprice As Integer = 0 '单个域名价格
    Dim xuuprice As Integer = 0 '单个域名续费价格
    Dim SelectDomain As String = ""
    Dim DoNums As Integer = 0
    Dim Dii As Integer = 0
    Dim Doi As Integer = 0
    Dim NowName As String = ""
    Dim onlyNo As Boolean = False
    Dim MyDelegate As ThreadStart
    Dim MyThread As Thread
    Dim myDo As NewDoTh
    ''' <summary>
    ''' Backing store for DataGridView2: entry i holds the values for grid row i.
    ''' </summary>
    Dim ReList As New ArrayList
    Dim BulidRun As Boolean = False
    Dim GridRunNum As Integer = 0
    Private RunDoList As String = ""
    Private rowScopeCommit As Boolean = True '标志位
    Private customerInEdit As Customer ' 这个用来缓存编辑中的数据
    ''' <summary>
    ''' While this stays -1, CellValueNeeded reads every row from ReList rather than from
    ''' customerInEdit.
    ''' </summary>
    Private rowInEdit As Int32 = -1 ' 这个用来标记正在编辑的行号
    Dim NoRegDoBox1 As New NoRegDoBox


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim myFormSet As New FormSet
        myFormSet.myFormSet(Me)
        With BodyBox
            .Top = 60
            .Height = Me.Height - 80 - 24
            .Left = 270
            .Width = Me.Width - 290
            ' With all four anchors set, the box keeps its margins and stretches as the form
            ' resizes.
            .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
        End With
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        With NoRegDoBox1
            .Visible = False
            Me.Controls.Add(NoRegDoBox1)
            ' The box's MyEvents strings are shown in a message box by NoRegDoBox1_MyEvents.
            AddHandler NoRegDoBox1.MyEvents, AddressOf NoRegDoBox1_MyEvents

            .BringToFront()
            ' The box is centred once, using the form's size at load time, and is not re-centred
            ' on resize.
            .Top = (Me.Height - .Height) / 2
            .Left = (Me.Width - .Width) / 2
        End With

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim Str0 As String = TextBox1.Text
        If Str0 = "" Then
            MsgBox("请输入或者选择域名前缀")
            Exit Sub
        End If

        ' With errors resumed, Abort on the first click, when MyThread is still Nothing, is
        ' skipped rather than thrown.
        On Error Resume Next
        MyThread.Abort()
        ' The button caption is the run state: the start caption begins a new run, the other
        ' caption stops the current one and exits after the abort above.
        If Button1.Text = "开始查询" Then
            Button1.Text = "停止查询"
            MsgBox("程序是多线程异步操作，所以，在程序开始查询后会自动调配资源，可能在开始查询时候会有延迟，请耐心等待")
        Else
            Button1.Text = "开始查询"
            MsgBox("程序是多线程异步操作，所以，在运行过程中停止程序可能要延迟一段时间，但不会影响的程序的执行，请安心")
            Exit Sub
        End If
        ' The previous run's lookups may still answer: those already under way land before the
        ' grid is cleared, and none after.
        If myDo IsNot Nothing Then RemoveHandler myDo.MyEvent, AddressOf MyRule_MyEvent
        Application.DoEvents()
        DoNums = 0
        ReList.Clear()
        DataGridView2.Rows.Clear()
        Dim AddDo As String = MoreDos1.MySelDoList
        Dim RunStr As String = Str0 & "|" & ThisReplaceStr(AddDo)
        NowName = NowToStr()

        DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        myDo = New NewDoTh(RunStr, "规则查询未注册域名")
        MyDelegate = New ThreadStart(AddressOf myDo.AllRun)
        MyThread = New Thread(MyDelegate)
        ' The handler is attached before Start, so no event from the new thread can arrive
        ' unhandled.
        AddHandler myDo.MyEvent, AddressOf MyRule_MyEvent  '处理完成的信号
        MyThread.Start()
    End Sub
    ''' <summary>
    ''' Called on the worker thread. Invoke blocks it until the UI thread has handled the result,
    ''' and exceptions from Invoke, such as after the form is disposed, are dropped.
    ''' </summary>
    Private Sub MyRule_MyEvent(ByVal re As String)
        Try
            If re <> "RunOver" Then
                Me.Invoke(New DelegateHandler(AddressOf GridViewCmd2), re)
            Else
                ' The run is over, so the next click starts a new one.
                Me.Invoke(New MethodInvoker(Sub() Button1.Text = "开始查询"))
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Expects pipe-separated fields: the domain first, then the status, then three dates that are
    ''' each passed through FormatDate.
    ''' </summary>
    Private Sub GridViewCmd2(ByVal Dnall As String)
        On Error Resume Next
        DoNums += 1
        Dim cList() As String = Split(Dnall, "|")
        ' Strips spaces, CR and LF from the domain, so "ab c.com" followed by a line break becomes
        ' "abc.com".
        Dim Str1 As String = Replace(Replace(Replace(cList(0), " ", ""), vbCr, ""), vbLf, "")
        Dim zt As String = cList(1)
        Dim zcD As String = cList(2)
        Dim xfD As String = cList(3)
        Dim ddD As String = cList(4)
        ReList.Add(New Customer(CStr(DoNums), Str1, "查询完成", zt, FormatDate(zcD), FormatDate(xfD), FormatDate(ddD), "", "", ""))
        ' Raising RowCount to DoNums adds one row, whose cells are then filled through
        ' CellValueNeeded.
        DataGridView2.RowCount = DoNums
    End Sub

    Private Sub DataGridView2_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        On Error Resume Next
        Dim Rowin As Integer = e.RowIndex
        ' Column 3 shows Name3, the status, and column 1 shows Name1, the domain, as mapped in
        ' CellValueNeeded.
        Dim Switchs As String = DataGridView2.Rows(Rowin).Cells(3).Value.ToString
        If Switchs = "未被注册" Then
            Dim Di As Double = e.RowIndex
            Dim ThsDomain As String = DataGridView2.Rows(Di).Cells(1).Value.ToString
            ' The domain is set before the box is made visible, so it opens showing this row's
            ' domain.
            NoRegDoBox1._ThisDomain = ThsDomain
            NoRegDoBox1._Vistable = True
        End If


    End Sub

    ''' <summary>
    ''' One handler serves ten labels and appends the clicked label's text to the prefix.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click, Label6.Click, Label5.Click, Label3.Click, Label2.Click, Label11.Click, Label10.Click, Label9.Click, Label8.Click, Label12.Click
        Dim Lab = DirectCast(sender, Label)
        TextBox1.Text = TextBox1.Text + Lab.Text
    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        TextBox1.Text = ""

    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    Private Sub dataGridView1_CellValueNeeded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles DataGridView2.CellValueNeeded
        Try
            Dim DoStr As String
            ' Every row is filled from ReList. Row and list indexes match because GridViewCmd2 adds
            ' exactly one Customer per row.
            If e.RowIndex < 0 Then
                Exit Sub ' 防止BeginEdit事件将e.RowIndex变为-1
            End If
            Dim customerTmp As Customer = Nothing
            If e.RowIndex = rowInEdit Then
                customerTmp = customerInEdit
            Else
                customerTmp = ReList(e.RowIndex)
            End If
            ' The column index is turned into a string to match the Case labels, and columns past
            ' 6 get no value.
            DoStr = DataGridView2.Columns(e.ColumnIndex).Index
            Select Case DoStr
                Case "0"
                    e.Value = customerTmp.Name0
                Case "1"
                    e.Value = customerTmp.Name1
                Case "2"
                    e.Value = customerTmp.Name2
                Case "3"
                    e.Value = customerTmp.Name3
                    If customerTmp.Name3 = "未被注册" Then
                        ' Only the matching status cell is coloured blue; other cells keep their
                        ' default colour.
                        DataGridView2.Rows(e.RowIndex).Cells(3).Style.ForeColor = Color.Blue
                    End If
                Case "4"
                    e.Value = customerTmp.Name4
                Case "5"
                    e.Value = customerTmp.Name5
                Case "6"
                    e.Value = customerTmp.Name6
            End Select
            ' Every row's height is set again to 33 on each value request.
            DataGridView2.Rows(e.RowIndex).Height = 33
        Catch ex As Exception

        End Try

    End Sub

    Private Sub NoRegDoBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub NoRegDoBox1_MyEvents(ByVal sender As Object, ByVal re As String)
        MsgBox(re)
    End Sub

    Private Sub RuleDo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

    End Sub
End Class
