''' <summary>
''' Holds fifteen string values in private fields, each wrapped by a read/write property whose name
''' is the field name with a leading underscore. Values come in through one of three constructors or
''' through the property setters, and are read back only through the properties. The empty
''' constructor sets nothing, the five-argument one sets five fields, and the fifteen-argument one
''' sets all fields. There is no validation or conversion, so time and status values stay strings
''' exactly as given.
''' </summary>
Public Class VirDomain

    ''' <summary>
    ''' All fields stay Nothing until they are set through the properties.
    ''' </summary>
    Sub New() 'class初始化，可无参数
    End Sub
    ''' <summary>
    ''' Sets Id, DoName and the three times only. Dtime and the other nine fields stay Nothing, so
    ''' reading _Dtime returns Nothing, not an empty string.
    ''' </summary>
    Sub New(ByVal _Id As String, _
            ByVal _DoName As String, _
            ByVal _Rtime As String, _
            ByVal _Utime As String, _
            ByVal _Otime As String)  'class初始化，自定义
        ' Each parameter has the same name as a property, and inside the constructor the parameter
        ' takes precedence. These lines therefore copy arguments straight into the private fields
        ' and bypass the setters.
        Id = _Id
        DoName = _DoName
        Rtime = _Rtime
        Utime = _Utime
        Otime = _Otime
    End Sub


    ''' <summary>
    ''' Parameter order differs from the field list because _DoStag comes after _Beian, not after
    ''' _Dtime. Callers must pass values in this signature's order, since every argument is a String
    ''' and a swapped position still compiles.
    ''' </summary>
    Sub New(ByVal _Id As String, _
            ByVal _DoName As String, _
            ByVal _Rtime As String, _
            ByVal _Utime As String, _
            ByVal _Otime As String, _
            ByVal _Dtime As String, _
            ByVal _Bds As String, _
            ByVal _Bdf As String, _
            ByVal _GGs As String, _
            ByVal _BdPr As String, _
            ByVal _GGpr As String, _
            ByVal _Beian As String, _
            ByVal _DoStag As String, _
            ByVal _ExStag As String, _
            ByVal _DoAct As String)   'class初始化，自定义
        Id = _Id
        DoName = _DoName
        Rtime = _Rtime
        Utime = _Utime
        Otime = _Otime
        Dtime = _Dtime
        DoStag = _DoStag
        Bds = _Bds
        Bdf = _Bdf
        GGs = _GGs
        BdPr = _BdPr
        GGpr = _GGpr
        Beian = _Beian
        ExStag = _ExStag
        DoAct = _DoAct
    End Sub


    ''' <summary>
    ''' These fields have no initializers, so any field not set by a constructor or setter holds
    ''' Nothing.
    ''' </summary>
    Private Id As String
    Private DoName As String
    Private Rtime As String
    Private Utime As String
    Private Otime As String
    Private Dtime As String
    Private DoStag As String
    Private Bds As String
    Private Bdf As String
    Private GGs As String
    Private BdPr As String
    Private GGpr As String
    Private Beian As String
    Private ExStag As String
    Private DoAct As String
    ''' <summary>
    ''' Every property here is a plain pass-through, so a value set is returned unchanged, including
    ''' Nothing or an empty string.
    ''' </summary>
    Public Property _Id() As String
        Get
            Return Id
        End Get
        Set(ByVal value As String)
            Id = value
        End Set
    End Property
    Public Property _DoName() As String
        Get
            Return DoName
        End Get
        Set(ByVal value As String)
            DoName = value
        End Set
    End Property
    Public Property _Utime() As String
        Get
            Return Utime
        End Get
        Set(ByVal value As String)
            Utime = value
        End Set
    End Property
    Public Property _Otime() As String
        Get
            Return Otime
        End Get
        Set(ByVal value As String)
            Otime = value
        End Set
    End Property
    Public Property _DoStag() As String
        Get
            Return DoStag
        End Get
        Set(ByVal value As String)
            DoStag = value
        End Set
    End Property
    Public Property _Dtime() As String
        Get
            Return Dtime
        End Get
        Set(ByVal value As String)
            Dtime = value
        End Set
    End Property
    Public Property _Bds() As String
        Get
            Return Bds
        End Get
        Set(ByVal value As String)
            Bds = value
        End Set
    End Property
    Public Property _Bdf() As String
        Get
            Return Bdf
        End Get
        Set(ByVal value As String)
            Bdf = value
        End Set
    End Property
    Public Property _GGs() As String
        Get
            Return GGs
        End Get
        Set(ByVal value As String)
            GGs = value
        End Set
    End Property
    Public Property _BdPr() As String
        Get
            Return BdPr
        End Get
        Set(ByVal value As String)
            BdPr = value
        End Set
    End Property
    Public Property _GGpr() As String
        Get
            Return GGpr
        End Get
        Set(ByVal value As String)
            GGpr = value
        End Set
    End Property
    Public Property _Beian() As String
        Get
            Return Beian
        End Get
        Set(ByVal value As String)
            Beian = value
        End Set
    End Property
    Public Property _ExStag() As String
        Get
            Return ExStag
        End Get
        Set(ByVal value As String)
            ExStag = value
        End Set
    End Property
    Public Property _DoAct() As String
        Get
            Return DoAct
        End Get
        Set(ByVal value As String)
            DoAct = value
        End Set
    End Property

    ''' <summary>
    ''' Rtime is set by both non-empty constructors, unlike Dtime and the fields after it, which
    ''' only the fifteen-argument constructor sets.
    ''' </summary>
    Public Property _Rtime() As String
        Get
            Return Rtime
        End Get
        Set(ByVal value As String)
            Rtime = value
        End Set
    End Property
End Class
