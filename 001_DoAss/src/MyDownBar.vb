''' <summary>
''' A bar control: setting _BarValue moves PictureBox3 and PictureBox4 to show that share of the
''' width.
''' </summary>
Public Class MyDownBar
    Dim BarValue As Integer = 0, FormL As Integer = 11
    Dim BarW As Integer = 0
    '设置属性的Get和Set方法， 属性名称是 _BarValue
    '相当于定义了一个新属性  
    Public Property _BarValue() As Integer
        Get
            Return BarValue '这里，我们是从一个私有变量“字段”里取得属性的值
        End Get
        Set(ByVal value As Integer)  '这里设置属性的值，在属性窗口通过这里把值赋给一个私有变量保存起来
            BarValue = value
            ' For example, with Width 221 and value 50, (221-21)/100*50 gives 100, so
            ' PictureBox4.Left becomes 109.
            BarW = (Me.Width - 21) / 100 * value
            PictureBox3.Width = BarW
            PictureBox4.Left = BarW + 9
        End Set
    End Property

End Class
