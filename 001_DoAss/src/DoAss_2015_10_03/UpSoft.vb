Imports DoAss
Imports Fenmetra_Class
Imports Fenmetra_Class.Win32
Namespace Global.DoAss_2015_10_03
''' <summary>
''' Downloads a fixed list of files from an update server into the program's folder, one after
''' another, while showing progress as a transparent PNG window. Loading the form starts the first
''' download; each completion event takes the next name from the shared array and index until the
''' list is done, then starts update.exe and closes. Progress events build a new DrawPng on a worker
''' thread, and its Return_Pic event is marshalled back to the UI thread to paint a PngForm.
''' </summary>
Public Class UpSoft
    Dim NewPng As DrawPng
    Dim SoftMain$ = ""
    Dim m_lngDocSize As Double
    Dim FileName$ = ""
    Dim strURL$
    Dim DiskPath$
    Private WithEvents myWebclient As New System.Net.WebClient
    ''' <summary>
    ''' RunNums is the current index into SBarr, FileNums its last index, and RunTimes stops
    ''' update.exe from being started twice.
    ''' </summary>
    Dim RunNums% = 0, RunTimes As Boolean = False, FileNums% = 0, MainFileName$
    Dim OldTime& = GetTickCount(), Tspeed# = 100, OldSize#
    Public Declare Function GetTickCount Lib "kernel32" Alias "GetTickCount" () As Integer  'API
    Dim SBarr As Array
    Private Sub UpData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None ' 标题栏
        NewPng = New DrawPng(My.Resources.UpdateBg, "")
        AddHandler NewPng.Return_Pic, AddressOf NewPng_Return_Pic
        RunNewPng() ' 运行时表露PNG透明窗体
        '下载设置   
        myWebclient.CachePolicy = New Net.Cache.RequestCachePolicy(Net.Cache.RequestCacheLevel.NoCacheNoStore)
        SoftMain = "update.exe"
        Setting.SoftName = "Doass"
        ' A non-empty name gets a trailing "/", giving "Doass/" here.
        If Setting.SoftName <> "" Then Setting.SoftName = Setting.SoftName & "/"
        GetFileList()
    End Sub
    ' 表露PNG透明窗体
    Private Sub RunNewPng() '表露软件窗体
        Dim Thread1 As New Threading.Thread(AddressOf NewPng.DrawUpdate)
        Thread1.Start()
    End Sub

    Private Sub UpData_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Sends WM_SYSCOMMAND (&H112) to this window on mouse down, because the form has no title
        ' bar of its own.
        SendMessage(Me.Handle, &H112, 61457, 0&)
    End Sub
    Private Sub GetFileList()
        Try

            Dim File1$ = "|域名助理.exe.manifest|update.exe"
            ' The leading "|" makes index 0 empty, so the real names sit at 1 and 2 and the walk
            ' starts at 1.
            SBarr = Strings.Split(File1, "|")
            RunNums = 1
            FileName = SBarr(RunNums)
            MainFileName = FileName
            ' For this list UBound is 2, so the loop ends after the second file.
            FileNums = UBound(SBarr, 1)
            UpdataStar()
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub
    Private Sub UpdataStar()
        If InStr(FileName, "/") > 0 Then
            Dim TPArr As Array = Strings.Split(FileName, "/"), TPPath$ = Application.StartupPath
            ' Stops one short of the last segment, so only the folder parts of a name like
            ' "a/b/c.exe" are walked, not the file itself.
            For I As Integer = 0 To UBound(TPArr, 1) - 1
                TPPath = TPPath & "\" & TPArr(I)
                If New Ford().blnDirExist(TPPath) Then Call New Ford().BulidFord(TPPath)
            Next
        End If
        DiskPath = Application.StartupPath & "\" & FileName.Replace("/", "\")
        strURL = "http://www.updates.example/softdown/Doass/" & FileName
        myWebclient.DownloadFileAsync(New Uri(strURL), DiskPath)
    End Sub

    Private Sub myWebclient_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles myWebclient.DownloadFileCompleted
        On Error Resume Next
        ' A failed download ends the update, so no missing or partial program is started.
        If e.Error IsNot Nothing Then Me.Close() : Exit Sub
        RunNums = RunNums + 1
        FileName = SBarr(RunNums)
        ' Trace: after the manifest RunNums becomes 2, and 2 > 2 is false, so update.exe downloads
        ' next. After that it becomes 3, so update.exe is started and the form closes.
        If RunNums > FileNums And RunTimes = False Then
            RunTimes = True
            System.Diagnostics.Process.Start(Application.StartupPath & "\" & SoftMain)
            Me.Close()
        Else
            UpdataStar()
        End If
    End Sub
    Private Sub myWebclient_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles myWebclient.DownloadProgressChanged
        Dim DocSize# = e.TotalBytesToReceive
        m_lngDocSize = e.BytesReceived
        Dim ProgressPercentage As Integer = e.ProgressPercentage
        ' A new DrawPng and thread are made for every progress event, each repainting with the
        ' current file name and percent.
        NewPng = New DrawPng(FileName, ProgressPercentage)
        AddHandler NewPng.Return_Pic, AddressOf NewPng_Return_Pic
        RunNewPng()
    End Sub

    Private Sub EndMySub()
        On Error GoTo ErrZ
        ' Matches every process with this name. One or more are killed, and none exits early.
        Dim MyGroupLy = System.Diagnostics.Process.GetProcessesByName(Setting.SoftName)
        If MyGroupLy.Length > 1 Then
            For I As Integer = 0 To MyGroupLy.Length - 1
                Dim TpPath$ = MyGroupLy(I).MainModule.FileName
                MyGroupLy(I).Kill()
            Next
        ElseIf MyGroupLy.Length = 0 Then
            Exit Sub
        ElseIf MyGroupLy.Length = 1 Then
            MyGroupLy(0).Kill()
        End If
ErrZ:
        ' Any error from the loop lands here and is cleared instead of propagating.
        If Err.Description <> vbNullString Then Err.Clear()
    End Sub
    Private Function Boo_FileExist(ByVal Str_File$) As Boolean
        Boo_FileExist = System.IO.File.Exists(Str_File$)
    End Function
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim arrPms As CreateParams = MyBase.CreateParams
            ' &H80000 is WS_EX_LAYERED, the style that layered, per-pixel alpha drawing needs.
            arrPms.ExStyle = arrPms.ExStyle Or &H80000
            Return arrPms
        End Get
    End Property
    Public Delegate Sub DelegateHandler(ByVal pic As Image)
    Private Sub NewPng_Return_Pic(ByVal pic As System.Drawing.Image)
        Try
            Dim MyDelegate As DelegateHandler = New DelegateHandler(AddressOf DrawNew)
            ' Return_Pic is raised on the DrawUpdate worker thread, so Invoke moves the drawing
            ' onto the form's thread. If it fails, End stops the whole program.
            Me.Invoke(MyDelegate, pic) '调用到主线程
        Catch ex As Exception
            End
        End Try
    End Sub
    Private Sub DrawNew(ByVal pic As Image)
        Dim MyPngForm As New PngForm(Me, pic, 100)
        MyPngForm.BgRun()
    End Sub
End Class
End Namespace
