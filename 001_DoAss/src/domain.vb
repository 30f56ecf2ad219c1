' Checks whether domain names are registered by querying WHOIS servers over TCP, and expands
' bracketed patterns into lists of candidate names. A domain given to the constructor goes from
' ThisDoIsReg to DoMainIsReg. DoMainIsReg calls DoMainInfo, which picks a server for the suffix
' from the shared WhoisTable string and fetches the reply with doWhoisQuery; the reply is then
' tested against known not-found phrases, and the date helpers pull dates out of it. The result
' goes out through MyEvents as pipe-separated fields. DoMainIsReg0 and DoMainIsReg2 rewrite server
' names inside WhoisTable before querying, so they change the table for every later lookup.
' ChgStr, vilidate and Buildlist together turn text such as [a,b][c] into the combinations ac and
' bc.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Net
Imports System.Net.Sockets

Public Class domain
    ''' <summary>
    ''' Domain name set by the constructor; it is the only input DoMainIsReg and ThisDoIsReg use.
    ''' </summary>
    Private NowDo As String
    ''' <summary>
    ''' Carries the domain and the DoMainIsReg result joined by "|": the name, a status marker, then
    ''' three date fields.
    ''' </summary>
    Public Event MyEvents(ByVal re As String)
    ''' <summary>
    ''' Returns True when the text holds at least one word character, "|", "." or "_" anywhere,
    ''' since IsMatch is not anchored. A single such character is enough, so the "!Input" marker
    ''' from ChgStr also passes.
    ''' </summary>
    Public Function vilidate(ByVal InputStr) As Boolean
        Dim restr As String
        restr = "\w|[\|]|[\.]|[_]"
        Dim str As Regex = New Regex(restr)

        Dim re As Boolean

        re = str.IsMatch(InputStr)

        If re Then
            vilidate = True
        Else
            vilidate = False
        End If

        str = Nothing
    End Function
    Public Sub New(ByVal doname As String)
        NowDo = doname
    End Sub
    ''' <summary>
    ''' Runs the full registration check synchronously and reports it only through MyEvents, so a
    ''' handler must be attached before the call.
    ''' </summary>
    Public Sub ThisDoIsReg()
        Dim re As String
        re = DoMainIsReg()

        RaiseEvent MyEvents(NowDo & "|" & re)
    End Sub
    ''' <summary>
    ''' Normalises pattern text into groups separated by "|", with items inside a group separated by
    ''' ",". Each bracket boundary becomes "|", spaces go, repeated separators collapse and the ends
    ''' are trimmed. For example "[A,B][c]" becomes "a,b|c", plain "a,b" stays "a,b", and blank
    ''' input gives "!Input".
    ''' </summary>
    Public Function ChgStr(ByVal InputStr) As String
        If Trim(InputStr) = "" Then
            ChgStr = "!Input"
            Exit Function
        End If
        Dim re As String
        re = LCase(InputStr)
        re = "[" & re & "]"

        ' Each "]" becomes "]" plus five "[", and each "[" then becomes five "]" plus "[". After
        ' "[]" is removed and the runs collapse, every bracket boundary leaves a single "]["
        ' between groups.
        re = Replace(re, "]", "][[[[[") '5个方括号  ]]]]]
        re = Replace(re, "[", "]]]]][")
        re = Replace(re, "[]", "")

        Do Until InStr(re, "]]") = 0
            re = Replace(re, "]]", "]")
        Loop
        Do Until InStr(re, "[[") = 0
            re = Replace(re, "[[", "[")
        Loop
        Do Until InStr(re, ",,") = 0
            re = Replace(re, ",,", ",")
        Loop

        ' Group boundaries, with or without a comma between them, become the "|" group separator;
        ' remaining brackets are then dropped.
        re = Replace(re, "][", "|")
        re = Replace(re, "],[", "|")
        re = Replace(re, " ", "")
        re = Replace(re, "[", "")
        re = Replace(re, "]", "")

        Do Until InStr(re, ",,") = 0
            re = Replace(re, ",,", ",")
        Loop
        re = Replace(re, "|,", "|")
        re = Replace(re, ",|", "|")
        Do Until InStr(re, "||") = 0
            re = Replace(re, "||", "|")
        Loop

        If Left(re, 1) = "|" Then re = Right(re, Len(re) - 1)
        If Right(re, 1) = "|" Then re = Left(re, Len(re) - 1)

        If Left(re, 1) = "," Then re = Right(re, Len(re) - 1)
        If Right(re, 1) = "," Then re = Left(re, Len(re) - 1)

        ChgStr = re

    End Function
    ''' <summary>
    ''' Builds every string made by taking one item from each "|" group of ChgStr's output, in
    ''' order, like an odometer whose last group turns fastest. For "[a,b][c]" it returns "|ac|bc",
    ''' with a leading "|". When id equals the pass count it returns that pass's string at once.
    ''' Passes that only advance the counters count too, so id 2 here returns an empty string, while
    ''' id 0 gives the whole list.
    ''' </summary>
    Public Function Buildlist(ByVal id As Double, ByVal InputStr As String) As String
        Dim a, t, str As String
        a = ""
        t = ""
        Dim arrId(), i, num As Integer
        Dim strid(,) As String
        Dim tar As Array
        ' Each group may hold items in columns 0 to 69; the arrays are resized to the real group
        ' count once it is known.
        strid = New String(70, 70) {}
        arrId = New Integer(70) {}
        num = 0

        str = ChgStr(InputStr)
        If vilidate(str) Then

            tar = Split(str, "|")
            num = UBound(tar)

            ReDim strid(num, 70)

            For j = 0 To num

                For k = 0 To 69
                    strid(j, k) = ""
                Next k

            Next j

            ReDim arrId(num)

            For hi = 0 To num

                arrId(hi) = 0
                Dim zoarr As Array
                zoarr = Split(tar(hi), ",")
                For trid = 0 To UBound(zoarr)
                    strid(hi, trid) = zoarr(trid)
                Next trid
            Next hi

            i = 0
            ' arrId holds the current item index for each group; the loop ends when the first
            ' group's index reaches an empty cell.
            Do While strid(0, arrId(0)) <> ""

                a = ""
                For j = 0 To num

                    If strid(j, arrId(j)) <> "" Then
                        a = a & strid(j, arrId(j))
                    Else

                        ' Group j is exhausted: reset it and every later group, and advance group
                        ' j-1. The last group is set to -1 so the increment below brings it to 0.
                        ' If the first group is empty, the pass just ends.
                        a = ""
                        If j < 1 Then
                            Exit For
                        End If
                        For fhi = j To num
                            arrId(fhi) = 0
                        Next fhi
                        arrId(num) = -1
                        arrId(j - 1) = arrId(j - 1) + 1
                        Exit For

                    End If

                Next j
                ' Advances the fastest-changing group for the next pass.
                arrId(num) = arrId(num) + 1

                If a <> "" Then


                    t = t & "|" & a

                End If

                i = i + 1
                If i = id Then Buildlist = a : Exit Function
            Loop

            Buildlist = t
        Else
            Buildlist = "InputErr"
        End If
    End Function

    ''' <summary>
    ''' Sends the name followed by CR LF to port 43, the WHOIS port, and reads UTF-8 text until the
    ''' server closes the connection and Read returns 0. SendTimeout covers writes only. Any
    ''' connection or stream exception gives an empty string.
    ''' </summary>
    Public Function doWhoisQuery(ByVal domain As String, ByVal server As String) As String
        Dim client As TcpClient
        Dim result As String = ""
        client = New TcpClient()
        client.SendTimeout = 2000
        Try
            client.Connect(server, 43)
            Dim whois As NetworkStream = client.GetStream()
            If whois.CanWrite And whois.CanRead Then

                Dim message As Byte() = System.Text.Encoding.UTF8.GetBytes(domain & Chr(13) & Chr(10))

                whois.Write(message, 0, message.Length)

                ' VB array bounds are inclusive, so this buffer has ReceiveBufferSize + 1 bytes;
                ' each Read asks for at most ReceiveBufferSize.
                Dim bytes(client.ReceiveBufferSize) As Byte

                Dim i As Integer
                i = whois.Read(bytes, 0, client.ReceiveBufferSize)
                Do While i > 0
                    result = result & System.Text.Encoding.UTF8.GetString(bytes, 0, i)
                    i = whois.Read(bytes, 0, client.ReceiveBufferSize)
                Loop

            Else
                If Not whois.CanWrite Then
                    result = "Cannot write data to this stream."
                ElseIf Not whois.CanRead Then
                    result = "Cannot read data from this stream."
                End If

            End If
        Catch
            ' Any connect or stream exception gives no reply, which DoMainIsReg retries and then
            ' reports as "sErr".
            result = ""
        End Try

        client.Close()
        Return result
    End Function

    ''' <summary>
    ''' Strips CR, LF and spaces, takes everything after the first dot as the suffix and looks up
    ''' its server in WhoisTable. Returns "SuffNull" when nothing follows the dot, the suffix plus
    ''' "++SuffErr" when the table has no entry, "UnErr" on an exception, and otherwise the raw
    ''' WHOIS reply.
    ''' </summary>
    Public Function DoMainInfo(ByVal domain) As Object
        domain = Replace(domain, Chr(13), "")
        domain = Replace(domain, Chr(10), "")
        domain = Replace(domain, " ", "")
        domain = Trim(domain)
        Dim suff As String
        suff = LCase(Right(domain, Len(domain) - InStr(domain, ".")))

        If suff = "" Then DoMainInfo = "SuffNull" : Exit Function
        Try
            Dim pos, lent As Integer
            Dim str As String
            ' Expects entries in WhoisTable in the form |suffix,server|.
            pos = InStr(WhoisTable, "|" & suff & ",")

            If pos < 1 Then DoMainInfo = suff & "++" & "SuffErr" : Exit Function

            ' Example: if WhoisTable starts "|com,abc|", pos is 1 and the next "|" from position 4
            ' is at 9, so lent is 8. Mid from 1+2+3 = 6 for 8-2-3 = 3 characters then yields
            ' "abc".
            lent = InStr(pos + Len(suff), WhoisTable, "|") - pos

            str = Mid(WhoisTable, pos + 2 + Len(suff), lent - 2 - Len(suff))

            DoMainInfo = doWhoisQuery(domain, str)
        Catch
            DoMainInfo = "UnErr"
        End Try
    End Function

    ''' <summary>
    ''' Same cleaning and suffix rule as DoMainInfo, without any query; "Mail.Example.COM" gives
    ''' "example.com".
    ''' </summary>
    Public Function GotW(ByVal domain As String) As Object
        domain = Replace(domain, Chr(13), "")
        domain = Replace(domain, Chr(10), "")
        domain = Replace(domain, " ", "")
        domain = Trim(domain)
        GotW = LCase(Right(domain, Len(domain) - InStr(domain, ".")))
    End Function

    ''' <summary>
    ''' Returns a "|"-joined string: a status marker, then the creation, updated and expiration
    ''' dates. The reply is lowercased so it can be tested against the lowercased pattern.
    ''' </summary>
    Public Function DoMainIsReg() As Object
        Dim st As String
        Dim re As String

        st = LCase(DoMainInfo(NowDo))
        Dim si As Integer
        ' Only an empty reply, as a failed connection gives, is retried, up to six more times.
        While st = ""
            st = LCase(DoMainInfo(NowDo))
            si = si + 1
            If si > 5 Then Exit While
        End While


        If st = "" Then
            DoMainIsReg = "sErr"
            Exit Function
        End If

        ' Any one of these not-found phrases anywhere in the reply counts the domain as free; the
        ' dot in ".nl" is a regex wildcard. A non-empty code from DoMainInfo such as "SuffNull"
        ' matches none of them and takes the registered branch.
        re = LCase("(No information found in WHOIS|no found|Invalid query or domain name not known in Dot TK Domain Registry|.nl is free|no matching record|Status: free|UNSUPPORTED EXTENSION|Not Registered|no existe|not exist in database|No match|No information available|Not Found|nothing found|referto: whois -h whois.aunic.net -p 43 -s AUNIC -T domain |No such domain|No entries|No data found|is not registered|No data was found|Referencias de Organization No Encontradas|not a registered domain|No Records Found|Sorry - no|not have an entry|domain available for registration)")
        Dim str As Regex = New Regex(re)
        Dim out As Boolean

        out = str.IsMatch(st)
        If out Then
            DoMainIsReg = "未被注册|-|-|-"
        Else
            ' The date helpers already strip these labels, so the outer Replace calls usually find
            ' nothing to remove.
            DoMainIsReg = "已经注册|" & Replace(CreationDate(st), "creation date:", "") & "|" & Replace(UpdatedDate(st), "updated date:", "") & "|" & Replace(ExpirationDate(st), "expiration date:", "")
        End If
    End Function


    ''' <summary>
    ''' A name that resolves in DNS returns fixed error codes for the three dates without any WHOIS
    ''' query; only a name that fails to resolve goes on to DoMainIsReg0.
    ''' </summary>
    Private Function DNSLookup(ByVal hostname As String) As Object
        Try
            Dns.GetHostEntry(hostname)
            Return "-UPERR|-CRERR|-EXERR"
        Catch ex As Exception
            Return DoMainIsReg0(hostname)
        End Try
    End Function


    ''' <summary>
    ''' Unlike DoMainIsReg, this takes the domain as an argument and does not retry an empty reply.
    ''' It orders the dates as updated, creation, expiration, and on a not-found reply it asks
    ''' DoMainIsReg2 before calling the domain free.
    ''' </summary>
    Public Function DoMainIsReg0(ByVal domain) As Object
        Dim st As String
        Dim re As String

        ' Rewrites one server name in the shared WhoisTable; the change stays for every later
        ' lookup by any method that reads the table.
        WhoisTable = Replace(WhoisTable, "whois.verisign-grs.com", "whois.crsnic.net")

        st = LCase(DoMainInfo(domain))

        If st = "" Then
            DoMainIsReg0 = "sErr"
            Exit Function
        End If

        re = LCase("(No information found in WHOIS|no found|Invalid query or domain name not known in Dot TK Domain Registry|.nl is free|no matching record|Status: free|UNSUPPORTED EXTENSION|Not Registered|no existe|not exist in database|No match|No information available|Not Found|nothing found|referto: whois -h whois.aunic.net -p 43 -s AUNIC -T domain |No such domain|No entries|No data found|is not registered|No data was found|Referencias de Organization No Encontradas|not a registered domain|No Records Found|Sorry - no|not have an entry|domain available for registration)")
        Dim str As Regex = New Regex(re)

        Dim out As Boolean

        out = str.IsMatch(st)
        If out Then
            DoMainIsReg0 = DoMainIsReg2(domain)
        Else


            DoMainIsReg0 = "已经注册|" & Replace(UpdatedDate(st), "updated date:", "") & "|" & Replace(CreationDate(st), "creation date:", "") & "|" & Replace(ExpirationDate(st), "expiration date:", "")

        End If
    End Function
    ''' <summary>
    ''' Fetches a page over HTTP and returns its body, or "ERROR! " followed by the exception
    ''' message.
    ''' </summary>
    Public Function GetHTML(ByVal strPage As String) As String

        Dim sResult As String
        sResult = "NULL"
        Try
            Dim WebReq As HttpWebRequest = WebRequest.Create(strPage)

            Dim WebResp As HttpWebResponse = WebReq.GetResponse()

            Dim sr As StreamReader = New StreamReader(WebResp.GetResponseStream())

            sResult = sr.ReadToEnd()
            sr.Close()
            WebResp.Close()

        Catch ex As Exception
            sResult = "ERROR! " & ex.Message.ToString
        End Try

        Return sResult
    End Function

    Public Function DoMainIsReg2(ByVal domain) As Object
        ' Rewrites the server name that DoMainIsReg0 put in place to another one, so calling
        ' DoMainIsReg0 and then this queries a further server for the same suffix.
        WhoisTable = Replace(WhoisTable, "whois.crsnic.net", "whois.internic.com")
        Dim st As String
        Dim re As String

        st = LCase(DoMainInfo(domain))

        If st = "" Then
            DoMainIsReg2 = "sErr"
            Exit Function
        End If

        re = LCase("(No information found in WHOIS|no found|Invalid query or domain name not known in Dot TK Domain Registry|.nl is free|no matching record|Status: free|UNSUPPORTED EXTENSION|Not Registered|no existe|not exist in database|No match|No information available|Not Found|nothing found|referto: whois -h whois.aunic.net -p 43 -s AUNIC -T domain |No such domain|No entries|No data found|is not registered|No data was found|Referencias de Organization No Encontradas|not a registered domain|No Records Found|Sorry - no|not have an entry|domain available for registration)")
        Dim str As Regex = New Regex(re)

        Dim out As Boolean

        out = str.IsMatch(st)
        If out Then
            DoMainIsReg2 = "未被注册|-|-|-"
        Else
            DoMainIsReg2 = "已经注册|" & Replace(UpdatedDate(st), "updated date:", "") & "|" & Replace(CreationDate(st), "creation date:", "") & "|" & Replace(ExpirationDate(st), "expiration date:", "")
        End If
    End Function

    ''' <summary>
    ''' For names ending in "cn", returns the first e-mail-like text in the direct reply. Otherwise
    ''' it takes the last "whois server:" line, queries that server and returns the first
    ''' e-mail-like text of its reply; with no such line it returns an empty string.
    ''' </summary>
    Public Function GetWhoisServer2(ByVal Domain) As Object
        Dim WhoisInfo, a As String
        WhoisInfo = LCase(DoMainInfo(Domain))
        For i = 1 To Len(WhoisInfo)
            a = Mid(WhoisInfo, i, 1)
        Next i
        If Right(Domain, 2) = "cn" Then
            GetWhoisServer2 = GetDoEmReg(WhoisInfo)
            Exit Function
        End If
        Dim re As String
        re = "(Whois Server:)\s?[0-9a-z\.\-]*"

        Dim str As Regex = New Regex(LCase(re))

        Dim k As MatchCollection

        k = str.Matches(WhoisInfo)
        Dim s As String
        s = ""
        For i = 0 To k.Count - 1
            s = k(i).Value
        Next i

        If s = "" Then GetWhoisServer2 = "" : Exit Function

        ' Leaves only the host name, so "whois server: abc" becomes "abc".
        s = Trim(Replace(s, "whois server:", ""))

        WhoisInfo = LCase(doWhoisQuery(Domain, s))

        GetWhoisServer2 = GetDoEmReg(WhoisInfo)


        str = Nothing
    End Function

    ''' <summary>
    ''' Returns the last date with one of these labels. For example "changed: 03-feb-2001" gives
    ''' "03-feb-2001" before FormatDate, since \w+ allows letters and digits in the first two parts.
    ''' With no match the value is "UPERR". The pattern is lowercased, so the text passed in must be
    ''' lowercase.
    ''' </summary>
    Private Function UpdatedDate(ByVal str) As Object
        Dim re As String
        re = "(updated on:|modified:|Updated Date:|changed:|last updated on)\s?\w+(\-|\.)\w+(\-|\.)\d+"
        Dim s As String
        s = ""
        Dim str2 As Regex = New Regex(LCase(re))
        Dim k As MatchCollection

        k = str2.Matches(str)
        For i = 0 To k.Count - 1
            s = k(i).Value
        Next i
        If s = "" Then s = "UPERR"
        s = Replace(s, "updated date:", "")
        s = Replace(s, "updated on:", "")
        s = Replace(s, "modified:", "")
        s = Replace(s, "last updated on", "")
        s = Replace(s, "updated on:", "")
        s = Replace(s, "changed:", "")

        ' If FormatDate throws, the assignment is skipped and the stripped text is returned
        ' unchanged.
        On Error Resume Next
        s = FormatDate(s)

        UpdatedDate = s
        str2 = Nothing
    End Function
    ''' <summary>
    ''' Works like UpdatedDate, using creation labels and "CRERR", but any exception, including one
    ''' from FormatDate, returns "CRERR".
    ''' </summary>
    Public Function CreationDate(ByVal str) As Object
        Try
            Dim re As String
            re = "(creation date:|registration date:|Created On:|Registered:|Record created on|created:|Create Date:)\s?\w+(\-|\.)\w+(\-|\.)\d+"
            Dim s As String
            s = ""
            Dim str2 As Regex = New Regex(LCase(re))
            Dim k As MatchCollection

            k = str2.Matches(str)
            For i = 0 To k.Count - 1
                s = k(i).Value
            Next i
            If s = "" Then s = "CRERR"
            s = Replace(s, "creation date:", "")
            s = Replace(s, "registration date:", "")
            s = Replace(s, "created on:", "")
            s = Replace(s, "registration date:", "")
            s = Replace(s, "record created on", "")
            s = Replace(s, "registered:", "")
            s = Replace(s, "created:", "")
            s = Replace(s, "create date:", "")
            s = Replace(s, "changed:", "")

            s = FormatDate(s)


            CreationDate = s
            str2 = Nothing
        Catch ex As Exception
            CreationDate = "CRERR"
        End Try
    End Function
    ''' <summary>
    ''' Works like UpdatedDate, using expiry labels such as "paid-till:" and giving "EXERR" when
    ''' nothing matches.
    ''' </summary>
    Private Function ExpirationDate(ByVal str) As Object
        Dim re As String
        re = "(expiration date:|Expires:|expire:|Record expires on|paid-till:)\s?\w+(\-|\.)\w+(\-|\.)\d+"
        Dim s As String
        s = ""
        Dim str2 As Regex = New Regex(LCase(re))
        Dim k As MatchCollection

        k = str2.Matches(str)
        For i = 0 To k.Count - 1
            s = k(i).Value
        Next i
        If s = "" Then s = "EXERR"
        s = Replace(s, "expiration date:", "")
        s = Replace(s, "expires:", "")
        s = Replace(s, "expire:", "")
        s = Replace(s, "record expires on", "")
        s = Replace(s, "paid-till:", "")
        s = Replace(s, "changed:", "")

        On Error Resume Next
        s = FormatDate(s)

        ExpirationDate = s
        str2 = Nothing
    End Function

    ''' <summary>
    ''' Queries the domain and returns the first word after the first "status:" in the lowercased
    ''' reply, so "status: ok" gives "ok"; no match gives an empty string.
    ''' </summary>
    Public Function GetStatus(ByVal domain) As Object
        Dim re, st As String
        st = LCase(DoMainInfo(domain))

        re = "(status:)\s*\w+"

        Dim strj As Regex = New Regex(re)

        Dim str As Regex = New Regex(re)

        Dim k As MatchCollection

        Dim m As String = ""

        k = str.Matches(st)
        For i = 0 To k.Count - 1
            ' k(0) is read on every pass, so the first match is kept, unlike the date helpers,
            ' which keep the last.
            m = k(0).Value
        Next i
        strj = Nothing

        m = LCase(m)
        m = Replace(m, "status:", "")
        m = Trim(m)

        GetStatus = m
    End Function

    ''' <summary>
    ''' Returns the first run of lowercase letters, digits, dots and hyphens around an "@",
    ''' lowercased and trimmed, or an empty string if none is found. The character class holds only
    ''' lowercase letters, so callers pass lowercased text.
    ''' </summary>
    Public Function GetDoEmReg(ByVal str) As Object


        Dim re As String

        re = "[0-9a-z\.\-]*@[0-9a-z\.\-]*"

        Dim strj As Regex = New Regex(re)

        Dim str2 As Regex = New Regex(re)

        Dim k As MatchCollection

        Dim m As String = ""

        k = str2.Matches(str)
        For i = 0 To k.Count - 1
            m = k(0).Value
        Next i
        strj = Nothing

        m = LCase(m)
        m = Trim(m)

        GetDoEmReg = m

    End Function

End Class
