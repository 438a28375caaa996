' Carries the outcome of asynchronous web-service calls to their completion handlers. Each class
' wraps the object array produced when a call finishes, together with the error, cancellation flag
' and caller state that it hands to the AsyncCompletedEventArgs base. The array holds the call's
' return value at index 0 and any further returned values after it, each at the fixed index its
' property reads. Every property getter first calls RaiseExceptionIfNecessary, so reading a value
' after a failed or cancelled call throws instead of returning data. The only state in any class
' is the stored array, and nothing is cached between reads.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Arguments for a finished GetVirtualSCMaxAssociation call; the array is read at a single slot,
''' index 0, converted to Integer and exposed through Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCMaxAssociationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Values produced by the finished call, return value first. The field keeps the caller's array
    ''' reference rather than a copy, so later writes to that array show through every property.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend limits construction to this assembly. If results is Nothing, a failed or cancelled
    ''' call still reports its own error, because every getter checks that before indexing; after a
    ''' success, a Nothing array would throw NullReferenceException on the first read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' MyBase.New has to be the first statement of a VB constructor; it records exception,
        ' cancelled and userState as Error, Cancelled and UserState, which
        ' RaiseExceptionIfNecessary reads on every property access.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Recomputed on each access with no caching, so two reads both run the failure check and the
    ''' conversion again.
    ''' </summary>
    Public ReadOnly Property Result() As Integer
        Get
            ' Throws TargetInvocationException wrapping Error if the call failed, otherwise
            ' InvalidOperationException if it was cancelled; only a successful completion reaches
            ' the array read on the next line.
            Me.RaiseExceptionIfNecessary
            ' CType applies VB's runtime conversion to the boxed slot: a Nothing slot reads as 0
            ' instead of failing, while an array with no element 0 throws
            ' IndexOutOfRangeException.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Same one-slot layout as the max-association arguments, except that index 0 is converted to
''' EnabledDisabled instead of Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCRadioStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One-element result array in practice; only index 0 is read by this class.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the reference only; the base class already holds the error and cancellation state
        ' passed on the previous line.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' The check runs on every read, so a handler that tests Error and Cancelled first can
            ' avoid the exception altogether.
            Me.RaiseExceptionIfNecessary
            ' Whatever CType produces from the boxed slot is handed to the caller as is, with no
            ' range or value validation here.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' One-slot arguments whose index 0 is converted to WirelessForwarding rather than to a simple
''' setting value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCPublicForwardingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As WirelessForwarding
        Get
            Me.RaiseExceptionIfNecessary
            ' No check happens at construction; a slot of an incompatible type fails with
            ' InvalidCastException only when this conversion runs.
            Return CType(Me.results(0),WirelessForwarding)
        End Get
    End Property
End Class

