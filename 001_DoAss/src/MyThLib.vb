Module MyThLib

    '''BW线程
    Sub BWtxt(ByVal path As String, ByVal name As String, ByVal type As Integer, ByVal con As String)
        ' Starts a foreground thread for BulidAndWriteTxt and returns at once; the process stays
        ' open until the write ends.
        Dim A As New WtxtClass(path, name, type, con)
        Dim B As New Threading.ThreadStart(AddressOf A.BulidAndWriteTxt)
        Dim C As New Threading.Thread(B)
        C.Start()
    End Sub

    Sub OWtxt(ByVal path As String, ByVal name As String, ByVal type As Integer, ByVal con As String)
        Dim A As New WtxtClass(path, name, type, con)
        Dim B As New Threading.ThreadStart(AddressOf A.BulidAndWriteTxt)
        Dim C As New Threading.Thread(B)
        C.Start()
    End Sub

End Module
