Imports System.Threading
Public Class SingleDo
    Sub New()

        NoRegDoBox1 = New NoRegDoBox

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Delegate Sub DelegateHandler(ByVal str As String)
    Private myDoCmd As domain
    Private ThBulid As Thread
    Private NowDoid As Integer = 0
    Private DCount As Integer = 0
    Private DoList As String = ""
    Private InputStr As String = ""
    Private SingleRun As Boolean = False
    Private DoNums As Integer = 0
    Private nowprice As Integer = 0
    Private xuuprice As Integer = 0
    Private SelectDomain As String = ""
    Private MyDelegate As ThreadStart '当前窗体的线程委托
    Private MyThread As System.Threading.Thread '当前窗体的线程
    Private DoTh As NewDoTh
    Private NoRegDoBox1 As NoRegDoBox

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea

        Dim xForm As New FormSet
        xForm.myFormSet(Me)

        With Me.BodyBox
            .Top = 60
            .Height = (Me.Height - 80 - 24)
            .Left = 270
            .Width = Me.Width - 290
            .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        End With

        '窗体居中
        NoRegDoBox1.Visible = False
        Me.Controls.Add(NoRegDoBox1)
        AddHandler NoRegDoBox1.MouseDown, AddressOf NoRegDoBox1_MouseDown
        With NoRegDoBox1
            .BringToFront()
            .Top = (Me.Height - .Height) / 2
            .Left = (Me.Width - .Width) / 2
        End With


    End Sub
    '查询按钮事件
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        '开始查询按钮
        On Error Resume Next
        ' On the first search MyThread is still Nothing, and On Error Resume Next skips the
        ' resulting error, so a new search always continues past this point.
        MyThread.Abort()
        ' The previous run's lookups may still answer: those already under way land before the
        ' grid is cleared, and none after.
        If DoTh IsNot Nothing Then RemoveHandler DoTh.MyEvent, AddressOf MyRule_MyEvent
        ' Pending work on the UI thread runs here, before the row counter and the grid are reset
        ' below.
        Application.DoEvents()
        ' DoNums is both the row number shown and the index used to fill the row, so it has to
        ' restart at zero together with the grid.
        DoNums = 0
        DataGridView2.Rows.Clear()
        InputStr = TextBox1.Text

        Dim abDo As String
        abDo = Me.TextBox1.Text
        abDo = Trim(abDo)
        abDo = Replace(abDo, " ", "")
        ' Input that holds only spaces counts as empty, so no worker thread starts.
        If Len(abDo) <= 0 Then
            MsgBox("请输入你要查询的域名")
            Exit Sub
        End If
        ' The untrimmed box text is used, not abDo. If AllWhois returned "com,net", the worker
        ' would get "name|.com,.net".
        InputStr &= "|." & Replace(AllWhois(), ",", ",.")
        '''''子线程代码---------
        DoTh = New NewDoTh(InputStr, "单条域名查询结果")

        MyDelegate = AddressOf DoTh.AllRun '声明线程委托对象,用来(实例化)后面绑定
        MyThread = New Thread(MyDelegate)  '实例化线程对象,并且捆绑一个方法到该线程
        ' The handler is attached before Start, so no early result from the new worker is missed.
        AddHandler DoTh.MyEvent, AddressOf MyRule_MyEvent
        MyThread.Start()


        '''''子线程代码---------
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. Each result except the "RunOver" marker is handed to GridViewCmd2
    ''' through Invoke on the form's thread. Exceptions, for example from an Invoke after the form
    ''' has closed, are swallowed.
    ''' </summary>
    Private Sub MyRule_MyEvent(ByVal re As String)
        Try
            If re <> "RunOver" Then
                Dim NowDelegate As DelegateHandler = AddressOf GridViewCmd2
                Me.Invoke(NowDelegate, New Object() {re})
            End If

        Catch ex As Exception
            ex = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Expects a "|"-separated line: domain, result, then three date fields, which are formatted
    ''' into cells 4 to 6. If a field is missing, On Error Resume Next skips that step, but the row
    ''' is still added and numbered.
    ''' </summary>
    Private Sub GridViewCmd2(ByVal Dnall As String)
        On Error Resume Next
        Dim Doname As String
        Dim GetResult As String
        Dim RunDate As String
        Dim regTime As String
        Dim xfTime As String
        DoNums = DoNums + 1
        ' Rows are only ever added here, one per result, so row DoNums - 1 is always the row just
        ' added.
        DataGridView2.Rows.Add(1)
        Dim DNArr = Split(Dnall, "|")
        Doname = DNArr(0)
        GetResult = DNArr(1)
        RunDate = FormatDate(DNArr(2))
        regTime = FormatDate(DNArr(3))
        xfTime = FormatDate(DNArr(4))
        Me.DataGridView2.Rows(DoNums - 1).Cells(0).Value = DoNums '序号
        Me.DataGridView2.Rows(DoNums - 1).Cells(1).Value = Doname '域名列表
        Me.DataGridView2.Rows(DoNums - 1).Cells(2).Value = "查询结束" '查询状态
        Me.DataGridView2.Rows(DoNums - 1).Cells(3).Value = GetResult '查询结果
        ' Only an unregistered result is coloured blue and offered the quick-register action.
        ' Every other result gets the bookmark action.
        If GetResult = "未被注册" Then
            Me.DataGridView2.Rows(DoNums - 1).Cells(3).Style.ForeColor = System.Drawing.Color.Blue
            Me.DataGridView2.Rows(DoNums - 1).Cells(7).Value = "快速注册" '域名操作
        Else
            Me.DataGridView2.Rows(DoNums - 1).Cells(7).Value = "备忘收藏" '域名操作
        End If
        Me.DataGridView2.Rows(DoNums - 1).Cells(4).Value = RunDate '注册时间
        Me.DataGridView2.Rows(DoNums - 1).Cells(5).Value = regTime '续费时间
        Me.DataGridView2.Rows(DoNums - 1).Cells(6).Value = xfTime '到期时间


    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        On Error Resume Next
        Dim Dnstr As String
        Dim RowDomain As String
        Dim xRowred As Integer = e.RowIndex
        RowDomain = DataGridView2.Rows(xRowred).Cells(1).Value.ToString '当前被选中行的域名，选择单元格的行号对应域名的列表
        Dnstr = DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
        ' Opens the registration box only when the clicked cell is the unregistered result or its
        ' quick-register action. The domain always comes from column 1 of the same row. A header
        ' click has RowIndex -1, and the failing row lookup is skipped by On Error Resume Next.
        If Dnstr = "未被注册" Or Dnstr = "快速注册" Then
            Dim newDo2 As String = ""
            Dim newDo As Double 'DataGridView2单元格的行号
            newDo = e.RowIndex
            newDo2 = DataGridView2.Rows(newDo).Cells(1).Value.ToString
            NoRegDoBox1._ThisDomain = newDo2
            NoRegDoBox1._Vistable = True

        End If

    End Sub

    Private Sub NoRegDoBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Pressing inside the 32 by 32 square at the box's top-right corner hides the box. A press
        ' anywhere else starts a drag.
        If (e.X < NoRegDoBox1.Width - 32) Or e.Y > 32 Then
            DoDragC(NoRegDoBox1)
        Else
            NoRegDoBox1._Vistable = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking the tray icon shows the form again.
    ''' </summary>
    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        Me.Show()
    End Sub
End Class
