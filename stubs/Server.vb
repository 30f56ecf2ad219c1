' Stand-in for every server the program names (sign-in, update lists, account pages, snapping
' tasks, registration, WHOIS, the pending-delete list and a page to crawl). It is not the vendor's
' server: it answers from the files in data/ and keeps what changes in memory until it stops.
' Start it through stubs/start.sh, which points the host names at 127.0.0.1.
Imports System.Net.Sockets
Imports System.Threading

Module Server
    Public DataDir As String
    Public Accounts As New Dictionary(Of String, String)   ' userid -> password
    Public Paid As New Dictionary(Of String, Boolean)
    Public Balance As New Dictionary(Of String, Integer)   ' fen
    Public Tasks As New Dictionary(Of String, List(Of String))
    Public Registry As New Dictionary(Of String, String())  ' name -> status, created, updated, expires
    Public Prices As String = "com|5500|net|6000|cn|2900|info|3000|biz|4500|cc|5000|tv|6000"
    Public DoAssVersion As String
    Public Gb As Encoding = Encoding.GetEncoding("GB2312")
    Public Lock As New Object

    Sub Main(ByVal args() As String)
        DataDir = IIf(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
        For Each l As String In File.ReadAllLines(Path.Combine(DataDir, "accounts.txt"))
            Dim f() As String = l.Split("|"c)
            If f.Length = 2 Then Accounts(f(0)) = f(1)
        Next
        For Each l As String In File.ReadAllLines(Path.Combine(DataDir, "registry.txt"))
            Dim f() As String = l.Split("|"c)
            If f.Length = 5 Then Registry(f(0).ToLower()) = New String() {f(1), f(2), f(3), f(4)}
        Next
        DoAssVersion = File.ReadAllText(Path.Combine(DataDir, "update_doass.html"))
        Dropping.Build(Date.Today)
        Dim w As New Thread(AddressOf Whois.Listen) With {.IsBackground = True}
        w.Start()
        Web.Listen()
    End Sub

    Function Md5(ByVal s As String) As String
        Dim h() As Byte = Security.Cryptography.MD5.Create().ComputeHash(Encoding.Default.GetBytes(s))
        Return BitConverter.ToString(h).Replace("-", "").ToLower()
    End Function

    ''' <summary>The registry's answer for a name: status and dates, or Nothing when it is free.</summary>
    Function Lookup(ByVal name As String) As String()
        SyncLock Lock
            If Registry.ContainsKey(name) Then Return Registry(name)
        End SyncLock
        Return Dropping.Lookup(name)
    End Function
End Module
