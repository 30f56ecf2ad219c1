''' <summary>
''' 删除域名筛选的下拉面板。_ThisSetId：4 日期，1 长度，2 后缀，3 类型。
''' 点选一项后 _ThisSelValue 为该项序号（从 1 起，0 为未选）并隐藏面板。
''' </summary>
Public Class DelDoSetting
    Inherits System.Windows.Forms.UserControl
    Dim ThisSelValue As Integer = 0
    Dim ThisSetId As Integer = 0

    Public Property _ThisSelValue() As Integer
        Get
            Return ThisSelValue
        End Get
        Set(ByVal value As Integer)
            ThisSelValue = value
        End Set
    End Property
    Public Property _ThisSetId() As Integer
        Get
            Return ThisSetId
        End Get
        Set(ByVal value As Integer)
            ThisSetId = value
            ' Setting the id rebuilds the labels at once; the current _ThisSelValue is left as it
            ' was.
            SetItems()
        End Set
    End Property

    Private Sub SetItems()
        Dim items() As String
        Select Case ThisSetId
            Case 1
                items = Split("三位,四位,五位,六位,七位,八位,九位,十位,十一位,十二位,更多位", ",")
            Case 2
                items = Split("COM,NET,INFO,BIZ,TV,CC,全部", ",")
            Case 3
                items = Split("纯数字,纯字母,混合型,全部", ",")
            ' Id 4 and any id outside 1 to 3, including the default 0, give the date list.
            Case Else
                ReDim items(11)
                For i As Integer = 0 To 11
                    ' Twelve dates going back from yesterday: i=0 is one day before now and i=11
                    ' is twelve days before.
                    items(i) = Format(DateAdd(DateInterval.Day, -(i + 1), Now), "yyyy-MM-dd")
                Next
        End Select
        Me.Controls.Clear()
        For i As Integer = 0 To UBound(items)
            Dim lab As New Label
            lab.Text = items(i)
            ' Tags are 1-based, so 0 still means nothing picked.
            lab.Tag = i + 1
            lab.AutoSize = False
            ' Rows sit 23 px apart, so the twelve dates need about 12*23 = 276 px of height.
            lab.SetBounds(4, i * 23 + 2, 110, 21)
            lab.Cursor = Cursors.Hand
            AddHandler lab.Click, AddressOf Item_Click
            Me.Controls.Add(lab)
        Next
    End Sub

    Private Sub Item_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ThisSelValue = sender.Tag
        Me.Visible = False
    End Sub
End Class
