Imports System.IO
Imports System.Text
Imports System.Security
Imports System.Security.Cryptography


Module Module1

    Public Const HTLEFT As Integer = 10
    Public Const HTRIGHT As Integer = 11
    Public Const HTTOP As Integer = 12
    Public Const HTBOTTOM As Integer = 15
    Public Const HTBOTTOMRIGHT As Integer = 17
    Public Const HTBOTTOMLEFT As Integer = 16
    Public Const HTTOPLEFT As Integer = 13
    Public Const HTTOPRIGHT As Integer = 14
    Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Long
    Declare Sub ReleaseCapture Lib "User32" ()

    Public WM_NCLBUTTONDOWN = 161

    Public CUSER As String = "00"
    Public CPASS As String = "00"
    Public CPRICE As String = "00"
    Public SoftBuy As Boolean = False
    Public NowBtnId As Integer = 0
    Public Sub DoDrag(ByVal TheForm As Form)
        '--------------------------------
        '功能：用鼠标左键拖动窗体,兼容各种Form
        '名称：DoDrag
        '参数：TheForm As Form    欲拖动的窗体，设为：Me
        '返回：无
        '--------------------------------------------
        If TheForm.WindowState = FormWindowState.Maximized Then
            ' A maximized window is left where it is.
            Exit Sub
        End If
        ' Releasing mouse capture and then sending a non-client left-button-down with hit-test 2
        ' (the caption) makes Windows run its normal title-bar move loop until the button is
        ' released.
        ReleaseCapture()
        SendMessage(TheForm.Handle, WM_NCLBUTTONDOWN, 2, 0)
    End Sub

    Public Sub DoDragC(ByVal TheContrl As Control)
        '--------------------------------
        '功能：用鼠标左键拖动控件,兼容各种控件
        '名称：DoDragC
        '参数：TheContrl As Control    欲拖动的控件，设为：Me
        '返回：无
        '--------------------------------------------
        ReleaseCapture()
        ' When the handle belongs to a child control, the control moves within its parent.
        SendMessage(TheContrl.Handle, WM_NCLBUTTONDOWN, 2, 0)
    End Sub


    Function writetext(ByVal path As String, ByVal opi As Integer, ByVal msg As String) As String
        Dim bMode As FileMode

        ' An empty path returns before any file is opened.
        If path = "" Then
            Return "Fail"
        End If


        ' Maps opi to an open mode: 1 appends, 2 and any other value recreate the file, and 3
        ' opens an existing file.
        Select Case opi
            Case 1
                bMode = FileMode.Append
            Case 2
                bMode = FileMode.Create
            Case 3
                ' FileMode.Open needs the file to exist and writes from the start without
                ' truncating, so any longer old content remains after the new text.
                bMode = FileMode.Open
            Case Else
                bMode = FileMode.Create
        End Select

        Try
            Dim bFileStream As New FileStream(path, bMode)
            Dim bStreamWriter As New StreamWriter(bFileStream)
            bStreamWriter.WriteLine(msg)
            bStreamWriter.Close()
            bStreamWriter = Nothing
            bFileStream.Close()
            bFileStream = Nothing
            Return "Fail"
        Catch ex As Exception
            Return "Fail"
        End Try
    End Function

    Function MD5X(ByVal StrSource As String, ByVal Code As Int16) As String
        Dim md5Hash As MD5 = System.Security.Cryptography.MD5.Create()
        ' Encoding.Default is the machine's ANSI code page, so non-ASCII input can hash
        ' differently on machines set to different code pages.
        Dim data As Byte() = md5Hash.ComputeHash(System.Text.Encoding.Default.GetBytes(StrSource))
        Dim sBuilder As New System.Text.StringBuilder
        Dim i As Integer = 0
        For i = 0 To data.Length - 1
            ' Each byte becomes two lowercase hex digits, so the 16-byte digest yields 32
            ' characters.
            sBuilder.Append(data(i).ToString("x2"))
        Next
        Return sBuilder.ToString()
    End Function


    Public Function TIMEOD()
        ' Each part is zero-padded to two digits, so 9:05:03 gives "090503".
        TIMEOD = Right("00" & Hour(Now()), 2) & Right("00" & Minute(Now()), 2) & Right("00" & Second(Now()), 2)
    End Function

    Public Function TIMEFILE()
        ' The name has 18 digits down to ten-thousandths of a second, so two calls within the same
        ' clock tick return the same name.
        TIMEFILE = Format(Now(), "yyyyMMddHHmmssffff") & ".txt"
    End Function

    Public Sub ShowHideForm(ByVal Form1 As Form, ByVal Form2 As Form)
        ' The target is shown before the current form is hidden, so both forms are never hidden at
        ' the same time.
        Form2.Show()
        Form1.Hide()

    End Sub

End Module
