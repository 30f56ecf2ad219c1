Partial Class MyButton
    Inherits System.Windows.Forms.UserControl

    Private Sub InitializeComponent()
        '
        'MyButton
        '
        Me.SuspendLayout()
        Me.Name = "MyButton"
        Me.ResumeLayout(False)

    End Sub

End Class
