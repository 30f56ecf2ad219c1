''' <summary>
''' Form that, on load, takes the primary screen's working area as its maximized bounds, applies
''' FormSet styling, lays out its web browser and navigates it to a fixed page.
''' </summary>
Public Class NewDoReg

    Private Sub NewDoReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MaximizedBounds = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea
        Dim MySetLib As New FormSet()
        MySetLib.myFormSet(Me)

        With WebBrowser1
            .Top = 55
            .Height = Me.Height - 90
            .Left = 260
            .Width = Me.Width - 270
            ' Anchoring all four sides keeps these margins as the form resizes.
            .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom
        End With

        Dim MyURL As String = "http://reg.example:8081/domaininfo.asp"

        Me.WebBrowser1.Navigate(MyURL)

    End Sub

End Class
