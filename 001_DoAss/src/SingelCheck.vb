''' <summary>
''' Shows a DoAss.CheckBox with a text label beside it and passes check changes on through MyEvent.
''' Setting _GetValue stores the label text and calls SetCtr, which builds both controls left to
''' right, using TheLeft as the running offset. The ChangeV event of the checkbox goes to TheSelect,
''' which raises MyEvent with the opposite of the value it receives.
''' </summary>
Public Class SingelCheck
    Inherits System.Windows.Forms.UserControl


    Dim GetValue As String = "请选择"
    Dim IsSel As Boolean = True
    Dim TheLeft As Int32 = 5
    Dim SelVal As String = ""
    Dim mFont As New System.Drawing.Font(CStr(Me.Font.Style), 12)
    Public Event MyEvent(ByVal re As Boolean)

    Private Sub SingelCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Public Sub SetCtr()
        Dim nCheck As New DoAss.CheckBox

        Me.Controls.Add(nCheck)
        With nCheck
            ._CheckType = 0
            ._CheckValue = IsSel
            ._CheckText = "True"
            .Top = 0
            .Left = 5
            ' TheLeft starts at 5, so the label is placed just right of the checkbox; the label
            ' then moves TheLeft on by its own width plus a 10-pixel gap.
            TheLeft = .Width + TheLeft
            AddHandler nCheck.ChangeV, AddressOf TheSelect
        End With

        Dim nLab As New Label

        Me.Controls.Add(nLab)
        With nLab
            .Text = GetValue
            .Top = 3
            .Font = mFont
            .Left = TheLeft
            .AutoSize = True
            TheLeft = .Width + TheLeft + 10
        End With
    End Sub
    Public Property _GetValue() As String
        Get
            Return GetValue
        End Get
        Set(ByVal value As String)
            GetValue = value
            SetCtr()
        End Set
    End Property
    Public Property _GetCheck() As Boolean
        Get
            Return IsSel
        End Get
        Set(ByVal value As Boolean)
            ' Only stored here; it is applied when SetCtr next builds a checkbox.
            IsSel = value
        End Set
    End Property
    Public Sub TheSelect(ByVal str As String, ByVal sel As Boolean)
        Dim Re As Boolean
        If sel Then
            Re = False
        Else
            Re = True
        End If
        RaiseEvent MyEvent(Re)
    End Sub
End Class
