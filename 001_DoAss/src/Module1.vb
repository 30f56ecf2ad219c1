' Shared helpers for a desktop domain tool: dragging windows through Win32 calls, timestamp
' strings, file writing, lookup tables that turn registry status words, error codes and domain
' suffixes into display text, and cleanup of comma- or bar-separated lists. Module-level fields
' hold state that the forms share: the whois table split at load time, the price list, login
' values, the VIP flag and the current button id. SoftBuy gates both NoVIP's warning and SaveCsv's
' writes, so it must be set before either is called. YiCI is meant to run at startup and keeps a
' named mutex for the life of the process.
Imports System.IO

Module Module1
    'UI
    Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Long
    Declare Sub ReleaseCapture Lib "User32" ()
    Sub DoDrag(ByVal TheForm As Form)
        If TheForm.WindowState <> FormWindowState.Maximized Then
            ReleaseCapture()
            ' 2 is the caption hit-test for WM_NCLBUTTONDOWN. Windows treats the press as
            ' a title-bar grab and moves the window with the mouse. The capture must be released
            ' first, or the control keeps the mouse and the drag never starts.
            SendMessage(TheForm.Handle, WM_NCLBUTTONDOWN, 2, 0)
        End If
    End Sub
    ''' <summary>
    ''' Same drag trick as DoDrag but on any control's handle and with no maximized check, so it
    ''' moves whatever window that handle belongs to.
    ''' </summary>
    Sub DoDragC(ByVal TheContrl As Control)
        ReleaseCapture()
        SendMessage(TheContrl.Handle, WM_NCLBUTTONDOWN, 2, 0)
    End Sub
    ''' <summary>
    ''' Win32 hit-test codes; Dos below also reuses them as plain status numbers 10 to 15.
    ''' </summary>
    Public Const HTLEFT = 10
    Public Const HTRIGHT = 11
    Public Const HTTOP = 12
    Public Const HTBOTTOM = 15
    Public Const HTBOTTOMRIGHT = 17
    Public Const HTBOTTOMLEFT = 16
    Public Const HTTOPLEFT = 13
    Public Const HTTOPRIGHT = 14
    ''' <summary>
    ''' Message sent by the drag helpers; a caption hit-test passed with it starts a system move.
    ''' </summary>
    Public WM_NCLBUTTONDOWN = &HA1
    Public CUSER As String = "00"
    Public CPASS As String = "00"
    Public CPRICE As String = "00"
    ''' <summary>
    ''' VIP flag: while False, NoVIP shows its notice and SaveCsv writes nothing.
    ''' </summary>
    Public SoftBuy As Boolean = False
    '时间
    Function NowToStr()
        ' Timestamp down to ten-thousandths of a second, 18 digits, usable as a unique-ish name.
        Return Format(Now(), "yyyyMMddHHmmssffff")
    End Function
    Function TIMEOD()
        ' Zero-pads each part to two digits by prefixing "00" and taking the right two, so 9:05:03
        ' gives "090503".
        Return Right("00" & Hour(Now()), 2) & Right("00" & Minute(Now()), 2) & Right("00" & Second(Now()), 2)
    End Function
    Function TIMEFILE()
        Return Format(Now(), "yyyyMMddHHmmssffff") & ".csv"
    End Function

    ''' <summary>
    ''' Id of the last button passed to ShowHideForm, set even when no switch happens.
    ''' </summary>
    Public NowBtnId As Integer = 0

    ''' <summary>
    ''' Switches from Form1 to Form2 by comparing form names; returns Fid on a switch and -1 when
    ''' both names match, so a caller can tell a click on the current form's own button.
    ''' </summary>
    Function ShowHideForm(ByVal Form1 As Form, ByVal Form2 As Form, ByVal Fid As Integer)
        NowBtnId = Fid
        If Form1.Name <> Form2.Name Then
            Form2.StartPosition = FormStartPosition.CenterScreen
            Form2.Show()
            Form1.Hide()
            Return Fid
        Else
            Return -1
        End If
    End Function
    Public Shuimian As Integer = 100 '睡眠时间

    ''' <summary>
    ''' Writes msg plus a newline to path; opi picks the mode (1 append, 2 create, 3 open existing,
    ''' anything else create) and the result is the text "OK" or "Fail".
    ''' </summary>
    Function writetext(ByVal path As String, ByVal opi As Integer, ByVal msg As String) As String
        Dim opid As FileMode
        ' An empty path is rejected before FileStream would throw.
        If path = "" Then
            Return "Fail"
        End If
        Select Case opi
            Case 1
                opid = FileMode.Append
            Case 2
                opid = FileMode.Create
            Case 3
                opid = FileMode.Open
            Case Else
                opid = FileMode.Create
        End Select
        ' Any IO error, such as mode 3 on a missing file, is caught and turned into "Fail" instead
        ' of being raised.
        Try
            Dim fs As New FileStream(path, opid)
            Dim w As New StreamWriter(fs)
            w.WriteLine(msg)
            w.Close()
            w = Nothing
            fs.Close()
            fs = Nothing
            Return "OK"
        Catch ex As Exception
            Return "Fail"
        End Try
        opid = Nothing
    End Function

    Public WhoisTable As String = "whois.centralnic.net|com,whois.verisign-grs.com|es,whois.ripe.net|ms,whois.nic.ms|cn,whois.cnnic.cn|nl,whois.domain-registry.nl|nu,whois.nic.nu|se,whois.nic-se.se|com.cn,whois.cnnic.cn|net.cn,whois.cnnic.cn|org.cn,whois.cnnic.cn|ph,whois.domreg.org.ph|net,whois.crsnic.net|org,whois.publicinterestregistry.net|edu,whois.educause.net|mil,whois.nic.mil|aero,whois.information.aero|biz,whois.nic.biz|info,whois.afilias.info|mobi,whois.dotmobiregistry.net|museum,whois.museum|name,whois.nic.name|pro,whois.registrypro.pro|travel,whois.nic.travel|ac,whois.nic.ac|ae,whois.aeda.net.ae|af,whois.nic.af|mx,whois.nic.mx|ag,whois.nic.ag|so,whois.nic.so|am,whois.nic.am|as,whois.nic.as|at,whois.nic.at|au,whois.ausregistry.net.au|be,whois.dns.be|bg,whois.register.bg|bj,whois.nic.bj|jobs,jobswhois.verisign-grs.com|br,whois.nic.br|bz,whois.belizenic.bz|co.ca,whois.co.ca|ca,whois.cira.ca|cd,whois.nic.cd|ch,whois.nic.ch|ci,www.nic.ci|ck,whois.nic.ck|cl,whois.nic.cl|cx,whois.nic.cx|cz,whois.nic.cz|de,whois.denic.de|dk,whois.dk-hostmaster.dk|eu,whois.eu|fi,whois.ficora.fi|fj,whois.usp.ac.fj|fo,whois.ripe.net|fr,whois.nic.fr|gd,whois.adamsnames.tc|gg,whois.channelisles.net|gm,whois.ripe.net|gs,whois.nic.gs|hk,whois.hkdnr.net.hk|hu,whois.nic.hu|id,whois.idnic.net.id|xxx,whois.nic.xxx|ie,whois.domainregistry.ie|co,whois.nic.co|il,whois.isoc.org.il|in,whois.inregistry.net|io,whois.nic.io|ir,whois.nic.ir|is,whois.isnet.is|it,whois.nic.it|je,whois.channelisles.net|jp,whois.jprs.jp|kg,whois.domain.kg|kr,whois.nic.or.kr|kz,whois.nic.kz|la,whois.nic.la|li,whois.nic.li|lk,whois.nic.lk|lt,whois.domreg.lt|lu,whois.dns.lu|lv,whois.nic.lv|mc,whois.ripe.net|my,whois.mynic.net.my|na,whois.na-nic.com.na|nc,whois.nc|nf,whois.nic.nf|no,whois.norid.no|nu,whois.nic.nu|pe,kero.yachay.pe|pl,whois.dns.pl|fr,whois.nic.fr|pt,whois.dns.pt|re,whois.nic.fr|ro,whois.rotld.ro|edu.ru,whois.informika.ru|ru,whois.ripn.net|sa,saudinic.net.sa|sb,whois.nic.net.sb|sg,whois.nic.net.sg|sh,whois.nic.sh|si,whois.arnes.si|sk,whois.sk-nic.sk|sm,whois.ripe.net|st,whois.nic.st|su,whois.ripn.net|tc,whois.adamsnames.tc|tf,whois.nic.tf|th,whois.thnic.net|tl,whois.nic.tl|tm,whois.nic.tm|to,whois.tonic.to|tv,whois.nic.tv|tw,whois.twnic.net|ua,whois.ua|gov.uk,whois.ja.net|ac.uk,whois.ja.net|uk,whois.nic.uk|fed.us,whois.nic.gov|us,whois.nic.us|uz,whois.cctld.uz|va,whois.ripe.net|vc,whois.opensrs.net|ve,whois.nic.ve|vg,whois.adamsnames.tc|wf,whois.nic.wf|ws,whois.samoanic.ws|yt,whois.nic.yt|cc,whois.nic.cc|co,whois.nic.co|me,whois.nic.me|ba,whois.ripe.net|asia,whois.crsnic.net|ge,whois.ripe.net|cn.com,whois.centralnic.net|de.com,whois.centralnic.net|eu.com,whois.centralnic.net|gb.com,whois.centralnic.net|gb.net,whois.centralnic.net|hu.com,whois.centralnic.net|no.com,whois.centralnic.net|qc.com,whois.centralnic.net|ru.com,whois.centralnic.net|sa.com,whois.centralnic.net|se.com,whois.centralnic.net|tk,whois.nic.tk|se.net,whois.centralnic.net|uk.com,whois.centralnic.net|uk.net,whois.centralnic.net|us.com,whois.centralnic.net|uy.com,whois.centralnic.net|za.com,whois.centralnic.net|jpn.com,whois.centralnic.net|web.com,whois.centralnic.net|eu.org,whois.eu.org|"
    ''' <summary>
    ''' Split at module load; element 0 holds no suffix and the trailing bar leaves an empty last
    ''' element, so readers of this array skip both ends.
    ''' </summary>
    Public WhoisArr As System.Array = Split(WhoisTable, "|")
    ''' <summary>
    ''' Builds a comma list of every suffix in the whois table by taking each "suffix,host" entry up
    ''' to and including its comma.
    ''' </summary>
    Function AllWhois() As String
        Dim count As Integer = UBound(WhoisArr)
        Dim temp As String = ""
        ' Runs from 1 to UBound-1, skipping the suffix-less first item and the empty last item.
        For i = 1 To count - 1
            Dim Tempstr As String = WhoisArr(i)
            Dim Tempstr2 As String = Left(Tempstr, InStr(Tempstr, ","))
            temp = temp & "," & Tempstr2
        Next
        ' Entries "com,x" and "es,y" build ",com,,es,"; FormatStr collapses the doubled comma and
        ' trims the ends to "com,es". Suffixes listed twice in the table stay twice.
        Return FormatStr(temp)
    End Function
    Function FormatStr(ByVal str As String) As String
        ' Loops because a single Replace on "|||" leaves "||"; repeating until none remain gives
        ' one separator per run.
        While (InStr(str, "||") <> 0)
            str = Replace(str, "||", "|")
        End While
        While (InStr(str, ",,") <> 0)
            str = Replace(str, ",,", ",")
        End While
        ' Only one leading and one trailing separator are removed, which is enough after the
        ' collapsing above.
        If (Left(str, 1) = ",") Or (Left(str, 1) = "|") Then '去除最左边的逗号
            str = Right(str, Len(str) - 1)
        End If
        If Right(str, 1) = "," Or Right(str, 1) = "|" Then '去除最右边的逗号
            str = Left(str, Len(str) - 1)
        End If
        Return str
    End Function

    Public UnionUser As String = "midevia"

    ''' <summary>
    ''' CDate parses with the current culture; an unparsable value gives "-" instead of an
    ''' exception, and a valid one is shown as year, month and day with Chinese unit characters.
    ''' </summary>
    Function FormatDate(ByVal theTime As String) As String
        Try
            Dim ssd As DateTime = CDate(theTime)
            Return Format(ssd, "yyyy年MM月dd日")
        Catch ex As Exception
            Return "-"
        End Try
    End Function

    ''' <summary>
    ''' Maps numeric codes from the service to Chinese messages: 841xxx login and registration
    ''' checks, 1000 success, 2000 to 2026 hosting operations, and any other code a generic
    ''' contact-the-admin message.
    ''' </summary>
    Function ErrInfo(ByVal ErrId)
        Select Case ErrId
            Case 841101 : Return "用户余额不足"
            Case 841102 : Return "检测登录失败"
            Case 841103 : Return "域名格式错误"
            Case 841104 : Return "域名输入为空"
            Case 841105 : Return "域名不在可注册范围之内"
            Case 841106 : Return "用户名错误"
            Case 841107 : Return "密码错误"
            Case 841108 : Return "域名输入为空"
            Case 841109 : Return "注册年限为空"
            Case 841110 : Return "获取用户登录状态失败"
            Case 841111 : Return "用户账号不存在"
            Case 841201 : Return "账户余额不足"
            Case 841202 : Return "注册单位中文名为空"
            Case 841203 : Return "注册单位英文名为空"
            Case 841204 : Return "注册人中文名为空"
            Case 841205 : Return "注册人英文名为空"
            Case 841206 : Return "注册人所在省份中文为空"
            Case 841207 : Return "注册人所在省份英文为空"
            Case 841208 : Return "注册人所在城市中文为空"
            Case 841209 : Return "注册人所在城市英文为空"
            Case 841210 : Return "注册人中文地址为空"
            Case 841211 : Return "注册人英文地址为空"
            Case 841212 : Return "注册人邮政编码为空"
            Case 841213 : Return "注册人电话号码为空"
            Case 841214 : Return "注册人传真号码为空"
            Case 841215 : Return "注册人电子邮箱为空"
            Case 841216 : Return "无法获取该域名后缀价格"
            Case 1000 : Return "操作成功,请在域名管理里查看管理你的产品"

            Case 2000
                Return "IHOST开设主机失败"
            Case 2001
                Return "代理商用户名不存在"
            Case 2002 : Return "MD5指纹检验出错，代理用户名和密码不对，修改AgentClient/pubinfo.asp"
            Case 2003 : Return "代理商账号余额不足"
            Case 2004 : Return "ftp用户名重复"
            Case 2005 : Return "域名绑定重复"
            Case 2006 : Return "有参数值为空或参数值类型不正确"
            Case 2007
                Return "产品类型productid不正确"
            Case 2008
                Return "扣代理商的款失败"
            Case 2009
                Return "Ftp名不存在或该ftp不在该代理商名下"
            Case 2010
                Return "IHOST启动或停止空间失败"
            Case 2011
                Return "IHOST修改ftp密码失败"
            Case 2012
                Return "IHOST添加域名绑定失败"
            Case 2013
                Return "IHOST删除域名绑定失败"
            Case 2014
                Return "IHOST添加默认首页失败"
            Case 2015
                Return "IHOST删除默认首页失败"
            Case 2016
                Return "空间已过期，请先续费"
            Case 2017
                Return "IHOST空间升级失败"
            Case 2018
                Return "空间没有升级"
            Case 2019
                Return "IHOST删除空间失败"
            Case 2020
                Return "该主机已经申请过免费邮局了"
            Case 2021
                Return "在数据库中设置该邮局失败"
            Case 2022
                Return "Mssql／Mysql数据库名重复"
            Case 2023
                Return "IHOST开通Mssql数据库失败"
            Case 2024
                Return "IHOST开通Mysql数据库失败"
            Case 2025
                Return "IHOST开通诚信邮局数据库失败"
            Case 2026
                Return "邮局已存在"
            Case Else
                Return "出现未知错误，请联系网站管理员"
        End Select
    End Function

    ''' <summary>
    ''' Turns a registry status word (lowercase, as matched) into a number: "ok" 1 through
    ''' "pendingverification" 15, empty 0, anything unrecognised 84.
    ''' </summary>
    Function Dos(ByVal s As String) As Integer
        Dos = 0
        Select Case s
            Case "ok"
                Return 1
            Case "inactive"
                Return 2
            Case "clientdeleteprohibited"
                Return 3
            Case "serverdeleteprohibited"
                Return 4
            Case "clientupdateprohibited"
                Return 5
            Case "serverupdateprohibited"
                Return 6
            Case "pendingdelete"
                Return 7
            Case "pendingtransfer"
                Return 8
            Case "clienttransferprohibited"
                Return 9
            Case "servertransferprohibited"
                ' The hit-test constants stand in for 10 to 15 here, so for example "clienthold"
                ' returns HTTOPLEFT, which is 13.
                Return HTLEFT
            Case "clientrenewprohibited"
                Return HTRIGHT
            Case "serverrenewprohibited"
                Return HTTOP
            Case "clienthold"
                Return HTTOPLEFT
            Case "serverhold"
                Return HTTOPRIGHT
            Case "pendingverification"
                Return HTBOTTOM
            Case ""
                Return 0
            Case Else
                Return 84
        End Select
    End Function

    ''' <summary>
    ''' Chinese description for the same status words as Dos; client and server variants share one
    ''' text.
    ''' </summary>
    Function Dostr(ByVal s As String) As String
        Dostr = "未知"
        Select Case s
            Case "ok"
                Return "正常状态"
            Case "inactive"
                Return "非激活状态(注册的时候没有填写域名服务器, 不能进行解析)"
            Case "clientdeleteprohibited"
                Return "禁止删除"
            Case "serverdeleteprohibited"
                Return "禁止删除"
            Case "clientupdateprohibited"
                Return "禁止修改"
            Case "serverupdateprohibited"
                Return "禁止修改"
            Case "pendingdelete"
                Return "正在删除过程中"
            Case "pendingtransfer"
                Return "正在转移过程中"
            Case "clienttransferprohibited"
                Return "禁止转移"
            Case "servertransferprohibited"
                Return "禁止转移"
            Case "clientrenewprohibited"
                Return "禁止续费"
            Case "serverrenewprohibited"
                Return "禁止续费"
            Case "clienthold"
                Return "停止解析"
            Case "serverhold"
                Return "停止解析"
            Case "pendingverification"
                Return "注册信息正在确认过程中"
            Case ""
                ' Returns the number 0, which the String return type turns into the text "0".
                Return 0 '未知的状态
            Case Else
                Return "状态不明"
        End Select
    End Function

    ''' <summary>
    ''' Looks up a description for a suffix given without its dot, such as "cn".
    ''' </summary>
    Function DoExplainD(ByVal domaintemp)
        Dim doexpaly As System.Array, i As String = ""
        Dim s As String
        ' Table entries are ".suffix:description" between bars, so matching needs the dot and
        ' colon around the suffix.
        s = "|.com:商业组织,公司|.edu:教研机构|.gov:政府部门|.int:国际组织|.mil:美国军部|.net:网络服务商|"
        s = s & ".org:非盈利组织|.at:奥地利|.ad:安道尔|.ae:阿联酋|.af:阿富汗|.ai:安奎拉|.al:阿尔巴尼亚|.am:亚美尼亚|.ao:安哥拉|.aq:南极洲|.ar:阿根廷|"
        s = s & ".as:美属萨摩亚群岛|.au:澳大利亚|.az:阿塞拜疆|.ba:波斯尼亚和黑塞哥维那|.bb:巴巴多斯|.bd:孟加拉|.be:比利时|.bf:布基那法索|.bg:保加利亚|"
        s = s & ".bh:巴林|.bi:布隆迪|.bj:贝宁|.bm:百慕大|.bn:文莱|.bo:玻利维亚|.br:巴西|.bs:巴哈马|.bt:不丹|.bw:博茨瓦纳|.bz:伯里兹|.ca:加拿大|"
        s = s & ".cf:中非共和国|.cg:刚果|.ch:瑞士|.ci:象牙海岸|.ck:库克群岛|.cl:智利|.cm:喀麦隆|.cn:中国|.co:哥伦比亚|.cr:哥斯达黎加|.cs:捷克斯洛伐克（前）|"
        s = s & ".cu:古巴|.cv:佛得角群岛|.cy:塞浦路斯|.cz:捷克共和国|.de:德国|.dj:吉布提|.dk:丹麦|.dm:多米尼加|.do:多米尼加共和国|.dz:阿尔及利亚|.ec:厄瓜多尔|"
        s = s & ".ee:爱沙尼亚|.eg:埃及|.eh:西撒哈拉|.er:厄立特利亚|.es:西班牙|.et:埃塞俄比亚|.fi:芬兰|.fj:斐济|.fk:马尔维那斯群岛|.fm:密克罗尼西亚|.fr:法国|"
        s = s & ".ga:加蓬|.gb:英国|.gd:格林纳达|.ge:乔治亚|.gf:法属圭亚那|.gh:加纳|.gi:直布罗陀|.gl:格陵兰（岛）|.gm:赞比亚|.gn:几内亚|.gp:瓜德罗普|.gq:赤道几内亚|"
        s = s & ".gr:希腊|.gt:危地马拉|.gu:关岛|.gw:几内亚比绍|.gy:圭亚那|.hk:香港|.hn:洪都拉斯|.hr:克罗地亚|.ht:海地|.hu:匈牙利|.id:印度尼西亚|.ie:爱尔兰|.il:以色列|.in:印度|"
        s = s & ".iq:伊拉克|.ir:伊朗|.is:冰岛|.it:意大利|.jm:牙买加|.jo:约旦|.jp:曰本|.ke:肯尼亚|.kh:柬埔寨|.km:科摩罗群岛|.kp:北朝鲜|.kr:韩国|.kw:科威特|.ky:开曼群岛|"
        s = s & ".kz:哈萨克斯坦|.la:老挝|.lb:黎巴嫩|.lc:圣路西亚|.li:列支敦士登|.lk:斯里兰卡|.lr:利比里亚|.ls:莱索托|.lt:立陶宛|.lu:卢森堡|.lv:拉托维亚|"
        s = s & ".ly:利比亚|.ma:摩洛哥|.mc:摩纳哥|.md:摩尔多瓦|.me:黑山|.mg:马达加斯加|.mh:马绍尔群岛|.ml:马里|.mn:蒙古|.mo:澳门|.mp:南马利亚那群岛|"
        s = s & ".mq:马提尼克岛|.mr:毛里塔尼亚|.ms:蒙特塞拉特克岛|.mt:马耳他|.mu:毛里求斯|.mv:马尔代夫|.mw:马拉维|.mx:墨西哥|.my:马来西亚|.mz:莫桑比克|"
        s = s & ".na:纳米比亚|.nc:新喀里多尼亚岛|.ne:尼日尔|.ng:尼日利亚|.ni:尼加拉瓜|.nl:荷兰|.no:挪威|.np:尼泊尔|.nr:瑙鲁|.nu:纽埃岛|.nz:新西兰|.om:阿曼|"
        s = s & ".pa:巴拿马|.pe:秘鲁|.pf:法属玻利尼西亚|.pg:巴布亚新几内亚|.ph:菲律宾|.pk:巴基斯坦|.pl:波兰|.pr:波多黎哥|.pt:葡萄牙|.py:巴拉圭|.qa:卡塔尔|"
        s = s & ".re:留尼汪岛|.ro:罗马尼亚|.rs:塞尔维亚|.ru:俄罗斯|.rw:卢旺达|.sa:沙特阿拉伯|.sb:所罗门群岛|.sc:塞舌尔|.sd:苏丹|.se:瑞典|.sg:新加坡|"
        s = s & ".sh:圣赫勒拿岛|.si:斯洛文尼亚|.sj:斯瓦巴德群岛|.sk:斯洛伐克|.sl:塞拉利昂|.sm:圣马力诺|.sn:塞内加尔|.so:索马里|.sr:苏里南|"
        s = s & ".st:圣多美岛和普林西比岛|.su:苏联（前）|.sv:萨尔瓦多|.sy:叙利亚|.sz:斯威士兰|.td:乍得|.tg:多哥|.th:泰国|.tj:塔吉克斯坦|.tk:托克劳群岛|"
        s = s & ".tm:土库曼斯坦|.tn:突尼斯|.to:汤加|.tp:东帝汶岛|.tr:土耳其|.tt:特立尼达和多巴哥|.tw:台湾|.tz:坦桑尼亚|.ua:乌克兰|.ug:乌干达|.uk:英国|"
        s = s & ".us:美国|.uy:乌拉圭|.uz:乌兹别克斯坦|.va:梵蒂冈|.ve:委内瑞拉|.vg:维京岛（英）|.vi:维京岛（美）|.vn:越南|.wf:瓦利斯群岛|.ws:萨摩亚群岛|"
        s = s & ".ye:也门|.yu:南斯拉夫|.za:南非|.zm:赞比亚|.zr:扎伊尔|.zw:津巴布韦|"
        doexpaly = Split(s, "|")
        ' Wrapping as ".co:" keeps "co" from matching inside ".com:"; because domaintemp is ByVal,
        ' the caller's value is unchanged.
        domaintemp = "." & domaintemp & ":"
        For i1 = 0 To UBound(doexpaly)
            If InStr(doexpaly(i1), domaintemp) <> 0 Then
                ' Removing the key from the matched entry leaves just the description, for example
                ' ".cn:中国" gives "中国".
                i = Replace(doexpaly(i1), domaintemp, "")
                Exit For
            End If
        Next
        ' i stays empty when no entry matched, so an unknown suffix gets the "no description"
        ' text.
        If i <> "" Then
            Return i
        Else
            Return "暂无说明"
        End If
    End Function

    '签名算法MD5
    Function MD5X(ByVal StrSource As String, ByVal Code As Int16) As String
        Dim ss As Byte()
        Dim md5 = System.Security.Cryptography.MD5.Create()
        ss = md5.ComputeHash(System.Text.Encoding.Default.GetBytes(StrSource))
        Dim sjm As New System.Text.StringBuilder()
        For i = 0 To ss.Length - 1
            sjm.Append(ss(i).ToString("x2"))
        Next
        Return sjm.ToString
    End Function


    Public CpList() As String '登录返回的后缀价格表：后缀|价格(分)|后缀|价格...
    Public WenStr As String = "" '已查询过的词条 |词|
    Private YiCiMutex As Threading.Mutex
    ''' <summary>
    ''' Shared by every SaveCsv call so that threads appending to the same file do not interleave.
    ''' </summary>
    Private SaveLock As New Object
    ''' <summary>
    ''' Takes a system-wide mutex named after the form; if another process already owns it, IsNew is
    ''' False and this instance warns and ends.
    ''' </summary>
    Sub YiCI(ByVal f As Form)
        '程序只运行一次
        If YiCiMutex IsNot Nothing Then Exit Sub
        Dim IsNew As Boolean
        ' Holding the mutex in a module field keeps it owned until the process exits; the check
        ' above turns later calls in the same process into no-ops.
        YiCiMutex = New Threading.Mutex(True, "DoAss." & f.Name, IsNew)
        If Not IsNew Then MsgBox("域名助理已经在运行中") : End
    End Sub
    Sub NoVIP(ByVal Tit As String, ByVal Info As String)
        If SoftBuy = False Then MsgBox("非VIP用户不能" & Info & "，请支持原创作者，请支持国产软件。", MsgBoxStyle.Information, Tit)
    End Sub
    ''' <summary>
    ''' Num is the running record count; Int(Num / CutNum) picks the file, so with CutNum 1000, Num
    ''' 2500 lands in Name-2.csv. Bars in str become commas to form CSV columns.
    ''' </summary>
    Sub SaveCsv(ByVal path As String, ByVal Name As String, ByVal Num As Integer, ByVal CutNum As Integer, ByVal str As String)
        '付费用户保存结果，每 CutNum 条另存一个文件
        If SoftBuy = False Then Exit Sub
        ' Built outside the lock; only the write itself is serialised.
        Dim nSave As New SaveText(path, Name & "-" & Int(Num / CutNum) & ".csv", Replace(str, "|", ","))
        SyncLock SaveLock
            nSave.SaveApp()
        End SyncLock
    End Sub
    Function ReplaceLR(ByVal str As String, ByVal sp As String) As String
        '合并重复的分隔符并去掉两端的分隔符
        While InStr(str, sp & sp) <> 0
            ' Repeated until no double separator is left, so "|a|||b|" with "|" becomes "|a|b|"
            ' and then, after trimming, "a|b".
            str = Replace(str, sp & sp, sp)
        End While
        ' Uses Len(sp) so separators longer than one character are trimmed whole.
        If Left(str, Len(sp)) = sp Then str = Mid(str, Len(sp) + 1)
        If Right(str, Len(sp)) = sp Then str = Left(str, Len(str) - Len(sp))
        Return str
    End Function
    Function ReplaceC(ByVal str As String, ByVal sp As String) As String
        '去掉重复项
        Dim ReStr As String = sp
        For Each s As String In Split(ReplaceLR(str, sp), sp)
            If InStr(ReStr, sp & s & sp) = 0 Then ReStr = ReStr & s & sp
        Next
        ' Empty input yields an empty item that leaves ",," here, which ReplaceLR trims back to
        ' "".
        Return ReplaceLR(ReStr, sp)
    End Function
    Function ReplaceAb(ByVal str As String) As String
        '标点、空白等非字母数字汉字的字符都换成逗号
        Return System.Text.RegularExpressions.Regex.Replace(str, "[^0-9A-Za-z\u4e00-\u9fa5]+", ",")
    End Function
    Function ThisReplaceStr(ByVal str As String) As String
        '把 | 、空白、中文逗号等分隔的列表统一成逗号分隔
        str = System.Text.RegularExpressions.Regex.Replace(str, "[|\s，;；]+", ",")
        Return ReplaceLR(str, ",")
    End Function
    Function ReplaceK(ByVal str As String) As String
        '把规则标签换成 [a,b,c] 列表
        Dim Zm As String = "a,b,c,d,e,f,g,h,i,j,k,l,m,n,o,p,q,r,s,t,u,v,w,x,y,z"
        Dim Sz As String = "0,1,2,3,4,5,6,7,8,9"
        ' SetPinYin is called only while P2 is empty, so it runs once before the tags below that
        ' read P2 and the related fields are replaced.
        If P2 = "" Then SetPinYin()
        ' Each Chinese tag becomes a bracketed comma list, so "ab[数字]" turns into
        ' "ab[0,1,2,3,4,5,6,7,8,9]".
        str = Replace(str, "[数字]", "[" & Sz & "]")
        str = Replace(str, "[字母]", "[" & Zm & "]")
        str = Replace(str, "[随机]", "[" & Zm & "," & Sz & "]")
        str = Replace(str, "[声母]", "[b,p,m,f,d,t,n,l,g,k,h,j,q,x,zh,ch,sh,r,z,c,s,y,w]")
        str = Replace(str, "[韵母]", "[a,o,e,i,u,v,ai,ei,ui,ao,ou,iu,ie,ve,er,an,en,in,un,vn,ang,eng,ing,ong]")
        str = Replace(str, "[两位单拼]", "[" & P2 & "]")
        str = Replace(str, "[三位单拼]", "[" & P3 & "]")
        str = Replace(str, "[两位单词]", "[" & E2 & "]")
        str = Replace(str, "[三位单词]", "[" & E3 & "]")
        str = Replace(str, "[四位单词]", "[" & E4 & "]")
        Return str
    End Function
    Function GetCnIsReg(ByVal Domain As String) As String
        ' The check is a plain substring test on the text DoMainIsReg returns: text containing
        ' "已经注册" gives "reg" and anything else gives "no".
        If InStr(New domain(Domain).DoMainIsReg(), "已经注册") > 0 Then Return "reg"
        Return "no"
    End Function
    Function URLEncoding(ByVal str As String) As String
        ' Percent-encodes every character outside the URI unreserved set, so spaces and Chinese
        ' text are safe in a query string.
        Return Uri.EscapeDataString(str)
    End Function
    ''' <summary>
    ''' Drops whatever follows the last backslash and checks the folder that is left, so
    ''' "C:\out\a.csv" tests "C:\out\".
    ''' </summary>
    Function blnDirExist(ByVal strPath As String) As Boolean
        Dim arrStrDirs() As String
        Dim i As Integer
        arrStrDirs = strPath.Split("\")
        strPath = String.Empty
        ' Stops one short of the last piece; a path with no backslash leaves an empty string,
        ' which Directory.Exists reports as missing.
        For i = 0 To arrStrDirs.Length - 2
            strPath = strPath + arrStrDirs(i) + "\"
        Next
        blnDirExist = Directory.Exists(strPath)
    End Function

    Sub BulidFord(ByVal strPath As String)
        If blnDirExist(strPath) Then Directory.CreateDirectory(strPath)
    End Sub

    Function blnFileExist(ByVal strFile As String) As Boolean
        Return File.Exists(strFile)
    End Function
End Module
