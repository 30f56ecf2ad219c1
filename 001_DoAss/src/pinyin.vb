' Builds domain-name candidates from pinyin selections and repetition patterns, looks them up on a
' background thread, and lists the results. Three otherSet pickers report choices through their
' _SelStr property. Timer1_Tick polls them into PinSelSel1 and Pin3SelStr and shows the combined
' pattern. Button2 expands those into a comma and pipe list, which a NewDoTh worker consumes. Each
' result the worker raises is marshalled onto the UI thread and written to DataGridView2. Names
' whose state is 未被注册 are also collected in NoDoList, which Button3 can save to a file.
Imports System.Threading

Public Class pinyin
    Dim PinYin1 As New otherSet
    Dim PinYin2 As New otherSet
    Dim PinYin3 As New otherSet
    Dim Pin2SelStr As String
    Dim Pin3SelStr As String
    ''' <summary>
    ''' Text last shown in PinYinSelType, kept so the label is only rewritten when the pattern
    ''' changes.
    ''' </summary>
    Dim PinSelSel As String
    ''' <summary>
    ''' Grows by one "|"-prefixed entry per pick from PinYin2, so its first Split element is always
    ''' empty. For example, one pick "X" gives "|X".
    ''' </summary>
    Dim PinSelSel1 As String
    Dim PinSelSel2 As String
    Dim IsABAB As Boolean

    Dim MyDelegate As ThreadStart
    Dim MyThread As Thread
    Dim MyPinyin As NewDoTh

    ''' <summary>
    ''' Next grid row to fill. It is reset to 0 before each run and advanced once per result row.
    ''' </summary>
    Dim Gid As Double = 0
    Dim myDoCmd As domain
    Dim MyTh(10) As Thread
    Dim BuTh As Thread
    Dim NowDoid As Integer = 0
    Dim DCount As Integer = 0
    Dim InputStr As String
    Dim AllDoNums As Double = 1
    Dim BulidRun As Boolean = False
    Dim nowprice As Integer = 0
    Dim xuuprice As Integer = 0
    Dim SelectDomain As String = ""
    Dim NoRegDoBox1 As New NoRegDoBox

    ''' <summary>
    ''' Sizes the body panel to the form and places the three pickers 158 px apart with _SelType 0,
    ''' 1 and 2. It then fills them and centres the hidden detail box.
    ''' </summary>
    Private Sub pinyin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FormSet1 As New FormSet
        FormSet1.myFormSet(Me)
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        With Me.BodyBox
            .Top = 60
            .Height = Me.Height - 80 - 24
            .Left = 270
            .Width = Me.Width - 290
            .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            .BackColor = Color.Silver
        End With

        With Me.BodyBox
            .Controls.Add(PinYin1)
            With PinYin1
                .Top = 60
                .Left = 12
                ._SelType = 0
                .BringToFront()
            End With
            .Controls.Add(PinYin2)
            With PinYin2
                .Top = 60
                .Left = 170
                ._SelType = 1
                .BringToFront()
            End With
            .Controls.Add(PinYin3)
            With PinYin3
                .Top = 60
                .Left = 328
                ._SelType = 2
                .BringToFront()
            End With
        End With

        SetPinYin()

        With NoRegDoBox1
            .Visible = False
            Me.Controls.Add(NoRegDoBox1)
            AddHandler NoRegDoBox1.MouseDown, AddressOf NoRegDoBox1_MouseDown
            .BringToFront()
            .Top = (Me.Height - .Height) / 2
            .Left = (Me.Width - .Width) / 2
        End With

    End Sub

    Private Sub OtherSet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OtherSet1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Takes each non-empty _SelStr and clears it, so a pick is counted once per tick. If the
    ''' pattern is still empty it defaults to AB. For example, picking "X" gives the label
    ''' "{|X}*{AB}".
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Pin2str As String = PinYin2._SelStr
        Dim Pin3str As String = PinYin3._SelStr
        If Pin2str <> "" Then
            Pin2SelStr = Pin2str
            PinSelSel1 = PinSelSel1 & "|" & Pin2SelStr
            PinYin2._SelStr = ""
        End If
        If Pin3str <> "" Then
            Pin3SelStr = Pin3str
            PinYin3._SelStr = ""
        End If
        If Pin3SelStr = "" Then Pin3SelStr = "AB"
        PinSelSel2 = "{" & PinSelSel1 & "}*{" & Pin3SelStr & "}"
        If PinSelSel2 <> PinSelSel Then
            PinSelSel = PinSelSel2
            PinYinSelType.Text = PinSelSel
        End If

    End Sub

    ''' <summary>
    ''' Restores the default suffix list and AB pattern. Because PinSelSel1 is emptied, Button2 will
    ''' ask for a pinyin type until a new pick arrives.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBox1.Text = "i,u,cn"
        PinYin2._SelStr = ""
        PinYin3._SelStr = "AB"
        PinSelSel1 = ""
        PinSelSel2 = "{}*{AB}"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Non-purchased installs stop here before any lookup starts.
        If SoftBuy = False Then
            MsgBox("抱歉，该功能暂未对普通用户开放")
            Exit Sub
        End If

        Dim DoinGroup As Object
        Dim PinGroup As Object
        Dim Useless As String

        Dim Doins As String
        Dim Sel1 As Object
        Dim Pin1 As Object
        Dim Pin2 As Object
        Dim i As Integer
        Dim Ii As Integer
        Doins = ""
        If PinSelSel1 = "" Then MsgBox("请选择拼音类型（可多选）") : Exit Sub
        IsABAB = False
        ' Each pattern doubles the chosen part by concatenating every comma item with itself. For
        ' example, "ab,cd" becomes "abab,cdcd,". A pipe joins the two pinyin groups. Patterns that
        ' need two picks check for UBound 2 because of the leading empty element. Any other count
        ' falls back to the plain AB expansion.
        Select Case Pin3SelStr
            Case "AA"
                ' AA needs exactly one pick: "|X" splits into two elements, so UBound is 1.
                If UBound(Split(PinSelSel1, "|")) = 1 Then
                    PinGroup = Split(PinSelSel1, "|")(1)
                    Sel1 = ReplacePstr(PinGroup)
                    DoinGroup = Split(Sel1, ",")
                    For Ii = 0 To UBound(DoinGroup)
                        Doins = Doins & DoinGroup(Ii) & DoinGroup(Ii) & ","
                    Next Ii
                Else
                    MsgBox("AA模式只针对单拼音查询方式，其他方式默认采用AB模式")
                    Doins = ReplacePstr(PinSelSel1)
                End If

            Case "AAB"
                PinGroup = Split(PinSelSel1, "|")
                Select Case UBound(PinGroup)
                    Case 2
                        Pin1 = PinGroup(1)
                        Pin2 = PinGroup(2)
                        Sel1 = ReplacePstr(Pin1)
                        DoinGroup = Split(Sel1, ",")
                        For i = 0 To UBound(DoinGroup)
                            Doins = Doins & DoinGroup(i) & DoinGroup(i) & ","
                        Next i
                        Doins = Doins & "|" & ReplacePstr(Pin2)
                    Case Else
                        MsgBox("AAB模式只针对双拼音查询方式，其他方式默认采用AB模式")
                        Doins = ReplacePstr(PinSelSel1)
                End Select
            Case "ABB"
                PinGroup = Split(PinSelSel1, "|")
                Select Case UBound(PinGroup)
                    Case 2
                        Pin1 = PinGroup(1)
                        Pin2 = PinGroup(2)
                        Sel1 = ReplacePstr(Pin2)
                        DoinGroup = Split(Sel1, ",")
                        For i = 0 To UBound(DoinGroup)
                            Doins = Doins & DoinGroup(i) & DoinGroup(i) & ","
                        Next i
                        ' Only the second group is expanded and doubled here; the first is
                        ' prefixed as picked.
                        Doins = Pin1 & "|" & Doins
                    Case Else
                        MsgBox("AAB模式只针对双拼音查询方式，其他方式默认采用AB模式")
                        Doins = ReplacePstr(PinSelSel1)
                End Select
            Case "AABB"
                PinGroup = Split(PinSelSel1, "|")
                Select Case UBound(PinGroup)
                    Case 2
                        Pin1 = PinGroup(1)
                        Pin2 = PinGroup(2)
                        Sel1 = ReplacePstr(Pin1)
                        DoinGroup = Split(Sel1, ",")
                        For i = 0 To UBound(DoinGroup)
                            Doins = Doins & DoinGroup(i) & DoinGroup(i) & ","
                        Next i
                        Doins = Doins & "|"
                        Sel1 = ReplacePstr(Pin2)
                        DoinGroup = Split(Sel1, ",")
                        For i = 0 To UBound(DoinGroup)
                            Doins = Doins & DoinGroup(i) & DoinGroup(i) & ","
                        Next i
                    Case Else
                        MsgBox("AABB模式只针对双拼音查询方式，其他方式默认采用AB模式")
                        Doins = ReplacePstr(PinSelSel1)
                End Select
            Case "ABAB"
                PinGroup = Split(PinSelSel1, "|")
                Select Case UBound(PinGroup)
                    Case 2
                        ' ABAB exits before the grid is cleared or a worker started, so the
                        ' previous results stay.
                        IsABAB = True
                        MsgBox("该功能正在开发中") : Exit Sub
                    Case Else
                        MsgBox("ABAB模式只针对双拼音查询方式，其他方式默认采用AB模式")
                        Doins = ReplacePstr(PinSelSel1)
                End Select
            Case Else
                Doins = ReplacePstr(PinSelSel1)
        End Select
        ' The previous run's lookups may still answer: those already under way land before the
        ' grid is cleared, and none after.
        If MyPinyin IsNot Nothing Then RemoveHandler MyPinyin.MyEvent, AddressOf MyRule_MyEvent
        Application.DoEvents()
        ' The row cursor and grid are reset together so the new run fills rows from 0.
        Gid = 0
        DataGridView2.Rows.Clear()

        Useless = Me.MoreDos1.MySelDoList
        ' The extra names from MoreDos1 are turned from pipe-separated into comma-separated form
        ' so they join the last segment.
        Useless = Replace(Useless, "|", ",")
        Doins = ReplacePstr(Doins)
        ' Puts the TextBox1 suffix list in front and joins the parts. The loops then collapse
        ' repeated separators until none remain. For example, "i,u,cn,,||aa,bb,|x" becomes
        ' "i,u,cn,|aa,bb,|x".
        Doins = TextBox1.Text & ",,||" & Doins & "|" & Useless
        Do While InStr(Doins, "||") <> 0
            Doins = Replace(Doins, "||", "|")
        Loop
        Do While InStr(Doins, ",,") <> 0
            Doins = Replace(Doins, ",,", ",")
        Loop

        InputStr = Doins
        ' The handler is attached before Start so the worker cannot raise a result before anyone
        ' listens.
        MyPinyin = New NewDoTh(InputStr, "拼音域名查询结果")
        MyDelegate = New ThreadStart(AddressOf MyPinyin.AllRun)
        MyThread = New Thread(MyDelegate)
        AddHandler MyPinyin.MyEvent, AddressOf MyRule_MyEvent
        MyThread.Start()


    End Sub
    ''' <summary>
    ''' Runs on the worker thread. Me.Invoke moves each row onto the UI thread. The "RunOver" marker
    ''' adds no row, and exceptions from Invoke are discarded.
    ''' </summary>
    Private Sub MyRule_MyEvent(ByVal re As String)
        Try
            If re <> "RunOver" Then
                Dim myDe As DelegateHandler = New DelegateHandler(AddressOf GridViewCmd2)
                Me.Invoke(myDe, re)
            End If
        Catch ex As Exception
            ex = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Substitutes the P0 to P5 tokens with the values of the like-named members, in that order.
    ''' Text without these tokens is returned unchanged.
    ''' </summary>
    Function ReplacePstr(ByVal Px)
        Dim PxReal
        PxReal = Px
        PxReal = Replace(PxReal, "P0", P0)
        PxReal = Replace(PxReal, "P1", P1)
        PxReal = Replace(PxReal, "P2", P2)
        PxReal = Replace(PxReal, "P3", P3)
        PxReal = Replace(PxReal, "P4", P4)
        PxReal = Replace(PxReal, "P5", P5)
        ReplacePstr = PxReal
    End Function


    Delegate Sub DelegateHandler(ByVal str As String)
    ''' <summary>
    ''' Expects a pipe-separated record with name, state and three dates. Under On Error Resume
    ''' Next, a missing field makes only that statement be skipped, and the row is still written.
    ''' </summary>
    Private Sub GridViewCmd2(ByVal Dnall As String)
        On Error Resume Next

        Dim DoArray() As String = Split(Dnall, "|")
        Dim DoName As String = Trim(DoArray(0))
        Dim DoRegState As String = DoArray(1)
        Dim DoRegTime As String = DoArray(2)
        Dim DoRegEndTime As String = DoArray(3)
        Dim DoRegDeadTime As String = DoArray(4)

        ' A row is added only when the cursor has reached the end, so each result takes exactly
        ' one new row after the grid is cleared.
        If Gid >= DataGridView2.Rows.Count Then
            DataGridView2.Rows.Add()
        End If
        With DataGridView2.Rows(Gid)
            .Cells(0).Value = Gid + 1
            .Cells(1).Value = DoName
            .Cells(2).Value = "查询结束"
            .Cells(3).Value = DoRegState
            ' Names in the not-registered state are coloured blue and also queued in NoDoList for
            ' saving.
            If DoRegState = "未被注册" Then
                .Cells(3).Style.ForeColor = Color.Blue
                Me.NoDoList.Items.Add(DoName)
            End If
            .Cells(4).Value = DoRegTime
            .Cells(5).Value = DoRegEndTime
            .Cells(6).Value = DoRegDeadTime
        End With
        Gid += 1
    End Sub


    ''' <summary>
    ''' A press in the box's top-right 32×32 corner hides it, and a press anywhere else drags it.
    ''' For example, with width 300, a press at X=280, Y=10 fails both tests and hides the box.
    ''' </summary>
    Private Sub NoRegDoBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.X < NoRegDoBox1.Width - 32 Or e.Y > 32 Then
            DoDragC(NoRegDoBox1)
        Else
            NoRegDoBox1._Vistable = False
        End If
    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        On Error Resume Next
        Dim SelStr As String = Me.DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
        ' Only clicks on a state cell reading 未被注册 open the detail box for that row's name, taken
        ' from column 1.
        If SelStr = "未被注册" Then
            Dim RowI, Dstr
            RowI = e.RowIndex
            Dstr = Me.DataGridView2.Rows(RowI).Cells(1).Value.ToString
            NoRegDoBox1._ThisDomain = Dstr
            NoRegDoBox1._Vistable = True
        End If
    End Sub

    Private Sub DataGridView2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView2.Click
        On Error Resume Next
        Dim SelRowID
        SelRowID = Me.DataGridView2.CurrentRow.Index
    End Sub

    Private Sub NoDoList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoDoList.SelectedIndexChanged
        ' Clearing the list or the selection raises this event with no item, which is ignored.
        If Me.NoDoList.SelectedItem Is Nothing Then Exit Sub
        SelectDomain = Me.NoDoList.SelectedItem.ToString
        NoRegDoBox1._ThisDomain = SelectDomain
        NoRegDoBox1._Vistable = True
    End Sub

    Private Sub ClearNodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearNodo.Click
        Me.NoDoList.Items.Clear()
    End Sub

    ''' <summary>
    ''' Joins the NoDoList items with CRLF and writes them under the startup folder in 拼音域名查询结果,
    ''' using the name TIMEFILE() returns. The message reports success only when RemDolist returns
    ''' "OK".
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        On Error Resume Next
        Dim dt As String = ""
        For j As Integer = 0 To Me.NoDoList.Items.Count
            Application.DoEvents()
            If dt = "" Then
                dt = Me.NoDoList.Items(j).ToString
            Else
                dt &= vbCrLf & Me.NoDoList.Items(j).ToString
            End If
        Next
        Dim dz As String = Application.StartupPath & "\拼音域名查询结果\" & TIMEFILE()
        Dim saved As String = RemDolist(dz, dt)
        If saved = "OK" Then MsgBox("文件保存成功，路径为：" & dz) Else MsgBox("文件保存失败，路径为：" & dz)
    End Sub
    ''' <summary>
    ''' Creates the file with one empty line if it is absent, then hands the text to writetext with
    ''' mode 2 and returns that result.
    ''' </summary>
    Private Function RemDolist(ByVal TxtPath As String, ByVal TxtValue As String) As String
        Dim Endstr As String
        If blnFileExist(TxtPath) = False Then
            Dim sw As New IO.StreamWriter(TxtPath)
            sw.WriteLine("")
            sw.Close()
        End If
        Endstr = writetext(TxtPath, 2, TxtValue)
        Return Endstr
    End Function

    ''' <summary>
    ''' Drops the last backslash segment and tests whether the remaining folder exists. For example,
    ''' "C:\a\b.txt" checks "C:\a\".
    ''' </summary>
    Private Function blnDirExist(ByVal strPath As String) As Boolean
        Dim arrPath As String() = strPath.Split("\"c)
        Dim i As Integer
        strPath = String.Empty
        For i = 0 To arrPath.Length() - 2
            strPath += (arrPath(i) & "\")
        Next
        blnDirExist = System.IO.Directory.Exists(strPath)
    End Function

    Private Function blnFileExist(ByVal strFile As String) As Boolean
        blnFileExist = System.IO.File.Exists(strFile)
    End Function

End Class
