''' <summary>
''' On load, limits maximizing to the primary screen's working area and applies FormSet to the form.
''' It then places BodyBox 60 pixels down and 270 across, anchored on all four sides so it stretches
''' with the form. Finally it points WebBrowser1 at a page whose query carries CUSER, MD5X of CPASS
''' and TIMEOD.
''' </summary>
Public Class CmdList
    Private myLeftBtnS As New ArrayList
    Private MyLeftBtn As Label
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myweburl As String
        myweburl = "http://www.domainsoft.example/softcilent/softad131021.asp?userid=" & CUSER & "&password=" & MD5X(CPASS, 32) & "&act=" & TIMEOD()
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        Dim Layout As New FormSet
        Layout.myFormSet(Me)
        With BodyBox
            .Top = 60
            .Height = Me.Height - 80 - 24
            .Left = 270
            .Width = Me.Width - 290
            .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        End With
        WebBrowser1.Url = New System.Uri(myweburl)
    End Sub

End Class
