' Carries the outcome of asynchronous web-service calls to their completion handlers. Each class
' takes the Object array of reply values from the code that finishes the call, along with the
' error, cancellation flag and caller state, and exposes each array slot as a typed read-only
' property. Every property first calls RaiseExceptionIfNecessary, so a failed or cancelled call
' throws on read instead of handing back a slot. Index 0 backs Result in every class, and any
' further properties read indexes 1, 2 and on in declaration order, so whoever fills the array
' must use exactly that order. Option Strict Off lets each CType on an Object slot use the Visual
' Basic runtime conversions rather than only a plain unbox or reference cast.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Completion data for a call whose reply has two string slots: Result at index 0 and ipAddress at
''' index 1. A handler should check Error or Cancelled before reading, or be ready for the exception
''' either property throws.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetDNSLogoutSettingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The only state of the instance, read by both properties and never changed after
    ''' construction. The array reference is stored as given, so this class expects at least two
    ''' elements, and a one-element array makes ipAddress fail with IndexOutOfRangeException.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend limits construction to code in this assembly. The base class keeps exception,
    ''' cancelled and userState and exposes them as Error, Cancelled and UserState, which
    ''' RaiseExceptionIfNecessary then inspects.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' The base method throws TargetInvocationException wrapping Error when an error was
            ' recorded. Otherwise it throws InvalidOperationException when Cancelled is True. Only
            ' when neither holds does the slot read below run, so a failed call never touches a
            ' possibly empty array.
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot comes back as Nothing. A non-string slot is converted by the runtime,
            ' so a boxed Integer 5 would come back as "5".
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    Public ReadOnly Property ipAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Same guard as Result, but this reads the second slot, so the two values must come
            ' from one reply array in this order.
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for a seven-slot reply, indexes 0 through 6: Result, keyInterval, reAuthState,
''' reAuthInterval, reAuthTerminationState, supplicantTimeout and quietPeriod. Inserting a value
''' anywhere in the filling code shifts every later property by one slot without any compile-time
''' error.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetSecurity8021XCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Stores the seven-element array unchecked. A shorter array only fails when a property past
    ''' its end is read, not here.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Casting a boxed EnabledDisabled unboxes it directly. A Nothing slot yields the
            ' enum's zero value rather than an exception.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property keyInterval() As SecurityInterval
        Get
            Me.RaiseExceptionIfNecessary
            ' SecurityInterval is a distinct enum from EnabledDisabled. If this slot held a boxed
            ' EnabledDisabled instead, the runtime conversion would yield a SecurityInterval with
            ' the same underlying number and raise no error.
            Return CType(Me.results(1),SecurityInterval)
        End Get
    End Property
    
    Public ReadOnly Property reAuthState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property reAuthInterval() As SecurityInterval
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),SecurityInterval)
        End Get
    End Property
    
    Public ReadOnly Property reAuthTerminationState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 5 of the seven; for example, a boxed 30 in results(5) gives supplicantTimeout = 30.
    ''' </summary>
    Public ReadOnly Property supplicantTimeout() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' CType of Nothing to Integer gives 0, so an absent slot reads the same as a real
            ' zero.
            Return CType(Me.results(5),Integer)
        End Get
    End Property
    
    Public ReadOnly Property quietPeriod() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Last slot of this reply; an array of length 6 makes this property alone throw
            ' IndexOutOfRangeException while the other six still work.
            Return CType(Me.results(6),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion whose Result is an array of route records taken from index 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetIPRouteListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetIPRouteListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' A reference cast, not a copy. The caller receives the same array object stored in
            ' the slot, and a Nothing slot stays Nothing, so handlers must allow for both an empty
            ' array and no array at all.
            Return CType(Me.results(0),GetIPRouteListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion whose Result is an array of gateway records at index 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetIPGatewayListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetIPGatewayListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' An array of any other element type in the slot makes this cast throw
            ' InvalidCastException, and it does so only after the error and cancel checks pass.
            Return CType(Me.results(0),GetIPGatewayListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion holding an array of persistent route records for the PPTP list, read from
''' index 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetPersistentPPTPIPRouteListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetPersistentPPTPIPRouteListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetPersistentPPTPIPRouteListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion holding an array of persistent route records for the GRE list, read from
''' index 0. Its element type differs from the PPTP one, so the two are not interchangeable.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetPersistentGREIPRouteListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetPersistentGREIPRouteListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetPersistentGREIPRouteListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for a five-slot reply: Result and accountingState are EnabledDisabled,
''' radiusName and username are strings, and authenticationInterval is an Integer at index 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetSecurityAuthCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property radiusName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Strings at indexes 1 and 2 pass through the cast unchanged, including Nothing.
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property username() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property authenticationInterval() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' For example, a boxed 3600 at index 3 reads back as 3600, while Nothing reads as 0.
            Return CType(Me.results(3),Integer)
        End Get
    End Property
    
    Public ReadOnly Property accountingState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 4 is the last slot, so this class needs an array of at least five elements.
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion whose only value is the string at index 0, returned as Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetAccessControllerSecretCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data with two Integer slots: Result at index 0 and httpPort at index 1. For example,
''' an array holding boxed 443 and 80 gives Result = 443 and httpPort = 80.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetAccessControllerPortsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Under Option Strict Off, a slot holding the string "443" would also convert to 443,
            ' while a non-numeric string throws InvalidCastException.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
    
    Public ReadOnly Property httpPort() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion whose Result is an EnabledDisabled read from index 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetAccessControllerSecureLoginCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Same single-slot shape as the secure-login class, kept as its own type so each call's handler
''' receives a distinct event argument.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetAccessControllerSSLv2LoginCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for a ten-slot reply, indexes 0 through 9. From index 4 on, slots pair an
''' EnabledDisabled flag with an Integer delay or timeout at the next index: deleteInvalid with
''' deleteInvalidDelay at 4 and 5, deleteNotActivated at 6 and 7, and freeAccessAllowed with
''' freeAccessValidityTimeout at 8 and 9.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetPublicAccessWebSiteOptionsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property userAccountCreation() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 1 is a second EnabledDisabled after Result. Swapping these two slots in the
            ' filling code would go unnoticed, since both share one type.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property maxUserAccountCreation() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Integer at index 2, read independently of the flag at index 1. The class does not
            ' tie the two together, so a nonzero limit can be read while the flag holds any value.
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    Public ReadOnly Property maxUserAccountCreationDelay() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),Integer)
        End Get
    End Property
    
    Public ReadOnly Property deleteInvalid() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property deleteInvalidDelay() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Delay paired with deleteInvalid; for example, results(4) holding a boxed
            ' EnabledDisabled and results(5) holding 7 give deleteInvalidDelay = 7.
            Return CType(Me.results(5),Integer)
        End Get
    End Property
    
    Public ReadOnly Property deleteNotActivated() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property deleteNotActivatedDelay() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(7),Integer)
        End Get
    End Property
    
    Public ReadOnly Property freeAccessAllowed() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(8),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property freeAccessValidityTimeout() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Highest index of any class here, so this type needs a ten-element array before this
            ' property can be read.
            Return CType(Me.results(9),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data with two strings: Result at index 0 and locationName at index 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetLocationConfigurationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    Public ReadOnly Property locationName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data with three string slots: Result, logoffURL and abortLoginURL at indexes 0, 1 and
''' 2. No property checks or parses the strings, so any text or Nothing in the slot is returned as
''' is.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetWISPRoamingConfigurationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    Public ReadOnly Property logoffURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property abortLoginURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for a five-slot reply: an EnabledDisabled Result, a SecuritySensorMode at index
''' 1, an ipAddress string at index 2, and Integers nbOfRetry and timeout at indexes 3 and 4.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetSecuritySensorCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property sensorMode() As SecuritySensorMode
        Get
            Me.RaiseExceptionIfNecessary
            ' Enum cast from index 1; a Nothing slot gives the SecuritySensorMode zero value.
            Return CType(Me.results(1),SecuritySensorMode)
        End Get
    End Property
    
    Public ReadOnly Property ipAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property nbOfRetry() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),Integer)
        End Get
    End Property
    
    Public ReadOnly Property timeout() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' For example, boxed 3 and 10 at indexes 3 and 4 give nbOfRetry = 3 and timeout = 10.
            Return CType(Me.results(4),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data with an EnabledDisabled Result at index 0 and the macAddr string at index 1. The
''' address text is returned unformatted and unvalidated.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetAccessControllerAddressCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property macAddr() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion whose Result is an EnabledDisabled read from index 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetAccessControllerStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Completion data with an EnabledDisabled Result followed by two Integers, interval at index 1 and
''' nbOfRetry at index 2. Its nbOfRetry comes from a different index than the sensor class's
''' nbOfRetry, so the names do not share a position.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetClientStationSecurityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property interval() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
    
    Public ReadOnly Property nbOfRetry() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion whose Result is the string at index 0. It is not parsed into a date, so
''' any time format in the reply reaches the caller unchanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetLastAuthenticatedTimeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion returning the array of static mapping records stored at index 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetNATStaticMappingListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetNATStaticMappingListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetNATStaticMappingListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data with a string Result at index 0 and the Integer translatedPortNb at index 1. For
''' example, a boxed 8080 at index 1 reads as 8080.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetNATStaticMappingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    Public ReadOnly Property translatedPortNb() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data with two different enums: a FirewallMode Result at index 0 and a
''' FirewallPresetLevel at index 1. Each cast needs the slot's value to convert to its own enum.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetFirewallModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As FirewallMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),FirewallMode)
        End Get
    End Property
    
    Public ReadOnly Property firewallLevel() As FirewallPresetLevel
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),FirewallPresetLevel)
        End Get
    End Property
