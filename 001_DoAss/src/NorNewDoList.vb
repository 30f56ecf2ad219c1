''' <summary>
''' A user control that displays one company's icon, name and URL, plus four figures for registered,
''' transferred-in, transferred-out and deleted domains. Each property setter stores the raw value
''' in its backing field and also pushes it, sometimes with a caption, into the matching display
''' control. The getters return only the stored value. Load and Resize both run ResizeLabel, which
''' keeps the four figure labels vertically centred in one row.
''' </summary>
Public Class NorNewDoList
    Dim R_number As String
    Dim I_number As String
    Dim O_number As String
    Dim D_number As String
    Dim Com_Name As String
    Dim Com_url As String
    Dim Com_img As Bitmap

    Public Property _Com_Ico() As Bitmap
        Get
            Return Com_img
        End Get
        Set(ByVal value As Bitmap)
            ' The picture box is updated in the setter itself, so assigning the field directly
            ' would leave the display out of step with the property.
            PictureBox2.Image = value
            Com_img = value
        End Set
    End Property

    Public Property _Com_Name() As String
        Get
            Return Com_Name
        End Get
        Set(ByVal value As String)
            ' The caption prefix is added only to the label text; the field keeps the bare name,
            ' so the getter returns it without the prefix.
            CompnayName.Text = "公司名称：" & value
            Com_Name = value
        End Set
    End Property

    Public Property _Com_url() As String
        Get
            Return Com_url
        End Get
        Set(ByVal value As String)
            CompnayUrl.Text = value
            Com_url = value
        End Set
    End Property

    Public Property _Rnumber() As String
        Get
            Return R_number
        End Get
        Set(ByVal value As String)
            ' The caption and the value sit on two lines through vbNewLine, and ResizeLabel
            ' centres this two-line text.
            RnumberL.Text = "注册域名" & vbNewLine & value
            R_number = value
        End Set
    End Property

    Public Property _Inumber() As String
        Get
            Return I_number
        End Get
        Set(ByVal value As String)
            InumberL.Text = "转入域名" & vbNewLine & value
            I_number = value
        End Set
    End Property

    Public Property _Onumber() As String
        Get
            Return O_number
        End Get
        Set(ByVal value As String)
            OnumberL.Text = "转出域名" & vbNewLine & value
            O_number = value
        End Set
    End Property

    Public Property _Dnumber() As String
        Get
            Return D_number
        End Get
        Set(ByVal value As String)
            DnumberL.Text = "删除域名" & vbNewLine & value
            D_number = value
        End Set
    End Property

    Private Sub NorNewDoList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ResizeLabel()
    End Sub

    Private Sub NorNewDoList_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ResizeLabel()
    End Sub

    Private Sub ResizeLabel()
        ' Centres the first label vertically, for example Height 60 and label height 30 give Top
        ' 15; a Height of 61 gives 15.5, which CInt rounds to even, so 16.
        RnumberL.Top = CInt((Me.Height - RnumberL.Height) / 2)
        RnumberL.TextAlign = ContentAlignment.MiddleCenter
        ' The other three labels copy RnumberL's Top, so all four stay on one row whenever the
        ' control is loaded or resized.
        InumberL.Top = RnumberL.Top
        InumberL.TextAlign = ContentAlignment.MiddleCenter
        OnumberL.Top = RnumberL.Top
        OnumberL.TextAlign = ContentAlignment.MiddleCenter
        DnumberL.Top = RnumberL.Top
        DnumberL.TextAlign = ContentAlignment.MiddleCenter
    End Sub
End Class
