''' <summary>
''' 在线程中建立目录并写入文本：type 为 1 时追加，其余为新建覆盖。
''' </summary>
Public Class WtxtClass
    Dim TxtSave As SaveText
    Dim TxtType As Integer

    ''' <summary>
    ''' The SaveText is built here, but nothing is written until BulidAndWriteTxt runs; that method
    ''' takes no arguments, so it can serve as a thread start.
    ''' </summary>
    Sub New(ByVal path As String, ByVal name As String, ByVal type As Integer, ByVal con As String)
        TxtSave = New SaveText(path, name, con)
        TxtType = type
    End Sub

    Public Sub BulidAndWriteTxt()
        If TxtType = 1 Then
            TxtSave.SaveApp()
        Else
            TxtSave.SaveNew()
        End If
    End Sub
End Class
