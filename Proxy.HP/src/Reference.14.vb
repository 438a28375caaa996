' Holds the completion results of asynchronous web service operations, with one event-args class
' per operation, each deriving from AsyncCompletedEventArgs. Each constructor can only be called
' from inside this assembly. It passes the error, the cancellation flag and the user token to the
' base class, and it keeps the raw results array in a private field. Every typed property first
' calls RaiseExceptionIfNecessary, so a failed or cancelled call surfaces as an exception instead
' of a value. It then casts one fixed slot of that array to its declared type. Result always reads
' slot 0, and any further out values sit at fixed later indices, so whoever fills the array must
' use exactly the order these properties read.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Carries the outcome of the switch port ingress rate limiting traffic type query. The attributes
''' make the debugger step over its members and make a designer open it as code rather than as a
''' visual component.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Keeps the raw response values in response order. The array instance passed in is stored, not
    ''' copied, so any later change the caller makes to its elements shows through the properties.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend scope limits construction to this assembly. The exception and cancelled arguments go
    ''' to the base class, which later decides whether any result may be read at all.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base constructor records Error, Cancelled and UserState, and
        ' RaiseExceptionIfNecessary consults them on every later property read.
        MyBase.New(exception, cancelled, userState)
        ' Nothing checks the array's length or nullness here. A Nothing or short array only fails
        ' later, when a property indexes into it.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As SwitchPortRateLimitingTrafficType
        Get
            ' If Error is set, this throws a TargetInvocationException wrapping it. Otherwise, if
            ' Cancelled is true, it throws an InvalidOperationException. In both cases the array
            ' is never touched.
            Me.RaiseExceptionIfNecessary
            ' Reads only slot 0, so the array needs at least one element; an empty array raises
            ' IndexOutOfRangeException here rather than in the constructor.
            Return CType(Me.results(0),SwitchPortRateLimitingTrafficType)
        End Get
    End Property
End Class

''' <summary>
''' Wraps the web content files query, whose single return value is an array of response records
''' rather than a scalar.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWebContentFilesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The cast is a reference conversion, so the caller receives the very array stored in slot 0.
    ''' A Nothing in that slot comes back as Nothing, not as an empty array.
    ''' </summary>
    Public ReadOnly Property Result() As GetWebContentFilesResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetWebContentFilesResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for the iperf server state query. The only value is the EnabledDisabled state in
''' slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIperfServerStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' Nothing is cached between reads. Each access to Result repeats the error check and
            ' the cast, so reading it twice after a failure throws twice.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Same layout and result type as GetIperfServerStateCompletedEventArgs, but as a distinct type, so
''' handlers written for one operation cannot be attached to the other's completion event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetIperfServerStateCompletedEventArgs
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
''' Holds the discovered SC devices list returned by its operation, as an array of response records
''' in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDiscoveredSCDevicesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Nothing and an empty array are different outcomes for a caller, and this property passes
    ''' either one through unchanged. Callers must check for Nothing before iterating.
    ''' </summary>
    Public ReadOnly Property Result() As GetDiscoveredSCDevicesResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetDiscoveredSCDevicesResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for the LEDs operating mode query. Slot 0 holds a LEDsOperatingMode value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLEDsOperatingModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LEDsOperatingMode
        Get
            ' A cancelled call throws here even when the array happens to hold a value, because
            ' the cancellation check runs before the slot is read.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),LEDsOperatingMode)
        End Get
    End Property
End Class

''' <summary>
''' Structurally identical to GetLEDsOperatingModeCompletedEventArgs; only the type name separates
''' the ControlledNetwork variant.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetLEDsOperatingModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LEDsOperatingMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),LEDsOperatingMode)
        End Get
    End Property
End Class

''' <summary>
''' Returns three values. The EnabledDisabled state is in slot 0, fromLevel in slot 1 and parentName
''' in slot 2, so the array needs at least three entries for every property to work.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetLEDsOperatingModeInheritanceCompletedEventArgs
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
    
    ''' <summary>
    ''' For example, with a two-element array, Result and fromLevel succeed, and only parentName
    ''' throws IndexOutOfRangeException. Each property fails or succeeds on its own.
    ''' </summary>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),ControlledNetworkLevel)
        End Get
    End Property
    
    ''' <summary>
    ''' A String slot holding Nothing comes back as Nothing, not as an empty string.
    ''' </summary>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

