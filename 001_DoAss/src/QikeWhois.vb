''' <summary>
''' Checks whether a domain is registered and, if it is, fetches its whois text from a page whose
''' URL is built in the constructor. GetWhoisTh sends plain text to listeners through MyEvent, and
''' ShowWhois returns HTML with a link. Both call DoIsReg first and fetch only when it returns
''' False.
''' </summary>
Public Class QikeWhois
    Private NowDo As String = ""
    Private NowUrl As String = ""
    Private NowObj As Object

    Public Sub New(ByVal sender As Object, ByVal nDo As String)
        NowObj = sender
        NowUrl = "http://app.qikeweb.com/baidu/whois/?domain=" & nDo
        NowDo = nDo
    End Sub
    ''' <summary>
    ''' True comes back only when the entry for the domain name in DoMainIsReg's result equals "no".
    ''' </summary>
    Public Function DoIsReg(ByVal NowDo As String) As Boolean
        Dim strpic As String
        Dim d As New domain(NowDo)
        strpic = d.DoMainIsReg()(NowDo)
        If strpic = "no" Then Return True
        Return False
    End Function
    Public Sub GetWhoisTh()
        Dim Reuturns As String = ""
        If DoIsReg(NowDo) = True Then
            Reuturns = "未被注册"
        Else
            Dim g As New GetSource
            Reuturns = g.GetQikeWhois(NowUrl, "<pre>", "</pre>")
            ' Removes HTML line breaks from the text found between the pre tags.
            Reuturns = Replace(Reuturns, "<br />", "")
        End If
        ' The event is raised in both branches, with the constructor's sender.
        RaiseEvent MyEvent(NowObj, Reuturns)
    End Sub
    Public Function ShowWhois() As Object
        Dim Reuturns As String = ""
        If DoIsReg(NowDo) = True Then
            Reuturns = "<a href=""http://www.domainshop.example/com/action.asp?action=checkuser_Cli&userid=" & CUSER & "&password=" & MD5X(CPASS, 32) & "&url=../doreg.asp?d=" & NowDo & """>未被注册，点此可以立即注册</a>"
        Else
            Dim g As New GetSource
            Reuturns = g.GetQikeWhois(NowUrl, "<pre>", "</pre>")
            ' CR and LF are replaced separately, so a CRLF pair becomes two breaks.
            Reuturns = Replace(Reuturns, vbCr, "<br />")
            Reuturns = Replace(Reuturns, vbLf, "<br />")
            Reuturns = "<p>" + Reuturns + "</p>"
            Reuturns = "<p><a href=""http://www.domainshop.example/com/action.asp?action=checkuser_Cli&userid=" & CUSER & "&password=" & MD5X(CPASS, 32) & "&url=../doreg.asp?d=" & NowDo & """>该域名已经被注册，添加到抢注列表，可以在域名到期未续费时提示帮你抢注</a></p>" + Reuturns
        End If
        Return Reuturns
    End Function
    Public Event MyEvent(ByVal sender As Object, ByVal nReturn As String)
End Class
