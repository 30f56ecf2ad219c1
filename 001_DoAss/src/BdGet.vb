' Provides string helpers that extract text between two markers, measure length with characters
' that have negative Asc codes counted twice, and combine two pipe-separated lists into every
' pairing.
Imports System
Imports System.Data.OleDb
Imports System.Math
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient
Partial Module BdGet
    Public Function GetLabel(ByVal str As String, ByVal str_top As String, ByVal str_bottom As String)
        Dim doc As MatchCollection
        Dim regex As Regex
        Dim sPattern As String
        Dim result As String, i As Integer
        ' The lazy group makes each match end at the nearest closing marker.
        sPattern = "" & str_top & "((.|\n)*?)" & str_bottom & ""
        result = ""
        regex = New Regex(sPattern)
        doc = regex.Matches(str)

        ' Only the last match is kept, and if nothing matches the result stays empty.
        For i = 0 To doc.Count - 1
            result = doc(i).Value

        Next

        result = Replace(result, str_top, "")
        result = Replace(result, str_bottom, "")


        GetLabel = result
        regex = Nothing
    End Function
    '按照区分汉字
    Public Function CharacterLen(ByVal s_str As String) As Integer
        '计算字符长度
        Dim l_len As Integer, l_chinese_num As Integer, l_num As Integer
        l_len = Len(s_str)
        For l_num = 1 To l_len
            ' Each character with a negative Asc code adds one more to the count, so three
            ' characters with one such code give 4.
            If Asc(Mid(s_str, l_num, 1)) < 0 Then
                l_chinese_num = l_chinese_num + 1
            End If
        Next l_num
        CharacterLen = l_len + l_chinese_num
    End Function
    Public Function chongzuPY(str1, str2)
        Dim arr, arrNew As Array, strErr As String = "", m As Integer, n As Integer
        If str1 = "" Then
            chongzuPY = str2
        Else
            arr = Split(str1, "|")
            arrNew = Split(str2, "|")
            ' Both loops start at index 1, which skips the empty item before a leading "|", so
            ' "|a|b" and "|x" give "|ax|bx".
            For n = 1 To UBound(arr)
                For m = 1 To UBound(arrNew)
                    strErr = strErr & "|" & arr(n) & arrNew(m)
                Next
            Next
            chongzuPY = strErr
        End If


    End Function
End Module
