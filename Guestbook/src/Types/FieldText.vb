' Holds one culture's texts for a field: label, help text, default value, yes and no button
' captions, an in-use flag and a display order, keyed by culture and a store index. Each private
' field carries a DataField attribute that maps it to a column name, so the data binder fills and
' reads these fields and the properties only wrap them. The culture constructor gives a fresh
' record with every text empty and the field not in use.
Namespace Types
Public Class FieldText

    ''' <summary>
    ''' Culture is the only field whose attribute gets the column name alone, without the two extra
    ''' arguments.
    ''' </summary>
    <Data.Bind.DataField("Culture")> _
    Private m_Culture As String

    <Data.Bind.DataField("CultureName", Nothing, True)> _
    Private m_CultureName As String

    <Data.Bind.DataField("StoreIndex", Nothing, True)> _
    Private m_StoreIndex As Integer

    <Data.Bind.DataField("Text", Nothing, True)> _
    Private m_Text As String

    <Data.Bind.DataField("HelpText", Nothing, True)> _
    Private m_HelpText As String

    <Data.Bind.DataField("Default", Nothing, True)> _
    Private m_Default As String

    <Data.Bind.DataField("YesButton", Nothing, True)> _
    Private m_yButton As String

    <Data.Bind.DataField("NoButton", Nothing, True)> _
    Private m_nButton As String

    <Data.Bind.DataField("InUse", Nothing, True)> _
    Private m_InUse As Boolean

    <Data.Bind.DataField("DisplayOrder", Nothing, True)> _
    Private m_DisplayOrder As String

    Public Property Culture() As String
        Get
            Return m_Culture
        End Get
        Set(ByVal value As String)
            m_Culture = value
        End Set
    End Property

    ''' <summary>
    ''' Name reads and writes the CultureName column, not a separate name.
    ''' </summary>
    Public Property Name() As String
        Get
            Return m_CultureName
        End Get
        Set(ByVal value As String)
            m_CultureName = value
        End Set
    End Property

    Public Property StoreIndex() As Integer
        Get
            Return m_StoreIndex
        End Get
        Set(ByVal value As Integer)
            m_StoreIndex = value
        End Set
    End Property
    Public Property Text() As String
        Get
            Return m_Text
        End Get
        Set(ByVal value As String)
            m_Text = value
        End Set
    End Property

    Public Property HelpText() As String
        Get
            Return m_HelpText
        End Get
        Set(ByVal value As String)
            m_HelpText = value
        End Set
    End Property

    ''' <summary>
    ''' DefaultText maps to the Default column.
    ''' </summary>
    Public Property DefaultText() As String
        Get
            Return m_Default
        End Get
        Set(ByVal value As String)
            m_Default = value
        End Set
    End Property

    Public Property YesButton() As String
        Get
            Return m_yButton
        End Get
        Set(ByVal value As String)
            m_yButton = value
        End Set
    End Property

    Public Property NoButton() As String
        Get
            Return m_nButton
        End Get
        Set(ByVal value As String)
            m_nButton = value
        End Set
    End Property

    Public Property IsInUse() As Boolean
        Get
            Return m_InUse
        End Get
        Set(ByVal value As Boolean)
            m_InUse = value
        End Set
    End Property

    ''' <summary>
    ''' The value is kept in a String field, so it goes through implicit String/Integer conversion,
    ''' e.g. 3 is stored as "3".
    ''' </summary>
    Public Property DisplayOrder() As Integer
        Get
            Return m_DisplayOrder
        End Get
        Set(ByVal value As Integer)
            m_DisplayOrder = value
        End Set
    End Property

    ''' <summary>
    ''' Leaves every field at its default: Nothing strings, zero index, False.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Culture takes CultureInfo.Name (e.g. "en-GB") and Name takes NativeName (e.g. "English
    ''' (United Kingdom)"), while i becomes the StoreIndex.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal c As System.Globalization.CultureInfo, Optional ByVal n As Integer = 1)
        m_Culture = c.Name
        m_CultureName = c.NativeName
        m_StoreIndex = i
        m_Text = Nothing
        m_HelpText = Nothing
        m_Default = Nothing
        m_yButton = Nothing
        m_nButton = Nothing
        m_InUse = False
        m_DisplayOrder = Nothing
    End Sub

End Class
End Namespace
