' Holds the outcome of asynchronous service calls, one event-args class per call. Each class is
' built from three things: the object array of response values, the error if any, the cancel flag
' and the caller's state token. Every typed property first calls RaiseExceptionIfNecessary, so
' reading any value from a failed or cancelled call throws instead of returning data. It then
' converts one fixed slot of the array: slot 0 always backs Result, and higher slots back the
' extra named outputs in the order they are declared. The classes share no state; each instance
' reads only the array it was handed.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' This GetDeviceDiscoveryInterfaceList action shall get the list of device discovery interfaces 
''' and their associated states and visibility which are visible to an associated device discovery 
''' device control protocol (DCP) mobility controller (MC).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetDeviceDiscoveryInterfaceListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Response values in slot order. The constructor keeps the same array reference it receives,
    ''' so the getters read whatever that array holds at the moment they are called.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend, so only code in this assembly can build one. The exception, cancelled and userState
    ''' arguments go to the base class, which exposes them as Error, Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As GetDeviceDiscoveryInterfaceListResponseResult()
        Get
            ' Throws before any slot is touched when the call failed or was cancelled. A failed
            ' call therefore surfaces as an exception here rather than as a cast error on missing
            ' data.
            Me.RaiseExceptionIfNecessary()
            ' Slot 0 holds the whole list as one array. The cast hands back that same array
            ' without copying it, and Nothing in the slot comes back as Nothing rather than as an
            ' empty array.
            Return CType(Me.results(0), GetDeviceDiscoveryInterfaceListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' This GetDeviceDiscoveryPriority action shall get the mobility controller device discovery priority
''' protocol list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetDeviceDiscoveryPriorityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One output only: the priority in slot 0, read as an Integer.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' With Option Strict Off this is a runtime conversion. A boxed Integer comes back
            ' unchanged, while Nothing in slot 0 comes back as 0, which looks the same as a real
            ' priority of 0.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' This GetMobilityControllerDiscovery action shall get a list of visible mobility controller devices
''' and their current status.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetMobilityControllerDiscoveryCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Three outputs share this array: slot 0 backs Result, slot 1 backs primaryControllerState and
    ''' slot 2 backs primaryControllerAddress. An array shorter than three makes the later getters
    ''' throw IndexOutOfRangeException even though Result still works.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    Public ReadOnly Property primaryControllerState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Reads slot 1, which has the same type as Result but holds a separate value. Swapping
            ' the two indexes would still compile and would silently return the wrong state.
            Return CType(Me.results(1), EnabledDisabled)
        End Get
    End Property

    Public ReadOnly Property primaryControllerAddress() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The one String output of this call. Nothing in slot 2 comes back as Nothing, so
            ' callers should test for it before using the address.
            Return CType(Me.results(2), String)
        End Get
    End Property
End Class

''' <summary>
''' This GetRFIdentification action shall get whether the RF device supports the ability for a
''' mobile device to request unique access codes for itself.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetRFIdentificationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Single-slot response: only index 0 is ever read, so any extra array entries are ignored.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' The same error check guards this conversion, so Result never returns a value for a
            ' cancelled call.
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetPublicIPSubnetStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two slots: the state in slot 0 and the lease duration in slot 1.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    Public ReadOnly Property publicIPSubnetLeaseDuration() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' Both getters run the same error check, so they either both return or both throw. The
            ' duration is returned even when slot 0 reports the feature off.
            Return CType(Me.results(1), Integer)
        End Get
    End Property
End Class

''' <summary>
''' This GetRememberAndAutoReauthenticateState action shall get whether the remember and auto
''' reauthenticate control is enabled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetRememberAndAutoReauthenticateStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Pairs the state in slot 0 with the delay in slot 1.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    Public ReadOnly Property delay() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' Returned as received with no range check, so a zero or negative number passes
            ' straight through. Nothing in the slot reads as 0.
            Return CType(Me.results(1), Integer)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetPaymentServiceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Four slots, each read by its matching property below: 0 is the state, 1 currency, 2 taxRate
    ''' and 3 serviceType.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    Public ReadOnly Property currency() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Currency is kept as the raw string from slot 1; no format is enforced here.
            Return CType(Me.results(1), String)
        End Get
    End Property

    Public ReadOnly Property taxRate() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The tax rate stays text rather than a number, so any parsing, rounding or validation
            ' is left to the caller.
            Return CType(Me.results(2), String)
        End Get
    End Property

    Public ReadOnly Property serviceType() As PaymentServiceType
        Get
            Me.RaiseExceptionIfNecessary()
            ' Highest slot of this class. An array of three or fewer entries makes this getter
            ' throw IndexOutOfRangeException while the first three still succeed.
            Return CType(Me.results(3), PaymentServiceType)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetAuthorizeNetPaymentServiceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Three string slots. Unlike most classes here, Result itself is a String.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 0, read as a String. Nothing in the slot is returned as Nothing.
            Return CType(Me.results(0), String)
        End Get
    End Property

    Public ReadOnly Property loginID() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 1. Like every getter, it repeats the error check, so it can be read on its own
            ' without first reading Result.
            Return CType(Me.results(1), String)
        End Get
    End Property

    Public ReadOnly Property transactionKey() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 2, returned as plain text. The results array keeps this value for as long as
            ' the instance is referenced.
            Return CType(Me.results(2), String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetWorldPayPaymentServiceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Same three-string layout as the class above, with different names for slots 1 and 2.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property

    Public ReadOnly Property installationID() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' installationID comes from slot 1 unchanged.
            Return CType(Me.results(1), String)
        End Get
    End Property

    Public ReadOnly Property paymentResponsePassword() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' paymentResponsePassword comes from slot 2 as plain text, and the array keeps it for
            ' the lifetime of the instance.
            Return CType(Me.results(2), String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetControlledAPAuthenticationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' State in slot 0, interval in slot 1.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    Public ReadOnly Property authInterval() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' authInterval is converted from slot 1 with no bounds check; Nothing there reads as
            ' 0.
            Return CType(Me.results(1), Integer)
        End Get
    End Property
End Class

''' <summary>
''' This GetControlledAPFileAuthenticationList action shall get the state of the file authentication.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetControlledAPFileAuthenticationListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' State in slot 0 and a location string in slot 1.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    Public ReadOnly Property fileLocation() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' fileLocation is the string in slot 1, returned without any path check or
            ' normalisation.
            Return CType(Me.results(1), String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetControlledAPLocalAuthenticationListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Only the state in slot 0 is exposed; this class has no list property.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Any entries beyond slot 0 in the array are never read.
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetControlledAPRADIUSAuthenticationListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Three slots: the state in 0, radiusProfile in 1 and username in 2.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    Public ReadOnly Property radiusProfile() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 1, returned as received.
            Return CType(Me.results(1), String)
        End Get
    End Property

    Public ReadOnly Property username() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 2. It is the last index read, so an array of two entries makes only this getter
            ' fail.
            Return CType(Me.results(2), String)
        End Get
    End Property
End Class

''' <summary>
''' This GetControlledAPProvisioning action shall get the state of the X.509 certificate provisioning
''' feature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetControlledAPProvisioningCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot: the provisioning state at index 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Result is the only output, so this conversion is the whole read path.
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' This GetControlledAPLimit action shall get the configured maximum number of mobile devices
''' that the device can authenticate for network admission.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetControlledAPLimitCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot: the limit at index 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' The limit is converted to Integer with no bounds check. Nothing in slot 0 reads as
            ' 0, which looks the same as a configured limit of 0.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' This GetControlledAPClientDataTunnel action shall get tunnel security.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetControlledAPClientDataTunnelCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot, converted to TunnelSecurity rather than to the EnabledDisabled type that most
    ''' classes here use.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As TunnelSecurity
        Get
            Me.RaiseExceptionIfNecessary()
            ' If slot 0 holds something that cannot be converted to TunnelSecurity, the cast
            ' throws here only after the error check has already passed.
            Return CType(Me.results(0), TunnelSecurity)
        End Get
    End Property
End Class

''' <summary>
''' This GetAdsPresentation action shall get whether ads are presented to unauthenticated users
''' unrequested. If enabled, the MC SHALL present authentication ads to unauthorized users
''' periodically. In some implementations, a user may have to acknowledge these ads. Depending
''' on the MC implementation, the user may only be shown authentication ads once, no matter how
''' many windows/tabs are opened, or if a presentation ad is open when another web browser
''' window is opened.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetAdsPresentationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' State in slot 0 and the presentation interval in slot 1.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    Public ReadOnly Property adsPresentationInterval() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' The interval is returned whatever slot 0 says, so callers decide whether it matters
            ' when presentation is off.
            Return CType(Me.results(1), Integer)
        End Get
    End Property
End Class

''' <summary>
''' This GetRedirectToAdsFrame action shall get whether redirecting a browser to the MC frame is
''' enabled or disabled. If enabled, the MC SHOULD redirect a web browser to the mc frame.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetRedirectToAdsFrameCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot: the redirect state at index 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Read only after the error check, like every other getter.
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' This GetUserReauthenticationOnLocationChangeState action shall get whether or not user reauthentication
''' on location change is enabled, or disabled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetUserReauthenticationOnLocationChangeStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot: the reauthentication state at index 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' The array is not checked for length, so an empty array throws
            ' IndexOutOfRangeException here.
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetCDPStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot: the state at index 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Converted to EnabledDisabled from slot 0.
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetSflowGlobalIfIndexesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot holding all the indexes as a single String.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The indexes arrive together in slot 0; this class does not split or parse them.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetSflowAgentCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Three slots: a String Result in 0, an unsigned address type in 1 and the address string in
    ''' 2.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property

    Public ReadOnly Property sFlowAddressType() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            ' The address type is a UInteger, so it is converted from slot 1 to an unsigned value.
            ' Nothing there reads as 0.
            Return CType(Me.results(1), UInteger)
        End Get
    End Property

    Public ReadOnly Property sFlowAddress() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The address in slot 2 is text; the address type in slot 1 is the only hint to its
            ' form that this class gives.
            Return CType(Me.results(2), String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetSflowControllerStatsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot holding an array of stats entries.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As GetSflowControllerStatsResponseResult()
        Get
            Me.RaiseExceptionIfNecessary()
            ' As with the other array results, the same array object is returned, and Nothing in
            ' slot 0 gives Nothing.
            Return CType(Me.results(0), GetSflowControllerStatsResponseResult())
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetSflowDeviceStatsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot, read as an unsigned integer.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            ' Converted from slot 0 to UInteger; Nothing reads as 0.
            Return CType(Me.results(0), UInteger)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetSflowReceiverTableRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Eight slots: 0 is the String Result, then 1 timeout, 2 maximum datagram size, 3 address
    ''' type, 4 address, 5 port, 6 datagram version and 7 PMM compatibility.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property

    Public ReadOnly Property RcvrTimeout() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 1. The numeric receiver fields are all UInteger, so none of them can be
            ' negative.
            Return CType(Me.results(1), UInteger)
        End Get
    End Property

    Public ReadOnly Property RcvrMaximumDatagramSize() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(2), UInteger)
        End Get
    End Property

    Public ReadOnly Property RcvrAddressType() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            ' The address type in slot 3 goes with the address string in slot 4.
            Return CType(Me.results(3), UInteger)
        End Get
    End Property

    Public ReadOnly Property RcvrAddress() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(4), String)
        End Get
    End Property

    Public ReadOnly Property RcvrPort() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            ' The port is carried as a UInteger, which is wider than the 0 to 65535 port range,
            ' and no range check is made here.
            Return CType(Me.results(5), UInteger)
        End Get
    End Property

    Public ReadOnly Property RcvrDatagramVersion() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(6), UInteger)
        End Get
    End Property

    Public ReadOnly Property RcvrPMMCompatibility() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            ' Highest index read in this file. An array of seven or fewer entries makes this
            ' getter throw IndexOutOfRangeException while the earlier slots still read.
            Return CType(Me.results(7), UInteger)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetSflowCounterTableRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two unsigned slots: Result in 0 and Interval in 1.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), UInteger)
        End Get
    End Property

    Public ReadOnly Property Interval() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            ' Interval is converted from slot 1; Nothing reads as 0.
            Return CType(Me.results(1), UInteger)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetSflowSamplingTableRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Three unsigned slots: Result in 0, PacketSamplingRate in 1 and HeaderSize in 2.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), UInteger)
        End Get
    End Property

    Public ReadOnly Property PacketSamplingRate() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            ' The sampling rate in slot 1 is returned as received.
            Return CType(Me.results(1), UInteger)
        End Get
    End Property

    Public ReadOnly Property HeaderSize() As UInteger
        Get
            Me.RaiseExceptionIfNecessary()
            ' HeaderSize is the last slot here, at index 2.
            Return CType(Me.results(2), UInteger)
        End Get
    End Property
End Class

''' <summary>
''' This GetLLDPProcessState action shall get either whether the LLDP process on the device is
''' enabled or disabled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetLLDPProcessStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot: the process state at index 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Converted from slot 0 after the error check.
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' This GetLLDPRefreshInterval action shall get the LLDP message transmission interval
''' controlling periodic transmission of all locally stored updatable LLDP information to
''' neighboring devices.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetLLDPRefreshIntervalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot: the interval at index 0, read as an Integer.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' Nothing in slot 0 reads as 0, and no range check is made.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' This GetLLDPHoldtimeMultiplier action shall get the LLDP holdtime multiplier. This is a value
''' used by a receiving device to determine the "time to live" value by multiplying the refresh
''' interval by the holdtime multiplier.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetLLDPHoldtimeMultiplierCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot: the multiplier at index 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' For example, a refresh interval of 30 and a multiplier of 4 give a time to live of
            ' 120. This class only returns the 4 and does no multiplication itself.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' This GetLLDPDynamicNameState action shall get whether the LLDP dynamic device name
''' is enabled or disabled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetLLDPDynamicNameStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One slot: the dynamic name state at index 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' An empty array makes this getter throw IndexOutOfRangeException after the error
            ' check passes.
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property
End Class
