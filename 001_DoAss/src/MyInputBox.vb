Imports System.Windows.Forms

Public Class MyInputBox
    '根据控件密码多行的属性，创建私有变量保存值 BgPic  
    Private BgPic As Bitmap
    Private InputTxt As String
    Private IsPassword As Boolean

    ''' <summary>
    ''' The text is mirrored both ways with MyBoxName: typing updates it, and showing or hiding the
    ''' box copies it back in.
    ''' </summary>
    Public Property _ThisTxt() As String
        Get
            Return Me.InputTxt
        End Get
        Set(ByVal value As String)
            Me.InputTxt = value
        End Set
    End Property

    Public Property _IsPassword() As Boolean
        Get
            Return Me.IsPassword
        End Get
        Set(ByVal value As Boolean)
            Me.IsPassword = value
        End Set
    End Property


    Public Property _ThisBgPic() As Bitmap
        Get
            Return Me.BgPic
        End Get
        Set(ByVal value As Bitmap)
            Me.BgPic = value
        End Set
    End Property


    Private Sub MyInputBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The properties are read only once here, so _IsPassword and _ThisBgPic must be set before
        ' the form is shown.
        MyBoxName.Visible = False
        If IsPassword Then
            MyBoxName.PasswordChar = "*"
        End If
        ' The form takes the image's size; if no bitmap was assigned, the copy throws and the
        ' error is swallowed, leaving the designer size and background.
        Try
            Me.BackgroundImage = New Bitmap(Me.BgPic)
            Me.Width = Me.BgPic.Width
            Me.Height = Me.BgPic.Height
        Catch ex As Exception
            ex = Nothing
        End Try
    End Sub

    Private Sub MyInputBox_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        MyBoxName.Visible = True
        MyBoxName.Focus()
    End Sub

    Private Sub MyBoxName_GotFocus(sender As Object, e As System.EventArgs) Handles MyBoxName.GotFocus
        MyBoxName.Visible = True
        MyBoxName.Focus()
    End Sub

    Private Sub MyBoxName_LostFocus(sender As Object, e As System.EventArgs) Handles MyBoxName.LostFocus
        ' An unset InputTxt is Nothing, which VB compares equal to "", so an untouched box hides
        ' again and the background image shows through.
        If Me.InputTxt = "" Then
            MyBoxName.Visible = False
        End If
    End Sub

    Private Sub MyBoxName_TextChanged(sender As Object, e As System.EventArgs) Handles MyBoxName.TextChanged
        Me.InputTxt = MyBoxName.Text
    End Sub

    Private Sub MyBoxName_VisibleChanged(sender As Object, e As System.EventArgs) Handles MyBoxName.VisibleChanged
        ' This runs when the box is both shown and hidden, so text set through _ThisTxt appears
        ' when the box is revealed.
        MyBoxName.Text = Me.InputTxt
    End Sub

End Class
