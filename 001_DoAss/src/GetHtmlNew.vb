' Fetches one web page with a given text encoding and reports its HTML and links through events.
' The constructor stores the URL and encoding and derives the URL's directory. GetPageCode does
' the fetch for the other methods. GetHtmlSub raises MyEvent with the page, and GetUrl raises
' GetEvents first with the page, then with each link. Handlers must be attached before these are
' called.
Imports System
Imports System.Text
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Public Class GetHtmlNew

    Private strPage As String = ""
    Private CodeType As String = ""
    Private TheUrlLeft As String = ""

    Public Event MyEvent(ByVal nReturn As String)
    Public Event GetEvents(ByVal nre As String, ByVal nty As String)

    Public Sub New(ByVal sp As String, ByVal ct As String)
        strPage = sp
        TheUrlLeft = Replace(sp, "http://", "")
        If InStr(TheUrlLeft, "/") = 0 Then TheUrlLeft = TheUrlLeft & "/"
        TheUrlLeft = Left(TheUrlLeft, InStrRev(TheUrlLeft, "/"))
        TheUrlLeft = "http://" & TheUrlLeft
        CodeType = ct
    End Sub

    ''' <summary>
    ''' Failures are caught and returned as "ERROR! " plus the message, so callers always get a
    ''' string.
    ''' </summary>
    Public Function GetPageCode() As String
        Dim strResult As String = "NULL"

        Try

            Dim requests As HttpWebRequest = WebRequest.Create(strPage)

            Dim responses As HttpWebResponse = requests.GetResponse()

            Dim strstream As New StreamReader(responses.GetResponseStream, System.Text.Encoding.GetEncoding(CodeType))

            strResult = strstream.ReadToEnd()
            requests.Abort()
            responses.Close()
            strstream.Close()
        Catch exp As Exception
            strResult = "ERROR! " & exp.Message.ToString
        End Try
        Return strResult
    End Function

    '获取网页源代码,事件通知
    Public Sub GetHtmlSub()

        Dim strTmp As String = GetPageCode()
        RaiseEvent MyEvent(strTmp)


    End Sub

    Public Sub GetUrl()

        Dim tmpStr As String = GetPageCode()
        RaiseEvent GetEvents(tmpStr, "Code")

        Dim tmpstr2, mstr As String
        ' For `<a href="x">` the lazy group takes the opening quote and runs to the closing one;
        ' stripping "<a href=", whitespace, ">" and quotes leaves "x".
        mstr = "(<a href=)((.|\n)+?)(\s|>|\"")"
        Dim tmpregex As New System.Text.RegularExpressions.Regex(mstr)
        Dim sMatches As MatchCollection = tmpregex.Matches(tmpStr)
        For i As Integer = 0 To sMatches.Count - 1
            tmpstr2 = Replace(sMatches(i).Value, "<a href=", "")
            tmpstr2 = System.Text.RegularExpressions.Regex.Replace(tmpstr2, "\s|>|\""", "")
            If tmpstr2 <> "" Then
                ' A link with neither scheme anywhere in it is treated as relative to the page's
                ' directory.
                If InStr(tmpstr2, "http://") <= 0 And InStr(tmpstr2, "https://") <= 0 Then
                    tmpstr2 = TheUrlLeft & tmpstr2
                End If
                System.Threading.Thread.Sleep(100)
                RaiseEvent GetEvents(tmpstr2, "Url")


            End If
        Next

        tmpregex = Nothing

    End Sub

    ''' <summary>
    ''' Request errors are not caught here, so they reach the caller.
    ''' </summary>
    Public Function GetHead()

        Dim reqHTML As HttpWebRequest
        Dim resHTML As HttpWebResponse
        Dim count As Integer
        Dim strResult As String = strPage
        reqHTML = WebRequest.Create(strResult)
        resHTML = reqHTML.GetResponse()
        While count < resHTML.Headers.Count
            count += 1
        End While
        resHTML.Close()
        Return "ok"
    End Function
End Class