End Class

''' <summary>
''' Completion data with an EnabledDisabled Result and the Integer scanPeriod at index 1. A missing
''' scanPeriod slot reads as 0 when the slot is Nothing, and throws when the array is too short.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetWirelessNeighborhoodScanModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property scanPeriod() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion whose Result is a URL string, returned unchecked from index 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetWirelessNeighborhoodAuthorizedAPListURLCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for a four-slot reply: an UpdateMode Result, a WeekOfDay at index 1, and strings
''' time and url at indexes 2 and 3. The time stays text, with no parsing or range check in this
''' class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetScheduledFirmwareUpdateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As UpdateMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateMode)
        End Get
    End Property
    
    Public ReadOnly Property day() As WeekOfDay
        Get
            Me.RaiseExceptionIfNecessary
            ' Enum cast from index 1; any number in the slot that the enum does not name still
            ' converts, so handlers should not assume a named day.
            Return CType(Me.results(1),WeekOfDay)
        End Get
    End Property
    
    Public ReadOnly Property time() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property url() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for a six-slot reply: a NetworkTraceMode Result, the url string, the Integers
''' timeout, numberOfPackets and packetSize at indexes 2 to 4, and the filter string at index 5.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetNetworkTraceSettingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As NetworkTraceMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),NetworkTraceMode)
        End Get
    End Property
    
    Public ReadOnly Property url() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property timeout() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    Public ReadOnly Property numberOfPackets() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Integer slots are read one by one. For example, boxed 100 and 1500 at indexes 3 and
            ' 4 give numberOfPackets = 100 and packetSize = 1500, and nothing here multiplies or
            ' limits them.
            Return CType(Me.results(3),Integer)
        End Get
    End Property
    
    Public ReadOnly Property packetSize() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),Integer)
        End Get
    End Property
    
    Public ReadOnly Property filter() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 5 is the last slot, so this class needs a six-element array before filter can
            ' be read.
            Return CType(Me.results(5),String)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion returning the array of DHCP lease status records at index 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetDHCPLeasesStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetDHCPLeasesStatusResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetDHCPLeasesStatusResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion returning the array of wireless port status records at index 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetWirelessPortsStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetWirelessPortsStatusResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetWirelessPortsStatusResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single-slot completion like the wireless port status class, but its Result element type is
''' separate, so an array built for one cannot be read through the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ControlledNetworkGetWirelessPortsStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ControlledNetworkGetWirelessPortsStatusResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Cast of index 0 to this class's own record array type, after the shared error and
            ' cancel checks.
            Return CType(Me.results(0),ControlledNetworkGetWirelessPortsStatusResponseResult())
        End Get
    End Property
End Class
