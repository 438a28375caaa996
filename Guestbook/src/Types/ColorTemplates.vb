' Holds one named colour set under a string ID: a dark, a mid and a light colour plus a fore
' colour, each stored as an Integer. The constructor gives each new instance a fresh GUID string
' as its ID, and the ID setter can replace that value later.
Namespace Types
''' <summary>
''' Innehåller färgerna som används av både tema och företag??
''' </summary>
''' <remarks></remarks>
Public Class ColorTemplates
#Region "Fält"

    ''' <summary>
    ''' String key of the set; it is filled with a new GUID when the instance is constructed.
    ''' </summary>
    Private m_Id As String
    Private m_Name As String
    Private m_ColorDark As Integer
    Private m_ColorMid As Integer
    Private m_ColorLight As Integer
    Private m_ForeColor As Integer

    'Separeringstecken
    Private Const sSep As String = ";"
#End Region

#Region "Properties"
    Public Property ID() As String
        Get
            Return m_Id
        End Get
        Set(ByVal value As String)
            m_Id = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
        End Set
    End Property

    Public Property DarkColor() As Integer
        Get
            Return m_ColorDark
        End Get
        Set(ByVal value As Integer)
            m_ColorDark = value
        End Set
    End Property

    Public Property MidColor() As Integer
        Get
            Return m_ColorMid
        End Get
        Set(ByVal value As Integer)
            m_ColorMid = value
        End Set
    End Property

    Public Property LightColor() As Integer
        Get
            Return m_ColorLight
        End Get
        Set(ByVal value As Integer)
            m_ColorLight = value
        End Set
    End Property

    Public Property ForeColor() As Integer
        Get
            Return m_ForeColor
        End Get
        Set(ByVal value As Integer)
            m_ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' Guid.ToString() uses the default hyphenated format, 36 characters in 8-4-4-4-12 hex digit
    ''' groups. Two instances created this way therefore get practically distinct IDs.
    ''' </summary>
    Public Sub New()
        Me.ID = System.Guid.NewGuid().ToString()
    End Sub
#End Region
End Class
End Namespace
