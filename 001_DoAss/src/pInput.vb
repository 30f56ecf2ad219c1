Public Class pInput
    Dim myDoCmd As domain
    ''' <summary>
    ''' Eleven slots, 0 to 10. Button1_Click aborts every slot before a new run, and On Error Resume
    ''' Next absorbs the errors from slots that were never started.
    ''' </summary>
    Dim MyTh(10) As System.Threading.Thread
    Dim BulidTh As System.Threading.Thread
    Dim GetStrTh As System.Threading.Thread
    Dim NowDoid As Integer = 0
    Dim DCount As Integer = 0
    Dim StrLeft As String = ""
    Dim StrRight As String = ""
    ''' <summary>
    ''' GetDoStr is shared across threads: TextBox1_TextChanged and Button2_Click write it on the UI
    ''' thread, and GetInputStr rewrites it on GetStrTh.
    ''' </summary>
    Dim GetDoStr As String = ""
    Dim NewGetStr As String = ""
    Dim BulidRun As Boolean = False
    Dim GetstrRun As Boolean = False

    ''' <summary>
    ''' BodyBox fills the form to the right of a 270-pixel column, starting 60 pixels down. For a
    ''' 1000 by 700 form that is 710 wide and 596 high, and the anchors keep it sized after that.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myFp As New FormSet
        myFp.myFormSet(Me)
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        With Me.BodyBox
            .Top = 60
            .Height = Me.Height - 80 - 24
            .Left = 270
            .Width = Me.Width - 290
            .Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top Or AnchorStyles.Bottom
            .BackColor = Color.Silver
        End With
        Me.MoreDos1.Left = Me.RunBox.Width - 220
        Me.TextBox1.Text = "missu,chaoji,molu,i998,ilove"
        Me.NoRegDoBox1.Visible = False
        ' NoRegDoBox1 is made by its field initializer, so it must be added to Controls and have
        ' MouseDown wired here. It is then centred, e.g. a 400-wide box on a 1000-wide form gets
        ' Left 300.
        Me.Controls.Add(Me.NoRegDoBox1)
        AddHandler NoRegDoBox1.MouseDown, AddressOf NoRegDoBox1_MouseDown
        With Me.NoRegDoBox1
            .BringToFront()
            .Top = (Me.Height - .Height) / 2
            .Left = (Me.Width - .Width) / 2
        End With
    End Sub
    Private Sub pInput_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ShowHideForm(Me, CmdList, 0)
    End Sub
    Private Sub pInput_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps MoreDos1 220 pixels in from RunBox's right edge, as at load.
        Me.MoreDos1.Left = Me.RunBox.Width - 220
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        BulidRun = False
        ' The previous run's lookups may still answer: those already under way land before the
        ' grid is cleared, and none after.
        If myRule IsNot Nothing Then RemoveHandler myRule.MyEvent, AddressOf MyRule_MyEvent
        Application.DoEvents()
        ' Numbering restarts at 1. GridViewCmd2 writes to row DoNums - 1, which only lines up with
        ' the new rows once the grid is cleared.
        DoNums = 0
        On Error Resume Next
        BulidTh.Abort()
        For i As Integer = 0 To 10
            MyTh(i).Abort()
        Next
        NowDoid = 0
        DCount = 0
        Me.DataGridView2.Rows.Clear()

        ' The query is the typed names and MoreDos1's selection, each passed through
        ' ThisReplaceStr, then joined with "|".
        StrLeft = Me.TextBox1.Text
        StrRight = Me.MoreDos1.MySelDoList
        StrLeft = ThisReplaceStr(StrLeft)
        StrRight = ThisReplaceStr(StrRight)
        Dim NewStr As String
        NewStr = StrLeft & "|" & StrRight

        ' A new NewDoTh is made for each run. Its handler is attached before MyThread.Start, so
        ' nothing AllRun raises goes unheard.
        myRule = New NewDoTh(NewStr, "输入查询未注册域名")
        MyDelegate = New System.Threading.ThreadStart(AddressOf myRule.AllRun)
        MyThread = New System.Threading.Thread(MyDelegate)
        AddHandler myRule.MyEvent, AddressOf MyRule_MyEvent
        MyThread.Start()
    End Sub

    ''' <summary>
    ''' Raised on the lookup thread. Invoke moves each result onto the UI thread, and the "RunOver"
    ''' marker is ignored. Failures, such as the form being gone, are swallowed.
    ''' </summary>
    Private Sub MyRule_MyEvent(ByVal re As String)
        Try
            If re = "RunOver" Then

            Else
                Dim mydelegate As New DelegateHandler(AddressOf GridViewCmd2)
                Invoke(mydelegate, re)
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Runs on GetStrTh. Line breaks become commas, and a trailing comma is added so the last
    ''' entry's dot always has a comma after it to end the slice.
    ''' </summary>
    Private Sub GetInputStr()
        Control.CheckForIllegalCrossThreadCalls = False
        GetDoStr = Replace(GetDoStr, vbCr, ",")
        GetDoStr = Replace(GetDoStr, vbLf, ",")
        GetDoStr = ThisReplaceStr(GetDoStr) & ","
        Do While InStr(GetDoStr, ".") <> 0
            Application.DoEvents()
            Dim intnow As Integer
            Dim intnext As Integer
            intnow = InStr(GetDoStr, ".")
            intnext = InStr(intnow, GetDoStr, ",")
            On Error Resume Next
            ' The slice runs from a dot to the next comma, e.g. "abc.com,def" gives ".com"; it is
            ' removed everywhere, leaving "abc,def".
            Dim newurl As String = Mid(GetDoStr, intnow, intnext - intnow)
            GetDoStr = Replace(GetDoStr, newurl, "")
            ' Each pass waits one second. Replace removes every copy of a slice at once, so
            ' "a.com,b.com,c.net," takes two passes and about two seconds.
            System.Threading.Thread.Sleep(1000)
        Loop

        GetstrRun = False
        ' Setting Text fires TextBox1_TextChanged, which copies the result back into GetDoStr and
        ' sets GetstrRun to True again.
        Me.TextBox1.Text = GetDoStr
        Me.Loading1.Visible = False
        Me.TextBox1.Visible = True
    End Sub
    Private Sub MyDomain_MyEvent(ByVal re As String)
        ' Unlike MyRule_MyEvent, this forwards every message to GridViewCmd2, end marker included.
        Dim mydelegate As New DelegateHandler(AddressOf GridViewCmd2)
        Invoke(mydelegate, re)
    End Sub
    Dim DoNums As Integer = 0
    ''' <summary>
    ''' Expects five "|" fields: name, status, then three values for columns 4 to 6. For example,
    ''' "abc.com|未被注册|x|y|z" fills row n with n in column 0. If there are fewer fields, On Error
    ''' Resume Next skips the failing reads.
    ''' </summary>
    Private Sub GridViewCmd2(ByVal Dnall As String)
        On Error Resume Next
        DoNums += 1
        Me.DataGridView2.Rows.Add(1)
        Dim DnInfo As Array
        DnInfo = Split(Dnall, "|")
        Dim Dno, Dre, Drz, Dqz, Ddq As String
        Dno = DnInfo(0)
        Dre = DnInfo(1)
        Drz = DnInfo(2)
        Dqz = DnInfo(3)
        Ddq = DnInfo(4)
        ' Spaces and line breaks are removed from the name before it is shown or added to
        ' NoDoList.
        Dno = Replace(Replace(Replace(Dno, " ", ""), vbCr, ""), vbLf, "")
        With Me.DataGridView2
            .Rows(DoNums - 1).Cells(0).Value = DoNums
            .Rows(DoNums - 1).Cells(1).Value = Dno
            .Rows(DoNums - 1).Cells(2).Value = "查询结束"
            .Rows(DoNums - 1).Cells(3).Value = Dre
            ' Unregistered names are coloured blue and also collected in NoDoList, the list that
            ' Button3 saves and that opens NoRegDoBox1.
            If Dre = "未被注册" Then .Rows(DoNums - 1).Cells(3).Style.ForeColor = Color.Blue : NoDoList.Items.Add(Dno)
            .Rows(DoNums - 1).Cells(4).Value = Drz
            .Rows(DoNums - 1).Cells(5).Value = Dqz
            .Rows(DoNums - 1).Cells(6).Value = Ddq
        End With

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If SoftBuy = False Then MsgBox("非VIP用户无法保存未注册列表") : Exit Sub
        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.ReadOnlyChecked = False
        openFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.csv)|*.csv"
        openFileDialog1.FilterIndex = 1
        ' The loading indicator is shown before the dialog and is swapped back if the dialog is
        ' cancelled.
        Me.TextBox1.Visible = False
        Me.Loading1.Visible = True
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Application.DoEvents()
            Me.TextBox1.LoadFile(openFileDialog1.FileName, RichTextBoxStreamType.PlainText)
            GetstrRun = True
            GetDoStr = Me.TextBox1.Text
            GetStrTh = New System.Threading.Thread(AddressOf GetInputStr)
            GetStrTh.Start()
        Else
            Me.Loading1.Visible = False
            Me.TextBox1.Visible = True
        End If
    End Sub
    Private Function GetTxt(ByVal FilePath As String) As Object
        Try
            Application.DoEvents()
            ' If the read fails, the result is empty, but it still passes through ThisReplaceStr.
            GetTxt = System.IO.File.ReadAllText(FilePath)
            GetTxt = Trim(Replace(Replace(GetTxt, vbCr, ""), vbLf, ""))
        Catch ex As Exception
            GetTxt = ""
        End Try
        GetTxt = ThisReplaceStr(GetTxt)
    End Function
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        GetDoStr = Me.TextBox1.Text
        GetstrRun = True
    End Sub


    Private Sub NoDoList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoDoList.SelectedIndexChanged
        Try
            ' SelectedItem is Nothing after ClearNodo empties the list, and the Try absorbs that.
            SelectDomain = Me.NoDoList.SelectedItem.ToString()
            Me.NoRegDoBox1._ThisDomain = SelectDomain
            Me.NoRegDoBox1._Vistable = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub NoRegDoBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A press in the box's top-right 32 by 32 corner hides it, and anywhere else drags it. On
        ' a 400-wide box, (380,10) hides and (100,10) drags.
        If e.X < NoRegDoBox1.Width - 32 Or e.Y > 32 Then
            Call DoDragC(NoRegDoBox1)
        Else
            NoRegDoBox1._Vistable = False
        End If
    End Sub
    Dim SelectDomain As String = ""
    Private Sub ClearNodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearNodo.Click
        Me.NoDoList.Items.Clear()
    End Sub

    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        ' Clicking the header gives RowIndex -1. The lookup then fails, rest1 stays empty and
        ' nothing opens.
        On Error Resume Next
        Dim row1 As Integer = e.RowIndex
        Dim rest1 As String = Me.DataGridView2.Rows(row1).Cells(3).Value.ToString

        If rest1 = "未被注册" Then
            Dim str As String = e.RowIndex
            Dim dn As String = Me.DataGridView2.Rows(str).Cells(1).Value.ToString
            With Me.NoRegDoBox1
                ._ThisDomain = dn
                ._Vistable = True
            End With
        End If
    End Sub
    Dim nowprice As Integer = 0
    Dim xuuprice As Integer = 0

    ''' <summary>
    ''' Joins the NoDoList entries with CRLF and saves them to a file named by TIMEFILE in a folder
    ''' under StartupPath. Only users with SoftBuy set can save.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        On Error Resume Next
        If SoftBuy = False Then MsgBox("非VIP用户无法保存未注册列表") : Exit Sub
        Dim ListDo As String = ""
        For i As Integer = 0 To Me.NoDoList.Items.Count
            Application.DoEvents()
            If ListDo = "" Then
                ListDo = Me.NoDoList.Items(i).ToString
            Else
                ListDo &= vbCrLf & Me.NoDoList.Items(i).ToString
            End If
        Next
        Dim TxtPath As String
        TxtPath = System.Windows.Forms.Application.StartupPath & "\输入查询未注册域名\" & TIMEFILE()
        ' RemDolist signals success only by returning "OK". Any other return is reported as a
        ' failure.
        Dim saved As String = RemDolist(TxtPath, ListDo)
        If saved = "OK" Then MsgBox("文件保存成功，路径为：" & TxtPath) Else MsgBox("文件保存失败，路径为：" & TxtPath)
    End Sub
    Private Function RemDolist(ByVal TxtPath As String, ByVal TxtValue As String) As String
        ' A missing file is first created holding one blank line. Then writetext writes the list
        ' in mode 2.
        If blnFileExist(TxtPath) = False Then
            Dim sw As New System.IO.StreamWriter(TxtPath)
            sw.WriteLine("")
            sw.Close()
        End If
        Dim bb As String = writetext(TxtPath, 2, TxtValue)
        Return bb
    End Function
    ''' <summary>
    ''' Matches GridViewCmd2's signature so Invoke can call it with one string.
    ''' </summary>
    Public Delegate Sub DelegateHandler(ByVal str As String)
    Dim MyDelegate As System.Threading.ThreadStart
    Dim MyThread As System.Threading.Thread
    ''' <summary>
    ''' Kept at form level so the next Button1_Click can detach the previous run's handler.
    ''' </summary>
    Dim myRule As NewDoTh
    Dim NoRegDoBox1 As New NoRegDoBox

End Class
