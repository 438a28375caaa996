''' <summary>
''' Data holder pairing a Name string with an integer StoreIndex, each a read-write property over a
''' private field with no checks.
''' </summary>
Public Class FieldMap
    Private _Name As String
    Private _StoreIndex As Integer

    Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Property StoreIndex() As Integer
        Get
            Return _StoreIndex
        End Get
        Set(ByVal value As Integer)
            _StoreIndex = value
        End Set
    End Property
End Class
