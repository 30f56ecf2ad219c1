Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DoAss_2015_10_03.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Edit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property FrameLeft() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FrameLeft", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property id() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("id", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property jizhu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("jizhu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Icon 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property MyLogo() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("MyLogo", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property padlock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("padlock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property ProBar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ProBar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property qq() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qq", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Sina() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sina", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property SinaLarge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SinaLarge", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property survey() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("survey", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property UpdateBg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UpdateBg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property user() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property vaultidentity() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vaultidentity", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property BtnPICO01() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnPICO01", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnPICO02() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnPICO02", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnPICO05() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnPICO05", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property INPUT_PASS_BOX0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("INPUT_PASS_BOX0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LOGIN_COMBO0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LOGIN_COMBO0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LOGIN_COMBO1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LOGIN_COMBO1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn00C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn00C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn00H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn00H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn00N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn00N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn01C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn01C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn01H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn01H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn01N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn01N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn02C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn02C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn02H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn02H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn02N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn02N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn03C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn03C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn03H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn03H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn03N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn03N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn04C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn04C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn04H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn04H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn04N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn04N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn05C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn05C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn05H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn05H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn05N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn05N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn07C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn07C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn07H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn07H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn07N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn07N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn08C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn08C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn08H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn08H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn08N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn08N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn09C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn09C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn09H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn09H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn09N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn09N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn10C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn10C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn10H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn10H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn10N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn10N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn11C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn11C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn11H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn11H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn11N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn11N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn12C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn12C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn12H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn12H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn12N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn12N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn14C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn14C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn14H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn14H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn14N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn14N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn15C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn15C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn15H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn15H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn15N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn15N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn20C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn20C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn20H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn20H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn20N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn20N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn21C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn21C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn21H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn21H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftBtn21N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftBtn21N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LoginBTN0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LoginBTN0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LoginBTN1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LoginBTN1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PIN1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PIN1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PIN1H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PIN1H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PIN1S() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PIN1S", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PIN1S1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PIN1S1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PIN2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PIN2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PIN2H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PIN2H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PIN2S() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PIN2S", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PIN3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PIN3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PIN3H() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PIN3H", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PIN3S() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PIN3S", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RobDomainBg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RobDomainBg", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Shape1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Shape1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Shape_48_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Shape_48_1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Shape_48_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Shape_48_2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property baidu11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("baidu11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property buttonUI() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("buttonUI", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clon1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clon1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clon11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clon11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property input_user_box0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("input_user_box0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property regBTN0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("regBTN0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property regBTN1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("regBTN1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp12() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp12", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp121() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp121", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp13", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp14() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp14", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp15() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp15", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp17() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp17", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp18() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp18", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp19() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp19", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp5", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp8() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp8", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp9() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp9", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
