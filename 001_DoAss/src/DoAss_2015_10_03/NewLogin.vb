Imports DoAss
Namespace Global.DoAss_2015_10_03
''' <summary>
''' Empty class: it adds no fields, methods or handlers.
''' </summary>
Public Class NewLogin

End Class
End Namespace