''' <summary>
''' Wraps the MAC list list query. Its single value is an array of GetMACListListResponseResult
''' records.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetMACListListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetMACListListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetMACListListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Sibling of GetMACListListCompletedEventArgs. It has the same one-slot layout but a different
''' record type, so the two results cannot be cast into each other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetMACListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetMACListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' The conversion to GetMACListResponseResult() throws InvalidCastException if slot 0
            ' holds an array of another element type.
            Return CType(Me.results(0),GetMACListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for the virtual SC ingress type query. Its one value is an InterfaceType in slot
''' 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCIngressTypeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As InterfaceType
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),InterfaceType)
        End Get
    End Property
End Class

''' <summary>
''' Returns a station profile as four values: the EnabledDisabled state in slot 0, then wlanName,
''' apMACAddress and scanningMode in slots 1 to 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetStationProfileCompletedEventArgs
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
    
    ''' <summary>
    ''' Slots 1 and 2 are both strings. If the array order were changed, wlanName and apMACAddress
    ''' would silently swap values instead of failing.
    ''' </summary>
    Public ReadOnly Property wlanName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property apMACAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    ''' <summary>
    ''' This is the last slot read, so a complete profile needs a four-element array.
    ''' </summary>
    Public ReadOnly Property scanningMode() As ScanningMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),ScanningMode)
        End Get
    End Property
End Class

''' <summary>
''' Holds the station profile security settings: the WirelessKeySource is the main Result in slot 0,
''' and the encryption type is in slot 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetStationProfileSecurityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As WirelessKeySource
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),WirelessKeySource)
        End Get
    End Property
    
    ''' <summary>
    ''' This is read independently of Result, so callers may read either value first. Both still go
    ''' through the same error check.
    ''' </summary>
    Public ReadOnly Property encryptionType() As WirelessEncryption
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),WirelessEncryption)
        End Get
    End Property
End Class

''' <summary>
''' Holds seven values. The first WEP key is exposed as Result in slot 0, key2 to key4 are in slots
''' 1 to 3, and keyFormat, transmissionKey and authentication are in slots 4, 5 and 6.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetStationProfileWEPEncryptionKeysCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The first key has no key1 property; it is reached only through Result.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    Public ReadOnly Property key2() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property key3() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property key4() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    ''' <summary>
    ''' keyFormat is the first non-string slot. Any array shorter than five elements makes this
    ''' property and all later ones throw IndexOutOfRangeException.
    ''' </summary>
    Public ReadOnly Property keyFormat() As KeyFormat
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),KeyFormat)
        End Get
    End Property
    
    ''' <summary>
    ''' CType from Object to Integer goes through the Visual Basic runtime conversion. A boxed
    ''' Integer converts directly, and a Nothing in slot 5 yields 0, which cannot be told apart from
    ''' a real 0.
    ''' </summary>
    Public ReadOnly Property transmissionKey() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),Integer)
        End Get
    End Property
    
    ''' <summary>
    ''' The authentication value is in slot 6, so the array must hold seven elements. For example, a
    ''' six-element array answers keyFormat and transmissionKey but throws here.
    ''' </summary>
    Public ReadOnly Property authentication() As WEPAuthentication
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),WEPAuthentication)
        End Get
    End Property
End Class

''' <summary>
''' Holds eight values for the station profile EAP method. EAPMethod is in slot 0, followed by
''' userName, password and anonymous in slots 1 to 3, validateServerCertificate in slot 4, and
''' commonName, tlsIdentity and tlsCertificate in slots 5 to 7.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetStationProfileEAPMethodCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EAPMethod
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EAPMethod)
        End Get
    End Property
    
    Public ReadOnly Property userName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Returns whatever string is in slot 2 as is. No masking or transformation happens in this
    ''' class.
    ''' </summary>
    Public ReadOnly Property password() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property anonymous() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    ''' <summary>
    ''' This is the only non-string slot after Result. It is an EnabledDisabled value, unboxed from
    ''' slot 4.
    ''' </summary>
    Public ReadOnly Property validateServerCertificate() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property commonName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),String)
        End Get
    End Property
    
    Public ReadOnly Property tlsIdentity() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Slot 7 is the highest index read here, so a full result needs an eight-element array.
    ''' </summary>
    Public ReadOnly Property tlsCertificate() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(7),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for the station profile PSK key query. Its one value is the key string in slot
''' 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetStationProfilePSKKeyCompletedEventArgs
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
''' Pairs an EnabledDisabled state in slot 0 with the fast roaming threshold Integer in slot 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioFastRoamingThresholdCompletedEventArgs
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
    
    ''' <summary>
    ''' The threshold is read whether or not Result reports Disabled. Interpreting the pair is left
    ''' to the caller.
    ''' </summary>
    Public ReadOnly Property threshold() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Same two-slot shape as GetRadioFastRoamingThresholdCompletedEventArgs, but slot 1 holds the
''' delta threshold.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioFastRoamingDeltaThresholdCompletedEventArgs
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
    
    ''' <summary>
    ''' A Nothing in slot 1 converts to 0 through the runtime Integer conversion rather than
    ''' throwing.
    ''' </summary>
    Public ReadOnly Property deltaThreshold() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' The fast roaming threshold count comes back as a single Integer in slot 0, with no accompanying