''' <summary>
''' Single EnabledDisabled slot, the same shape as the radio-state arguments.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCWirelessToLANBridgingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' Checking before indexing means a failed call surfaces its real error rather than a
            ' NullReferenceException or IndexOutOfRangeException from an empty or short array.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' One EnabledDisabled value at index 0 for a GetVirtualSCHTMLRedirect call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCHTMLRedirectCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Conversion happens per read, so each access returns a fresh conversion of the same
            ' stored slot.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' One EnabledDisabled value at index 0 for a GetVirtualSCAccessControl call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCAccessControlCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' A cancelled call throws here even when results holds a value, since cancellation is
            ' reported before any slot is read.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' One EnabledDisabled value at index 0 for a GetVirtualSCUseForAuthentication call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCUseForAuthenticationCompletedEventArgs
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
''' One EnabledDisabled value at index 0 for a GetVirtualSCUseAccessController call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCUseAccessControllerCompletedEventArgs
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
''' Eight-slot arguments: 0 Result, 1 localHTMLState, 2 radiusHTMLState, 3 authenticationRadiusName,
''' 4 authenticationTimeout, 5 radiusAccountingState, 6 accountingRadiusName, 7
''' activeDirectoryHTMLState. Each property hard-codes its index, so inserting a value means
''' shifting every later index to match the order the array was filled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCHTMLAuthenticationCompletedEventArgs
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
    ''' The first value after Result sits at index 1. Each property reads a single fixed slot, so
    ''' activeDirectoryHTMLState is readable only if the array has at least eight elements.
    ''' </summary>
    Public ReadOnly Property localHTMLState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property radiusHTMLState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    ''' <summary>
    ''' String slots pass through CType unchanged, and a Nothing slot comes back as Nothing.
    ''' </summary>
    Public ReadOnly Property authenticationRadiusName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    ''' <summary>
    ''' For example, an array whose fifth element is the boxed value 30 makes this return 30; a
    ''' Nothing slot in that position returns 0.
    ''' </summary>
    Public ReadOnly Property authenticationTimeout() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),Integer)
        End Get
    End Property
    
    Public ReadOnly Property radiusAccountingState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property accountingRadiusName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),String)
        End Get
    End Property
    
    Public ReadOnly Property activeDirectoryHTMLState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Last slot, index 7. This is the first read to throw IndexOutOfRangeException if the
            ' array holds seven or fewer values.
            Return CType(Me.results(7),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Same eight-slot layout as the HTML authentication arguments, with VPN states at indexes 1, 2 and
''' 7. Indexes 3 to 6 carry the same types in the same order: String, Integer, EnabledDisabled,
''' String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCVPNAuthenticationCompletedEventArgs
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
    ''' Index 1, directly after Result; reading it requires at least two elements.
    ''' </summary>
    Public ReadOnly Property localVPNState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property radiusVPNState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property authenticationRadiusName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Integer at index 4; a Nothing slot reads as 0, so a zero here does not by itself distinguish
    ''' an absent value from a real zero.
    ''' </summary>
    Public ReadOnly Property authenticationTimeout() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),Integer)
        End Get
    End Property
    
    Public ReadOnly Property radiusAccountingState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property accountingRadiusName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),String)
        End Get
    End Property
    
    Public ReadOnly Property activeDirectoryVPNState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 7 is the highest slot read by this class; an array of eight elements covers
            ' every property.
            Return CType(Me.results(7),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Two-slot arguments: index 0 is an EnabledDisabled Result and index 1 is the SecurityFilterMode
''' exposed as mode.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCWirelessSecurityFilterModeCompletedEventArgs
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
    ''' mode is read independently of Result; each getter repeats the failure check, so either can
    ''' be read first.
    ''' </summary>
    Public ReadOnly Property mode() As SecurityFilterMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),SecurityFilterMode)
        End Get
    End Property
End Class

''' <summary>
''' One String at index 0 for a GetVirtualSCWirelessSecurityFilterMAC call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCWirelessSecurityFilterMACCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot returns Nothing, so callers see the absence of a value rather than an
            ' exception.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Two String slots: Result at index 0 and inFilter at index 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCWirelessSecurityFilterCustomCompletedEventArgs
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
    
    ''' <summary>
    ''' Second returned value; it needs a two-element array, while Result alone works with one.
    ''' </summary>
    Public ReadOnly Property inFilter() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

