Imports System
Imports System.Text
Imports System.IO
Imports System.Net

Public Class GetHtml

    ''' <summary>
    ''' Returns the decoded body, or on any failure "ERROR! " plus the exception message, so callers
    ''' must check that prefix.
    ''' </summary>
    Public Function GetHTML(ByVal strPage As String, ByVal CodeType As String) As String
        Dim strResult As String = "NULL"
        Try
            ' A URL whose scheme does not produce an HttpWebRequest fails this conversion and is
            ' caught below.
            Dim requests As HttpWebRequest = WebRequest.Create(strPage)
            ' An HTTP error status makes GetResponse throw, giving the error text.
            Dim responses As HttpWebResponse = requests.GetResponse()
            ' CodeType must be a name that Encoding.GetEncoding accepts. An unknown name throws
            ' and is caught below.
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

End Class
