''' <summary>
''' Declares the LogoForm form, whose Load handler is empty and does nothing.
''' </summary>
Public Class LogoForm

    Private Sub LogoForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
