''' <summary>
''' 抢注监控线程：反复查询列表中每个域名的 WHOIS 状态，引发 MyEvent("域名|状态")。
''' 状态为空（已删除）或 pending 的域名继续监控，其余的不再监控，列表为空时结束。
''' </summary>
Public Class RobClass
    Dim RobList As String
    Public Event MyEvent(ByVal re As String)

    Sub New(ByVal RobP As String)
        RobList = RobP
    End Sub

    Public Sub nRun()
        Do While InStr(RobList, ".") > 0
            For Each NowDo As String In Split(RobList, "|")
                If InStr(NowDo, ".") > 0 Then
                    Dim Statue As String = LCase(New domain(NowDo).GetStatus(NowDo))
                    ' Removal searches for |name, so each entry must follow a |; a name that is
                    ' still pending or deleted stays and is queried again next round.
                    If Statue <> "" And InStr(Statue, "pending") <= 0 Then RobList = Replace(RobList, "|" & NowDo, "")
                    RaiseEvent MyEvent(NowDo & "|" & Statue)
                End If
            Next
            ' Shuimian sets the pause between rounds.
            Threading.Thread.Sleep(Shuimian)
        Loop
    End Sub
End Class
