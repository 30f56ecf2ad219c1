Public Class ControlTests
    <Fact>
    Public Sub MoreDosListsThePickedSuffixes()
        Dim m As New MoreDos
        Assert.Equal("", m.MySelDoList)
        m.MySelDoList = ".net|.com|.nosuch|"
        Assert.Equal(".com|.net|", m.MySelDoList)
    End Sub

    <Fact>
    Public Sub CheckListGivesTheCheckedSuffixesAndAnEmptyPickWhenNoneIsLeft()
        Dim got As String = Nothing
        Dim l As New CheckList
        AddHandler l.MyEvent, Sub(re) got = re
        l._GetValue = "COM,NET,ORG"
        Dim boxes = l.Controls.OfType(Of DoAss.CheckBox)().ToList()
        Ui.Raise(boxes(1), "Click")
        Assert.Equal("COM,ORG", got)
        Assert.False(boxes(1)._CheckValue)
        Ui.Raise(boxes(1), "Click")
        Assert.Equal("COM,ORG,NET", got)
        For Each b In boxes
            Ui.Raise(b, "Click")
        Next
        Assert.Equal("", got)
    End Sub

    <Fact>
    Public Sub NoRegDoBoxRegistersAFreeNameOnlyWithBalance()
        CUSER = "test2" : CPASS = "abc123"
        Ui.Stub("balance?userid=test2&fen=0")
        Dim box As New NoRegDoBox
        Dim said As String = Nothing
        AddHandler box.MyEvents, Sub(s, re) said = re
        box._ThisDomain = "freename" & Now.Ticks & ".com"
        Dim reg As Button = box.Controls.OfType(Of Button)().Single()
        Ui.Raise(reg, "Click")
        Assert.Contains(ErrInfo(841101), said)
        Ui.Stub("balance?userid=test2&fen=10000")
        Ui.Raise(reg, "Click")
        Assert.Contains(ErrInfo(1000), said)
        Ui.Raise(reg, "Click")
        Assert.Contains(ErrInfo(841105), said)
    End Sub
End Class
