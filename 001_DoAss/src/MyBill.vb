''' <summary>
''' Shows the user's bill in an embedded browser. On load it applies FormSet, fills the area right
''' of a 270-pixel left strip with the browser, and opens a billing page whose query carries CUSER
''' and an MD5X digest of CPASS. DocumentCompleted shows the browser and hides the loading
''' indicator. Navigating sends long non-billing links out of the form.
''' </summary>
Public Class MyBill
    Dim myLeftBtnS As New ArrayList
    Private MyLeftBtn As Label

    Private Sub RegUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim MyFormSets As New FormSet
        MyFormSets.myFormSet(Me)
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea

        With WebBrowser1
            .Top = 60
            .Height = Me.Height - 80
            .Left = 270
            .Width = Me.Width - 290
            .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        End With

        Dim urls As String = "http://billing.example/cilent120501/userbill.asp?userid=" & CUSER & "&password=" & MD5X(CPASS, 32)
        WebBrowser1.Navigate(urls)

        ' Centres the indicator 128 pixels right of the form's centre; a 1000×600 form with a
        ' 100×40 indicator gives Left (1000+256-100)/2 = 578 and Top 280.
        Loading1.Left = (Me.Width + 256 - Loading1.Width) / 2
        Loading1.Top = (Me.Height - Loading1.Height) / 2
    End Sub
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        WebBrowser1.Visible = True
        Loading1.Visible = False
    End Sub

    Private Sub RegUser_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Loading1.Left = (Me.Width + 256 - Loading1.Width) / 2
        Loading1.Top = (Me.Height - Loading1.Height) / 2
    End Sub


    Private Sub WebBrowser1_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        Dim URLTXT As String = e.Url.ToString()
        ' InStr gives 0 when "userbill" is absent, so only such URLs of 50 or more characters are
        ' caught and cancelled; http/https ones open in the default browser, other schemes just
        ' stop.
        If InStr(URLTXT, "userbill") <= 0 And Len(URLTXT) >= 50 Then
            If e.Url.Scheme = Uri.UriSchemeHttp Or e.Url.Scheme = Uri.UriSchemeHttps Then System.Diagnostics.Process.Start(URLTXT)
            e.Cancel = True
        End If
    End Sub
End Class
