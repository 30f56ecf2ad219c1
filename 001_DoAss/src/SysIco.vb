''' <summary>
''' Switches between a tray icon and a main form. Setting _InSys to True shows NotifyIcon1 and hides
''' the form given through _GetForm; False does the reverse. _GetForm must be set before _InSys is
''' changed or the icon is clicked.
''' </summary>
Public Class SysIco
    Private MyForm As Form
    Private InSys As Boolean = False
    ''' <summary>
    ''' Get或 GetSet托盘状态，默认false
    ''' </summary>
    Public Property _InSys() As Boolean
        Get
            Return InSys
        End Get
        Set(ByVal value As Boolean)
            InSys = value
            If InSys = True Then
                NotifyIcon1.Visible = True
                MyForm.Hide()
            Else
                NotifyIcon1.Visible = False
                MyForm.Show()
            End If
        End Set
    End Property
    ''' <summary>
    ''' 设置主窗体
    ''' </summary>
    Public Property _GetForm() As Form
        Get
            Return MyForm
        End Get
        Set(ByVal value As Form)
            MyForm = value
        End Set
    End Property
    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        ' Clicking the icon restores the form but leaves InSys unchanged, so _InSys still reads
        ' True.
        MyForm.Show()
        NotifyIcon1.Visible = False
    End Sub
    Private Sub SysIco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
