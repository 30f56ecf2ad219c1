''' <summary>
''' Checks one domain name and reports the outcome as one "|"-joined line through MyEvent, raised on
''' whatever thread called the method. Each lookup method builds a domain object, keeps it in
''' myDoCmd and reads its DoMainIsReg reply. PickDomain gives only the registration state. TsoDomain
''' adds three formatted dates. TovDomain passes the raw reply through. TroDomain adds dates, a
''' derived delete time and a recommendation. GetStatus reuses myDoCmd, so one of the others must
''' run first.
''' </summary>
Public Class SingleDomain
    Dim NowDomain As String = ""
    Dim myDoCmd As domain
    Public Event MyEvent(ByVal nReturn As String)
    Sub New(ByVal str As String)
        ' Removes CR, LF and every space, so " a.com" followed by a line break becomes "a.com";
        ' every method uses this cleaned value.
        NowDomain = Replace(Replace(Replace(str, vbCr, ""), Chr(10), ""), " ", "")
    End Sub
    Public Sub PickDomain()
        '获取注册状态
        Dim DomainList As Array = Split(NowDomain, "|")
        Dim Domain As String = DomainList(0)
        ' DomainInfo keeps the rest of the text, including its leading "|", so "a.com|x" gives
        ' Domain "a.com" and DomainInfo "|x".
        Dim DomainInfo As String = Right(NowDomain, Len(NowDomain) - Len(Domain))
        Dim istrr As Integer = 0
        '获取注册状态
        myDoCmd = New domain(Domain)
        Dim isReg As String = myDoCmd.DoMainIsReg()
        Dim regStr As String = "已被注册"
        Dim crStr As String = "未知", upStr As String = "未知", exStr As String = "未知"
        ' The reply is only tested for containing 未被注册; any other text counts as registered.
        If InStr(isReg, "未被注册") > 0 Then
            regStr = "未被注册"
            ' A free answer is overridden when the second check finds the name registered.
            If GetCnIsReg(Domain) = "reg" Then regStr = "已被注册"
        Else
            regStr = "已被注册"
        End If
        '获取状态信息
        Dim reStr As String = Domain & "|" & regStr
        ' There is no Try here, so an exception from the lookup reaches the caller and no event is
        ' raised.
        RaiseEvent MyEvent(reStr)
    End Sub
    Public Sub TsoDomain()
        Try
            Dim istrr As Integer = 0
            '获取注册状态
            myDoCmd = New domain(NowDomain)
            Dim isReg As String = myDoCmd.DoMainIsReg()
            Dim regStr = "no"
            Dim crStr As String = "未知", upStr As String = "未知", exStr As String = "未知"
            If InStr(isReg, "未被注册") > 0 Then
                regStr = "未被注册"
                If GetCnIsReg(NowDomain) = "reg" Then regStr = "已被注册"
            Else
                '获取注册状态
                regStr = "已被注册"
                '获取三时间
                Dim tFields As Array
                ' As in TroDomain, fields 1 to 3 are the creation, update and expiry dates, each
                ' "-" when the reply had none.
                tFields = Split(isReg, "|")
                ' With a reply such as "x|2001-01-02|2010-03-04|-", crStr becomes 2001年01月02日,
                ' upStr becomes 2010年03月04日 and exStr becomes 获取失败.
                If UBound(tFields) >= 3 Then
                    crStr = tFields(1)
                    ' A value CDate cannot read throws and produces the all-失败 line.
                    If crStr <> "-" Then
                        Dim nowTime As Date = CDate(crStr)
                        crStr = Format$(CDate(nowTime), "yyyy年MM月dd日").ToString
                    Else
                        crStr = "获取失败"
                    End If
                    upStr = tFields(2)
                    If upStr <> "-" Then
                        Dim nowTime As Date = CDate(upStr)
                        upStr = Format$(CDate(nowTime), "yyyy年MM月dd日").ToString
                    Else
                        upStr = "获取失败"
                    End If
                    exStr = tFields(3)
                    If exStr <> "-" Then
                        Dim nowTime As Date = CDate(exStr)
                        exStr = Format$(CDate(nowTime), "yyyy年MM月dd日").ToString
                    Else
                        exStr = "获取失败"
                    End If
                Else
                    ' With fewer than four fields, all three dates stay 未知.
                    crStr = "未知"
                    upStr = "未知"
                    exStr = "未知"
                End If

            End If
            Dim DomainInfo As String
            '获取状态信息
            DomainInfo = NowDomain & "|" & regStr & "|" & crStr & "|" & upStr & "|" & exStr
            RaiseEvent MyEvent(DomainInfo)
        Catch ex As Exception
            ' Any exception, whether from the lookup, GetCnIsReg or CDate, replaces all four
            ' values with 失败.
            Dim DomainInfo As String = NowDomain & "|失败|失败|失败|失败"
            RaiseEvent MyEvent(DomainInfo)
        End Try
    End Sub
    Public Sub TovDomain()
        Try
            '获取注册状态
            myDoCmd = New domain(NowDomain)
            Dim isReg As String = myDoCmd.DoMainIsReg()
            ' The reply is passed on unchanged after the name. On an exception the catch raises
            ' nothing, so a listener receives no event at all.
            RaiseEvent MyEvent(NowDomain & "|" & isReg)
        Catch ex As Exception

        End Try
    End Sub
    Public Sub TroDomain()
        Try
            Dim istrr As Integer = 0
            '获取注册状态
            myDoCmd = New domain(NowDomain)
            Dim isReg As String = myDoCmd.DoMainIsReg()
            ' The status is lower-cased so that the test against "pendingdelete" further down
            ' ignores letter case.
            Dim Statue As String = LCase(myDoCmd.GetStatus(NowDomain))
            Dim reStr As String = "no"
            Dim crStr As String = "未知", upStr As String = "未知", exStr As String = "未知", delStr As String = "未知", recStr As String = "立即执行"
            ' An unregistered name keeps every date and delStr at 未知.
            If InStr(isReg, "未被注册") > 0 Then
                reStr = "未被注册"
                exStr = "未知"
            Else
                '获取注册状态
                reStr = "已被注册"
                '获取三时间
                Dim tFields As Array
                tFields = Split(isReg, "|")
                If UBound(tFields) >= 2 Then
                    crStr = tFields(1)
                    If crStr <> "-" Then
                        Dim nowTime As Date = CDate(crStr)
                        crStr = Format$(CDate(nowTime), "yyyy年MM月dd日").ToString
                    Else
                        crStr = "获取失败"
                    End If
                    upStr = tFields(2)
                    If upStr <> "-" Then
                        Dim nowTime As Date = CDate(upStr)
                        upStr = Format$(CDate(nowTime), "yyyy年MM月dd日").ToString
                        ' The delete time is the update date plus seven days with a fixed 02:00:00
                        ' suffix; an update of 2020-05-01 gives "2020年05月08日 凌晨：02:00:00". It is
                        ' set only when the update date is present.
                        delStr = Format$(DateAdd(DateInterval.Day, 7, nowTime), "yyyy年MM月dd日").ToString & " 凌晨：02:00:00"
                    Else
                        upStr = "获取失败"
                    End If
                    exStr = tFields(3)
                    If exStr <> "-" Then
                        Dim nowTime As Date = CDate(exStr)
                        exStr = Format$(CDate(nowTime), "yyyy年MM月dd日").ToString
                    Else
                        exStr = "获取失败"
                    End If
                Else
                    crStr = "未知"
                    upStr = "未知"
                    exStr = "未知"
                End If

            End If
            ' An empty or "pendingdelete" status gives 立即执行; any other status, for example
            ' "clienthold", gives 暂不执行.
            If Statue = "pendingdelete" Or Statue = "" Then recStr = "立即执行" Else recStr = "暂不执行"
            Dim DomainInfo As String
            '获取状态信息
            DomainInfo = NowDomain & "|" & crStr & "|" & upStr & "|" & exStr & "|" & delStr & "|" & Statue & "|" & recStr
            RaiseEvent MyEvent(DomainInfo)
        Catch ex As Exception
            ' The failure line carries nine fields after the name, not the six of a successful
            ' line.
            Dim DomainInfo As String = NowDomain & "|失败|失败|失败|失败|-|-|-|-|-"
            RaiseEvent MyEvent(DomainInfo)
        End Try
    End Sub
    Public Sub GetStatus()
        Try
            ' myDoCmd is set only by the other methods. If GetStatus is called first, the call
            ' throws and SearchErr is reported.
            Dim reStr As String = LCase(myDoCmd.GetStatus(NowDomain))
            RaiseEvent MyEvent(NowDomain & "|" & reStr)
        Catch ex As Exception
            RaiseEvent MyEvent(NowDomain & "|SearchErr")
        End Try
    End Sub
End Class
