' Reads the file or folder path given at construction and reports through MyEvent as a tag plus
' text. GetStr, GetStrV and GetFiles each raise one "GetStr" event. GetStrL raises one event per
' line and ends with "RunOver". Read errors become empty text instead of exceptions.
Imports System.IO, System.Threading

Public Class Text
    Dim FileName As String
    Public Event MyEvent(ByVal ReType As String, ByVal nReturn As String)
    Public Sub New(ByVal Files As String)
        FileName = Files

    End Sub
    Public Sub GetStr()
        Dim texts As String = GetTxt(FileName)
        RaiseEvent MyEvent("GetStr", texts)
    End Sub
    Public Sub GetStrV()
        Dim texts As String = GetTxtV(FileName)
        RaiseEvent MyEvent("GetStr", texts)
    End Sub
    '按行返回
    Public Sub GetStrL()
        Try
            Using sr As New StreamReader(FileName)
                Dim line As String = ""
                Do
                    line = sr.ReadLine()
                    If Not line Is Nothing Then
                        ' Lines raised before a read error have already been delivered when the
                        ' catch runs.
                        RaiseEvent MyEvent("GetStr", line)
                    End If

                Loop While Not line Is Nothing
            End Using
            ' A normal end sends empty text and an error sends "RunOver" as text, so a listener
            ' can tell the two apart by the second argument.
            RaiseEvent MyEvent("RunOver", "")
        Catch ex As Exception
            RaiseEvent MyEvent("RunOver", "RunOver")
        End Try

    End Sub
    '获取文件内容 -文本模式以及多线程
    Public Function GetTxt(ByVal FilePath As String)
        Dim str, file
        Try
            Application.DoEvents()
            file = IO.File.ReadAllText(FilePath)
            ' Removing CR leaves LF line breaks in place, so Windows line endings become bare LFs
            ' before the ends are trimmed.
            str = Trim(Replace(file, vbCr, ""))
        Catch ex As Exception
            str = ""
        End Try
        Return str
    End Function
    Public Function GetTxtV(ByVal FilePath As String)
        Dim str, file
        Try
            Application.DoEvents()
            file = IO.File.ReadAllText(FilePath)
            str = file
        Catch ex As Exception
            str = ""
        End Try
        Return str
    End Function
    Public Sub GetFiles()
        Dim texts As String = GetAllFile(FileName)
        RaiseEvent MyEvent("GetStr", texts)
    End Sub
    Public Function GetAllFile(ByVal path As String)
        Try
            Dim reStr As String = ""
            '获取子目录
            Dim mDirArray() As String = Directory.GetDirectories(path)
            '获取文件 
            Dim mFileArray() As String = Directory.GetFiles(path)
            Dim di As DirectoryInfo = New DirectoryInfo(path)
            Dim list As List(Of FileInfo) = New List(Of FileInfo)()
            Dim Filei As Integer = 0
            For Each file As FileInfo In di.GetFiles()
                list.Add(file)
            Next file
            ' Newest LastWriteTime first, although each entry below reports CreationTime.
            Dim sortedFiles = From file In list Order By file.LastWriteTime Descending
            Dim sortedFileList As List(Of FileInfo) = sortedFiles.ToList()
            For Each tfile As FileInfo In sortedFileList
                Filei = Filei + 1
                ' Each file adds "|name,creationtime"; "a.csv" becomes "|a,..." and ".csv" or
                ' ".txt" is removed anywhere in the name. The result starts with "|", and an empty
                ' folder gives "".
                reStr = reStr & "|" & Replace(Replace(tfile.Name, ".csv", ""), ".txt", "") & "," & tfile.CreationTime
            Next
            Return reStr
        Catch ex As Exception
            ' A missing or unreadable folder yields an empty string.
            Return ""
        End Try

    End Function
End Class
