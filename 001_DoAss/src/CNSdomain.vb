' Splits "a|b" into two fields, checks field b on a worker thread through SingleDomain.TovDomain,
' and raises each result again with field a and "|" in front.
Imports System.Threading
Public Class CNSdomain
    Dim TheCN As String = ""
    Dim TheDO As String = ""
    Public Event myEvents(ByVal re As String)
    Public Sub New(ByVal str As String)
        Dim Strfields As Array = Split(str, "|")
        TheCN = Strfields(0)
        TheDO = Strfields(1)
    End Sub
    Public Sub run()
        Dim NowDoModle As New SingleDomain(TheDO)
        Dim TDom = New Thread(AddressOf NowDoModle.TovDomain)
        AddHandler NowDoModle.MyEvent, AddressOf nowDo_MyEvent
        ' The handler is attached before Start, so no result can be raised before anyone is
        ' listening.
        TDom.Start()
    End Sub
    Public Sub nowDo_MyEvent(ByVal re As String)
        Dim returnStr As String = TheCN & "|" & re
        RaiseEvent myEvents(returnStr)
    End Sub
End Class
