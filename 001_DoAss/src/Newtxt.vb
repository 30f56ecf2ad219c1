' Reads text files and reports results through MyEvent. GetStr and GetStrV return a whole file,
' either trimmed with carriage returns removed or unchanged. GetStrL treats the first line as a
' header carrying a date, shifts that date by a digit taken from the file name, and appends each
' later line that looks like a domain to a per-date file. It then raises "RunOver" with that date.
' CreatFile makes any missing folders before the first write.
Imports System.IO
Imports System.Text.RegularExpressions
Public Class Newtxt
    Private FileName As String
    Private FileValue As String = ""
    Private ThSleep As String = 10
    Private StrLen As Integer = 5
    Private StrTyp As Integer = 0
    Private StrSuf As String = "全部"
    Private StopRun As Boolean = False
    ''' <summary>
    ''' ReType is "GetStr" or "RunOver", and nReturn is the file text or the computed date string.
    ''' </summary>
    Public Event MyEvent(ByVal ReType As String, ByVal nReturn As String)
    Public Sub New()
    End Sub
    Public Sub New(ByVal Files As String)
        FileName = Files
    End Sub
    Public Sub New(ByVal Files As String, ByVal Str As String)
        FileName = Files
        FileValue = Str
    End Sub
    Public Sub GetStr()
        Dim Sh As String = GetTxt(FileName)
        RaiseEvent MyEvent("GetStr", Sh)
    End Sub
    Public Sub GetStrV()
        Dim Sh As String = GetTxtV(FileName)
        RaiseEvent MyEvent("GetStr", Sh)
    End Sub
    ''' <summary>
    ''' An empty file makes the first S1 Nothing, so S1.ToString throws and the outer Catch ends the
    ''' method without raising "RunOver".
    ''' </summary>
    Public Sub GetStrL()
       
        Try
            Dim DhS As New StreamReader(FileName)
            Dim S1 As String = ""
            Dim Test1 As Integer = 0
            Dim ResuName As String = ""
            Do
                S1 = DhS.ReadLine
                If ResuName = "" Then
                    Dim Dt As String = "\s+\d{4}\-\d{2}\-\d{2}\s+"
                    Dim DD As String = "1981-08-29"
                    Dim ReB As Regex = New Regex(LCase(Dt))
                    Dim Re As MatchCollection = ReB.Matches(S1.ToString)
                    If Re.Count >= 1 Then
                        DD = Re(0).ToString
                    End If
                    Dim Dc As Date = DD
                    ' The day offset is the fifth character from the end of FileName. For example,
                    ' "list3.txt" gives "3.txt", then "3", so three days are added. A non-digit
                    ' there throws and ends the run.
                    ResuName = Format(Dc.AddDays(Int(Left(Right(FileName, 5), 1))), "yyyy-MM-dd")
                ElseIf S1 IsNot Nothing Then
                    Dim Strs As String = ReplaceNoStr(S1.ToString)
                    ' InStr is 1-based and returns 0 when there is no dot, so "abc.cn" is kept
                    ' while "abc" and ".cn" are dropped.
                    If InStr(Strs, ".") > 1 Then
                        CreatFile(Application.StartupPath + "\每日下载待删除域名\CN" + ResuName + ".txt", Strs)
                    End If
                End If
            Loop Until S1 Is Nothing
            DhS.Close()
            RaiseEvent MyEvent("RunOver", ResuName)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns an empty string on any read error. Removing vbCr leaves lines separated by LF only.
    ''' </summary>
    Public Function GetTxt(ByVal FilePath As String)
        Try
            Application.DoEvents()
            GetTxt = System.IO.File.ReadAllText(FilePath)
            GetTxt = Trim(Replace(GetTxt, vbCr, ""))
        Catch ex As Exception
            GetTxt = ""
            ex = Nothing
        End Try

    End Function
    Public Function GetTxtV(ByVal FilePath As String)
        Try
            Application.DoEvents()
            GetTxtV = System.IO.File.ReadAllText(FilePath)
        Catch ex As Exception
            GetTxtV = ""
            ex = Nothing
        End Try

    End Function
    ''' <summary>
    ''' When the file is missing, every folder prefix up to the last backslash is created if absent.
    ''' For "C:\a\b\f.txt" this checks "C:", then "C:\a", then "C:\a\b". The loop is capped at 50
    ''' passes and sleeps 10 ms per pass.
    ''' </summary>
    Public Sub CreatFile(ByVal Fname As String, ByVal Value As String)
        If PublicFn.blnFileExist(Fname) = False Then
            Dim Times As Integer = 1
            Dim i As Integer = 1
            While i < InStrRev(Fname, "\")
                i = InStr(i + 1, Fname, "\")
                Dim FPath As String = Left(Fname, i - 1)
                If PublicFn.blnFileExist(FPath) = False Then
                    PublicFn.BulidFord(FPath)
                End If
                Threading.Thread.Sleep(10)
                Times += 1
                If Times > 50 Then
                    Exit While
                End If
            End While
            PublicFn.writetext(Fname, 2, Value)
        Else
            PublicFn.writetext(Fname, 1, Value)

        End If

    End Sub
    ''' <summary>
    ''' Lowercases the line and removes everything but letters, digits, "-" and ".". For example,
    ''' "Abc.CN 2" becomes "abc.cn2".
    ''' </summary>
    Private Function ReplaceNoStr(ByVal str As String)
        Dim Words As String = LCase(str)
        Words = Regex.Replace(Words, "[^a-zA-Z0-9\-\.]", "")
        Return Words
    End Function

End Class
