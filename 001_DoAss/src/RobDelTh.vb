''' <summary>
''' Starts one thread per entry in a '|'-separated list that contains a '.', each running a
''' SingleDomain lookup, and relays their results as its own MyEvent.
''' </summary>
Public Class RobDelTh

    '操作主控
    Private NowDoList As String = ""

    Public Event MyEvent(ByVal nReturn As String)

    Public Sub New(ByVal doList As String)
        NowDoList = doList
    End Sub

    Public Sub QueryRun()
        Dim DLT As Array = Split(NowDoList, "|")
        For i As Integer = 0 To UBound(DLT)
            Dim NowDo As String = DLT(i)
            If InStr(NowDo, ".") Then
                Dim sDomain As New SingleDomain(NowDo)
                Dim doTh As New Threading.Thread(AddressOf sDomain.TroDomain)
                ' The handler is attached before Start, so events raised on the new thread are not
                ' lost.
                AddHandler sDomain.MyEvent, AddressOf sDomain_MyEvent
                doTh.Start()
            End If
        Next
        ' Raised as soon as the threads have started; lookups may still be running.
        RaiseEvent MyEvent("RunOver")
    End Sub

    Private Sub sDomain_MyEvent(ByVal re As String)

        '1.2.5 Add 排除查询完成事件方便多结果查询事件启用判断
        If re <> "RunOver" Then
            RaiseEvent MyEvent(re)
        End If

    End Sub

End Class
