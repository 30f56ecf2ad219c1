''' <summary>
''' Expands a bracket pattern into every name combination and hands each one to a domain checker on
''' the thread pool, relaying the results through MyEvent. The constructor normalizes the pattern
''' into '|'-separated groups of ','-separated choices. AllRun then calls IsAllNum, which must run
''' before GetDomain because it fills the suffix products in StrLen that GetDomain uses to turn an
''' index into one choice per group. Results come back through myDomain_MyEvents, which, when
''' SoftBuy is set, passes them to SaveCsv and lowers the in-flight counter that throttles queueing.
''' </summary>
Public Class NewDoTh
    Private InputStr As String = ""
    '操作数
    Private AllDoNums As Double = 1
    '线程组
    Private ThTime As Integer = 100
    Private ThNums As Integer = 0

    '主线程类部分
    Private StrTemp As String
    Private ListTemp As String = ""
    Private ListTempA As String = ""

    Private StrArr(70) As String
    Private StrAct(70) As Double
    Private StrLen(70) As Double
    Private AllNums As Double = 1
    Private StrArrLen As Integer = 0
    Private StrArrR As Array
    Private Qtype As String = ""

    '保存独立文件
    Dim noRegNum As Integer = 1
    Dim nowFile As String
    Dim nowPath As String

    Public Event MyEvent(ByVal nReturn As String)

    Public Sub New(ByVal str As String, ByVal typ As String)
        InputStr = ReplaceK(str)

        '去干扰留下关键词
        StrTemp = ChgStr(InputStr)
        StrArrR = Split(StrTemp, "|")
        ' StrArrLen is an upper bound, so there are StrArrLen + 1 groups, and the arrays below are
        ' resized to that count.
        StrArrLen = UBound(StrArrR)

        ReDim StrArr(StrArrLen)
        ReDim StrAct(StrArrLen)
        ReDim StrLen(StrArrLen)

        'Do Type
        Qtype = typ

        '保存未注册 NoRegList
        nowFile = NowToStr()
        nowPath = "NoRegList\" + Qtype

        If SoftBuy = False Then
            MsgBox("非VIP用户无法保存未注册列表，请支持原创作者，请支持国产软件。")
        End If

    End Sub

    Public Sub AllRun()
        Dim id As Integer = 0
        AllNums = IsAllNum()

        Do Until id >= AllNums

            Dim myDomain As New domain(GetDomain(id))
            ' The handler is attached before the work is queued, so a result raised by ThisDoIsReg
            ' has a listener.
            AddHandler myDomain.MyEvents, AddressOf myDomain_MyEvents

            Threading.ThreadPool.QueueUserWorkItem(AddressOf myDomain.ThisDoIsReg)

            System.Threading.Thread.Sleep(ThTime)

            id = id + 1
            ThNums = ThNums + 1
            If ThNums >= 50 Then
                ThTime = 500
            Else
                ThTime = 100
            End If
        Loop
        ' Raised once every lookup has been queued, not when they have finished.
        RaiseEvent MyEvent("RunOver")
    End Sub

    Private Sub myDomain_MyEvents(ByVal re As String)

        ' 保存未注册 NoRegList
        If SoftBuy Then
            noRegNum = noRegNum + 1
            SaveCsv(Qtype, nowFile, noRegNum, 5000, re)
            ThNums = ThNums - 1
        End If


        ' Strings containing GetStrErr| are saved above under SoftBuy but never forwarded to
        ' listeners.
        If InStr(re, "GetStrErr|") <= 0 Then
            RaiseEvent MyEvent(re)
        End If
    End Sub

    Private Function IsAllNum()
        Dim allNum As Double = 1
        ' Walks the groups from last to first, so StrLen(i) is the product of the choice counts of
        ' group i and every later group; e.g. groups 'a,b' and 'c,d,e' give StrLen(1) = 3,
        ' StrLen(0) = 6 and a total of 6.
        For i As Integer = StrArrLen To 0 Step -1

            StrArr(i) = StrArrR(i)
            StrAct(i) = 0
            Dim str As Array = Split(StrArrR(i), ",")
            Dim strRight As Integer = UBound(str) + 1

            allNum = allNum * strRight
            StrLen(i) = allNum

        Next
        Return allNum
    End Function

    Public Function GetDomain(ByVal id As Double) As String
        Try

            If vilidate(StrTemp) Then
                Dim RT As String = ""
                For i As Integer = 0 To StrArrLen
                    Dim str As Array = Split(StrArrR(i), ",")
                    If i <> StrArrLen Then
                        ' Mixed-radix decoding: with StrLen(1) = 3, id 4 picks index Int(4 / 3) =
                        ' 1 ('b') and leaves 4 Mod 3 = 1, then the last group takes 1 Mod 3 = 1
                        ' ('d'), giving 'bd'.
                        Dim ps As Integer = Int(id / StrLen(i + 1))
                        RT = RT & str(ps)
                        id = Int(id Mod StrLen(i + 1))
                    Else
                        Dim ps As Integer = Int(id Mod StrLen(i))
                        id = Int(id / StrLen(i))
                        RT = RT & str(ps)
                    End If
                Next
                Return RT
            Else
                Return "InputErr"
            End If
        Catch ex As Exception
            ' Any indexing failure, such as StrLen not yet filled by IsAllNum, returns this marker
            ' instead of throwing.
            Return "GetStrErr"
        End Try

    End Function

    ''' <summary>
    ''' Text outside brackets becomes a single-choice group, so 'ab[c,d]' becomes 'ab|c,d' and
    ''' yields 'abc' and 'abd'.
    ''' </summary>
    Public Function ChgStr(InputStr) As String

        If Trim(InputStr) <> "" Then
            Dim OutStr As String
            OutStr = LCase(InputStr)
            OutStr = "[" + OutStr + "]"
            ' Each bracket becomes a run of the opposite kind; deleting '[]' pairs and collapsing
            ' runs then leaves one '][' at every group boundary, e.g. 'ab[c,d]' reaches
            ' '][ab][c,d][' before the '|' replace.
            OutStr = Replace(OutStr, "]", "][[[[[")
            OutStr = Replace(OutStr, "[", "]]]]][")
            OutStr = Replace(OutStr, "[]", "")
            While InStr(OutStr, "]]") <> 0
                OutStr = Replace(OutStr, "]]", "]")
            End While
            While InStr(OutStr, "[[") <> 0
                OutStr = Replace(OutStr, "[[", "[")
            End While
            While InStr(OutStr, ",,") <> 0
                OutStr = Replace(OutStr, ",,", ",")
            End While
            OutStr = Replace(Replace(OutStr, "][", "|"), "],[", "|")
            OutStr = Replace(OutStr, " ", "")
            OutStr = Replace(Replace(OutStr, "[", ""), "]", "")
            While InStr(OutStr, ",,") <> 0
                OutStr = Replace(OutStr, ",,", ",")
            End While
            '改动1.2.5
            OutStr = Replace(Replace(OutStr, "|,", "|"), ",|", "|")
            ' Empty groups and leading or trailing separators are stripped so that Split yields no
            ' empty group.
            While InStr(OutStr, "||") <> 0
                OutStr = Replace(OutStr, "||", "|")
            End While
            If Left(OutStr, 1) = "|" Then
                OutStr = Right(OutStr, Len(OutStr) - 1)
            End If
            If Right(OutStr, 1) = "|" Then
                OutStr = Left(OutStr, Len(OutStr) - 1)
            End If
            If Left(OutStr, 1) = "," Then
                OutStr = Right(OutStr, Len(OutStr) - 1)
            End If
            If Right(OutStr, 1) = "," Then
                OutStr = Left(OutStr, Len(OutStr) - 1)
            End If
            Return OutStr
        Else
            ' Blank or whitespace-only input returns the marker '!Input' instead of a pattern.
            Return "!Input"
        End If

    End Function

    Function vilidate(ByVal InputStr As Object) As Boolean
        Dim isValid As Boolean
        ' IsMatch is unanchored, so this is true as soon as one word character, '|', '.' or '_'
        ' appears anywhere.
        Dim pattern As String = "\w|[\|]|[\.]|[_]"
        Dim regex As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex(pattern)
        isValid = regex.IsMatch(InputStr)
        If isValid = True Then
            vilidate = True
        Else
            vilidate = False
        End If
        regex = Nothing
    End Function

    Private Sub MyDomain_MyEvent(ByVal re As String)
        RaiseEvent MyEvent(re)
    End Sub

End Class
