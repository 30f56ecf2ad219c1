' Filters a comma-separated list of names by suffix, by prefix length and by whether the prefix is
' digits, letters or mixed, then reports each match through MyEvent. The four filter values are
' fixed in the constructor, and RunSel walks the list once, pausing 100 ms after each match and
' sending "RunOver" when done.
Imports System.Threading
Public Class SelectDomain
    '定义一个事件
    Public Event MyEvent(ByVal nReturn As String)
    Dim InputStr As String   '输入的Str
    Dim DtypeF As Integer    '第一类型 1：纯数字 2：纯字母 3：数字+字母 4：全部
    Dim DtypeB As String     '后缀名
    Dim Dleng As Integer     '长度

    '传入过滤字符串，以及类型和后缀名称，长度以，
    Public Sub New(ByVal input As String, ByVal dType1 As Integer, ByVal dType2 As String, ByVal dLen As Integer)
        InputStr = input
        DtypeF = dType1
        DtypeB = dType2
        Dleng = dLen
    End Sub
    Public Sub RunSel()
        Dim StrArray As Array, Dai_Ma As String
        Dim nW As String
        Dim nL As String
        Dim m As Int32

        StrArray = Split(InputStr, ",")
        For m = 0 To UBound(StrArray)
            nL = StrArray(m)
            ' The prefix runs up to and including the first dot, so "abc12.com" gives "abc12." and
            ' suffix "com"; an entry without a dot gives an empty prefix and the whole entry as
            ' suffix.
            Dai_Ma = Left(nL, InStr(nL, "."))
            nW = Right(nL, Len(nL) - Len(Dai_Ma))
            Dai_Ma = Replace(Dai_Ma, ".", "")
            ' DtypeB "All", Dleng 100 and DtypeF 4 each switch their own filter off.
            If nW = DtypeB Or DtypeB = "All" Then
                If Len(Dai_Ma) = Dleng Or Dleng = 100 Then
                    If DoTypeF(Dai_Ma) = DtypeF Or DtypeF = 4 Then
                        RaiseEvent MyEvent(nL)
                        Thread.Sleep(100)
                    End If
                End If
            End If
        Next
        ' Sent after the loop, even when nothing matched, so listeners can tell the run has ended.
        RaiseEvent MyEvent("RunOver")
    End Sub

    Private Function DoTypeF(ByVal str) As Integer
        Dim nStr As String
        ' With the digits 0-9 removed, nothing left means only digits (1), and an unchanged length
        ' means no digits (2); "abc12" leaves "abc", 3 of 5 characters, so 3.
        nStr = CStr(ReplaceI(str))
        If Len(nStr) = 0 Then
            DoTypeF = 1      '纯数字
        Else
            If Len(nStr) = Len(str) Then
                DoTypeF = 2  '纯字母
            Else
                DoTypeF = 3  '数字加字母
            End If
        End If
    End Function
    Private Function ReplaceI(ByVal str)
        Dim i As Int32
        For i = 0 To 9
            str = Replace(str, i.ToString, "")
        Next
        ReplaceI = str
    End Function
End Class
