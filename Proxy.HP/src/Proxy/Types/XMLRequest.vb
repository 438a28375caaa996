' Holds twelve string values: controller and client addresses, MAC, name, role, session timeout,
' shared key, authorization, element id and a user name and password. Each value sits in a private
' field behind a read/write property. There is no constructor, conversion or validation, so every
' value starts as Nothing and is kept exactly as the caller sets it.
Imports Proxy.HP
Namespace Global.Proxy.Types
    Public Class XMLRequest
        Private _controllerip As String
        Private _ip As String
        Private _mac As String
        Private _name As String
        Private _role As String
        ''' <summary>
        ''' Kept as a string, so its numeric format and range are left to whoever sets and reads it.
        ''' </summary>
        Private _session_timeout As String
        Private _sharedkey As String
        Private _auth As String
        ''' <summary>
        ''' Backs Password, which is separate from UserPassword; setting one leaves the other
        ''' unchanged.
        ''' </summary>
        Private _password As String
        Private _elementid As String
        Private _username As String
        Private _userpassword As String

        Public Property ControllerIP() As String
            Get
                Return _controllerip
            End Get
            Set(ByVal Value As String)
                _controllerip = Value
            End Set
        End Property
        ''' <summary>
        ''' Distinct from ControllerIP: two separate addresses are held, one under each property.
        ''' </summary>
        Public Property IpAddress() As String
            Get
                Return _ip
            End Get
            Set(ByVal Value As String)
                _ip = Value
            End Set
        End Property
        ''' <summary>
        ''' Its format is not checked, so any separator style is kept as given.
        ''' </summary>
        Public Property MacAddress() As String
            Get
                Return _mac
            End Get
            Set(ByVal Value As String)
                _mac = Value
            End Set
        End Property
        Public Property Name() As String
            Get
                Return _name
            End Get
            Set(ByVal Value As String)
                _name = Value
            End Set
        End Property
        Public Property Password() As String
            Get
                Return _password
            End Get
            Set(ByVal Value As String)
                _password = Value
            End Set
        End Property
        Public Property Role() As String
            Get
                Return _role
            End Get
            Set(ByVal Value As String)
                _role = Value
            End Set
        End Property
        Public Property SessionTimeout() As String
            Get
                Return _session_timeout
            End Get
            Set(ByVal Value As String)
                _session_timeout = Value
            End Set
        End Property
        Public Property SharedKey() As String
            Get
                Return _sharedkey
            End Get
            Set(ByVal Value As String)
                _sharedkey = Value
            End Set
        End Property
        ''' <summary>
        ''' Held as an opaque string; nothing here builds or parses it.
        ''' </summary>
        Public Property Authorization() As String
            Get
                Return _auth
            End Get
            Set(ByVal Value As String)
                _auth = Value
            End Set
        End Property
        Public Property ElementId() As String
            Get
                Return _elementid
            End Get
            Set(ByVal Value As String)
                _elementid = Value
            End Set
        End Property
        ''' <summary>
        ''' UserName and UserPassword form a pair separate from Name and Password above.
        ''' </summary>
        Public Property UserName() As String
            Get
                Return _username
            End Get
            Set(ByVal Value As String)
                _username = Value
            End Set
        End Property
        Public Property UserPassword() As String
            Get
                Return _userpassword
            End Get
            Set(ByVal Value As String)
                _userpassword = Value
            End Set
        End Property

    End Class
End Namespace
