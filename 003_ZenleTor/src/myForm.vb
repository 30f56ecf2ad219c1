''' <summary>
''' 窗体皮肤背景：显示 BgDraw 按本控件大小和窗体标题画出的图，ReBg 重画。
''' </summary>
Public Class myForm
    Inherits System.Windows.Forms.UserControl

    Public Sub ReBg()
        If Me.Width < 20 Or Me.Height < 60 Then Exit Sub
        Dim MyImg As New BgDraw(Me.Width, Me.Height)
        If Me.FindForm IsNot Nothing Then MyImg._Label = Me.FindForm.Text
        Me.BackgroundImage = MyImg.DrawBg()
    End Sub

    Private Sub myForm_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ReBg()
    End Sub

    Private Sub myForm_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ParentChanged
        ReBg()
    End Sub
End Class
