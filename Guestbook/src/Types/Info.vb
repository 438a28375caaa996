' Describes one information item with an id, name, category, display order and message. The class
' is also its own comparer, so any instance can be passed to a sort to order Info items by
' DisplayOrder.
Namespace Types
Public Class Info
    Implements IComparer(Of Info)

    Private oId As String
    Private oName As String
    Private oType As InfoType
    Private oOrder As Integer
    Private oMessage As String

    ''' <summary>
    ''' Category of the item, stored in Type.
    ''' </summary>
    Public Enum InfoType
        None
        PublicInfo
        PreListInfo
        InListInfo
    End Enum

    Public Property Id() As String
        Get
            Return oId
        End Get
        Set(ByVal Value As String)
            oId = Value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return oName
        End Get
        Set(ByVal Value As String)
            oName = Value
        End Set
    End Property
    Public Property Type() As InfoType
        Get
            Return oType
        End Get
        Set(ByVal Value As InfoType)
            oType = Value
        End Set
    End Property
    Public Property DisplayOrder() As Integer
        Get
            Return oOrder
        End Get
        Set(ByVal Value As Integer)
            oOrder = Value
        End Set
    End Property
    Public Property Message() As String
        Get
            Return oMessage
        End Get
        Set(ByVal Value As String)
            oMessage = Value
        End Set
    End Property

    ''' <summary>
    ''' Sorts ascending by DisplayOrder: orders 2 and 5 give a negative result, so 2 comes first.
    ''' Equal orders return 0, and List.Sort does not keep their original order.
    ''' </summary>
    Public Function Compare(ByVal x As Info, ByVal y As Info) As Integer Implements System.Collections.Generic.IComparer(Of Info).Compare
        Return x.DisplayOrder.CompareTo(y.DisplayOrder)
    End Function
End Class
End Namespace
