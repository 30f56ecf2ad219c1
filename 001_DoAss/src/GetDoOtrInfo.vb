''' <summary>
''' Takes an id and a pipe-separated string and keeps the string's first field as the value to look
''' up. GetRun passes that field through four lookup functions and raises MyEvents with the id and
''' the original string, with the four results appended.
''' </summary>
Public Class GetDoOtrInfo
    '发生事件时传递事件信息的参数
    Private DoStr As String = "" '所有域名信息
    Private NowDo As String = "" '正在处理域名
    Private NowId As Integer = 0
    '定义委托类型，事件的参数都在这里定义
    Public Delegate Sub MyEventsEventHandler(ByVal id As String, ByVal re As String)
    '定义基于此委托的实例，比如叫 MyEvents , 这个实例是事件处理函数必需的，相当于事件的特征码或是指纹，左侧工具栏里也显示这个名字
    Public Event MyEvents As MyEventsEventHandler

    Sub New(ByVal id As Integer, ByVal GetStr As String)
        NowId = id
        DoStr = GetStr
        ' Only element 0 is used. Input without a pipe gives the whole string, so "a|b" yields "a"
        ' and "a" yields "a".
        Dim Doarry As Array = Split(GetStr, "|")
        NowDo = Doarry(0) '第一组域名
    End Sub

    Sub GetRun()
        Dim GetOtr = GETOTPR(NowDo)
        Dim GetBD = GETBDPR(NowDo)
        Dim GetGG = GETGGPR(NowDo)
        Dim GetBefore = GETBAVAl(NowDo, 4)
        ' The caller's full string goes first, so a listener given "a|b" receives "a|b|" followed
        ' by the four results, each separated by a pipe.
        Dim allstr As String = DoStr & "|" & GetOtr & "|" & GetBD & "|" & GetGG & "|" & GetBefore
        RaiseEvent MyEvents(NowId, allstr) '触发事件
    End Sub

End Class
