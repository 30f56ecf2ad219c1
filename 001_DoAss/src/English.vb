''' <summary>
''' Builds domain-name queries from letter-length choices and shows their results in a grid, filling
''' it from a background worker. Clicking the length labels appends tokens such as "|E3" to
''' EnglishSelType, and PictureBox2 toggles the AB flag. Button2 expands those tokens through
''' ReplacePstr, joins them with TextBox1 and the selected suffixes, and starts NewDoTh.AllRun on
''' its own thread. Each result the worker raises is passed to the UI thread by MyRule_MyEvent and
''' written as a row by GridViewCmd2. Domains reported as unregistered are also collected in
''' NoDoList, which can open NoRegDoBox1 or be saved to a text file.
''' </summary>
Public Class English
    Private IsAB As Boolean = False  '是否是AB组合发查询
    Private NowDoid As Integer = 0
    Private DCount As Integer = 0
    Private InputStr As String     '定义传入字符串，导入传递的参数
    Private AllDoNums As Double = 1
    Private BulidRun As Boolean = False    'XRun 是否建立并运行线程
    Private nowprice As Integer = 0  '点击的格子索引
    Private xuuprice As Integer = 0 '记录的格子索引
    Private SelectDomain As String = ""  '记录当前域名
    ''' <summary>
    ''' Next grid row to fill; it is not reset between runs, so a second query continues below the
    ''' rows of the first.
    ''' </summary>
    Private Gid As Double = 0
    Private MyDelegate As Threading.ThreadStart
    Private MyThread As Threading.Thread
    Dim NoRegDoBox1 As New NoRegDoBox   '定义未注册域名对话框
    ''' <summary>
    ''' Holds the eleven length labels in creation order, so each label's position can be computed
    ''' from the one before it.
    ''' </summary>
    Private List As New ArrayList    '英文
    Delegate Sub DelegateHandler(ByVal str As String)
    Private Sub English_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FS1 As New FormSet
        FS1.myFormSet(Me)
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea

        With BodyBox
            .Top = 60
            ' Leaves 60 pixels at the top and 44 at the bottom, and the anchor keeps those margins
            ' when the form is resized.
            .Height = Me.Height - 80 - 24
            .Left = 270
            .Width = Me.Width - 290
            .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom
            .BackColor = Color.Silver
        End With
        AddEwordLen()
        '----------------下面是未注册域名对话框-------------------
        NoRegDoBox1.Visible = False
        Me.Controls.Add(NoRegDoBox1)
        AddHandler NoRegDoBox1.MouseDown, AddressOf NoRegDoBox1_MouseDown
        With NoRegDoBox1
            .BringToFront()
            ' Centres the dialog on the form, e.g. a 400-pixel form and a 200-pixel box give Top =
            ' 100.
            .Top = (Me.Height - .Height) / 2
            .Left = (Me.Width - .Width) / 2
        End With
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If IsAB = False Then
            IsAB = True
            PictureBox2.Image = My.Resources.temp13
        Else
            IsAB = False
            PictureBox2.Image = My.Resources.temp12
        End If
    End Sub


    Private Sub AddEwordLen()
        '--------可选个数0到9个-----
        Dim I As Integer
        ' Creates eleven labels: index 0 is the caption and indexes 1 to 10 are the length
        ' choices.
        For I = 0 To 10
            Dim label As New Label
            With label
                .AutoSize = True
                .BackColor = Color.Transparent
            End With
            Panel1.Controls.Add(label)
            List.Add(label)
            List(I).top = 10
            ' TabIndex stores the label's index, which the shared click handler reads back.
            label.TabIndex = I
            Select Case I
                Case 0
                    List(I).left = 0
                    List(I).text = "长度："
                Case 1
                    ' Places each label 10 pixels right of the previous one, using the width
                    ' AutoSize gave the previous label's text.
                    List(I).left = List(I - 1).left + List(I - 1).width + 10
                    List(I).text = "{一位}"
                Case 2
                    List(I).left = List(I - 1).left + List(I - 1).width + 10
                    List(I).text = "{二位}"
                Case 3
                    List(I).left = List(I - 1).left + List(I - 1).width + 10
                    List(I).text = "{三位}"
                Case 4
                    List(I).left = List(I - 1).left + List(I - 1).width + 10
                    List(I).text = "{四位}"
                Case 5
                    List(I).left = List(I - 1).left + List(I - 1).width + 10
                    List(I).text = "{五位}"
                Case 6
                    List(I).left = List(I - 1).left + List(I - 1).width + 10
                    List(I).text = "{六位}"
                Case 7
                    List(I).left = List(I - 1).left + List(I - 1).width + 10
                    List(I).text = "{七位}"
                Case 8
                    List(I).left = List(I - 1).left + List(I - 1).width + 10
                    List(I).text = "{八位}"
                Case 9
                    List(I).left = List(I - 1).left + List(I - 1).width + 10
                    List(I).text = "{九位}"
                Case 10
                    List(I).left = List(I - 1).left + List(I - 1).width + 10
                    List(I).text = "{十位}"
            End Select
            AddHandler label.Click, AddressOf LblControlArrayClick
        Next
        '----------------------------
    End Sub
    Private Sub LblControlArrayClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Integer
        i = DirectCast(sender, Label).TabIndex
        ' Index 10 is mapped to 0, so the caption and the ten-letter label both add nothing; e.g.
        ' clicking 三位 then 五位 gives "|E3|E5".
        If i = 10 Then i = 0
        If i > 0 Then EnglishSelType.Text = EnglishSelType.Text & "|E" & i
    End Sub
    '--------------字母位数控件加入完成-----------------

    '-------------英文查询开始---------------
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If SoftBuy = False Then
            MsgBox("抱歉，该功能暂未对普通用户开放")
            Exit Sub
        End If
        Dim GetEWordType As String = EnglishSelType.Text    '获得英文类型：E1|E2等
        Dim Tlds As String = ""      'tlds域名后缀
        Dim DoingStr As String = ""  '正在做的字符串
        If GetEWordType = "" Then
            MsgBox("请选择拼音类型（可多选）")
            Exit Sub
        End If
        ' The text always starts with "|", so element 0 is empty; "|E3" gives an upper bound of 1,
        ' which means exactly one choice was made.
        Dim ESel As Object = Strings.Split(GetEWordType, "|")   '英文质数
        If IsAB = True Then   '如果是AB模式，则只对第一组处理
            Dim Esplit As Object
            If UBound(ESel) = 1 Then   '仅允许第一组 
                Dim EName As Object
                EName = ESel(1)       '第一组E1|
                EName = ReplacePstr(EName)
                Esplit = Split(EName, ",")
                Dim k As Integer
                For k = 0 To UBound(Esplit) Step 1
                    ' Doubles each expanded item, e.g. "ab,cd" becomes "abab,cdcd,".
                    DoingStr = DoingStr & Esplit(k) & Esplit(k) & ","
                Next
            Else
                MsgBox("AA模式只针对单个单词查询方式，其他方式默认采用AB模式")
                ' With more than one choice, AB mode falls back to expanding the whole selection
                ' as it stands.
                DoingStr = ReplacePstr(GetEWordType)
            End If
        Else   '逐个查询
            DoingStr = ReplacePstr(GetEWordType)
        End If
        Tlds = MoreDos1.MySelDoList    '得到域名后缀
        Tlds = Replace(Tlds, "|", ",")
        ' A second expansion pass, so the text is expanded on every branch before it is sent.
        DoingStr = ReplacePstr(DoingStr)
        ' Layout passed to NewDoTh: TextBox1 text, then ",,||", the expanded names, "|", and the
        ' suffixes joined by commas.
        InputStr = TextBox1.Text & ",,||" & DoingStr & "|" & Tlds
        Dim MyEnglish As New NewDoTh(InputStr, "英语域名查询结果")
        MyDelegate = New Threading.ThreadStart(AddressOf MyEnglish.AllRun)
        MyThread = New Threading.Thread(MyDelegate)
        ' The handler is attached before Start so the worker's first result is not missed.
        AddHandler MyEnglish.MyEvent, AddressOf Me.MyRule_MyEvent
        MyThread.Start()
    End Sub
    Private Sub MyRule_MyEvent(ByVal re As String)
        Try
            ' "RunOver" marks the end of a run and changes nothing in the grid.
            If re = "RunOver" Then
            Else
                Dim ChangeGrid As New DelegateHandler(AddressOf GridViewCmd2)  '加入数据
                ' MyEvent is raised on the worker thread, so Invoke moves the grid update onto the
                ' UI thread; any exception from it is caught and discarded.
                Me.Invoke(ChangeGrid, New Object() {re})
            End If
        Catch outerEx As Exception
            outerEx = Nothing
        End Try
    End Sub
    '--------将页面中{}类型转换为空的都换成a-z域名串-----
    Public Function ReplacePstr(ByVal Px)
        Dim getstr
        getstr = Px
        ' Replaces the tokens one at a time in order E1 to E9 and returns the expanded text; a
        ' string without tokens comes back unchanged.
        getstr = Replace(getstr, "E1", E1)
        getstr = Replace(getstr, "E2", E2)
        getstr = Replace(getstr, "E3", E3)
        getstr = Replace(getstr, "E4", E4)
        getstr = Replace(getstr, "E5", E5)
        getstr = Replace(getstr, "E6", E6)
        getstr = Replace(getstr, "E7", E7)
        getstr = Replace(getstr, "E8", E8)
        getstr = Replace(getstr, "E9", E9)
        ReplacePstr = getstr
    End Function
    '----------更改GridViewer的值-----------
    '状态、域名、id
    Private Sub GridViewCmd1(ByVal Para As String)
        Dim Gid As Double
        Gid = Para
        DataGridView2.Rows(Gid).Cells(2).Value = "正在查询"
    End Sub
    '状态、域名、id
    Private Sub GridViewCmd2(ByVal Dnall As String)
        On Error Resume Next
        ' Expects "domain|result|registered|renewed|expires"; with On Error Resume Next, a missing
        ' field makes only the failing statement be skipped.
        Dim Xn = Split(Dnall, "|")
        Dim Do1 As String = Trim(Xn(0))
        Dim theResult As String = Xn(1)  '查询结果   
        Dim RegTime As String = Xn(2)       '注册时间
        Dim RenewTime As String = Xn(3)     '续费时间
        Dim EndTime As String = Xn(4)       '到期时间
        ' Adds a row only once Gid reaches the end of the grid, so results fill rows in arrival
        ' order.
        If Gid >= DataGridView2.Rows.Count Then
            DataGridView2.Rows.Add()
        End If
        DataGridView2.Rows(Gid).Cells(0).Value = Gid + 1   '序号
        DataGridView2.Rows(Gid).Cells(1).Value = Do1   '域名
        DataGridView2.Rows(Gid).Cells(2).Value = "查询结束"
        DataGridView2.Rows(Gid).Cells(3).Value = theResult
        ' Only an exact "未被注册" result is coloured blue and added to NoDoList.
        If theResult = "未被注册" Then
            DataGridView2.Rows(Gid).Cells(3).Style.ForeColor = Color.Blue
            NoDoList.Items.Add(Do1)   '加入未注册域名列表
        End If
        DataGridView2.Rows(Gid).Cells(4).Value = RegTime
        DataGridView2.Rows(Gid).Cells(5).Value = RenewTime
        DataGridView2.Rows(Gid).Cells(6).Value = EndTime   ''到期时间
        Gid = Gid + 1

    End Sub

    Private Sub NoRegDoBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A press in the 32×32 square at the top-right corner hides the dialog; a press anywhere
        ' else drags it.
        If e.X < NoRegDoBox1.Width - 32 Or e.Y > 32 Then
            DoDragC(NoRegDoBox1)
        Else
            NoRegDoBox1._Vistable = False
        End If
    End Sub
    '---------------
    Private Sub DataGridView2_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        On Error Resume Next
        '获得第一列文本，弹出对话框，用户写入内容
        Dim SelCell As String = DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
        If SelCell = "未被注册" Then
            Dim ThisDo As String         '全域名
            Dim RowIndex As Double = e.RowIndex   '行号
            ThisDo = DataGridView2.Rows(RowIndex).Cells(1).Value.ToString
            NoRegDoBox1._ThisDomain = ThisDo
            NoRegDoBox1._Vistable = True
        End If
    End Sub

    Private Sub DataGridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.Click
        Dim X1 As Double = DataGridView2.CurrentRow.Index
    End Sub

    Private Sub NoDoList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoDoList.SelectedIndexChanged
        ' Clearing the list raises this event with no selection, which this check ignores.
        If NoDoList.SelectedItem Is Nothing Then Exit Sub
        SelectDomain = NoDoList.SelectedItem.ToString
        NoRegDoBox1._ThisDomain = SelectDomain
        NoRegDoBox1._Vistable = True
    End Sub

    Private Sub ClearNodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearNodo.Click
        NoDoList.Items.Clear()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        On Error Resume Next
        '保存数据

        Dim AllContent As String = ""
        Dim i As Integer
        For i = 0 To NoDoList.Items.Count
            ' Lets the form repaint while the list is being joined.
            Application.DoEvents()
            ' Joins the items with CRLF and puts no separator before the first one.
            If AllContent = "" Then
                AllContent = NoDoList.Items(i).ToString
            Else
                AllContent = AllContent & vbCrLf & NoDoList.Items(i).ToString
            End If
        Next
        ' The file name comes from TIMEFILE() inside a results folder under the program directory.
        Dim TxtName As String = Application.StartupPath & "\英语域名查询结果\" & TIMEFILE()
        Dim saved As String = RemDolist(TxtName, AllContent)
        ' writetext's result must be exactly "OK" to count as saved.
        If saved = "OK" Then MsgBox("文件保存成功，路径为：" & TxtName) Else MsgBox("文件保存失败，路径为：" & TxtName)
    End Sub
    Private Function RemDolist(ByVal TxtPath As String, ByVal TxtValue As String) As String
        '保存文件
        If blnFileExist(TxtPath) = False Then
            Dim sw As New IO.StreamWriter(TxtPath)
            sw.WriteLine("")
            sw.Close()
        End If
        Dim rTR As String
        rTR = writetext(TxtPath, 2, TxtValue)
        Return rTR
    End Function
    Private Function blnDirExist(ByVal strPath As String) As Boolean
        '检测文件夹是否存在
        Dim strArr() As String = strPath.Split("\")
        strPath = String.Empty

        Dim theValue As Integer

        For theValue = 0 To strArr.Length - 2
            strPath &= strArr(theValue) & "\"
        Next
        blnDirExist = IO.Directory.Exists(strPath)
    End Function
    Private Function blnFileExist(ByVal strFile As String) As Boolean
        blnFileExist = IO.File.Exists(strFile)
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        EnglishSelType.Text = ""
        ' Resets the choices and restores the default text that starts every query string.
        TextBox1.Text = "i,u,cn"
    End Sub
End Class
