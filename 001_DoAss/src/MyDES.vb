Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Public Class MyDES
    ''' <summary>
    ''' Turns the text into bytes with the system default code page, DES-encrypts them (CBC with
    ''' PKCS7 padding by default) and returns lowercase hex. Key and IV both come from the ASCII
    ''' bytes of skey, so skey needs 8 characters or setting Key throws.
    ''' </summary>
    Public Function encrypt(ByVal ptoencrypt As String, ByVal skey As String) As String
        Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider
        Dim inputByteArray() As Byte = System.Text.Encoding.Default.GetBytes(ptoencrypt)
        DES.Key = System.Text.ASCIIEncoding.ASCII.GetBytes(skey)
        DES.IV = System.Text.ASCIIEncoding.ASCII.GetBytes(skey)
        Dim ms As New System.IO.MemoryStream
        Dim cs As New System.Security.Cryptography.CryptoStream(ms, DES.CreateEncryptor(), System.Security.Cryptography.CryptoStreamMode.Write)
        cs.Write(inputByteArray, 0, inputByteArray.Length)
        cs.FlushFinalBlock()
        Dim ret As New System.Text.StringBuilder()
        Dim b As Byte
        ' Two hex digits per byte: 5 input bytes pad to one 8-byte block and give 16 characters.
        For Each b In ms.ToArray()
            ret.AppendFormat("{0:x2}", b)
        Next
        Return ret.ToString()
    End Function

    Public Function decrypt(ByVal ptodecrypt As String, ByVal skey As String) As String
        Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider
        Dim len As Integer
        ' Expects an even number of hex digits; 16 characters give len 7, an 8-byte array.
        len = ptodecrypt.Length / 2 - 1
        Dim inputByteArray(len) As Byte
        Dim x, i As Integer
        For x = 0 To len
            i = Convert.ToInt32(ptodecrypt.Substring(x * 2, 2), 16)
            inputByteArray(x) = CType(i, Byte)
        Next
        DES.Key = System.Text.ASCIIEncoding.ASCII.GetBytes(skey)
        DES.IV = System.Text.ASCIIEncoding.ASCII.GetBytes(skey)
        Dim ms As New System.IO.MemoryStream
        Dim cs As New System.Security.Cryptography.CryptoStream(ms, DES.CreateDecryptor(), System.Security.Cryptography.CryptoStreamMode.Write)
        cs.Write(inputByteArray, 0, inputByteArray.Length)
        cs.FlushFinalBlock()
        ' Decodes with the same default code page as encrypt, so only text encrypted on a machine
        ' with the same code page comes back unchanged.
        Return System.Text.Encoding.Default.GetString(ms.ToArray)
    End Function

End Class
