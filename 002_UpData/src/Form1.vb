Imports System.IO
Imports System.Math
Imports System.Text
Imports System.Net
Imports System.Security
Imports System.Security.Cryptography

''' <summary>
''' Downloads a list of update files from a fixed server and saves each one under the application's
''' startup folder, then launches the first listed file and closes. On load, GetHtml fetches a
''' pipe-separated list, and RunNums points at the entry being downloaded, starting at index 2.
''' UpdataStar starts one asynchronous download, and the completion handler advances RunNums and
''' calls UpdataStar again, so files download one after another. The progress handler updates the
''' labels and a throughput estimate. IsUnderStartupPath keeps every write and the final launch
''' inside the startup folder.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' GetFileList replaces this initial value before any download starts; afterwards it holds the
    ''' current list entry, a relative path with forward slashes.
    ''' </summary>
    Dim FileName As String = "域名助理.exe.manifest"
    Public Declare Function GetTickCount Lib "kernel32" () As Integer

    Dim m_lngDocSize As Double
    Private strURL As String
    Private DiskPath As String
    Private WithEvents myWebclient As New WebClient()
    Dim RunNums As Integer = 0
    Dim FileNums As Integer = 0
    Dim MainFileName As String
    ''' <summary>
    ''' These three speed-sampling values are shared by every file in the run and are not reset when
    ''' the next file starts.
    ''' </summary>
    Dim OldTime As Long = GetTickCount()
    Dim OldSize As Double = 0
    Dim Tspeed As Double = 100
    ''' <summary>
    ''' Holds the fields of the server reply, and RunNums is the cursor into it.
    ''' </summary>
    Private UpdateList As Array
    Private Sub UpData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = My.Resources.updataBg.Width
        Me.Height = My.Resources.updataBg.Height
        ' GetHTML is synchronous, so Load waits for the list request before the form first
        ' appears.
        GetFileList()
    End Sub

    Private Sub UpData_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        DoDrag(Me)
    End Sub

    Private Sub GetFileList()
        Dim htmlGetter As New GetHtml
        Const url As String = "http://updates.example/softdown/update.html"
        Dim webstr As String = htmlGetter.GetHTML(url, "GB2312")
        ' For example, "a|b|main.exe|lib/x.dll" gives UBound 3; fields 0 and 1 are never
        ' downloaded.
        UpdateList = Split(webstr, "|")
        ' Fewer than three fields ends the updater, and the reply text is shown. After a failed
        ' request, that text is GetHtml's "ERROR! ..." message.
        If UBound(UpdateList) < 2 Then MsgBox("无法获取更新列表：" & webstr) : Me.Close() : Exit Sub
        RunNums = 2
        FileName = UpdateList(RunNums)
        ' The first file entry is remembered so it can be launched once every download has
        ' finished.
        MainFileName = FileName
        FileNums = UBound(UpdateList)
        UpdataStar()
    End Sub

    Private Sub UpdataStar()
        ' For example, "lib/x.dll" becomes StartupPath\lib\x.dll.
        DiskPath = Application.StartupPath & "\" & Replace(FileName, "/", "\")
        ' An entry that resolves outside the startup folder is skipped by passing the completion
        ' handler a result with no error, which moves on to the next entry.
        If Not IsUnderStartupPath(DiskPath) Then
            myWebclient_DownloadFileCompleted(myWebclient, New System.ComponentModel.AsyncCompletedEventArgs(Nothing, False, Nothing))
            Return
        End If
        ' Every segment except the last is a folder name, so the loop stops one short of the file
        ' name.
        If InStr(FileName, "/") > 0 Then
            Dim tmparr As Array
            Dim fordname As String
            Dim tmppath As String
            tmparr = Split(FileName, "/")
            tmppath = Application.StartupPath
            For i As Integer = 0 To UBound(tmparr) - 1
                fordname = tmparr(i)
                tmppath = tmppath & "\" & fordname
                ' blnDirExist tests the parent of tmppath, and the loop works from the outside in,
                ' so each level's parent was created in the previous pass.
                If blnDirExist(tmppath) = True Then
                    BulidFord(tmppath)
                End If
            Next
        End If

        strURL = "http://updates.example/softdown/" & FileName
        ' The WebClient is reused, and the next file starts only from DownloadFileCompleted, so
        ' only one transfer runs at a time.
        myWebclient.DownloadFileAsync(New Uri(strURL), DiskPath)
    End Sub
    Private Sub myWebclient_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles myWebclient.DownloadFileCompleted
        ' Any download error ends the whole run, and files already saved stay on disk.
        If e.Error IsNot Nothing Then MsgBox("下载失败：" & FileName & " " & e.Error.Message) : Me.Close() : Exit Sub
        RunNums += 1
        ' FileNums is the last index, so the comparison includes the final entry.
        If RunNums <= FileNums Then
            FileName = UpdateList(RunNums)
            Call UpdataStar()
        Else
            Dim mainPath As String = Application.StartupPath & "\" & Replace(MainFileName, "/", "\")
            If IsUnderStartupPath(mainPath) Then
                ' The full path is passed so the launch does not depend on the current directory.
                Process.Start(Path.GetFullPath(mainPath))
            End If
            Me.Close()
        End If
    End Sub

    Private Function IsUnderStartupPath(ByVal target As String) As Boolean
        Try
            ' The trailing separator stops a sibling such as "C:\App2" from matching the base
            ' "C:\App".
            Dim basePath As String = Path.GetFullPath(Application.StartupPath).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            ' GetFullPath resolves ".." segments, so an entry like "../x.exe" is tested by where
            ' it actually lands.
            Dim fullPath As String = Path.GetFullPath(target)
            Return fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub myWebclient_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles myWebclient.DownloadProgressChanged
        m_lngDocSize = e.BytesReceived
        Dim intPrecent As Integer
        intPrecent = e.ProgressPercentage
        Label1.Text = "正在下载中，已经完成" & intPrecent & "%     总进度：" & RunNums & "/" & FileNums
        ProgressBar1.Value = intPrecent

        Dim tickc As Long
        Dim msize As Double
        tickc = GetTickCount
        msize = e.BytesReceived
        ' The speed is recomputed at most once a second, and the last value (initially 100) is
        ' shown between samples.
        If (tickc - OldTime) > 1000 Then
            ' This gives bytes per millisecond, which is roughly kilobytes per second. For
            ' example, 51,200 bytes in 1,250 ms gives 40.96.
            Tspeed = (msize - OldSize) / (tickc - OldTime)
            Tspeed = FormatNumber(Tspeed, 3)
            ' When a new file starts, BytesReceived restarts below OldSize and the difference goes
            ' negative, so only its size is kept.
            Tspeed = Abs(Tspeed)
            OldSize = msize
            OldTime = tickc
        End If

        Label2.Text = "文件大小：" & e.TotalBytesToReceive & "    已经下载：" & e.BytesReceived & "    速度：" & Tspeed & "KB/S"

    End Sub
    ''' <summary>
    ''' Drops the last path segment and checks whether the parent exists. For example, "C:\App\lib"
    ''' checks "C:\App\".
    ''' </summary>
    Private Function blnDirExist(ByVal strPath As String) As Boolean
        Dim i As Integer
        Dim arrstr() As String = strPath.Split("\"c)

        strPath = String.Empty
        For i = 0 To arrstr.Length - 2
            strPath = strPath & arrstr(i) & "\"
        Next

        Return System.IO.Directory.Exists(strPath)
    End Function

    Private Sub BulidFord(ByVal strPath As String)
        ' The folder is created only when its parent already exists.
        If blnDirExist(strPath) = True Then
            System.IO.Directory.CreateDirectory(strPath)
        End If
    End Sub
End Class


Public Class GetHtml
    ''' <summary>
    ''' Returns the response body decoded with the CodeType encoding, or "ERROR! " plus the message
    ''' when anything throws, so callers must check the text rather than catch exceptions.
    ''' </summary>
    Public Function GetHTML(ByVal strPage As String, ByVal CodeType As String) As String
        Dim strHTML As String = "NULL"
        Dim myWebHttpRequest As HttpWebRequest
        Dim myWebResponse As HttpWebResponse
        Dim myStreamReader As StreamReader
        Try
            myWebHttpRequest = CType(WebRequest.Create(strPage), HttpWebRequest)
            myWebResponse = CType(myWebHttpRequest.GetResponse, HttpWebResponse)
            myStreamReader = New System.IO.StreamReader(myWebResponse.GetResponseStream, System.Text.Encoding.GetEncoding(CodeType))
            strHTML = myStreamReader.ReadToEnd()
            myWebHttpRequest.Abort()
            myWebResponse.Close()
            myStreamReader.Close()
        Catch e As Exception
            strHTML = "ERROR! " & e.Message.ToString()
        End Try
        Return strHTML
    End Function
End Class