''' EnabledDisabled state.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioFastRoamingThresholdCountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for the minimum RSSI threshold query. The state is in slot 0 and the threshold
''' Integer in slot 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioMinimumRSSIThresholdCompletedEventArgs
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
    
    Public ReadOnly Property rssiThreshold() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' The scan channel delay is a single Integer in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioScanChannelDelayCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Same single-Integer layout as GetRadioScanChannelDelayCompletedEventArgs, with a separate type
''' for the fast scan channel delay operation.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioFastScanChannelDelayCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Holds the roaming persistence state in slot 0 and its Integer value, exposed as persistence, in
''' slot 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioRoamingPersistanceCompletedEventArgs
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
    
    Public ReadOnly Property persistence() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' The restricted channels come back as an array of GetRadioRestrictedChannelsResponseResult
''' records in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioRestrictedChannelsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The returned array is the stored instance itself, so changing its elements changes what
    ''' later reads of Result return.
    ''' </summary>
    Public ReadOnly Property Result() As GetRadioRestrictedChannelsResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetRadioRestrictedChannelsResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' The largest result in this set, with nineteen slots (indices 0 to 18). Result holds the
''' EnabledDisabled state, and the named properties follow in declaration order, ending with
''' ResponseResult at index 18.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioProfileCompletedEventArgs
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
    
    ''' <summary>
    ''' Slot 1 is cast to DeviceId, and any later slot can only be read if the array reaches that
    ''' index.
    ''' </summary>
    Public ReadOnly Property deviceId() As DeviceId
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),DeviceId)
        End Get
    End Property
    
    Public ReadOnly Property radioOperatingMode() As RadioOperatingMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),RadioOperatingMode)
        End Get
    End Property
    
    Public ReadOnly Property radioPhyType() As RadioPhyType
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),RadioPhyType)
        End Get
    End Property
    
    Public ReadOnly Property autoState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property
    
    ''' <summary>
    ''' Channel is the first Integer in the profile, read from slot 5. Like every Integer slot here,
    ''' a Nothing yields 0.
    ''' </summary>
    Public ReadOnly Property channel() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),Integer)
        End Get
    End Property
    
    Public ReadOnly Property powerControlMode() As PowerControlMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),PowerControlMode)
        End Get
    End Property
    
    ''' <summary>
    ''' powerDBm is stored as a String, not a number, so callers must parse it themselves.
    ''' </summary>
    Public ReadOnly Property powerDBm() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(7),String)
        End Get
    End Property
    
    Public ReadOnly Property radioInterval() As RadioInterval
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(8),RadioInterval)
        End Get
    End Property
    
    Public ReadOnly Property delay() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(9),Integer)
        End Get
    End Property
    
    Public ReadOnly Property rssiState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(10),EnabledDisabled)
        End Get
    End Property
    
    ''' <summary>
    ''' The profile repeats several single-value queries as state and value pairs: rssiState and
    ''' rssiThreshold in slots 10 and 11, fastRoamingState and fastRoamingThreshold in slots 12 and
    ''' 13, and roamingPersistenceState and persistance in slots 14 and 15.
    ''' </summary>
    Public ReadOnly Property rssiThreshold() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(11),Integer)
        End Get
    End Property
    
    Public ReadOnly Property fastRoamingState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(12),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property fastRoamingThreshold() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(13),Integer)
        End Get
    End Property
    
    Public ReadOnly Property roamingPersistenceState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(14),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property persistance() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(15),Integer)
        End Get
    End Property
    
    Public ReadOnly Property rtsThresholdState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(16),EnabledDisabled)
        End Get
    End Property
    
    ''' <summary>
    ''' bytes reads slot 17 and pairs with rtsThresholdState in slot 16. For example, an
    ''' eighteen-element array answers bytes but makes ResponseResult throw.
    ''' </summary>
    Public ReadOnly Property bytes() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(17),Integer)
        End Get
    End Property
    
    ''' <summary>
    ''' This is the only array-typed slot in the profile. Nothing in slot 18 is returned as Nothing.
    ''' </summary>
    Public ReadOnly Property ResponseResult() As GetRadioProfileResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(18),GetRadioProfileResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for the wireless NAT query, reduced to an EnabledDisabled value in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWirelessNATCompletedEventArgs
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
''' The wireless DHCP client id is returned as the string in slot 0, with Nothing passed through
''' unchanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWirelessDHCPClientIdCompletedEventArgs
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
''' Completion data for the wireless IP assignation mode query. Its one value is an
''' IPAssignationMode in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWirelessIPAssignationModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As IPAssignationMode
        Get
            ' As in every class here, the error check comes first, so a failed call never reaches
            ' the cast even when slot 0 holds a value.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),IPAssignationMode)
        End Get
    End Property
End Class
