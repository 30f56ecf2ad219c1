' Holds a bitmap and a text label together. They can be set one at a time through the properties
' or both at once through the two-argument constructor. The parameterless constructor leaves both
' as Nothing.
Imports System.Drawing

Public Class MenuValue

    Private img As Bitmap

    Public Property _img As Bitmap
        Get
            Return img
        End Get
        Set(value As Bitmap)
            img = value
        End Set
    End Property

    Private Lab As String

    Public Property _lab As String
        Get
            Return Lab
        End Get
        Set(value As String)
            Lab = value
        End Set
    End Property
    Public Sub New()

    End Sub
    Public Sub New(ByVal i As Image, ByVal l As String)
        _img = i
        _lab = l
    End Sub
End Class
