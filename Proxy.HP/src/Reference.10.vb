' Carries the outcome of asynchronous web service calls to the code that handles their completion
' events. Each class wraps the object array produced for one operation, together with the error,
' cancellation flag and caller state held by its AsyncCompletedEventArgs base. Result reads slot 0
' and any further properties read slots 1, 2 and onward, so the order of the array is the contract
' between whoever builds these arguments and whoever reads them. Every getter first calls
' RaiseExceptionIfNecessary, so typed values come back only for a call that neither failed nor was
' cancelled. Each slot is converted only when its property is read, not when the object is built.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Completion arguments for the AllowAnyIP query, which returns two EnabledDisabled values: the
''' operation's own result in slot 0 and useDynamicIPState in slot 1. The attributes make the
''' debugger step over these members and keep the designer in code view.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetClientStationSecurityAllowAnyIPCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Raw values in the order the service returned them. The array reference is kept exactly as
    ''' passed, so its length decides which properties can be read without an
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend, so only code in the same assembly can create these. The base constructor keeps the
    ''' error, the cancelled flag and userState, which a caller can use to tell overlapping calls
    ''' apart.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' Throws a TargetInvocationException wrapping Error when the call failed, or an
            ' InvalidOperationException when it was cancelled, before any slot is touched.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property

    Public ReadOnly Property useDynamicIPState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Needs an array of at least two elements. With a one-element array Result still
            ' works, but this getter throws.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' HttpProxy variant of the same layout: slot 0 holds the main state and slot 1 holds
''' httpProxyForHTMLOnlyState, both EnabledDisabled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetClientStationSecurityHttpProxyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Read by both getters and never reassigned after the constructor, so every read sees the
    ''' array the constructor received.
    ''' </summary>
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

    Public ReadOnly Property httpProxyForHTMLOnlyState() As EnabledDisabled
        Get
            ' Each getter repeats the failure check on its own, so reading only this property
            ' still surfaces an error or a cancellation.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' SmtpProxy completion exposes a single EnabledDisabled value from slot 0. Any extra elements in
''' the array are ignored.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetClientStationSecuritySmtpProxyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' The cast happens on each read rather than once in the constructor. An unexpected
            ' value in slot 0 therefore shows up here, not when the event is raised.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the NOCReplyMessageState query, with a single EnabledDisabled value in
''' slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetNOCReplyMessageStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' Checking for failure first means a failed call never reaches the array, which may be
            ' empty or absent in that case.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the VirtualSCMACAuthTimeout query, whose single result is an Integer in
''' slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCMACAuthTimeoutCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' The Integer is returned as the service reported it. No unit conversion or range
            ' check is applied here.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as the VirtualSCMACAuthTimeout arguments: one Integer in slot 0. It is a distinct
''' type, so the two completions cannot be mixed up by type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetMACAuthTimeoutCompletedEventArgs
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
''' Completion arguments for the AutomationHTTPServer query. Result is a String in slot 0 and
''' automationHTTPServerPort is an Integer in slot 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAutomationHTTPServerCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing in slot 0 comes back as Nothing rather than an error, so callers should
            ' test for it before using the string.
            Return CType(Me.results(0),String)
        End Get
    End Property

    Public ReadOnly Property automationHTTPServerPort() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Read independently of Result. Both must be read to get the full reply, and each read
            ' repeats the failure check.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the RADIUSCalledStationIdPort query, carrying one String in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSCalledStationIdPortCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The string is passed through unchanged. No trimming, parsing or validation happens
            ' here.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the NOCAuthenticationMode query, with one EnabledDisabled value in slot
