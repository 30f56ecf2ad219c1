' Stand-in for the daily pending-delete list (www.namejet.com/download/M-dd-yyyy.txt). At start it
' builds, for each of the last 14 days, the registry's names that drop that day from letters and
' digits with a seeded generator, so the same day always gives the same list. Every fifth name has
' already been deleted (WHOIS says free); the rest are pendingDelete, last updated five days before
' the drop day.
Module Dropping
    Private Days As New Dictionary(Of String, List(Of String))
    Private Names As New Dictionary(Of String, String())
    Private Suffixes() As String = {"com", "net", "info", "biz", "tv", "cc"}

    Sub Build(ByVal today As Date)
        For d As Integer = 0 To 13
            Dim day As Date = today.AddDays(-d)
            Dim rnd As New Random(day.Year * 1000 + day.DayOfYear)
            Dim list As New List(Of String)
            For i As Integer = 0 To 11999
                Dim len As Integer = 3 + rnd.Next(8)
                Dim kind As Integer = rnd.Next(3)
                Dim chars As String = Choose(kind + 1, "0123456789", "abcdefghijklmnopqrstuvwxyz", "abcdefghijklmnopqrstuvwxyz0123456789")
                Dim n As New StringBuilder
                For k As Integer = 1 To len
                    n.Append(chars(rnd.Next(chars.Length)))
                Next
                Dim name As String = n.ToString() & "." & Suffixes(rnd.Next(Suffixes.Length))
                If Names.ContainsKey(name) Then Continue For
                list.Add(name)
                If i Mod 5 = 0 Then
                    Names(name) = Nothing
                Else
                    Names(name) = New String() {"pendingDelete", day.AddYears(-3).ToString("yyyy-MM-dd"), day.AddDays(-5).ToString("yyyy-MM-dd"), day.AddDays(-35).ToString("yyyy-MM-dd")}
                End If
            Next
            Days(day.ToString("M-dd-yyyy")) = list
        Next
    End Sub

    Function List(ByVal day As String) As String
        If Not Days.ContainsKey(day) Then Return Nothing
        Return String.Join(vbCrLf, Days(day).ToArray()) & vbCrLf
    End Function

    Sub Drop(ByVal name As String)
        If Names.ContainsKey(name) Then Names(name) = Nothing
    End Sub

    Function Lookup(ByVal name As String) As String()
        Dim r() As String = Nothing
        Names.TryGetValue(name, r)
        Return r
    End Function
End Module
