Imports System.Windows.Forms

Public Class MyDoList

    Private Sub MyDoList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FormS As New FormSet
        FormS.myFormSet(Me)
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        ' The browser sits 270 px from the left and 60 px from the top, leaving 20 px at the right
        ' and bottom; anchoring all four sides keeps those margins when the form is resized.
        With WebBrowser1
            .Top = 60
            .Height = Me.Height - 80
            .Left = 270
            .Width = Me.Width - 290
            .Anchor = (((AnchorStyles.Bottom Or AnchorStyles.Top) Or AnchorStyles.Left) Or AnchorStyles.Right)
        End With
        ' The page URL carries CUSER and the MD5X result for CPASS as query values, and both are
        ' read once, when the form loads.
        Dim gourl As String = "http://portal.example/cilent120501/mydlist.asp?userid=" & CUSER & "&password=" & MD5X(CPASS, 32)
        WebBrowser1.Navigate(gourl)
        Me.Loading1.Left = (Me.Width - Me.Loading1.Width) / 2
        Me.Loading1.Top = (Me.Height - Me.Loading1.Height) / 2
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        WebBrowser1.Visible = True
        Loading1.Visible = False
    End Sub

    Private Sub RegUser_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Adding 256 moves the centre 128 px to the right, near the middle of the browser area,
        ' which runs from 270 to Width-20 with its midpoint at (Width+250)/2.
        Me.Loading1.Left = (Me.Width + 256 - Me.Loading1.Width) / 2
        Me.Loading1.Top = (Me.Height - Me.Loading1.Height) / 2
    End Sub

    Private Sub WebBrowser1_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        Dim url As String = e.Url.ToString
    End Sub

    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
        Me.Loading1.Visible = True
        If e.CurrentProgress > 0 And e.MaximumProgress > 0 Then
            Dim _Max As Integer = Convert.ToInt32(e.MaximumProgress)
            Dim _Current As Integer = Convert.ToInt32(e.CurrentProgress)
            ' VB's / yields a Double that is rounded into the Integer, so 2 of 3 gives 66.67 and
            ' is shown as 67.
            Dim Progress As Integer = _Current * 100 / _Max
            Loading1._LoadInfo = "正在加载中，已完成" & Progress & "%， 请等待"
        Else
            ' Zero or negative progress values land here, and the loader is hidden only once the
            ' browser reports the document is complete.
            If WebBrowser1.ReadyState = WebBrowserReadyState.Complete Then
                WebBrowser1.Visible = True
                Loading1.Visible = False
            End If
        End If
    End Sub

    Private Sub WebBrowser1_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        Dim url As String = e.Url.ToString
        ' InStr is 1-based and returns 0 when there is no match, so each test needs a match at
        ' position 10 or later; the branches are tried in order, and the first match cancels
        ' navigation in this browser.
        If InStr(url, "logdo.asp") >= 10 Then
            Dim twoNum As Integer
            Dim submen As New RegUser()
            With submen
                .Name = "TempForm"
                .WebBrowser1.Url = New Uri(url)
                .Visible = True
                ' For a URL ending in &domain=abc.com, Right keeps "domain=abc.com" and Replace
                ' strips the key, leaving abc.com for the title; if the key is absent, twoNum is 0
                ' and the whole URL is used.
                twoNum = InStr(url, "&domain=")
                url = Replace(Microsoft.VisualBasic.Right(url, Len(url) - twoNum), "domain=", "")
                .Text = "域名：" & url & "的控制面板"
            End With
            e.Cancel() = True
        ElseIf InStr(url, "/cilent120501/dorenew.asp@d=") >= 10 Then
            url = Replace(url, "/cilent120501/dorenew.asp@d=", "/user/dorenew.asp@d=")
            OpenInBrowser(url)
            e.Cancel() = True
        ElseIf InStr(url, "?d_name=") >= 10 Then
            OpenInBrowser(url)
            e.Cancel() = True
        ElseIf InStr(url, "com/action.asp?") >= 10 Then
            OpenInBrowser(url)
            e.Cancel() = True
        End If
    End Sub

    ''' <summary>
    ''' Only absolute http or https URLs are passed to Process.Start for the system's default
    ''' handler; anything else is dropped without notice.
    ''' </summary>
    Private Shared Sub OpenInBrowser(ByVal url As String)
        Dim target As Uri = Nothing
        If Uri.TryCreate(url, UriKind.Absolute, target) AndAlso _
           (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps) Then
            Process.Start(url)
        End If
    End Sub

End Class
