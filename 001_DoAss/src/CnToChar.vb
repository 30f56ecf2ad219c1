Imports System.Data.OleDb

''' <summary>
''' Converts one token into a pipe-separated string and raises it once through MyEvent, on whatever
''' thread runs MySub. The first field is display text; the rest come from tempPin and tempJpin.
''' </summary>
Public Class CnToChar
    Dim CnStr As String
    Dim ConnStr As String = "provider=microsoft.jet.oledb.4.0;data source=" & Application.StartupPath & "\access\mywords.mdb"
    Public Event MyEvent(ByVal nReturn As String)
    Dim Conn As OleDbConnection
    Sub New(ByVal Cn_Str As String)
        CnStr = Replace(Cn_Str, " ", "")
    End Sub

    Sub MySub()
        Dim ReStr As String = CnStr & "|" & CnStr
        ' When CharacterLen and Len agree, the token skips the database and yields "token|token";
        ' only otherwise is each character looked up.
        If Not CharacterLen(CnStr) = Len(CnStr) Then
            ReStr = RepTxt(CnStr)
        End If
        ' Repeated passes are needed because a single Replace pass turns "---" into "--".
        Do While InStr(ReStr, "--") <> 0
            ReStr = Replace(ReStr, "--", "-")
        Loop
        ReStr = Replace(ReStr, " ", "")
        RaiseEvent MyEvent(ReStr)
    End Sub
    Function RepTxt(ByVal str)
        Conn = New OleDbConnection(ConnStr)
        Conn.Open()
        Dim i As Integer
        Dim tempStr As String
        Dim comd As OleDbCommand
        Dim myDataReader As OleDbDataReader
        Dim tempPin As String = ""
        Dim tempJpin As String = ""
        Dim tempZhanshi As String = ""
        Dim nReturn

        ' At most the first 100 characters are looked up.
        For i = 1 To 100
            If Len(str) < i Then Exit For
            tempStr = Mid(str, i, 1)
            Dim Sql As String = "select qpin,jpin from ziyin where hanzi=?"
            ' An error for one character is swallowed, so that character adds nothing and the loop
            ' goes on to the next one.
            Try
                comd = New OleDbCommand(Sql, Conn)
                ' OleDb binds parameters by position to the ? placeholder, so the name "@hanzi" is
                ' not matched against the SQL.
                comd.Parameters.AddWithValue("@hanzi", tempStr)
                myDataReader = comd.ExecuteReader
                If myDataReader.Read() Then
                    tempPin = chongzuPY(tempPin, myDataReader(0))
                    tempJpin = chongzuPY(tempJpin, myDataReader(1))
                    tempZhanshi = tempZhanshi & tempStr
                Else
                    ' A character missing from ziyin is passed to chongzuPY as "|" plus itself,
                    ' and it appears in the display text after replaceTS.
                    tempPin = chongzuPY(tempPin, "|" & tempStr)
                    tempJpin = chongzuPY(tempJpin, "|" & tempStr)
                    tempZhanshi = tempZhanshi & replaceTS(tempStr)
                End If
                myDataReader.Close()
                myDataReader = Nothing
            Catch ex As Exception
            End Try
        Next
        For i = 1 To Len(tempPin)
            Dim tempsub As String = Mid(tempPin, i, 1)
            tempPin = Replace(tempPin, tempsub, replaceTS(tempsub))
        Next
        For i = 1 To Len(tempJpin)
            Dim tempsub As String = Mid(tempJpin, i, 1)
            tempJpin = Replace(tempJpin, tempsub, replaceTS(tempsub))
        Next
        nReturn = tempPin & "|" & tempJpin
        nReturn = ReplaceC(nReturn, "|")
        If tempZhanshi <> "" Then
            nReturn = tempZhanshi & "|" & nReturn
        Else
            nReturn = str & "|" & nReturn
        End If
        ' Collapsing "||" drops empty fields, so "ab||x|||y" becomes "ab|x|y".
        Do While InStr(nReturn, "||") <> 0
            nReturn = Replace(nReturn, "||", "|")
        Loop
        Conn.Close()
        Return nReturn
    End Function
End Class
