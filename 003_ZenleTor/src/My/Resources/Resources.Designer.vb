Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ZenleTor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property MainIco() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MainIco", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MyLogo() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("MyLogo", resourceCulture), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Form() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Form", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
