''' <summary>
''' Downloads each URL in the list to a text file named by its index inside a folder under the
''' startup path. Each download runs on its own thread, and the threads start 100 ms apart. When a
''' download reports "Downed", the file is read by Newtxt on another thread. Download progress is
''' forwarded through Myevents. When the third Newtxt result arrives, one final "Downed" event named
''' from DelDay is raised. run and runByAct have identical bodies.
''' </summary>
Public Class GetCnSer
    Event Myevents(ByVal file As String, ByVal stag As String, _
        ByVal Fsize As Double, ByVal Receive As Double, ByVal PValue As Integer)
    Private TimeRun As Boolean = True
    Property _TimeRun() As Boolean
        Get
            Return TimeRun
        End Get
        Set(ByVal value As Boolean)
            TimeRun = value
        End Set
    End Property
    Private DelUrl As New ArrayList
    Private DelDay As String = ""
    Private RunT As Integer = 0
    Public Sub New(ByVal u As ArrayList, ByVal d As String)
        DelUrl = u
        DelDay = d
    End Sub
    Public Sub run()
        For II As Integer = 0 To DelUrl.Count - 1
            ' The file name is the list index, so the third URL is saved as "2.txt".
            Dim nowgg As New DoLib.DownLoad(DelUrl(II), Application.StartupPath & "\每日下载待删除域名\", II & ".txt")
            AddHandler nowgg.DownPro, AddressOf NowDown_DownPro
            Dim t As New Threading.Thread(AddressOf nowgg.DownStar)
            t.Start()
            Threading.Thread.Sleep(100)
        Next
    End Sub
    Public Sub runByAct()
        For II As Integer = 0 To DelUrl.Count - 1
            Dim nowgg As New DoLib.DownLoad(DelUrl(II), Application.StartupPath & "\每日下载待删除域名\", II & ".txt")
            AddHandler nowgg.DownPro, AddressOf NowDown_DownPro
            Dim t As New Threading.Thread(AddressOf nowgg.DownStar)
            t.Start()
            Threading.Thread.Sleep(100)
        Next
    End Sub
    Private Sub NowDown_DownPro(ByVal file As String, ByVal stag As String, _
        ByVal Fsize As Double, ByVal Receive As Double, ByVal PValue As Integer)
        ' Stages other than "Downed" and "Downing" are ignored.
        Select Case stag
            Case "Downed"
                ' The file argument is joined to the download folder, so DownLoad must report the
                ' bare file name.
                Dim nReadme As New Newtxt(Application.StartupPath & "\每日下载待删除域名\" & file)
                AddHandler nReadme.MyEvent, AddressOf GetTxt_MyEvent
                Dim T As New Threading.Thread(AddressOf nReadme.GetStrL)
                T.Start()
            Case "Downing"
                RaiseEvent Myevents(file, stag, Fsize, Receive, PValue)
        End Select
    End Sub
    Private Sub GetTxt_MyEvent(ByVal act As String, ByVal str As String)
        Try
            ' RunT counts Newtxt results from every file across handler threads and is never
            ' reset.
            RunT += 1
            ' The completion event fires only when the count is exactly 3. With fewer results it
            ' never fires, and with more it fires only once.
            If RunT = 3 Then
                ' The three 100 values report complete progress for the combined file.
                RaiseEvent Myevents("CN" & DelDay & ".txt", "Downed", 100, 100, 100)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
