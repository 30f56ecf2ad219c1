''' <summary>
''' Check box drawn as one of two images, with 1 meaning checked; clicking the control toggles it.
''' </summary>
Public Class myCheckBox
    Dim CheckValue As Integer = 1 '选择状态，为1代表选择
    Property Checks() As Integer
        Get
            Return CheckValue
        End Get
        Set(ByVal value As Integer)
            CheckValue = value
            ' A value other than 0 or 1, such as 2, shows the unchecked image but is kept; the
            ' next click then sets 1.
            PictureBox1.Image = If(value = 1, My.Resources.LOGIN_COMBO1, My.Resources.LOGIN_COMBO0)
        End Set
    End Property
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
    End Sub
    Private Sub myCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        If CheckValue = 1 Then
            PictureBox1.Image = My.Resources.LOGIN_COMBO0
            CheckValue = 0
        Else
            PictureBox1.Image = My.Resources.LOGIN_COMBO1
            CheckValue = 1
        End If
    End Sub
End Class
