''' <summary>
''' A plain data holder for a store index, an ID, a type code, a functionality code and a text, with
''' no logic or checks of its own. Field keeps instances of it in an integer-keyed dictionary that
''' it exposes through its Funcionality property.
''' </summary>
Public Class FieldFunctionality
#Region "Private Variables"
    Private m_Storeindex As Short
    Private m_Text As String
    Private m_Id As Short
    Private m_Type As Short
    Private m_Functionality As Short
#End Region

#Region "Constructors"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Assigns through the properties, which only store their values, so this equals setting each
    ''' field directly; no range checks apply to the Short arguments.
    ''' </summary>
    Public Sub New(ByVal index As Short, ByVal id As Short, ByVal text As String, ByVal type As Short, ByVal func As Short)
        Me.StoreIndex = index
        Me.ID = id
        Me.Text = text
        Me.Type = type
        Me.Functionality = func
    End Sub
#End Region

#Region "Properties"

    Public Property StoreIndex() As Short
        Get
            Return m_Storeindex
        End Get
        Set(ByVal Value As Short)
            m_Storeindex = Value
        End Set
    End Property
    Public Property ID() As Short
        Get
            Return m_Id
        End Get
        Set(ByVal Value As Short)
            m_Id = Value
        End Set
    End Property
    Public Property Text() As String
        Get
            Return m_Text
        End Get
        Set(ByVal Value As String)
            m_Text = Value
        End Set
    End Property
    Public Property Type() As Short
        Get
            Return m_Type
        End Get
        Set(ByVal Value As Short)
            m_Type = Value
        End Set
    End Property
    Public Property Functionality() As Short
        Get
            Return m_Functionality
        End Get
        Set(ByVal Value As Short)
            m_Functionality = Value
        End Set
    End Property

#End Region

End Class