''' 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetNOCAuthenticationModeCompletedEventArgs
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
''' Completion arguments for the CoordinatedModeConfigRevision query, whose result is a ULong in
''' slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetCoordinatedModeConfigRevisionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' ULong keeps the full unsigned 64-bit range, so a revision such as 18446744073709551615 reads
    ''' intact. Converting it to Long overflows for anything above 9223372036854775807, so compare
    ''' revisions as ULong.
    ''' </summary>
    Public ReadOnly Property Result() As ULong
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ULong)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the ControlledOperationalModeState query, with one EnabledDisabled
''' value in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetControlledOperationalModeStateCompletedEventArgs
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
''' Completion arguments for the VirtualSCL2FastAuthentication query, with one EnabledDisabled value
''' in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCL2FastAuthenticationCompletedEventArgs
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
''' Single-value completion for VirtualSCL3MobilityState, distinct from the three-slot
''' VirtualSCL3Mobility arguments that follow.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCL3MobilityStateCompletedEventArgs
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
''' Completion arguments for the VirtualSCL3Mobility query, with three slots: the EnabledDisabled
''' state in slot 0, homeNetworkSelectionMethod in slot 1 and homeNetworkSelectionFallbackMethod in
''' slot 2.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCL3MobilityCompletedEventArgs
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

    Public ReadOnly Property homeNetworkSelectionMethod() As L3MobilityHNSMethod
        Get
            Me.RaiseExceptionIfNecessary
            ' Slots 1 and 2 share the L3MobilityHNSMethod type. Only their positions tell the
            ' primary method from the fallback, so swapping them in the array would swap the
            ' meanings silently.
            Return CType(Me.results(1),L3MobilityHNSMethod)
        End Get
    End Property

    Public ReadOnly Property homeNetworkSelectionFallbackMethod() As L3MobilityHNSMethod
        Get
            Me.RaiseExceptionIfNecessary
            ' Needs a three-element array. With a two-element array the first two getters work and
            ' this one throws IndexOutOfRangeException.
            Return CType(Me.results(2),L3MobilityHNSMethod)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the RadioChannelAndMode query, which uses five slots: EnabledDisabled
''' at 0, DeviceId at 1, channel at 2, RadioOperatingMode at 3 and RadioPhyType at 4.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioChannelAndModeCompletedEventArgs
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

    Public ReadOnly Property deviceId() As DeviceId
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 holds a value of type DeviceId. The property shares that name, which Visual
            ' Basic resolves by context.
            Return CType(Me.results(1),DeviceId)
        End Get
    End Property

    Public ReadOnly Property channel() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' The channel number is returned as reported, with no check against any radio band.
            Return CType(Me.results(2),Integer)
        End Get
    End Property

    Public ReadOnly Property radioOperatingMode() As RadioOperatingMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),RadioOperatingMode)
        End Get
    End Property

    Public ReadOnly Property radioPhyType() As RadioPhyType
        Get
            Me.RaiseExceptionIfNecessary
            ' The last slot. For example, an array of length 4 lets channel and radioOperatingMode
            ' be read, but makes this getter throw IndexOutOfRangeException.
            Return CType(Me.results(4),RadioPhyType)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the VirtualSCRadioAssignation query, with three EnabledDisabled slots:
''' Result at 0, stateRadio2 at 1 and stateRadio3 at 2.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCRadioAssignationCompletedEventArgs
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

    Public ReadOnly Property stateRadio2() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Each radio state is read on its own. Nothing here combines them or requires them to
            ' agree.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property

    Public ReadOnly Property stateRadio3() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the ProvisioningDiscoveryState query, with one EnabledDisabled value in
''' slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetProvisioningDiscoveryStateCompletedEventArgs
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
''' Completion arguments for the ProvisioningInterface query, with four slots: state at 0, vlanState
''' at 1, vlanId at 2 and the IPAssignationMode at 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetProvisioningInterfaceCompletedEventArgs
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

    Public ReadOnly Property vlanState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property

    Public ReadOnly Property vlanId() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' vlanId is returned whatever vlanState holds. Nothing in this class ties the two
            ' together, so the reader decides how they relate.
            Return CType(Me.results(2),Integer)
        End Get
    End Property

    Public ReadOnly Property assignationMode() As IPAssignationMode
        Get
            Me.RaiseExceptionIfNecessary
            ' The assignation mode sits last. An array of three elements makes only this getter
            ' fail.
            Return CType(Me.results(3),IPAssignationMode)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the ProvisioningInterfaceStaticIP query, with three String slots:
''' Result at 0, ipMask at 1 and ipGateway at 2.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetProvisioningInterfaceStaticIPCompletedEventArgs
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

    Public ReadOnly Property ipMask() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Returned as text, not parsed into an address type. A caller needing numeric form
            ' must parse it and handle a Nothing slot.
            Return CType(Me.results(1),String)
        End Get
    End Property

    Public ReadOnly Property ipGateway() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the ProvisioningDNSDomain query, carrying one String in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetProvisioningDNSDomainCompletedEventArgs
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
''' Completion arguments for the ProvisioningServiceIPState query, with one EnabledDisabled value in
''' slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetProvisioningServiceIPStateCompletedEventArgs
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
''' Completion arguments for the ProvisioningServiceDNSNameState query, with one EnabledDisabled
''' value in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetProvisioningServiceDNSNameStateCompletedEventArgs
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
''' Completion arguments for the ProvisioningIEEE8021X query, with four slots: state at 0, eapMethod
''' at 1, eapIdentity at 2 and anonymousIdentity at 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetProvisioningIEEE8021XCompletedEventArgs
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

    Public ReadOnly Property eapMethod() As EAPMethod
        Get
            Me.RaiseExceptionIfNecessary
            ' The EAPMethod value in slot 1 is returned as is. This class does not check it
            ' against the strings that follow.
            Return CType(Me.results(1),EAPMethod)
        End Get
    End Property

    Public ReadOnly Property eapIdentity() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property

    Public ReadOnly Property anonymousIdentity() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Slots 2 and 3 are both String, so only position separates eapIdentity from
            ' anonymousIdentity.
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the ServiceAvailability query, with one EnabledDisabled value in slot
''' 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetServiceAvailabilityCompletedEventArgs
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
''' Completion arguments for the ControlledNetworkGetGroupList query, whose only slot holds an array
''' of ControlledNetworkGetGroupListResponseResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetGroupListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As ControlledNetworkGetGroupListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' The cast returns the array object held in slot 0 itself. Any change a handler makes
            ' to its elements is seen by every later reader of these arguments. A Nothing slot
            ' yields Nothing, so test before iterating.
            Return CType(Me.results(0),ControlledNetworkGetGroupListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the ControlledNetworkGetAP query, with five slots: Result (String) at
''' 0, productType at 1, and the strings location, contact and grpName at 2 to 4.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetAPCompletedEventArgs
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

    Public ReadOnly Property productType() As ControlledNetworkProductType
        Get
            Me.RaiseExceptionIfNecessary
            ' The only non-string slot here. Its ControlledNetworkProductType value sits between
            ' the Result string and the three descriptive strings.
            Return CType(Me.results(1),ControlledNetworkProductType)
        End Get
    End Property

    Public ReadOnly Property location() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property

    Public ReadOnly Property contact() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property

    Public ReadOnly Property grpName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The last slot, index 4. It throws IndexOutOfRangeException when the array has four
            ' or fewer elements.
            Return CType(Me.results(4),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the ControlledNetworkGetVirtualSCBinding query, with four slots: state
''' at 0, networkProfileName at 1, the VSCRadioBinding at 2 and locationAwareGroup at 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetVirtualSCBindingCompletedEventArgs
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

    Public ReadOnly Property networkProfileName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property

    Public ReadOnly Property activeRadio() As VSCRadioBinding
        Get
            Me.RaiseExceptionIfNecessary
            ' activeRadio comes from slot 2, between the two strings, so the two string slots
            ' cannot be read as neighbours in the array.
            Return CType(Me.results(2),VSCRadioBinding)
        End Get
    End Property

    Public ReadOnly Property locationAwareGroup() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the ControlledNetworkGetVirtualSCBindingList query, whose slot 0 holds
''' an array of ControlledNetworkGetVirtualSCBindingListResponseResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetVirtualSCBindingListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As ControlledNetworkGetVirtualSCBindingListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the stored array object itself, not a copy. An empty array and Nothing are
            ' different outcomes, and handlers should allow for both.
            Return CType(Me.results(0),ControlledNetworkGetVirtualSCBindingListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the ControlledNetworkGetFilteredAPList query, whose slot 0 holds an
''' array of ControlledNetworkGetFilteredAPListResponseResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetFilteredAPListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As ControlledNetworkGetFilteredAPListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Any filtering happened before these arguments were built. This getter only casts the
            ' stored array.
            Return CType(Me.results(0),ControlledNetworkGetFilteredAPListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the ControlledNetworkGetConfiguredAPList query, whose slot 0 holds an
''' array of ControlledNetworkGetConfiguredAPListResponseResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetConfiguredAPListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As ControlledNetworkGetConfiguredAPListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ControlledNetworkGetConfiguredAPListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for the ControlledNetworkGetDiscoveredAPStatus query, whose slot 0 holds an
''' array of ControlledNetworkGetDiscoveredAPStatusResponseResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetDiscoveredAPStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As ControlledNetworkGetDiscoveredAPStatusResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' As with the other list results, a failed or cancelled call throws before the cast,
            ' so a returned array always comes from a completed call.
            Return CType(Me.results(0),ControlledNetworkGetDiscoveredAPStatusResponseResult())
        End Get
    End Property
End Class
