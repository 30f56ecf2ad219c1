''' <summary>
''' Shows a form whose body panel is sized on load, and which stacks fixed-height row controls in
''' ComListBox on each Button1 click. Button2 removes the rows. ListNums is the shared state: it
''' sets each new row's position, sample numbers and icon index, and Button2 resets it.
''' </summary>
Public Class DoTrack

    ''' <summary>
    ''' Count of rows added since the last clear, which is also the index of the next row.
    ''' </summary>
    Private ListNums As Integer = 0
    ''' <summary>
    ''' Row height in pixels; a row sits at ListNums * 60, so the third row (ListNums = 2) starts at
    ''' 120.
    ''' </summary>
    Private NewListOneH As Integer = 60
    Private Sub DoTrack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        Dim myNewFormSet As New FormSet
        myNewFormSet.myFormSet(Me)
        With BodyBox
            .Top = 56
            .Height = Me.Height - 80 - 10
            .Left = 266
            .Width = Me.Width - 282
            ' Anchoring on all four sides lets the body keep these margins when the form resizes.
            .Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
            .BackColor = Color.FromArgb(245, 250, 253)
        End With
    End Sub



    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim NewDoList As New NorNewDoList
        With NewDoList
            .Top = ListNums * NewListOneH
            .Left = 0
            .Height = NewListOneH
            .Width = ComListBox.Width
            .Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
            ._Com_Name = "GOOGLE"
            ._Com_url = "http://www.google.com"
            ' Sample counts are offset by the row index; the second row (ListNums = 1) gets 11,
            ' 20, 6 and 9.
            ._Dnumber = CStr(10 + ListNums)
            ._Rnumber = CStr(19 + ListNums)
            ._Inumber = CStr(5 + ListNums)
            ._Onumber = CStr(8 + ListNums)
            ' For the rest of this handler errors are skipped, so when ListNums is beyond the
            ' image list the icon stays unset.
            On Error Resume Next
            ._Com_Ico = Com_icos.Images(ListNums)
        End With
        ComListBox.Controls.Add(NewDoList)
        ' The container ends at the newest row's bottom, (ListNums + 1) * 60.
        ComListBox.Height = NewDoList.Top + NewListOneH
        ComListBox.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        If ComListBox.Height > Panel1.Height Then
            ComListBox.Width = Panel1.Width - 24
        End If
        ' Incremented only after placement, so the next row lands just below this one.
        ListNums += 1
    End Sub
    Private Sub Panel1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseWheel


    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint


    End Sub

    Private Sub Panel1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Panel1.Scroll


    End Sub
    Dim CompListStr As String = "QQ,BAIDU,GOOGLE,163,ALIPAY,TAOBAO,ALIBABA,SOHU,SOGOU,RENREN,KAIXIN,WINDOWS,YAHOO,XINNET"
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.ComListBox.Controls.Clear()
        ' With the count back at zero, the next row is placed at the top again.
        ListNums = 0
    End Sub
End Class
