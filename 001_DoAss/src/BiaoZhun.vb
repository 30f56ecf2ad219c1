''' <summary>
''' Turns a text into candidate names and starts lookups for them on worker threads. Run passes each
''' distinct character through replaceTD and turns spaces into commas. Rep then splits on commas,
''' and for each token not yet in WenStr whose CharacterLen is 4 to 13 it starts a CnToChar
''' conversion on its own thread. myCn_MyEvent turns each conversion result into one CNSdomain query
''' per suffix in TypArr, each on a further thread, and NowDo_myEvents forwards replies lacking
''' "sErr" through myEvents. Thnum counts queries started minus replies forwarded and picks the
''' pause between launches, and "RunOver" is raised when the launch loop ends, not when the threads
''' finish.
''' </summary>
Public Class BiaoZhun
    Dim TheTxt As String = ""
    Dim TheTyp As String = ""
    Dim TypArr As Array
    Dim NewStr As String = ""
    Dim Thnum As Integer = 0
    Public Event myEvents(ByVal re As String)
    Sub New(ByVal str As String, ByVal typ As String)
        TheTxt = str
        TheTyp = typ
        TypArr = Split(typ, ",")
    End Sub
    Sub Run()
        Dim i As Integer
        ' The loop bound is fixed at the starting length, so if replaceTD changes the text's
        ' length, some positions are skipped or read past the end.
        For i = 1 To Len(TheTxt)
            On Error Resume Next
            Dim Thechar As String = Mid(TheTxt, i, 1)
            If InStr(NewStr, Thechar) <> 0 Then GoTo 1
            NewStr = NewStr & Thechar
            TheTxt = Replace(TheTxt, Thechar, replaceTD(Thechar))
1:
        Next
        TheTxt = Replace(TheTxt, " ", ",")
        TheTxt = ReplaceLR(TheTxt, ",")
    End Sub
    Sub Rep()
        TheTxt = ReplaceAb(TheTxt)
        TheTxt = ReplaceLR(TheTxt, ",")
        Dim mySplit() As String = Split(TheTxt, ",")
        Dim i As Integer
        For i = 0 To UBound(mySplit)
            Dim Thechar As String = mySplit(i)
            If CharacterLen(Thechar) > 3 And CharacterLen(Thechar) < 14 Then
                ' Wrapping each token in pipes keeps a short token such as "ab" from matching
                ' inside a longer stored one such as "abc".
                If InStr(WenStr, "|" & Thechar & "|") <= 0 Then
                    WenStr = WenStr & "|" & Thechar & "|"
                    Dim mycn As New CnToChar(Thechar)
                    AddHandler mycn.MyEvent, AddressOf myCn_MyEvent
                    Dim mythead As New Threading.Thread(AddressOf mycn.MySub)
                    mythead.Start()
                    If Thnum >= 50 Then
                        System.Threading.Thread.Sleep(1000)
                    Else
                        System.Threading.Thread.Sleep(500)
                    End If
                End If
            End If
        Next
        RaiseEvent myEvents("RunOver")
    End Sub
    Private Sub myCn_MyEvent(ByVal re As String)
        Dim mySplit() As String = Split(re, "|")
        Dim x As Integer = UBound(mySplit)
        If x < 1 Then Exit Sub
        Dim i As Integer
        ' For re "X|Ab|cd" with suffixes "com,net", assuming ReplaceLR leaves the fields
        ' unchanged, four lower-cased queries start: "x|ab.com", "x|ab.net", "x|cd.com" and
        ' "x|cd.net". An empty field stops the loop early.
        For i = 1 To x
            If mySplit(i) = "" Then Exit Sub
            Dim myStr As String = mySplit(i)
            myStr = ReplaceLR(myStr, "-")
            Dim j As Integer
            For j = 0 To UBound(TypArr)
                Dim ThDod As String = mySplit(0) & "|" & myStr & "." & TypArr(j)
                Dim myThe As New CNSdomain(LCase(ThDod))
                AddHandler myThe.myEvents, AddressOf NowDo_myEvents
                Dim m_Thre As New Threading.Thread(AddressOf myThe.run)
                m_Thre.Start()
                Thnum = Thnum + 1
            Next
        Next

    End Sub
    Private Sub NowDo_myEvents(ByVal re As String)
        If InStr(re, "sErr") <= 0 Then
            RaiseEvent myEvents(re)
            Thnum = Thnum - 1
        End If
    End Sub
End Class
