''' <summary>
''' Base of LicenceKey: holds the state a validated key leaves (set by LicenceKey) and the public
''' view of it that the program reads.
''' </summary>
Public MustInherit Class License

#Region " Status "
    ''' <summary>
    ''' One enum for every caller's names: Locked/Invalid and UNREGISTERED mean no usable key,
    ''' Registered and Valid mean a valid key.
    ''' </summary>
    Public Enum KeyStatus
        UNREGISTERED = 0
        Locked = UNREGISTERED
        Invalid = UNREGISTERED
        Registered = 1
        Valid = Registered
        GraceLicence = 2
        Expired = 3
    End Enum
#End Region

#Region " State "
    Protected oKey As String = ""
    Protected sCompany As String = ""
    Protected oExpire As Date
    Protected iCompanies As Int16
    Protected iLocations As Integer
    Protected oBarcode As Boolean
    Protected oInfo As Boolean
    Protected oSms As Boolean
    Protected oGuestNet As Boolean
    Protected oPaths As Boolean
    Protected iStatus As KeyStatus = KeyStatus.UNREGISTERED
#End Region

    Sub New()

    End Sub

    Sub New(ByVal key As String)
        oKey = key
    End Sub

#Region " Properties "
    Public Property Key() As String
        Get
            Return oKey
        End Get
        Set(ByVal value As String)
            oKey = value
        End Set
    End Property

    Public Property Company() As String
        Get
            Return sCompany
        End Get
        Set(ByVal value As String)
            sCompany = value
        End Set
    End Property

    Public ReadOnly Property Status() As KeyStatus
        Get
            Return iStatus
        End Get
    End Property

    Public ReadOnly Property Expire() As Date
        Get
            Return oExpire
        End Get
    End Property

    Public ReadOnly Property HasBarcode() As Boolean
        Get
            Return oBarcode
        End Get
    End Property

    Public ReadOnly Property HasInfo() As Boolean
        Get
            Return oInfo
        End Get
    End Property

    Public ReadOnly Property HasSMS() As Boolean
        Get
            Return oSms
        End Get
    End Property

    Public ReadOnly Property HasGuestNet() As Boolean
        Get
            Return oGuestNet
        End Get
    End Property

    Public ReadOnly Property HasPaths() As Boolean
        Get
            Return oPaths
        End Get
    End Property

    Public ReadOnly Property NumOfCompanies() As Integer
        Get
            Return iCompanies
        End Get
    End Property

    Public ReadOnly Property NumOfLocations() As Integer
        Get
            Return iLocations
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The plain check: a missing key leaves the licence unregistered; a key that is not valid
    ''' (missing, locked or expired) fails as LicenceKey fails, keeping the status it holds.
    ''' </summary>
    Public Overridable Sub ValidateKey()
        If String.IsNullOrEmpty(oKey) Then
            iStatus = KeyStatus.UNREGISTERED
        End If
        If iStatus = KeyStatus.UNREGISTERED Or iStatus = KeyStatus.Expired Then
            Throw New LicenseKeyException("Feil i lisensnøkkel!", iStatus = KeyStatus.Expired, False)
        End If
    End Sub

End Class
