''' <summary>
''' Builds candidate domain names by combining items from two comma-separated lists according to the
''' pattern in ACT, adding each suffix from the suffix list, and passes each name to a DoLib.DomainQ
''' lookup on the thread pool. Gabb runs the loops on the caller's thread and sleeps 100 ms per
''' name. Callers must set _Isrun to True before calling it, because every name checks that flag and
''' returns early when it is False. _Pause holds the loop in a 10-second wait. Lookup results come
''' back through MyEvent, and EndClass fires once every name has been queued, not when the lookups
''' finish.
''' </summary>
Public Class ByGroup
    Private Str1 As Object = "A,B,C,D"       '第一个字符集合
    Private Str2 As Object = "1,2,3,4"
    ''' <summary>
    ''' Field initializers run before any constructor body, so the default constructor keeps
    ''' "A","B","C","D", and the other constructors replace these arrays.
    ''' </summary>
    Private StrArr1 As Array = Split(Str1, ",")
    Private StrArr2 As Array = Split(Str2, ",")
    ''' <summary>
    ''' In the pattern, A stands for an item of the first list and B for an item of the second. A
    ''' pattern with no B uses only the first list.
    ''' </summary>
    Private ACT As String = "AB"             '默认换位组合
    Private Com As String = ".com"           '默认的Com列表
    ''' <summary>
    ''' Each element is added after the combined name as it stands. Empty elements, such as the one
    ''' a trailing comma leaves, are skipped.
    ''' </summary>
    Private ComArr As Array = Split(Com, ",")
    Event EndClass(ByVal re As Boolean)
    Event MyEvent(ByVal nReturn As DoLib.DoInfo)
    Private rulePause As Boolean
    Private AppIsRun As Boolean
    Public Property _Isrun() As Boolean
        Get
            Return AppIsRun
        End Get
        Set(ByVal value As Boolean)
            AppIsRun = value
        End Set
    End Property
    Public Property _Pause() As Boolean
        Get
            Return rulePause
        End Get
        Set(ByVal value As Boolean)
            rulePause = value
        End Set
    End Property
    Public Sub New()
        rulePause = False
        AppIsRun = False
    End Sub
    Public Sub New(ByVal _str1 As String, ByVal _str2 As String, ByVal _ACT As String)
        rulePause = False
        AppIsRun = False
        StrArr1 = Split(_str1, ",")
        StrArr2 = Split(_str2, ",")
        ACT = _ACT
    End Sub
    Public Sub New(ByVal _str1 As String, ByVal _str2 As String, ByVal _ACT As String, ByVal _Com As String)
        rulePause = False
        AppIsRun = False
        StrArr1 = Split(_str1, ",")
        StrArr2 = Split(_str2, ",")
        ACT = _ACT
        ComArr = Split(_Com, ",")
    End Sub
    Public Sub ForGroup(ByVal act As String)
        Select Case act
            Case "AB"
        End Select
    End Sub
    Public Sub Gabb()
        Dim A, B, C, D, Com, Domin, ZhuC, ZhuCOm As String
        A = ""
        B = ""
        Com = ""
        Domin = ""
        For A_Index = 0 To UBound(StrArr1)              '这是第一个字符串
            A = StrArr1(A_Index)
            ' InStr returns 0 when "B" is absent, so "AAA" and "AAAA" take this branch. For
            ' example, A="x" with "AAA" and ".com" gives "xxx.com".
            If InStr(ACT, "B") <= 0 Then '时下排列组合 从一个开始
                If ACT = "AAA" Then B = A & A & A
                If ACT = "AAAA" Then B = A & A & A & A
                For Com_Index = 0 To UBound(ComArr)
                    Com = ComArr(Com_Index)
                    ' Only the suffix is lowercased here. The other branch lowercases the whole
                    ' name.
                    ZhuCOm = LCase(Com)            '变小写
                    If ZhuCOm = "" Then Continue For
                    ZhuC = B & ZhuCOm
                    ' The 100 ms gap limits how fast lookups are queued. The run flag is checked
                    ' after the gap, so a stop takes effect before the next query.
                    Threading.Thread.Sleep(100)
                    If Not AppIsRun Then Exit Sub
' While paused, the loop wakes every 10 seconds and leaves if the run was stopped. Clearing _Pause
' therefore resumes the loop within up to 10 seconds.
QueryA:
                    If rulePause Then
                        Threading.Thread.Sleep(10000)                           '每10秒检查一次
                        If Not AppIsRun Then Exit Sub
                        GoTo QueryA
                    End If
                    DoQuery(ZhuC)
                Next
            Else
                For Bcount = 0 To UBound(StrArr2)      '第二个字符串
                    B = StrArr2(Bcount)
                    Select Case ACT
                        ' For example, A="A", B="1" and ACT="ABA" give C="A1A", which becomes
                        ' "a1a.com" with the ".com" suffix.
                        Case "AB" : C = A & B
                        Case "A-B" : C = A & "-" & B
                        Case "ABB" : C = A & B & B
                        Case "AAB" : C = A & A & B
                        Case "ABA" : C = A & B & A
                        Case "ABBB" : C = A & B & B & B
                        Case "AABB" : C = A & A & B & B
                        Case "AAAB" : C = A & A & A & B
                        Case "ABAB" : C = A & B & A & B
                        Case "ABAA" : C = A & B & A & A
                        Case "AABA" : C = A & A & B & A
                        Case "ABBA" : C = A & B & B & A
                    End Select
                    For Com_Index = 0 To UBound(ComArr)
                        Com = ComArr(Com_Index)
                        If Com = "" Then Continue For
                        ' The whole name, pattern part and suffix together, is lowercased before
                        ' the lookup.
                        ZhuC = LCase(C & Com)              'aa.com
                        Threading.Thread.Sleep(100)
                        If Not AppIsRun Then Exit Sub
QueryB:
                        If rulePause Then
                            Threading.Thread.Sleep(10000)                           '每10秒检查一次
                            If Not AppIsRun Then Exit Sub
                            GoTo QueryB
                        End If
                        DoQuery(ZhuC)
                    Next
                Next
            End If
        Next
        ' This is reached only when all loops finish. A stop through Exit Sub never raises
        ' EndClass.
        RaiseEvent EndClass(True)
    End Sub
    ''' <summary>
    ''' Each name gets its own DomainQ, and its ReDoinfo event is forwarded. DoMainIsReg runs on the
    ''' thread pool, so Gabb never waits for a result.
    ''' </summary>
    Private Sub DoQuery(ByVal NowDo As String)
        Dim Doth As New DoLib.DomainQ(NowDo)
        AddHandler Doth.ReDoinfo, AddressOf Doth_ReDoinfo
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf Doth.DoMainIsReg)

    End Sub
    ''' <summary>
    ''' This runs on whatever thread DomainQ raises ReDoinfo from, so MyEvent handlers that touch
    ''' controls must marshal to the UI thread.
    ''' </summary>
    Private Sub Doth_ReDoinfo(ByVal DoIni As DoLib.DoInfo)
        RaiseEvent MyEvent(DoIni)
    End Sub
End Class
