Imports DoAss
Imports Molu_Class.Encry
Imports Molu_Class.MyDes
Imports Molu_Class.Ford
Imports Molu_Class.Web
Namespace Global.DoAss_2015_10_03
''' <summary>
''' Process-wide state shared by the forms: Reg fills User, Password, IsLog and IsVip after the
''' server answers a login.
''' </summary>
Module Setting
    Public IsLog As Boolean = False

    Public IsVip As Boolean = False

    Public User As String = ""

    Public Password As String = ""


    '全局
    Public OnlyKey As String = ""
    Public TempKey As String = ""
    Public LoginNum As Integer = 0
    Public UnionUser As String = ""


    '错误提示
    Public PubErr As String = "尊敬的VIP用户，当前程序出现未知错误，请发送此页面消息到QQ：123456789,联系技术顾问协助解决。" & vbCrLf & _
     "技术顾问为VIP用户提供永久免费的技术支持，并免费提供力所能及的扩展开发或定制开发支持,您如果有单独的域名类软件需要开发亦可联系技术顾问开发" & vbCrLf & vbCrLf & vbCrLf & _
      "郑重声明：" & vbCrLf & vbCrLf & _
       "技术顾问不会收取除VIP费用外的任何其他费用，100元VIP费用为终身VIP服务费用，所有要求您另外付费的服务均不是技术顾问所为。"


    '后缀
    Public EnCom As String = ".com|.cn|.net|.org|.tv|.mobi|.name|.biz|.cd|.hk|.us|.me|.info|.cc|.so|.co|.中国"
    ''' <summary>
    ''' Pipe-separated suffix list, each entry keeping its leading dot.
    ''' </summary>
    Public CnCom As String = ".com|.net|.cc|.公司|.网络|.香港|.tel|.tv|.biz|.name|.中国|.cn"

    '接口
    Public ApiSetting As String = Application.StartupPath & "\Setting\ApiSetting.ini"
    ''' <summary>
    ''' These start empty; ApiSetting above only builds a path under the executable's folder and
    ''' reads nothing.
    ''' </summary>
    Public Reid As String = ""
    Public ApiKey As String = ""
    Public CustomerId As String = ""

    '============与ispapi配套信息,将三个后缀作为一组
    '.com/.net/.cc
    Public com_reg_contact_id As String = ""
    Public com_admin_contact_id As String = ""
    Public com_tech_contact_id As String = ""
    Public com_billing_contact_id As String = ""

    '.cn
    Public cn_reg_contact_id As String = ""
    Public cn_admin_contact_id As String = ""
    Public cn_tech_contact_id As String = ""
    Public cn_billing_contact_id As String = ""

    Public SoftName As String = "域名助理V16.01.01"

#Region "公用函数"
    ''' <summary>
    ''' No return type is declared, so the string comes back as Object: 18 digits of four-digit
    ''' year, then month, day, 24-hour hour, minute and second, then four fractional-second digits,
    ''' which sort in time order as plain text.
    ''' </summary>
    Public Function NowToStr()
        Dim str As Object
        str = Format(Now(), "yyyyMMddHHmmssffff").ToString
        Return str
    End Function

#End Region
End Module
End Namespace
