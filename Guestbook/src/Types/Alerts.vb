' Holds alert settings as a plain property bag: mail delivery details (server, sender,
' credentials, domain, SSL, subject, message), SMS delivery details (provider, ID, password,
' sender, message), a URL, per-event flags for registration and check-in, separate evacuation and
' Wifi SMS settings, and an exclusion period in minutes. Every property only reads or writes its
' backing field, with no checks or side effects. Any validation therefore belongs to the code that
' fills or reads an instance.
Namespace Types
Public Class Alerts
    ''' <summary>
    ''' Fields start at their type defaults (Nothing for strings, False, 0) and keep them until a
    ''' setter runs, since nothing in the class assigns them otherwise.
    ''' </summary>
    Private m_id As Integer
    Private m_culture As String
    Private m_SMTPServer As String
    Private m_MailSubject As String
    Private m_MailSender As String
    ''' <summary>
    ''' Registration and check-in flags are kept apart for mail and for SMS, so each channel can be
    ''' enabled per event independently.
    ''' </summary>
    Private m_MailSendOnRegistration As Boolean
    Private m_MailSendOnCheckIn As Boolean
    Private m_MailMessage As String
    Private m_MailUsername As String
    Private m_MailPassword As String
    Private m_MailDomain As String
    ''' <summary>
    ''' Exposed as EnableSSL rather than under a name matching the field.
    ''' </summary>
    Private m_SSL As Boolean


    ''' <summary>
    ''' The SMS fields are exposed through Provider, CID and Password without an SMS prefix;
    ''' Password here is the SMS password, distinct from MailPassword.
    ''' </summary>
    Private m_SMSProvider As String
    Private m_SMSCID As String
    Private m_SMSPassword As String
    Private m_SMSSender As String
    Private m_SMSSendOnRegistration As Boolean
    Private m_SMSSendOnCheckIn As Boolean
    Private m_SMSMessage As String
    ''' <summary>
    ''' Declared with the SMS settings but exposed as the general Url property; nothing in this
    ''' class ties it to either channel.
    ''' </summary>
    Private m_Url As String

    ' Used by SMSEvacuation to send evacuation mesaage to employee
    Private m_SMSSendEvacEmployee As Boolean
    Private m_SMSSendEvacVisitor As Boolean
    Private m_SMSEvacMessage As String

    ' Used by Wifi to send Wifi message to employee
    Private m_SMSSendWifi As Boolean
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so this capital M_ prefix is the same identifier
    ''' that SMSWifiMessage reads and writes.
    ''' </summary>
    Private M_SMSWifiMessage As String

    'Alert messages
    Private m_AlertExcludeMinutes As Integer

    Public Property ID() As Integer
        Get
            Return m_id
        End Get
        Set(ByVal value As Integer)
            m_id = value
        End Set
    End Property


    ''' <summary>
    ''' Kept as the raw string it was given; nothing here parses or checks it as a culture name.
    ''' </summary>
    Public Property Culture() As String
        Get
            Return m_culture
        End Get
        Set(ByVal value As String)
            m_culture = value
        End Set
    End Property


    Public Property SMTPServer() As String
        Get
            Return m_SMTPServer
        End Get
        Set(ByVal value As String)
            m_SMTPServer = value
        End Set
    End Property


    Public Property MailSubject() As String
        Get
            Return m_MailSubject
        End Get
        Set(ByVal value As String)
            m_MailSubject = value
        End Set
    End Property


    Public Property MailSender() As String
        Get
            Return m_MailSender
        End Get
        Set(ByVal value As String)
            m_MailSender = value
        End Set
    End Property

    Public Property MailUsername() As String
        Get
            Return m_MailUsername
        End Get
        Set(ByVal value As String)
            m_MailUsername = value
        End Set
    End Property

    ''' <summary>
    ''' Stored and returned exactly as given, with no encoding or masking in this class.
    ''' </summary>
    Public Property MailPassword() As String
        Get
            Return m_MailPassword
        End Get
        Set(ByVal value As String)
            m_MailPassword = value
        End Set
    End Property

    Public Property MailDomain() As String
        Get
            Return m_MailDomain
        End Get
        Set(ByVal value As String)
            m_MailDomain = value
        End Set
    End Property

    ''' <summary>
    ''' The property name puts Send first while the field puts Mail first; both refer to the same
    ''' registration flag.
    ''' </summary>
    Public Property SendMailOnRegistration() As Boolean
        Get
            Return m_MailSendOnRegistration
        End Get
        Set(ByVal value As Boolean)
            m_MailSendOnRegistration = value
        End Set
    End Property

    Public Property SendMailOnCheckIn() As Boolean
        Get
            Return m_MailSendOnCheckIn
        End Get
        Set(ByVal value As Boolean)
            m_MailSendOnCheckIn = value
        End Set
    End Property

    Public Property MailMessage() As String
        Get
            Return m_MailMessage
        End Get
        Set(ByVal value As String)
            m_MailMessage = value
        End Set
    End Property


    Public Property EnableSSL() As Boolean
        Get
            Return m_SSL
        End Get
        Set(ByVal value As Boolean)
            m_SSL = value
        End Set
    End Property

    Public Property Provider() As String
        Get
            Return m_SMSProvider
        End Get
        Set(ByVal value As String)
            m_SMSProvider = value
        End Set
    End Property


    Public Property CID() As String
        Get
            Return m_SMSCID
        End Get
        Set(ByVal value As String)
            m_SMSCID = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the SMS password field, not the mail one; MailPassword covers mail.
    ''' </summary>
    Public Property Password() As String
        Get
            Return m_SMSPassword
        End Get
        Set(ByVal value As String)
            m_SMSPassword = value
        End Set
    End Property

    Public Property SMSSender() As String
        Get
            Return m_SMSSender
        End Get
        Set(ByVal value As String)
            m_SMSSender = value
        End Set
    End Property

    Public Property Url() As String
        Get
            Return m_Url
        End Get
        Set(ByVal value As String)
            m_Url = value
        End Set
    End Property

    Public Property SendSMSOnRegistration() As Boolean
        Get
            Return m_SMSSendOnRegistration
        End Get
        Set(ByVal value As Boolean)
            m_SMSSendOnRegistration = value
        End Set
    End Property

    Public Property SendSMSOnCheckIn() As Boolean
        Get
            Return m_SMSSendOnCheckIn
        End Get
        Set(ByVal value As Boolean)
            m_SMSSendOnCheckIn = value
        End Set
    End Property

    Public Property SMSMessage() As String
        Get
            Return m_SMSMessage
        End Get
        Set(ByVal value As String)
            m_SMSMessage = value
        End Set
    End Property

    ''' <summary>
    ''' No range is enforced, so zero or negative values are stored as given.
    ''' </summary>
    Public Property AlertExcludeMinutes() As Integer
        Get
            Return m_AlertExcludeMinutes
        End Get
        Set(ByVal value As Integer)
            m_AlertExcludeMinutes = value
        End Set
    End Property

    ''' <summary>
    ''' Evacuation messages to employees and to visitors are switched separately, while both share
    ''' SMSEvacuationMessage as their text.
    ''' </summary>
    Public Property SendEvacuationSMSToEmployee() As Boolean
        Get
            Return m_SMSSendEvacEmployee
        End Get
        Set(ByVal value As Boolean)
            m_SMSSendEvacEmployee = value
        End Set
    End Property
    Public Property SendEvacuationSMSToVisitor() As Boolean
        Get
            Return m_SMSSendEvacVisitor
        End Get
        Set(ByVal value As Boolean)
            m_SMSSendEvacVisitor = value
        End Set
    End Property
    Public Property SMSEvacuationMessage() As String
        Get
            Return m_SMSEvacMessage
        End Get
        Set(ByVal value As String)
            m_SMSEvacMessage = value
        End Set
    End Property

    ''' <summary>
    ''' The Wifi flag and its text live apart from the registration and check-in SMS settings, so
    ''' they can be configured on their own.
    ''' </summary>
    Public Property SMSSendWifi() As Boolean
        Get
            Return m_SMSSendWifi
        End Get
        Set(ByVal value As Boolean)
            m_SMSSendWifi = value
        End Set
    End Property

    Public Property SMSWifiMessage() As String
        Get
            Return M_SMSWifiMessage
        End Get
        Set(ByVal value As String)
            M_SMSWifiMessage = value
        End Set
    End Property

End Class
End Namespace
