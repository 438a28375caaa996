' Holds the settings used to derive guest usernames and passwords: name prefix, password length,
' SSID, printing flags and validity. GuestNetHP adds deletion settings on top of these. Every
' value sits in a private field behind a read/write property with no checks. With no constructor,
' strings start as Nothing, numbers as 0 and flags as False. CreateUsername and CreatePassword
' only return new values and never write Username or Password, so callers must store the results
' themselves.
Imports Proxy.HP
Namespace Global.Proxy.Types
    Public Class GuestNet
        Private _targeturl As String
        Private _provider As Int32
        ''' <summary>
        ''' Backs PreUsername, the prefix CreateUsername puts before each code.
        ''' </summary>
        Private _usernamepre As String
        ''' <summary>
        ''' Int16, so PasswordLength reaches the generator as a 16-bit value and is 0 until set.
        ''' </summary>
        Private _passwordlength As Int16
        Private _ssid As String
        Private _printssid As Boolean
        Private _username As String
        Private _password As String
        Private _domain As String
        ''' <summary>
        ''' Backs AskPrintLabel, while _printlabelall below backs OwnPrintLabel, whatever the field
        ''' names suggest.
        ''' </summary>
        Private _printlabel As Boolean
        Private _printlabelall As Boolean
        Private _validfor As Int32

        Public Property TargetUrl() As String
            Get
                Return _targeturl
            End Get
            Set(ByVal Value As String)
                _targeturl = Value
            End Set
        End Property
        Public Property Provider() As Int32
            Get
                Return _provider
            End Get
            Set(ByVal Value As Int32)
                _provider = Value
            End Set
        End Property
        Public Property PreUsername() As String
            Get
                Return _usernamepre
            End Get
            Set(ByVal Value As String)
                _usernamepre = Value
            End Set
        End Property
        Public Property PasswordLength() As Int16
            Get
                Return _passwordlength
            End Get
            Set(ByVal Value As Int16)
                _passwordlength = Value
            End Set
        End Property
        Public Property SSID() As String
            Get
                Return _ssid
            End Get
            Set(ByVal Value As String)
                _ssid = Value
            End Set
        End Property
        Public Property PrintSSID() As Boolean
            Get
                Return _printssid
            End Get
            Set(ByVal Value As Boolean)
                _printssid = Value
            End Set
        End Property
        ''' <summary>
        ''' Stored value only; CreateUsername does not set it.
        ''' </summary>
        Public Property Username() As String
            Get
                Return _username
            End Get
            Set(ByVal Value As String)
                _username = Value
            End Set
        End Property
        ''' <summary>
        ''' Separate from CreatePassword's output, which is returned but never saved here.
        ''' </summary>
        Public Property Password() As String
            Get
                Return _password
            End Get
            Set(ByVal Value As String)
                _password = Value
            End Set
        End Property
        Public Property Domain() As String
            Get
                Return _domain
            End Get
            Set(ByVal Value As String)
                _domain = Value
            End Set
        End Property
        Public Property AskPrintLabel() As Boolean
            Get
                Return _printlabel
            End Get
            Set(ByVal Value As Boolean)
                _printlabel = Value
            End Set
        End Property
        Public Property OwnPrintLabel() As Boolean
            Get
                Return _printlabelall
            End Get
            Set(ByVal Value As Boolean)
                _printlabelall = Value
            End Set
        End Property
        Public Property ValidFor() As Int32
            Get
                Return _validfor
            End Get
            Set(ByVal Value As Int32)
                _validfor = Value
            End Set
        End Property


        ''' <summary>
        ''' Plain concatenation with no separator: PreUsername "guest" and code "042" give
        ''' "guest042".
        ''' </summary>
        Public Function CreateUsername(ByVal code As String) As String
            Return PreUsername + code
        End Function

        ''' <summary>
        ''' A new generator is created on each call and handed PasswordLength, so the result is
        ''' whatever GenratePassword returns for that length argument, including when the length was
        ''' never set and is 0.
        ''' </summary>
        Public Function CreatePassword() As String
            Dim _pwGen As New LANBETEC.Guestbook.Utilities.Crypt.PWGenerator
            Return _pwGen.GenratePassword(PasswordLength)
        End Function


    End Class

    ''' <summary>
    ''' Extends GuestNet with deletion settings: two flag-and-count pairs, one for the invalid case
    ''' and one for the inactive case, plus a DeleteByCheckOut flag that has no count.
    ''' </summary>
    Public Class GuestNetHP
        Inherits GuestNet
        Private m_DeleteInvalid As Boolean
        ''' <summary>
        ''' Each After value is stored independently of its flag; nothing here ties the two together
        ''' or checks the range.
        ''' </summary>
        Private m_DeleteInvAfter As Int32
        Private m_DeleteInactive As Boolean
        Private m_DeleteInactAfter As Int32
        Private m_DeleteByCheckOut As Boolean


        Public Property DeleteInactive() As Boolean
            Get
                Return m_DeleteInactive
            End Get
            Set(ByVal Value As Boolean)
                m_DeleteInactive = Value
            End Set
        End Property
        Public Property DeleteInvalid() As Boolean
            Get
                Return m_DeleteInvalid
            End Get
            Set(ByVal Value As Boolean)
                m_DeleteInvalid = Value
            End Set
        End Property
        Public Property DeleteInvalidAfter() As Int32
            Get
                Return m_DeleteInvAfter
            End Get
            Set(ByVal Value As Int32)
                m_DeleteInvAfter = Value
            End Set
        End Property
        Public Property DeleteInactiveAfter() As Int32
            Get
                Return m_DeleteInactAfter
            End Get
            Set(ByVal Value As Int32)
                m_DeleteInactAfter = Value
            End Set
        End Property
        Public Property DeleteByCheckOut() As Boolean
            Get
                Return m_DeleteByCheckOut
            End Get
            Set(ByVal Value As Boolean)
                m_DeleteByCheckOut = Value
            End Set
        End Property


    End Class


End Namespace