''' <summary>
''' Index 0 holds a whole GetVirtualSCIngressMappingResponseResult array rather than a single value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCIngressMappingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetVirtualSCIngressMappingResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' For an array type, CType is a reference conversion, so every read returns the same
            ' array instance, and changes a handler makes to its elements are visible to later
            ' reads. A Nothing slot returns Nothing, which is distinct from an empty array.
            Return CType(Me.results(0),GetVirtualSCIngressMappingResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Three String slots: Result at 0, interceptedInterface at 1 and authenticatedInterface at 2.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCEgressMappingCompletedEventArgs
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
    
    Public ReadOnly Property interceptedInterface() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Highest index read here; a three-element array is needed for every property to work.
    ''' </summary>
    Public ReadOnly Property authenticatedInterface() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

''' <summary>
''' Two EnabledDisabled slots: Result at index 0 and realmAccountingState at index 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCRealmStateCompletedEventArgs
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
    ''' Reads index 1 with its own failure check, independent of whether Result was read first.
    ''' </summary>
    Public ReadOnly Property realmAccountingState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' One EnabledDisabled value at index 0 for a GetVirtualSCIdentityStationsByIPOnlyState call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCIdentityStationsByIPOnlyStateCompletedEventArgs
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
''' Mixed two-slot arguments: an EnabledDisabled Result at index 0 followed by the String nasId at
''' index 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCAccessControlLocalNASIdCompletedEventArgs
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
    ''' String at index 1; the conversion cannot fail for a Nothing slot, which is returned as
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property nasId() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

''' <summary>
''' Four slots of mixed types: Integer Result at 0, String username at 1, Integer sessionTimeout at
''' 2 and Integer maxUserConnections at 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCLocalUserCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Unlike most single-setting classes here, Result is an Integer rather than an EnabledDisabled
    ''' value.
    ''' </summary>
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Integer)
        End Get
    End Property
    
    Public ReadOnly Property username() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 2; for example, a boxed 600 there returns 600, and a Nothing slot returns 0.
    ''' </summary>
    Public ReadOnly Property sessionTimeout() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 3 is the last slot; a four-element array is needed for this read.
    ''' </summary>
    Public ReadOnly Property maxUserConnections() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Index 0 holds a GetVirtualSCLocalUsersListResponseResult array, returned by reference like the
''' ingress mapping list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCLocalUsersListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetVirtualSCLocalUsersListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot gives Nothing and an empty array gives an empty array; the cast does
            ' not turn one into the other.
            Return CType(Me.results(0),GetVirtualSCLocalUsersListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Twelve-slot arguments: 0 Result (Integer), 1 radiusName, 2 authenticationPort, 3 accountingPort,
''' 4 authenticationMethod, 5 nasId, 6 primaryServerFirstState, 7 primaryServerAddr, 8
''' accountingRetryTimeoutState, 9 accountingRetryTimeout, 10 useMessageAuthenticator, 11
''' forceNasPortToVLANID. The array must hold twelve elements for every property to be readable.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSProfileCompletedEventArgs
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
    
    Public ReadOnly Property radiusName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Integer slots 2 and 3 hold the two port values; a Nothing slot in either returns 0.
    ''' </summary>
    Public ReadOnly Property authenticationPort() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    Public ReadOnly Property accountingPort() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),Integer)
        End Get
    End Property
    
    Public ReadOnly Property authenticationMethod() As AuthenticationMethod
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),AuthenticationMethod)
        End Get
    End Property
    
    Public ReadOnly Property nasId() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 6 is converted to EnabledDisabled, and index 7 that follows is a String.
    ''' </summary>
    Public ReadOnly Property primaryServerFirstState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property primaryServerAddr() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(7),String)
        End Get
    End Property
    
    Public ReadOnly Property accountingRetryTimeoutState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(8),EnabledDisabled)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 9 reads as an Integer on its own; nothing here ties it to the state at index 8, so
    ''' callers read both separately.
    ''' </summary>
    Public ReadOnly Property accountingRetryTimeout() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(9),Integer)
        End Get
    End Property
    
    Public ReadOnly Property useMessageAuthenticator() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(10),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property forceNasPortToVLANID() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 11 is the highest slot read by any class in this file.
            Return CType(Me.results(11),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' One String at index 0 for a GetRADIUSProfileUniqueId call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSProfileUniqueIdCompletedEventArgs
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
''' Index 0 holds a GetRADIUSProfileListResponseResult array, returned by reference.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSProfileListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetRADIUSProfileListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetRADIUSProfileListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Three slots: String Result at 0, String radiusName at 1 and a ServerId at 2.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSProfileServerCompletedEventArgs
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
    
    Public ReadOnly Property radiusName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property serverId() As ServerId
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 2 is converted to ServerId through CType; an incompatible boxed value throws
            ' InvalidCastException at this read.
            Return CType(Me.results(2),ServerId)
        End Get
    End Property
End Class

''' <summary>
''' One EnabledDisabled value at index 0 for a GetRADIUSServerAllowedAuthenticationMethod call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSServerAllowedAuthenticationMethodCompletedEventArgs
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
''' One EnabledDisabled value at index 0 for a GetRADIUSServerProxyDetectSSIDFromNASIdState call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSServerProxyDetectSSIDFromNASIdStateCompletedEventArgs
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
''' One Integer at index 0; as with the other Integer slots, a Nothing value reads as 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSServerProxyAccountingSessionNumberCompletedEventArgs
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
''' One EnabledDisabled value at index 0 for a GetRADIUSServerClientAuthorizationState call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSServerClientAuthorizationStateCompletedEventArgs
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
''' Index 0 holds a GetRADIUSServerClientAuthorizationListResponseResult array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSServerClientAuthorizationListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetRADIUSServerClientAuthorizationListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Each read returns the same stored array instance and repeats the failure check, as
            ' the other list results do.
            Return CType(Me.results(0),GetRADIUSServerClientAuthorizationListResponseResult())
        End Get
    End Property
End Class
