''' <summary>
''' A control that shows a title, a content text, an optional icon and a movable line, with two
''' layouts chosen by _ShowType. Each property stores its value in a backing field and pushes it
''' straight to a child control, so the getter returns the last assigned value. Set _Title and
''' _Content before _ShowType, because the layout reads the title's width and the control's width
''' when it is applied.
''' </summary>
Public Class TractBottomBox

    Dim LineTop As Integer = 32
    Public Property _LineTop() As Integer
        Get
            Return LineTop
        End Get
        Set(ByVal value As Integer)
            LineTop = value
            ' The field's default of 32 is not applied to LineTopBox until this setter runs.
            LineTopBox.Top = value
        End Set
    End Property
    Dim BTitle As String = ""
    Public Property _Title() As String
        Get
            Return BTitle
        End Get
        Set(ByVal value As String)
            BTitle = value
            BoxTitle.Text = value
        End Set
    End Property
    Dim BContent As String = ""
    Public Property _Content() As String
        Get
            Return BContent
        End Get
        Set(ByVal value As String)
            BContent = value
            BoxCon.Text = value
        End Set
    End Property
    ' 0:标题 内容 统一放在一行  1:标题 内容 分离 内容比较多，显示时居右
    Dim ShowType As Integer = 0
    Public Property _ShowType() As Integer
        Get
            Return ShowType
        End Get
        Set(ByVal value As Integer)
            ShowType = value
            ' Values other than 0 or 1 are stored but leave the layout as it was.
            Select Case value
                Case 0
                    With BoxTitle
                        .Top = 10
                        .Left = 32
                    End With
                    With BoxCon
                        .Top = 12
                        ' The title's width is read once here, so a later, longer title is not
                        ' re-laid out until _ShowType is set again.
                        .Left = BoxTitle.Width + 48
                    End With
                    TcompIco.Visible = False
                Case 1
                    With BoxTitle
                        .Top = 10
                        .Left = 32 + 48
                    End With
                    With BoxCon
                        .Top = 32
                        .Left = 32 + 48
                        .AutoSize = False
                        ' A control 400 wide gives 290 here; resizing later does not update it.
                        .Width = Me.Width - 110
                        .Height = 48
                    End With
                    With TcompIco
                        .Visible = True
                        .Top = 10
                        .Left = 10
                        .Width = 60
                        .Height = 60
                    End With
            End Select
        End Set
    End Property

    Dim ShowIco As Bitmap
    Public Property _ShowIco() As Bitmap
        Get
            Return ShowIco
        End Get
        Set(ByVal value As Bitmap)
            TcompIco.Image = value
            ShowIco = value
        End Set
    End Property

End Class
