Imports System.Windows.Forms

Public Class MyInFo
    Dim myLeftBtnS As New ArrayList
    Dim MyLeftBtn As Label
    ''' <summary>
    ''' The URL is built when the form instance is created, so it uses CUSER and CPASS as they are
    ''' at that moment, not at each navigation.
    ''' </summary>
    Dim ThisUrl As String = "http://portal.example/cilent120501/myinfo.asp?userid=" & CUSER & "&password=" & MD5X(CPASS, 32)

    Private Sub MyInFo_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires every time the form is returned to, reloading the page each time; on
        ' first show it follows the Navigate call in Load.
        WebBrowser1.Navigate(ThisUrl)
    End Sub

    Private Sub RegUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FormS As New FormSet
        FormS.myFormSet(Me)
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        With WebBrowser1
            .Top = 60
            .Height = Me.Height - 80
            .Left = 270
            .Width = Me.Width - 290
            .Anchor = (((AnchorStyles.Bottom Or AnchorStyles.Top) Or AnchorStyles.Left) Or AnchorStyles.Right)
        End With
        WebBrowser1.Navigate(ThisUrl)
        ' The +256 offset centres the loader over the browser area, which runs from 270 to
        ' Width-20, rather than over the whole form.
        Me.Loading1.Left = (Me.Width + 256 - Me.Loading1.Width) / 2
        Me.Loading1.Top = (Me.Height - Me.Loading1.Height) / 2
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        WebBrowser1.Visible = True
        Loading1.Visible = False
    End Sub

    Private Sub RegUser_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Me.Loading1.Left = (Me.Width + 256 - Me.Loading1.Width) / 2
        Me.Loading1.Top = (Me.Height - Me.Loading1.Height) / 2
    End Sub

    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
        ' Every progress event, including late ones, makes the loader visible again until a
        ' completion path hides it.
        Me.Loading1.Visible = True
        If e.CurrentProgress > 0 And e.MaximumProgress > 0 Then
            Dim _Max As Integer = Convert.ToInt32(e.MaximumProgress)
            Dim _Current As Integer = Convert.ToInt32(e.CurrentProgress)
            ' Assigning the Double to an Integer rounds it, so 1 of 3 gives 33.33 and is shown as
            ' 33.
            Dim Progress As Integer = _Current * 100 / _Max
            Loading1._LoadInfo = "正在加载中，已完成" & Progress & "%， 请等待"
        Else
            ' This branch is reached for zero or negative progress values and hides the loader
            ' only when the document is complete.
            If WebBrowser1.ReadyState = WebBrowserReadyState.Complete Then
                WebBrowser1.Visible = True
                Loading1.Visible = False
            End If
        End If
    End Sub
End Class
