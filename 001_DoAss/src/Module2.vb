' Copies a file to a fixed destination in 2048-byte chunks, reopening the destination for every
' chunk and appending to it, so the destination must start empty.
Imports System.IO
Module Module2

    Sub Main()
        Module2.FStream.DealBigFile("d:\Visual Studio Projects.rar")
    End Sub

    Public Class FStream
        Const SIZE As Integer = 2048
        Public Shared Sub DealBigFile(ByVal fileName As String)
            ' Each run writes a fresh copy, not one appended to the last.
            File.Delete("c:\a.rar")
            Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read)
                Dim alreadyReadTotal As Long = 0
                Dim readCount As Integer = 0
                Do
                    Dim buffer(SIZE - 1) As Byte
                    readCount = fs.Read(buffer, 0, SIZE)
                    alreadyReadTotal += readCount
                    Console.Write("ff")
                    ' A short read marks the end; trimming stops WriteFile from writing stale tail
                    ' bytes, and a read of 0 (length a multiple of 2048) yields an empty array
                    ' that writes nothing.
                    If readCount < SIZE Then
                        ReDim Preserve buffer(readCount - 1)
                    End If
                    WriteFile("c:\a.rar", buffer)

                Loop While readCount = SIZE
                fs.Close()
                fs.Dispose()
            End Using
        End Sub

        Public Shared Sub WriteFile(ByVal fileName As String, ByVal array As Byte())
            Using fs As New FileStream(fileName, FileMode.OpenOrCreate, FileAccess.Write)
                ' OpenOrCreate keeps existing bytes, so seeking to the length appends after the
                ' previous chunk.
                fs.Seek(fs.Length, SeekOrigin.Begin)
                fs.Write(array, 0, array.Length)
                fs.Flush()
                fs.Close()
                fs.Dispose()
            End Using
        End Sub

    End Class
End Module
