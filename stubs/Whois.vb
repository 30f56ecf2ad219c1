' Stand-in WHOIS server (TCP 43) for every WHOIS host in Module1.WhoisTable. It answers from the
' stand-in's registry: a name it does not hold is free, in one short line. Each answer goes out in
' one write, then the socket closes.
Imports System.Net.Sockets

Module Whois
    Sub Listen()
        Dim l As New TcpListener(IPAddress.Any, 43)
        l.Start()
        Do
            Dim c As TcpClient = l.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(AddressOf Answer, c)
        Loop
    End Sub

    Sub Answer(ByVal o As Object)
        Dim c As TcpClient = o
        Try
            Dim s As NetworkStream = c.GetStream()
            Dim name As String = New StreamReader(s, Encoding.UTF8).ReadLine().Trim().ToLower()
            Dim r() As String = Server.Lookup(name)
            Dim text As String
            If r Is Nothing Then
                text = "No match for """ & name.ToUpper() & """." & vbCrLf
            Else
                text = "Domain Name: " & name.ToUpper() & vbCrLf & "Domain Status: " & r(0) & vbCrLf & _
                    "Creation Date: " & r(1) & vbCrLf & "Updated Date: " & r(2) & vbCrLf & "Expiration Date: " & r(3) & vbCrLf
            End If
            Dim b() As Byte = Encoding.UTF8.GetBytes(text)
            s.Write(b, 0, b.Length)
        Catch ex As Exception
        End Try
        c.Close()
    End Sub
End Module
