''' <summary>
''' 域名后缀多选：列出 WhoisTable 里的后缀，MySelDoList 为所选后缀，格式 ".com|.net|"。
''' </summary>
Public Class MoreDos
    Inherits System.Windows.Forms.UserControl
    Dim WithEvents DoList As New CheckedListBox

    Sub New()
        With DoList
            .Dock = DockStyle.Fill
            .MultiColumn = True
            .ColumnWidth = 66
            .CheckOnClick = True
            For Each suff As String In Split(AllWhois(), ",")
                ' Each suffix gets a leading dot, and repeats are skipped.
                If Not .Items.Contains("." & suff) Then .Items.Add("." & suff)
            Next
        End With
        Me.Controls.Add(DoList)
        Me.Size = New Size(205, 50)
    End Sub
    Public Property MySelDoList() As String
        Get
            Dim str As String = ""
            For Each suff As String In DoList.CheckedItems
                ' Every checked item is followed by |; with nothing checked the result is an empty
                ' string.
                str = str & suff & "|"
            Next
            Return str
        End Get
        Set(ByVal value As String)
            For i As Integer = 0 To DoList.Items.Count - 1
                ' Both sides are wrapped in |, so only whole entries match; an input without the
                ' trailing |, such as .com alone, leaves its last suffix unchecked.
                DoList.SetItemChecked(i, InStr("|" & value, "|" & DoList.Items(i) & "|") > 0)
            Next
        End Set
    End Property
End Class
