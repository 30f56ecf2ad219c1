''' <summary>
''' Starts a new thread that runs BulidAndWriteTxt on a WtxtClass built from the four arguments,
''' returning without waiting; BWtxt and OWtxt do exactly the same.
''' </summary>
Module MyThLib

    '''BW线程
    Sub BWtxt(ByVal path As String, ByVal name As String, ByVal type As Integer, ByVal con As String)
        Dim Wtxt As New WtxtClass(path, name, type, con)
        Dim WriteTh As New Threading.Thread(AddressOf Wtxt.BulidAndWriteTxt)
        WriteTh.Start()
    End Sub

    Sub OWtxt(ByVal path As String, ByVal name As String, ByVal type As Integer, ByVal con As String)
        Dim Wtxt As New WtxtClass(path, name, type, con)
        Dim WriteTh As New Threading.Thread(AddressOf Wtxt.BulidAndWriteTxt)
        WriteTh.Start()
    End Sub

End Module
