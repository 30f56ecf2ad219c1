''' <summary>
''' Exercises the domain-snapping screen RobDomain: adding names, showing their WHOIS data, deleting
''' a task and paying for a snap. It first prepares live data. From yesterday's pending-delete list
''' it picks a .com name still in pendingdelete, and it empties the account's task list with the
''' service's getqd and delqd actions so the grid starts empty. The balance is set through Ui.Stub,
''' first at zero to provoke the fee notice and then high enough to pay.
''' </summary>
Public Class RobDomainTests
    Private Shared Function Row(ByVal f As RobDomain, ByVal name As String) As DataGridViewRow
        ' Finds the first row whose column 1 equals the name, or Nothing when no such row exists.
        Return f.DataGridView2.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) CStr(r.Cells(1).Value) = name)
    End Function

    <Fact>
    Public Sub TasksAreAddedShownDeletedAndADroppedNameIsRegistered()
        ' A name of yesterday's pending-delete list that is still pendingDelete.
        Dim day As String = Format(Now.AddDays(-1), "M-dd-yyyy")
        ' The date is formatted M-dd-yyyy to match the list's file name; empty lines are dropped
        ' from the split.
        Dim list() As String = New Net.WebClient().DownloadString("http://www.namejet.com/download/" & day & ".txt").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        ' First throws when no .com on the list is still pendingdelete, and the test then fails
        ' here.
        Dim snap As String = list.First(Function(n) n.EndsWith(".com") AndAlso New domain(n).GetStatus(n) = "pendingdelete")
        Dim api As String = "http://domainsvc.example/softcilent/userlogin.asp?userid=demouser&password=123456&action="
        ' getqd returns the saved task names separated by "|", and each one is deleted so earlier
        ' runs leave no rows behind.
        For Each n As String In New Net.WebClient().DownloadString(api & "getqd").Split("|"c)
            Call New Net.WebClient().DownloadString(api & "delqd&domain=" & n)
        Next
        Ui.Reset()
        Ui.LogIn(False)
        Ui.Stub("balance?userid=demouser&fen=0")
        ' Each task list is announced by a box from a worker thread. As a user does, the test waits
        ' for each box before the next step: under Mono, drawing on several threads at once can hang.
        Dim f As New RobDomain
        f.Show()
        Assert.True(Ui.WaitFor(Function() Ui.SaidTimes("获取抢注域名") = 1))
        Ui.Raise(f.NewBtn3, "Click")
        Assert.True(Ui.Said("域名输入为空，请核实"))
        For Each n As String In {"molu.com", snap}
            ' Adding a name raises one more announcement box, so the count before the click is
            ' kept and the loop waits for it to grow.
            Dim seen As Integer = Ui.SaidTimes("获取抢注域名")
            f.TextBox1.Text = n
            Ui.Raise(f.NewBtn3, "Click")
            Assert.True(Ui.WaitFor(Function() Ui.SaidTimes("获取抢注域名") > seen))
        Next
        Assert.True(Ui.WaitFor(Function() Row(f, "molu.com") IsNot Nothing And Row(f, snap) IsNot Nothing))
        Dim molu As DataGridViewRow = Row(f, "molu.com")
        ' The fixed WHOIS data of molu.com: creation date, expiry date, drop time and status, in
        ' columns 2 to 5.
        Assert.Equal({"2003年05月12日", "2027年05月12日", "2015年05月17日 凌晨：02:00:00", "ok"}, {molu.Cells(2).Value, molu.Cells(3).Value, molu.Cells(4).Value, molu.Cells(5).Value})
        Assert.Equal("pendingdelete", Row(f, snap).Cells(5).Value)

        f.DataGridView2.CurrentCell = Row(f, snap).Cells(0)
        ' With the snap row current, column 8 is clicked on molu's row; only molu must go, leaving
        ' the single snap row.
        Ui.Invoke(f.DataGridView2, "OnCellContentClick", New DataGridViewCellEventArgs(8, molu.Index))
        Assert.True(Ui.WaitFor(Function() f.DataGridView2.Rows.Count = 1 AndAlso Row(f, snap) IsNot Nothing))

        Row(f, snap).Cells(7).Value = True
        Ui.Raise(f.NewBtn2, "Click")
        ' With a zero balance, ticking the snap row's column 7 and pressing the button yields the
        ' 55 fee notice instead of a snap.
        Assert.True(Ui.WaitFor(Function() Ui.Said("你需要为此次抢注支付55元")))

        Ui.Stub("balance?userid=demouser&fen=10000")
        f.TextBox2.Text = "pw123"
        Ui.Raise(f.NewBtn2, "Click")
        ' After the password is given and the balance raised, the progress box shows the name and
        ' its status joined by "::::".
        Assert.True(Ui.WaitFor(Function() f.TextBox3.Text.Contains(snap & "::::pendingdelete")))
        Ui.Stub("drop?domain=" & snap)
        Assert.True(Ui.WaitFor(Function() f.TextBox3.Text.Contains("好机会")))
        ' Once the name is dropped through Ui.Stub, the screen reports its chance and the registry
        ' status becomes ok.
        Assert.True(Ui.WaitFor(Function() New domain(snap).GetStatus(snap) = "ok"))
        Ui.Drain(3)
    End Sub
End Class
