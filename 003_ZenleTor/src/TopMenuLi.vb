''' <summary>
''' A user control that lays out a row of ZenleTor.TopMenu buttons across its width, one per added
''' MenuValue, and rebuilds them on load, on resize, on AddMenu and when _Selid is set. Selection is
''' 1-based and matches each button's _BtnId. A button's MyEvents raises MenuAct unless its value
''' equals the current selection.
''' </summary>
Public Class TopMenuLi
    ''' <summary>
    ''' Until AddMenu runs, four buttons are drawn even though Menus is empty.
    ''' </summary>
    Private maxMenuNum As Integer = 4
    Private Menus As New List(Of MenuValue)

    Event MenuAct(ByVal re As Integer)
    Private SelId As Integer = 1
    Public Property _Selid() As Integer
        Get
            Return SelId
        End Get
        Set(ByVal v As Integer)
            SelId = v
            ShowMenu()
        End Set
    End Property
    ''' <summary>
    ''' 添加新菜单项
    ''' </summary>
    ''' <param name="val"></param>
    ''' <remarks></remarks>
    Public Sub AddMenu(val As MenuValue)
        Menus.Add(val)
        maxMenuNum = Menus.Count
        ShowMenu()
    End Sub
    Private Sub TopMenuLi_Load(sender As Object, e As EventArgs) Handles Me.Load
        ShowMenu()
    End Sub

    Private Sub ShowMenu()
        ' The old buttons are disposed, which also takes them off the control.
        Do While Me.Controls.Count > 0
            Me.Controls(0).Dispose()
        Loop
        Me.Controls.Clear()
        Dim MenuWidth, n As Integer
        Dim LastWidth As Integer
        MenuWidth = Int(Me.Width / maxMenuNum)
        ' Example: Width 302 with 4 menus gives MenuWidth Int(75.5)=75 and LastWidth 302-225=77,
        ' so the last button absorbs the rounding remainder.
        LastWidth = Me.Width - MenuWidth * (maxMenuNum - 1)
        For n = 1 To maxMenuNum
            Dim NewMenu As New ZenleTor.TopMenu
            AddHandler NewMenu.MyEvents, AddressOf NewMenu_MyEvents
            If n < maxMenuNum Then
                NewMenu.Width = MenuWidth
            Else
                NewMenu.Width = LastWidth
            End If
            NewMenu.Height = Me.Height
            NewMenu._BtnId = n
            NewMenu.Left = MenuWidth * (n - 1)
            If SelId = n Then NewMenu._IsSel = True
            ' Slots with no matching MenuValue throw on the index, and the exception is swallowed,
            ' so those buttons keep their defaults.
            Try
                NewMenu._bIco = Menus(n - 1)._img
                NewMenu._MyLabelT = Menus(n - 1)._lab
            Catch ex As Exception

            End Try

            Me.Controls.Add(NewMenu)
        Next
    End Sub
    Private Sub TopMenuLi_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ShowMenu()
    End Sub

    Private Sub NewMenu_MyEvents(re As Integer)
        If SelId <> re Then RaiseEvent MenuAct(re)
    End Sub
End Class
