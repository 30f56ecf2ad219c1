' Test helper: drives the program's forms on the test's own thread and answers every message box
' with OK, recording its text.
Imports System.Reflection

Public Module Ui
    Public Shown As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private Watch As Threading.Thread

    ''' <summary>Starts the message-box watcher once and forgets the boxes seen so far.</summary>
    Public Sub Reset()
        SyncLock Shown
            Shown.Clear()
        End SyncLock
        If Watch Is Nothing Then
            Watch = New Threading.Thread(AddressOf CloseBoxes) With {.IsBackground = True}
            Watch.Start()
        End If
    End Sub

    Private Sub CloseBoxes()
        Do
            Threading.Thread.Sleep(100)
            Try
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    If f.GetType().Name = "MessageBoxForm" AndAlso f.Tag Is Nothing Then
                        f.Tag = "seen"
                        Dim text As String = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                        SyncLock Shown
                            Shown.Add(text)
                        End SyncLock
                        f.BeginInvoke(New MethodInvoker(Sub() f.DialogResult = Answer))
                    End If
                Next
            Catch ex As Exception
            End Try
        Loop
    End Sub

    ''' <summary>Pumps this thread's messages until the condition holds or the time runs out.</summary>
    Public Function WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim stopAt As Date = Now.AddSeconds(seconds)
        Do Until cond()
            If Now > stopAt Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>Keeps pumping for a while, so late results of the program's worker threads land.</summary>
    Public Sub Drain(ByVal seconds As Integer)
        WaitFor(Function() False, seconds)
    End Sub

    Public Function Said(ByVal part As String) As Boolean
        Return SaidTimes(part) > 0
    End Function

    ''' <summary>How many boxes so far held this text; the watcher adds to the list on its own thread.</summary>
    Public Function SaidTimes(ByVal part As String) As Integer
        SyncLock Shown
            Return Shown.Where(Function(s) s.Contains(part)).Count()
        End SyncLock
    End Function

    ''' <summary>Raises a control's event the way a user's action does.</summary>
    Public Sub Raise(ByVal c As Control, ByVal what As String, Optional ByVal e As EventArgs = Nothing)
        GetType(Control).GetMethod("On" & what, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {If(e, EventArgs.Empty)})
    End Sub

    Public Function Invoke(ByVal o As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(o, args)
    End Function

    Public Function OpenForm(ByVal name As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = name AndAlso f.Visible)
    End Function

    ''' <summary>Asks the stand-in's test-only paths (billing and the like).</summary>
    Public Function Stub(ByVal pathAndQuery As String) As String
        Return New Net.WebClient().DownloadString("http://www.domainhelper.example/stub/" & pathAndQuery)
    End Function

    ''' <summary>Logs in through Login's own button and returns the home screen.</summary>
    Public Function LogIn(ByVal paid As Boolean) As Form
        Stub("paid?userid=demouser&paid=" & If(paid, "1", "0"))
        Dim f As New Login
        f.Show()
        f.USERID.MyBoxName.Text = "demouser"
        f.PASSWORD.MyBoxName.Text = "123456"
        Raise(f.MyBtnList1, "Click")
        Assert.True(WaitFor(Function() OpenForm("CmdList") IsNot Nothing))
        Return OpenForm("CmdList")
    End Function
End Module
