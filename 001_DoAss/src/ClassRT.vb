''' <summary>
''' A RichTextBox whose window gets extended style &amp;H20 (WS_EX_TRANSPARENT) OR-ed onto the base
''' class's styles.
''' </summary>
Public Class ClassRT
    Inherits RichTextBox
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H20
            Return cp
        End Get
    End Property
End Class
