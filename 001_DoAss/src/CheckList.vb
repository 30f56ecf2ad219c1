''' <summary>
''' Builds a row holding a caption label, then one custom checkbox and one label per comma-separated
''' entry of GetValue. Whenever a box changes, it reports the selected entries as a comma-separated
''' string through MyEvent. Setting either property rebuilds the whole row through SetForm, which
''' also resets the selection to the full GetValue list.
''' </summary>
Public Class CheckList
    Public Event MyEvent(ByVal re As String)
    Dim GetValue As String = "COM,NET,ORG,CN"
    Dim CheckArr As Array = Split(GetValue, ",")
    Dim ConList As ArrayList
    Dim SelVal As String = ""
    Dim mFont As New Font(Me.Font.Style, 12)
    Dim TagVale As String = "请选择"

    Public Property _GetValue() As String
        Get
            Return GetValue
        End Get
        Set(ByVal value As String)
            GetValue = value
            CheckArr = Split(value, ",")
            Call SetForm()
        End Set
    End Property
    Public Property _TagVale() As String
        Get
            Return TagVale
        End Get
        Set(ByVal value As String)
            TagVale = value
            Call SetForm()
        End Set
    End Property

    Sub SetForm()
        On Error Resume Next
        ' Children are removed from the end until none remain, so each rebuild starts from an
        ' empty control.
        Do While Me.Controls.Count >= 1
            Me.Controls.RemoveAt(Me.Controls.Count - 1)
        Loop
        SelVal = GetValue '每个选框开始都是选中的
        Dim LeftInt As Integer = 0
        Dim myLab As New Label
        Me.Controls.Add(myLab)
        With myLab
            .Text = TagVale
            .AutoSize = True
            .Top = 3
            .Left = LeftInt
            .Font = mFont
            ' LeftInt is the running x position. Labels advance it by their width plus 10 and
            ' checkboxes by their width alone, so a 50-pixel caption puts the first box at 60.
            LeftInt = .Width + LeftInt + 10
        End With
        Dim i As Integer
        For i = 0 To UBound(CheckArr)
            Dim myCH As New CheckBox
            Me.Controls.Add(myCH)
            With myCH
                ._CheckType = 0
                ._CheckValue = True
                ._CheckText = CheckArr(i)
                .Top = 0
                .Left = LeftInt
                LeftInt = .Width + LeftInt
                AddHandler .ChangeV, AddressOf TheSelect
            End With

            Dim mylab1 As New Label
            Me.Controls.Add(mylab1)
            With mylab1
                .Text = CheckArr(i)
                .Top = 3
                .Font = mFont
                .Left = LeftInt
                .AutoSize = True
                LeftInt = .Width + LeftInt + 10
            End With
        Next
    End Sub

    Sub TheSelect(ByVal str As String, ByVal sel As Boolean)
        ' Padding SelVal with commas lets the first and last entries match too: removing NET from
        ' "COM,NET,ORG" gives ",COM,ORG," before ReplaceLR. When sel is False, the entry is
        ' appended between commas instead.
        If sel = False Then
            SelVal = SelVal & "," & str & ","
        Else
            SelVal = Replace("," & SelVal & ",", "," & str & ",", ",")
        End If
        SelVal = ReplaceLR(SelVal, ",")
        RaiseEvent MyEvent(SelVal)
    End Sub
    Private Sub CheckList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
