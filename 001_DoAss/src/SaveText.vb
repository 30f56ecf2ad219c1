' Writes a text payload to files under the application's startup folder. SaveRun splits the
' payload on commas and writes each non-empty piece separately to Name.txt. SaveNew writes the
' whole payload to that file. SaveApp writes it to a file named Name inside the path subfolder.
' Only SaveNew and SaveApp raise "SaveOk".
Imports System.IO, System.Threading

Public Class SaveText
    Dim FileName As String
    Dim FilePath As String
    Dim FileStr As String
    Public Event MyEvents(ByVal re As String)
    Public Sub New(ByVal path As String, ByVal Name As String, ByVal str As String)
        ' FilePath is used only by SaveApp and AppDolist; the other methods write straight into
        ' the startup folder.
        FilePath = Application.StartupPath + "\" & path
        FileName = Name
        FileStr = str
    End Sub
    Public Sub SaveRun()
        SaveStr(FileStr, Application.StartupPath + "\" & FileName & ".txt")
    End Sub
    Public Sub SaveNew()
        RemDolist(Application.StartupPath + "\" & FileName & ".txt", FileStr)
        RaiseEvent MyEvents("SaveOk")
    End Sub
    Public Sub SaveApp()
        AppDolist(FilePath + "\" & FileName, FileStr)
        RaiseEvent MyEvents("SaveOk")
    End Sub
    Private Sub SaveStr(ByVal str As String, ByVal file As String) '判断拆分
        Dim UserB As Array
        Dim UserBStr As String
        UserB = Split(str, ",")
        For b = 0 To UBound(UserB)
            UserBStr = UserB(b)
            ' Empty pieces are skipped, so "a,,b," gives two writes: "a" and "b".
            If UserBStr <> "" Then RemDolist(file, UserBStr)
        Next
    End Sub
    Private Sub AppDolist(ByVal TxtPath As String, ByVal TxtValue As String)
        Dim str As String
        BulidFord(FilePath)
        ' A missing file is first created holding one empty line before writetext is called.
        If blnFileExist(TxtPath) = False Then
            Dim mySw As New StreamWriter(TxtPath)
            mySw.WriteLine("")
            mySw.Close()
        End If
        str = writetext(TxtPath, 1, TxtValue)
    End Sub
    Private Sub RemDolist(ByVal TxtPath As String, ByVal TxtValue As String)
        Dim str As String

        If blnFileExist(TxtPath) = False Then
            Dim mySw As New StreamWriter(TxtPath)
            mySw.WriteLine("")
            mySw.Close()
        End If
        str = writetext(TxtPath, 2, TxtValue)
    End Sub
End Class
