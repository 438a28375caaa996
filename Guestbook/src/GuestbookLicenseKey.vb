''' <summary>
''' Holds the licence options. Every setter raises PropertyChanged, even when the value is
''' unchanged.
''' </summary>
Public Class GuestbookLicenseKey

    ''' <summary>
    ''' Outside the property setters nothing in this class assigns these fields, so PropertyChanged
    ''' is raised only through those setters; writing a field directly from inside the class would
    ''' skip the event.
    ''' </summary>
    Private m_barcode As Boolean
    Private m_Arrangement As Boolean
    Private m_sms As Boolean
    ''' <summary>
    ''' CompanyCount has no range check, so zero or negative counts are stored as given and still
    ''' raise PropertyChanged.
    ''' </summary>
    Private m_CompanyCount As Integer
    Private m_CompanyName As String
    ''' <summary>
    ''' m_License backs LicenseKeyCode and may hold Nothing until a key is assigned.
    ''' </summary>
    Private m_License As String
    ''' <summary>
    ''' Until ExpireDate is set, m_RegDate keeps the DateTime default, DateTime.MinValue.
    ''' </summary>
    Private m_RegDate As DateTime

    ''' <summary>
    ''' A plain EventHandler with empty EventArgs, so listeners cannot tell which property changed.
    ''' It is not INotifyPropertyChanged.
    ''' </summary>
    Public Event PropertyChanged As EventHandler

    Public Property AllowsSMS() As Boolean
        Get
            Return m_sms
        End Get
        Set(ByVal value As Boolean)
            ' The field is assigned before the event is raised, so a handler that reads the
            ' property back sees the new value.
            m_sms = value
            ' RaiseEvent does nothing when no handler is attached, so setting a property on an
            ' instance nobody listens to costs only the EventArgs allocation.
            RaiseEvent PropertyChanged(Me, New EventArgs())
        End Set
    End Property

    Public Property AllowsBarcodes() As Boolean
        Get
            Return m_barcode
        End Get
        Set(ByVal Value As Boolean)
            m_barcode = Value
            RaiseEvent PropertyChanged(Me, New EventArgs())
        End Set
    End Property

    Public Property AllowsArrangements() As Boolean
        Get
            Return m_Arrangement
        End Get
        Set(ByVal Value As Boolean)
            m_Arrangement = Value
            RaiseEvent PropertyChanged(Me, New EventArgs())
        End Set
    End Property

    Public Property CompanyCount() As Integer
        Get
            Return m_CompanyCount
        End Get
        Set(ByVal Value As Integer)
            m_CompanyCount = Value
            RaiseEvent PropertyChanged(Me, New EventArgs())
        End Set
    End Property

    Public Property CompanyName() As Integer
        Get
            Return m_CompanyName
        End Get
        Set(ByVal Value As Integer)
            m_CompanyName = Value
            RaiseEvent PropertyChanged(Me, New EventArgs())
        End Set
    End Property

    Public Property LicenseKeyCode() As String
        Get
            Return m_License
        End Get
        Set(ByVal value As String)
            m_License = value
            RaiseEvent PropertyChanged(Me, New EventArgs())
        End Set
    End Property

    ''' <summary>
    ''' Backed by m_RegDate.
    ''' </summary>
    Public Property ExpireDate() As DateTime
        Get
            Return m_RegDate
        End Get
        Set(ByVal value As DateTime)
            m_RegDate = value
            RaiseEvent PropertyChanged(Me, New EventArgs())
        End Set
    End Property

    Public Sub Validate()
    End Sub

    Public Sub Save()
    End Sub

End Class
