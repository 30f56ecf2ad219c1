''' <summary>
''' ZenleTor 示例：用 FormSet 给窗体换肤，顶部 TopMenuLi 三个菜单项，显示选中的菜单项。
''' </summary>
Public Class Example
    Inherits Form
    Dim WithEvents Menu As New ZenleTor.TopMenuLi
    Dim Picked As New Label
    Dim Skin As ZenleTor.FormSet

    Shared Sub Main()
        Application.Run(New Example)
    End Sub

    Sub New()
        Me.Size = New Size(640, 420)
        Skin = New ZenleTor.FormSet(Me, False, "ZenleTor 示例", True)
        Skin._CtrlType = ZenleTor.FormCtrl.CtlType.max
        Menu.SetBounds(200, 4, 240, 44)
        ' Each item gets a blank 16x16 bitmap as its icon.
        For Each Lab As String In {"首页", "查询", "设置"}
            Menu.AddMenu(New ZenleTor.MenuValue(New Bitmap(16, 16), Lab))
        Next
        Picked.SetBounds(20, 80, 400, 30)
        Picked.BackColor = Color.White
        ' Shows 1 before any MenuAct arrives.
        Picked.Text = "当前菜单：1"
        Me.Controls.Add(Menu)
        Me.Controls.Add(Picked)
        ' Both are brought to the front so they stay above anything else placed on the form.
        Menu.BringToFront()
        Picked.BringToFront()
    End Sub

    Private Sub Menu_MenuAct(ByVal re As Integer) Handles Menu.MenuAct
        Picked.Text = "当前菜单：" & re
        ' The handler writes the id back, so the menu's _Selid follows the click only through this
        ' line.
        Menu._Selid = re
    End Sub
End Class
