''' <summary>
''' Holds ten independent string values, each in its own private field and exposed through a
''' matching read-write property, plus a constructor that fills all ten at once by position. Nothing
''' checks, trims or relates the values, so any string passed in, including an empty string or
''' Nothing, comes back unchanged.
''' </summary>
Public Class Customer
	Private Value0 As String
    Private Value1 As String
    Private Value2 As String
    Private Value3 As String
    Private Value4 As String
    Private Value5 As String
    Private Value6 As String
    Private Value7 As String
    Private Value8 As String
    Private Value9 As String
    ''' <summary>
    ''' Leaves all ten fields as Nothing until each property is set one at a time.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Arguments map by position: the Nth parameter lands in the Nth field and is read back through
    ''' the property with the same digit, so Name3 fills Value3, which Name3 returns. Two arguments
    ''' passed in swapped order are stored swapped, with no error.
    ''' </summary>
    Public Sub New(ByVal Name0 As String, ByVal Name1 As String, ByVal Name2 As String, ByVal Name3 As String, ByVal Name4 As String, ByVal Name5 As String, ByVal Name6 As String, ByVal Name7 As String, ByVal Name8 As String, ByVal Name9 As String)
        Value0 = Name0
        Value1 = Name1
        Value2 = Name2
        Value3 = Name3
        Value4 = Name4
        Value5 = Name5
        Value6 = Name6
        Value7 = Name7
        Value8 = Name8
        Value9 = Name9
    End Sub
    ''' <summary>
    ''' Each of the ten properties reads and writes only its own field, so setting one never changes
    ''' another.
    ''' </summary>
    Public Property Name0() As String
        Get
            Return Value0
        End Get
        Set(ByVal Value As String)
            Value0 = Value
        End Set
    End Property
    Public Property Name1() As String
        Get
            Return Value1
        End Get
        Set(ByVal Value As String)
            Value1 = Value
        End Set
    End Property
    Public Property Name2() As String
        Get
            Return Value2
        End Get
        Set(ByVal Value As String)
            Value2 = Value
        End Set
    End Property
    Public Property Name3() As String
        Get
            Return Value3
        End Get
        Set(ByVal Value As String)
            Value3 = Value
        End Set
    End Property
    Public Property Name4() As String
        Get
            Return Value4
        End Get
        Set(ByVal Value As String)
            Value4 = Value
        End Set
    End Property
    Public Property Name5() As String
        Get
            Return Value5
        End Get
        Set(ByVal Value As String)
            Value5 = Value
        End Set
    End Property
    Public Property Name6() As String
        Get
            Return Value6
        End Get
        Set(ByVal Value As String)
            Value6 = Value
        End Set
    End Property
    Public Property Name7() As String
        Get
            Return Value7
        End Get
        Set(ByVal Value As String)
            Value7 = Value
        End Set
    End Property
    Public Property Name8() As String
        Get
            Return Value8
        End Get
        Set(ByVal Value As String)
            Value8 = Value
        End Set
    End Property
    Public Property Name9() As String
        Get
            Return Value9
        End Get
        Set(ByVal Value As String)
            Value9 = Value
        End Set
    End Property
End Class
