''' <summary>
''' 加载提示条：显示 _LoadInfo 的文字，_TimerRun 时文字后的点会滚动。
''' </summary>
Public Class loading
    Inherits System.Windows.Forms.UserControl
    Dim LoadInfo As String = ""
    ''' <summary>
    ''' It only chooses the label's back color.
    ''' </summary>
    Dim ShowBgPic As Boolean = False
    Dim InfoLab As New Label
    Dim WithEvents DotTimer As New Timer
    Dim DotNum As Integer = 0

    Sub New()
        InfoLab.Dock = DockStyle.Fill
        InfoLab.TextAlign = ContentAlignment.MiddleCenter
        Me.Controls.Add(InfoLab)
        DotTimer.Interval = 500
    End Sub
    Public Property _LoadInfo() As String
        Get
            Return LoadInfo
        End Get
        Set(ByVal value As String)
            LoadInfo = value
            InfoLab.Text = value
        End Set
    End Property
    Public Property _ShowBgPIc() As Boolean
        Get
            Return ShowBgPic
        End Get
        Set(ByVal value As Boolean)
            ShowBgPic = value
            ' Transparent lets the control's own background show; otherwise the label takes
            ' BackColor as it is now and does not follow later changes.
            InfoLab.BackColor = IIf(value, Color.Transparent, Me.BackColor)
        End Set
    End Property
    Public Property _TimerRun() As Boolean
        Get
            Return DotTimer.Enabled
        End Get
        Set(ByVal value As Boolean)
            DotTimer.Enabled = value
            ' Toggling resets the text to no dots but keeps DotNum, so the next tick continues the
            ' count.
            InfoLab.Text = LoadInfo
        End Set
    End Property
    Private Sub DotTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DotTimer.Tick
        ' DotNum cycles 1, 2, 3, 0, so the text grows to three dots and restarts every two
        ' seconds.
        DotNum = (DotNum + 1) Mod 4
        InfoLab.Text = LoadInfo & New String("."c, DotNum)
    End Sub
End Class
