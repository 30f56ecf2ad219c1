''' <summary>
''' Checks that five result screens handle a grid click the same way, and that pinyin's picker
''' groups unfold and set the pattern. Both click events are raised, since each screen handles only
''' one of them. The clicked row is never the current one, so the registration panel must take
''' free1.com from the clicked row.
''' </summary>
Public Class ScreenClickTests
    <Fact>
    Public Sub AClickOnAnotherRowThanTheSelectedOneOpensTheRegistrationPanelForTheClickedRow()
        Ui.Reset()
        For Each f As Form In New Form() {New English, New InputTxt, New OverDel, New pInput, New pinyin}
            f.Show()
            Dim g As DataGridView = f.Controls.Find("DataGridView2", True).Single()
            g.Rows.Add(2)
            For i As Integer = 0 To 1
                g.Rows(i).Cells(1).Value = "free" & i & ".com"
                g.Rows(i).Cells(3).Value = "未被注册"
            Next
            g.CurrentCell = g.Rows(0).Cells(0)
            ' A user's click raises both events; each screen handles one of them.
            Ui.Invoke(g, "OnCellClick", New DataGridViewCellEventArgs(3, 1))
            Ui.Invoke(g, "OnCellContentClick", New DataGridViewCellEventArgs(3, 1))
            Dim box As NoRegDoBox = f.Controls.OfType(Of NoRegDoBox)().Single()
            Assert.True(box.Visible, f.Name)
            Assert.Equal("free1.com", box._ThisDomain)
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub PinyinsPickersUnfoldFromTheirHeaderAndAPickReachesTheSelection()
        Dim f As New pinyin
        f.Show()
        ' The group with _SelType 1 starts folded: its "两位拼音" row lies outside the group's client
        ' area.
        Dim groups As otherSet = f.BodyBox.Controls.OfType(Of otherSet)().Single(Function(o) o._SelType = 1)
        Dim row As Label = groups.Controls.OfType(Of Label)().Single(Function(l) l.Text.Trim() = "两位拼音")
        Assert.False(groups.ClientRectangle.Contains(row.Bounds))
        ' MouseUp on the header picture unfolds the group until every label fits within its
        ' height.
        Ui.Raise(groups.Controls.OfType(Of PictureBox)().Single(), "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Assert.True(groups.Controls.OfType(Of Label)().All(Function(l) l.Bottom <= groups.Height))
        Ui.Raise(row, "Click")
        ' Picking that row writes the two-letter pattern into the selection box.
        Assert.True(Ui.WaitFor(Function() f.PinYinSelType.Text = "{|P2}*{AB}"))
        f.Close()
    End Sub
End Class
