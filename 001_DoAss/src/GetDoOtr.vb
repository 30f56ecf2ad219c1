' Validates text against regular expressions, and queries remote lookup pages to pull rank and
' registration values for a domain. Each lookup builds a query URL, fetches the page through
' GetSource.GetHTML, and passes the HTML to a matching extractor that keeps the last regex match
' and strips its fixed markers. A result that is empty or longer than 20 characters becomes "-".
' GetDoLCT reuses validate1 to classify a domain's first label. FileNameFN builds date-based text
' file names.
Imports System
Imports System.Data
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Imports Microsoft.Win32

Module GetDoOtr
    '输入内容有效性验证
    Function vilidate(ByVal inputstr As String) As Boolean
        Dim sMatches As MatchCollection
        Dim regex As Regex
        Dim sContent, iStrings As String

        iStrings = Replace(Replace(Replace(Replace(Replace(inputstr, "[", "a"), "]", "a"), ",", "a"), ".", ""), "|", "")

        sContent = "[^A-Za-z0-9-]+$"
        regex = New Regex(sContent)
        Dim mcontent As String = ""
        sMatches = regex.Matches(iStrings)
        For i As Integer = 0 To sMatches.Count - 1
            mcontent = sMatches(i).Value
        Next
        If mcontent = "" Then
            vilidate = False
        Else
            vilidate = True
        End If
        regex = Nothing
    End Function

    '参数化输入
    '0英文字母和空格
    '1电话
    '2QQ密码
    '3Email
    '4手机
    '5固定电话
    '6固定电话（区号可选）
    '7QQ密码
    '8纯数字
    '9纯字母
    Function validate1(ByVal str, ByVal number) As Boolean
        Dim regex As Regex
        Dim sMatches As MatchCollection
        Dim sContent
        Select Case CStr(number)
            Case "0"
                sContent = "^[a-zA-Z ]+$"
            Case "1"
                sContent = "^[0-9\-]+$"
            Case "2"
                sContent = "^(\d+[a-zA-Z\-][\da-zA-Z\-]*|[a-zA-Z]+[\d\-][\da-zA-Z\-]*)$"
            Case "3"
                sContent = "^\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*$"
            Case "4"
                sContent = "^(((13[0-9]{1})|159|153)+\d{8})$"
            Case "5"
                sContent = "^(([0\+]\d{2,3}-)?(0\d{2,3})-)?(\d{7,8})(-(\d{3,}))?$"
            Case "6"
                sContent = "^(([0\+]\d{2,3}-)?(0\d{2,3}))?(\d{7,8})(-(\d{3,}))?$"
            Case "7"
                sContent = "^[A-Za-z0-9]{1}([A-Za-z0-9]|[_]){3,19}$"
            Case "8"
                sContent = "^[0-9]+$"
            Case "9"
                sContent = "^[a-zA-Z]+$"
            Case Else
                sContent = number
        End Select

        Dim mcontent As String = ""
        regex = New Regex(sContent)
        sMatches = regex.Matches(str)
        For i As Integer = 0 To sMatches.Count - 1
            mcontent = sMatches(i).Value
        Next
        If mcontent = "" Then
            validate1 = False
        Else
            validate1 = True
        End If
        regex = Nothing
    End Function

    '求谷歌值
    Function GetGGValue(ByVal str)

        Dim Tstr, mstr As String
        mstr = "(rank_1:1:)\d{1,2}"
        Tstr = ""
        Dim tmpregex As New System.Text.RegularExpressions.Regex(mstr)
        Dim tmpregex1 As New System.Text.RegularExpressions.Regex(mstr)
        Dim sMatches As MatchCollection = tmpregex1.Matches(str)
        For i As Integer = 0 To sMatches.Count - 1
            Tstr = sMatches(i).Value
        Next

        tmpregex = Nothing
        Tstr = LCase(Tstr)
        Tstr = Trim(Replace(Tstr, "rank_1:1:", ""))
        GetGGValue = Tstr
    End Function
    '求谷歌PR
    Function GETGGPR(ByVal domain)
        Dim Tstr, givalue
        Dim stream As New GetSource()
        Tstr = GooglePrUrl(domain)
        GETGGPR = stream.GetHTML(Tstr)
        givalue = GetGGValue(LCase(GETGGPR))
        If givalue = "" Or Len(givalue) > 20 Then
            givalue = "-"
        End If

        On Error Resume Next
        GETGGPR = givalue

    End Function

    '求 google pr
    Function GooglePrUrl(ByVal sUrl)
        Dim app_hash_url, str_tmp
        sUrl = Trim(sUrl)
        app_hash_url = GoogleCh.app_hash_url(sUrl)
        str_tmp = "http://toolbarqueries.google.com/tbr?client=navclient-auto&ch=" & app_hash_url & "&features=Rank&q=info:" & sUrl

        GooglePrUrl = str_tmp
    End Function

    ''' <summary>
    ''' Uses Encoding.Default, so the encoded bytes follow the runtime's default encoding.
    ''' </summary>
    Function myBase64(ByVal Tstr As String) As String
        Dim strBase64 As String
        strBase64 = Convert.ToBase64String(Encoding.Default.GetBytes(Tstr))
        myBase64 = strBase64
    End Function


    '求备案号
    Function GetBeiAN(ByVal str, ByVal WebId)
        Dim FirstStr, SecondStr
        Dim mstr, Tstr As String
        Select Case WebId
            Case 0
                FirstStr = "<td class=""deltd2""><a href=""http://www.15so.com/view"
                SecondStr = "</a><a href="
            Case 1
                FirstStr = "<a rel=""nofollow"" target=""_blank"" href=""/icp/"
                SecondStr = "</a>"
            Case 2
                FirstStr = "<td class=""tablehead"" width=""30%"">网站备案/许可证号</td>"
                SecondStr = "</td>"
            Case 3
                FirstStr = "<a style=""color:green;cursor:hand"" href=""http://icp.alexa.cn/infolist.php?code="
                SecondStr = "</a></td>"
            Case 4
                FirstStr = "<li><strong>网站备案/许可证号:</strong>"
                SecondStr = "</li>"
            Case Else
                FirstStr = "<td class=""deltd2""><a href=""http://www.15so.com/view"
                SecondStr = "</a><a href="
        End Select
        ' Uppercasing the markers and the page makes the match case-insensitive, and the result
        ' comes back uppercase.
        FirstStr = UCase(FirstStr)
        SecondStr = UCase(SecondStr)
        str = UCase(str)
        ' The lazy (.|\n)*? stops at the first end marker after each start marker, even across
        ' line breaks.
        mstr = System.Text.RegularExpressions.Regex.Escape(FirstStr) & "(.|\n)*?" & System.Text.RegularExpressions.Regex.Escape(SecondStr)

        Tstr = ""
        Dim tmpregex As New System.Text.RegularExpressions.Regex(mstr)
        Dim sMatches As MatchCollection = tmpregex.Matches(str)
        For i As Integer = 0 To sMatches.Count - 1
            Tstr = sMatches(i).Value
        Next
        tmpregex = Nothing
        Tstr = Trim(Replace(Tstr, FirstStr, ""))
        Tstr = Trim(Replace(Tstr, SecondStr, ""))
        ' Drops everything up to and including the first ">": `ID">ABC` has ">" at position 4, so
        ' Right keeps 7 - 4 = 3 characters, "ABC"; with no ">" the whole string is kept.
        Tstr = Right(Tstr, Len(Tstr) - InStr(Tstr, ">"))
        GetBeiAN = Tstr
    End Function
    Function GETBAVAl(ByVal domain, ByVal WebId)
        Dim strcode As String = ""
        Dim beiAnCha
        Select Case WebId
            Case 0
                strcode = "http://www.15so.com/s-0-" & domain & "/"
            Case 1
                strcode = "http://www.icpchaxun.com/piliang.aspx?domains=" & domain
            Case 2
                strcode = "http://icp.aizhan.com/" & domain & "/"
            Case 3
                strcode = "http://icp.alexa.cn/index.php?q=" & domain
            Case 4
                ' This lookup takes the domain Base64-encoded rather than plain.
                strcode = "http://webid.360.cn/complaininfo.php?domain=" & myBase64(domain)
            Case Else

        End Select
        Dim pagecode As New GetSource
        Dim htmlmstr
        htmlmstr = pagecode.GetHTML(strcode)
        beiAnCha = GetBeiAN(htmlmstr, WebId)
        If beiAnCha = "" Or Len(beiAnCha) > 20 Or Len(beiAnCha) > 20 Then
            beiAnCha = "-"
        End If
        GETBAVAl = beiAnCha
    End Function

    '求百度值
    Function GetBdValue(ByVal Str)
        Dim Tstr, mstr As String
        ' Matches `/10">` followed by one or two digits and `</a>');`; for `/10">7</a>');` the two
        ' literals are stripped below, leaving "7".
        mstr = "(/10"">)\d{1,2}(</a>'\);)"
        Tstr = ""
        Dim tmpregex As New System.Text.RegularExpressions.Regex(mstr)                  '声明匹配模式
        Dim sMatches As MatchCollection = tmpregex.Matches(Str)
        For i As Integer = 0 To sMatches.Count - 1
            Tstr = sMatches(i).Value
        Next

        tmpregex = Nothing
        Tstr = Trim(Replace(Tstr, "/10"">", ""))
        Tstr = Trim(Replace(Tstr, "</a>');", ""))
        GetBdValue = Tstr
    End Function


    '求百度PR
    Function GETBDPR(ByVal domain)
        Dim Tstr, htmltmp, bdvalue As String
        Dim stream As GetSource
        Dim urlstr As String
        urlstr = "http://www.aizhan.com/getbr.php?url=www." & domain & "&style=1"
        ' From here, an error moves on to the next statement; if the fetch or extraction fails,
        ' bdvalue stays Nothing, which VB compares as equal to "", so "-" is returned.
        On Error Resume Next
        stream = New GetSource()
        htmltmp = stream.GetHTML(urlstr)
        bdvalue = GetBdValue(htmltmp)
        If bdvalue = "" Or Len(bdvalue) > 20 Then
            bdvalue = "-"
        End If
        GETBDPR = bdvalue

    End Function


    'Get Other
    Function GetOTValue(ByVal Str)
        Dim Tstr, mstr As String
        mstr = "(target=_blank>)((.|\n)*?)(</a>)"
        Tstr = ""
        Dim tmpregex As New System.Text.RegularExpressions.Regex(mstr)                  '声明匹配模式
        Dim sMatches As MatchCollection = tmpregex.Matches(Str)
        For i As Integer = 0 To sMatches.Count - 1
            Tstr = Tstr & "|" & sMatches(i).Value
        Next

        tmpregex = Nothing
        Tstr = Trim(Replace(Tstr, "target=_blank>", ""))
        Tstr = Trim(Replace(Tstr, "</a>", ""))
        Tstr = Trim(Replace(Tstr, "<font color='#999999'>", ""))
        Tstr = Trim(Replace(Tstr, "</font>", ""))
        GetOTValue = Tstr
    End Function

    Function GETOTPR(ByVal domain)
        Dim htmlStr, mstr, Tstr As String
        Dim sine, hao, qc As Object
        Dim stream As GetSource
        Dim point, tsine, hsine, tbr, thao As String
        Dim temppm() As String

        Tstr = "http://seo.chinaz.com/ajaxiframe.aspx?q=" & domain

        stream = New GetSource()
        htmlStr = stream.GetHTML(Tstr)
        sine = GetOTValue(htmlStr)
        ' The padding guarantees that indexes 1, 2, 9 and 13 exist even when the page yields no
        ' links.
        sine = sine & "|||||||||||||||||||||||"

        ' A fixed placeholder text in the link list becomes "0", so that field reads as a number.
        sine = Replace(sine, "无百度快照", "0")

        temppm = Split(sine, "|")
        If Trim(temppm(1)) = "" Then
            point = 0
        Else
            point = temppm(1)
        End If
        If Trim(temppm(2)) = "" Then
            hao = 0
        Else
            hao = temppm(2)
        End If
        If Trim(temppm(13)) = "" Then
            tbr = 0
        Else
            tbr = temppm(13)
        End If

        If Trim(temppm(9)) = "" Then
            qc = 0
        Else
            qc = temppm(9)
        End If

        On Error Resume Next

        ' Returns fields 1, 2 and 13 joined by "|"; an empty field becomes 0, so "|5|12|..." with
        ' an empty field 13 gives "5|12|0".
        GETOTPR = point & "|" & hao & "|" & tbr
    End Function

    '获取域名后缀、类型和长度
    Function GetDoLCT(ByVal domain)
        Dim mstr() As String
        Dim vOne, vTwo As String
        Dim vThree, onelen As Integer

        mstr = Split(domain, ".")

        vOne = mstr(0)
        vTwo = mstr(1)
        If validate1(vOne, 8) Then
            vThree = 0
        Else
            If validate1(vOne, 9) Then
                vThree = 1
            Else
                vThree = 2
            End If

        End If
        onelen = Len(vOne)

        GetDoLCT = vTwo & "|" & vThree & "|" & onelen

    End Function

    '获取文件名称
    Function FileNameFN(ByVal nums)
        ' Adds nums days to now, so -1 names yesterday's file; "00" plus the month, cut to its
        ' last two characters, pads 3 to "03".
        Dim tmpDate
        tmpDate = DateAdd("d", nums, Now())
        FileNameFN = Year(tmpDate) & "-" & Right("00" & Month(tmpDate), 2) & "-" & Right("00" & DateAndTime.Day(tmpDate), 2) & ".txt"
    End Function

End Module
