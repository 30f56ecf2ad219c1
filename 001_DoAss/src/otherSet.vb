''' <summary>
''' A drop-down style chooser whose mode, SelType, picks a pair of images and the captions of six
''' labels. Setting _SelType and loading the control both run TheFirstSet, which refreshes the
''' images, the width and the labels for the current mode. Clicking the top strip of PictureBox1
''' toggles between the collapsed image Pic1 and the expanded image Pic2, changing the control's
''' height to match. Clicking a label stores a short code for the current mode in SelStr, which
''' callers read back through _SelStr. nowSel records whether the control is currently expanded.
''' </summary>
Public Class otherSet
    Dim SelType As Integer = 0 'SelType 默认为0，数字决定了PictureBox1控件的外观
    '-SelType:
    '          0:  默认选择控件
    '          1:  拼音
    '          2:  叠字
    '          3:  语义
    Dim Pic1 As Image
    Dim Pic2 As Image
    ''' <summary>
    ''' False means collapsed (Pic1 shown), and True means expanded (Pic2 shown); only
    ''' PictureBox1_MouseUp flips it.
    ''' </summary>
    Dim nowSel As Boolean = False
    Dim SelStr As String
    Public Property _SelType() As Integer
        Get
            Return SelType
        End Get
        Set(ByVal value As Integer)
            ' The field is assigned before TheFirstSet runs, because its Select Case reads SelType
            ' to choose the images and captions.
            SelType = value
            '将全部的第一级内容输出到控件界面
            TheFirstSet()
        End Set
    End Property
    Public Property _SelStr() As String
        Get
            Return SelStr
        End Get
        Set(ByVal value As String)
            ' This only stores the code; it changes no label or image.
            SelStr = value
        End Set
    End Property
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub otherSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '将全部的第一级内容输出到控件界面
        TheFirstSet()
    End Sub

    Private Sub TheFirstSet()
        ' Mode 0 hides all six labels, while modes 1 and 2 show them and set their captions. Mode
        ' 3 changes only the images and leaves the labels as they were. Any other value matches no
        ' case and keeps the previous images.
        Select Case SelType
            Case 0
                Pic1 = My.Resources.PIN1H
                Pic2 = My.Resources.PIN1S
                Label1.Visible = False
                Label2.Visible = False
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
                Label6.Visible = False
            Case 1
                Pic1 = My.Resources.PIN2H
                Pic2 = My.Resources.PIN2S
                Label1.Visible = True
                Label2.Visible = True
                Label3.Visible = True
                Label4.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label1.Text = "  全部拼音"
                Label2.Text = "  一位拼音"
                Label3.Text = "  两位拼音"
                Label4.Text = "  三位拼音"
                Label5.Text = "  四位拼音"
                Label6.Text = "  四位以上"
            Case 2
                Pic1 = My.Resources.PIN3H
                Pic2 = My.Resources.PIN3S
                Label1.Visible = True
                Label2.Visible = True
                Label3.Visible = True
                Label4.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label1.Text = "AA  如：哥哥"
                Label2.Text = "AB  如：你好"
                Label3.Text = "AAB 如：芭芭拉"
                Label4.Text = "ABB 如：哗啦啦"
                Label5.Text = "AABB如：爸爸妈妈"
                Label6.Text = "ABAB如：巴拉巴拉"
            Case 3
                Pic1 = My.Resources.PIN1H
                Pic2 = My.Resources.PIN1S1
        End Select
        ' Only the width follows the image here; the height changes only when PictureBox1 is
        ' clicked.
        Me.Width = Pic1.Width
        PictureBox1.Image = Pic1
    End Sub

    Private Sub Label1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        ' Label1 records its code on mouse press, while the other labels use Click. In mode 0 no
        ' case matches, so SelStr keeps its previous value.
        Select Case SelType
            Case 1
                ' In mode 1 the codes run from P0 for the first label to P5 for the sixth. Mode 2
                ' uses the pattern text shown on each label, and mode 3 uses Y1 to Y6.
                SelStr = "P0"
            Case 2
                SelStr = "AA"
            Case 3
                SelStr = "Y1"
        End Select
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Select Case SelType
            Case 1
                SelStr = "P1"
            Case 2
                SelStr = "AB"
            Case 3
                SelStr = "Y2"
        End Select
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Select Case SelType
            Case 1
                SelStr = "P2"
            Case 2
                SelStr = "AAB"
            Case 3
                SelStr = "Y3"
        End Select
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        Select Case SelType
            Case 1
                SelStr = "P3"
            Case 2
                SelStr = "ABB"
            Case 3
                SelStr = "Y4"
        End Select
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Select Case SelType
            Case 1
                SelStr = "P4"
            Case 2
                SelStr = "AABB"
            Case 3
                SelStr = "Y5"
        End Select
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Select Case SelType
            Case 1
                SelStr = "P5"
            Case 2
                SelStr = "ABAB"
            Case 3
                SelStr = "Y6"
        End Select
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Presses at or below Pic1's height, for example Y = 30 when Pic1 is 24 pixels tall, fall
        ' in the expanded area and are ignored, so only the top strip toggles.
        If e.Y >= Pic1.Height Then Exit Sub
        If nowSel = False Then
            PictureBox1.Image = Pic2
            ' The control's height is set to the image's height, so the labels under the strip are
            ' revealed or hidden by the resize itself.
            Me.Height = Pic2.Height
            nowSel = True
        Else
            PictureBox1.Image = Pic1
            Me.Height = Pic1.Height
            nowSel = False
        End If
    End Sub
End Class
