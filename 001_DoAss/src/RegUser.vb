''' <summary>
''' Skins the form with FormSet on load and puts WebBrowser1 to the right of the 254 px left menu.
''' Loading1 is centered over the area from x=256 to the right edge, hides once the page loads, and
''' is re-centered after each resize.
''' </summary>
Public Class RegUser

    Private Sub RegUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FormS As New FormSet
        FormS.myFormSet(Me)
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        With WebBrowser1
            .Top = 60
            .Height = Me.Height - 80
            .Left = 270
            .Width = Me.Width - 290
        End With
        ' Example: a width of 800 with Loading1 200 wide gives Left = 428.
        Me.Loading1.Left = (Me.Width + 256 - Me.Loading1.Width) / 2
        Me.Loading1.Top = (Me.Height - Me.Loading1.Height) / 2
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Loading1.Visible = False
    End Sub

    Private Sub RegUser_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Me.Loading1.Left = (Me.Width + 256 - Me.Loading1.Width) / 2
        Me.Loading1.Top = (Me.Height - Me.Loading1.Height) / 2
    End Sub
End Class
