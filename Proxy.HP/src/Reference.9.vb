' Carries the outcome of asynchronous service calls back to completion handlers. Each class takes
' the raw Object array of returned values, plus the error, the cancellation flag and the caller's
' token, and exposes the array's slots as typed read-only properties. Every property first calls
' RaiseExceptionIfNecessary, so reading any value after a failed or cancelled call throws instead
' of returning missing data. Classes with several properties read fixed slots: index 0 for Result,
' then the following indexes for the named values, so the array handed to the constructor must be
' filled in that same order. Option Strict Off lets the CType calls below use VB's runtime
' conversions on the Object slots.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Completion arguments whose Result is the array of
''' GetWirelessAssociatedClientStatusResponseResult records in slot 0. DebuggerStepThrough makes the
''' debugger step over these small accessors, and the DesignerCategory value keeps the class opening
''' as plain code rather than in a designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWirelessAssociatedClientStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Returned values kept as received. Arrays are reference types, so this field shares the
    ''' caller's array, and later writes to that array show through the properties.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in the same assembly can build these arguments. The exception and
    ''' cancelled values go to the base class, which uses them to decide whether the properties may
    ''' be read at all.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base constructor records Error, Cancelled and UserState. UserState lets a handler
        ' match this event to the call that passed that token.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Slot 0 is cast to the typed array. A Nothing slot comes back as Nothing, and a slot holding
    ''' an object of another type fails with InvalidCastException.
    ''' </summary>
    Public ReadOnly Property [Result]() As GetWirelessAssociatedClientStatusResponseResult()
        Get
            ' Throws TargetInvocationException wrapping Error when the call failed, or
            ' InvalidOperationException when it was cancelled. Without this check a handler could
            ' read a results array that was never filled.
            Me.RaiseExceptionIfNecessary
            ' An empty or Nothing results array would throw here, so whoever constructs these
            ' arguments must supply at least one element.
            Return CType(Me.results(0),GetWirelessAssociatedClientStatusResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Same shape as the status class above, but slot 0 holds
''' ControlledNetworkGetWirelessAssociatedClientStatusResponseResult records, so the two result
''' types are not interchangeable between the classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetWirelessAssociatedClientStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As ControlledNetworkGetWirelessAssociatedClientStatusResponseResult()
        Get
            ' The error and cancellation check runs on every read, not once in the constructor, so
            ' a handler that never touches Result never sees the exception.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ControlledNetworkGetWirelessAssociatedClientStatusResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Wraps the data-rates call. Its only value is the record array in slot 0, so a one-element
''' results array is enough.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWirelessAssociatedClientDataRatesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetWirelessAssociatedClientDataRatesResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetWirelessAssociatedClientDataRatesResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' ControlledNetwork counterpart of the data-rates arguments. Slot 0 must hold
''' ControlledNetworkGetWirelessAssociatedClientDataRatesResponseResult(), not the plain data-rates
''' array type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetWirelessAssociatedClientDataRatesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As ControlledNetworkGetWirelessAssociatedClientDataRatesResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ControlledNetworkGetWirelessAssociatedClientDataRatesResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Interface status arguments. Result is read from slot 0 only after the base class confirms the
''' call neither failed nor was cancelled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetInterfaceStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetInterfaceStatusResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' A cast between unrelated array types fails at run time even with Option Strict Off,
            ' because CType to an array type is a reference conversion, not a value conversion.
            Return CType(Me.results(0),GetInterfaceStatusResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' ControlledNetwork variant of the interface status arguments, with its own response record type
''' in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetInterfaceStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As ControlledNetworkGetInterfaceStatusResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ControlledNetworkGetInterfaceStatusResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the ControlledNetwork BSSID query. It has no plain counterpart in this file, and
''' its result array sits in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetWirelessBSSIDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As ControlledNetworkGetWirelessBSSIDResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ControlledNetworkGetWirelessBSSIDResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Neighborhood status arguments. Slot 0 holds the record array, and any further slots in results
''' are ignored.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWirelessNeighborhoodStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetWirelessNeighborhoodStatusResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetWirelessNeighborhoodStatusResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the rogue access point status call. They follow the same single-slot pattern as
''' the status classes above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWirelessRogueAPStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetWirelessRogueAPStatusResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetWirelessRogueAPStatusResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Satellite list status arguments. A Nothing slot 0 yields a Nothing array, so handlers should
''' check for Nothing before iterating.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSatelliteListStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetSatelliteListStatusResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetSatelliteListStatusResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' WDS interfaces status arguments. The record array comes from slot 0 after the error and
''' cancellation check.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWDSInterfacesStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetWDSInterfacesStatusResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetWDSInterfacesStatusResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the DWDS possible peer list. They use the single-slot layout, with the typed array
''' at index 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDWDSPossiblePeerListStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetDWDSPossiblePeerListStatusResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetDWDSPossiblePeerListStatusResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the list of users under access control. Result casts slot 0 to that call's own
''' response record array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAuthenticatedAccessControlledUserListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetAuthenticatedAccessControlledUserListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetAuthenticatedAccessControlledUserListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Counterpart for users not under access control. Its slot 0 must hold
''' GetAuthenticatedNonAccessControlledUserListResponseResult(), or the cast throws.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAuthenticatedNonAccessControlledUserListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetAuthenticatedNonAccessControlledUserListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetAuthenticatedNonAccessControlledUserListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' RADIUS server totals arguments. The statistics arrive as a record array in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSServerTotalStatisticsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetRADIUSServerTotalStatisticsResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetRADIUSServerTotalStatisticsResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' RADIUS per-client statistics arguments. They have the same layout as the totals class, but a
''' distinct record type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSServerClientStatisticsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetRADIUSServerClientStatisticsResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetRADIUSServerClientStatisticsResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Eight-slot arguments. Index 0 is Result, indexes 1 to 5 are strings in property order
''' (secondaryIP, circuitID, remoteID, giAddr, giMask), and indexes 6 and 7 are EnabledDisabled
''' values. Reading forwardToEgressInterface needs an array of at least eight elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCDHCPRelayCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Under Option Strict Off, CType from Object to String uses VB runtime conversion. A Nothing
    ''' slot stays Nothing, and a boxed number is turned into its text form rather than rejected.
    ''' </summary>
    Public ReadOnly Property [Result]() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Each named property reads its own fixed index. Inserting or reordering a slot in the array
    ''' shifts every later property onto the wrong value without any error.
    ''' </summary>
    Public ReadOnly Property secondaryIP() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property circuitID() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property remoteID() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    Public ReadOnly Property giAddr() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
    
    Public ReadOnly Property giMask() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Slot 6 is converted to the EnabledDisabled enum. Like every other getter here, it repeats
    ''' the error check, so no property bypasses it.
    ''' </summary>
    Public ReadOnly Property state() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),EnabledDisabled)
        End Get
    End Property
    
    ''' <summary>
    ''' Slot 7 is the last index this class reads. For example, a seven-element array still serves
    ''' state but throws IndexOutOfRangeException here.
    ''' </summary>
    Public ReadOnly Property forwardToEgressInterface() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(7),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Fixed DHCP leases arguments. The lease records are an array in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDHCPFixedLeasesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetDHCPFixedLeasesResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetDHCPFixedLeasesResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Seven-slot arguments. Result is index 0, then rangeEnd, dnsAddr, gatewayAddr, subnetAddr and
''' maskAddr are strings at indexes 1 to 5, and state is the EnabledDisabled value at index 6.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCDHCPServerCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 1 follows Result. For example, for results {"a","b","c","d","e","f",x}, Result is "a"
    ''' and rangeEnd is "b".
    ''' </summary>
    Public ReadOnly Property rangeEnd() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property dnsAddr() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property gatewayAddr() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    Public ReadOnly Property subnetAddr() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
    
    Public ReadOnly Property maskAddr() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),String)
        End Get
    End Property
    
    ''' <summary>
    ''' The only non-string slot in this class. It is converted to EnabledDisabled, so a string here
    ''' would need VB's runtime conversion to succeed.
    ''' </summary>
    Public ReadOnly Property state() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Single-value arguments whose Result is an AddressAllocationMode enum converted from slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIPAddressAllocationModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As AddressAllocationMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),AddressAllocationMode)
        End Get
    End Property
End Class

''' <summary>
''' Seven-slot arguments that mix types. Index 0 is the String Result, index 1 is the Integer
''' leaseDuration, and indexes 2 to 6 are the address strings in property order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDHCPServerCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    ''' <summary>
    ''' CType from Object to Integer goes through VB runtime conversion. A Nothing slot reads as 0
    ''' rather than throwing, and a numeric string such as "3600" reads as 3600, so 0 does not prove
    ''' the server sent zero.
    ''' </summary>
    Public ReadOnly Property leaseDuration() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
    
    Public ReadOnly Property firstIPAddressInRange() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property lastIPAddressInRange() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    Public ReadOnly Property subnetMask() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
    
    Public ReadOnly Property gatewayIPAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 6 is the last slot read, so the constructor's array needs at least seven elements for
    ''' this property.
    ''' </summary>
    Public ReadOnly Property domainNameServers() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments holding one EnabledDisabled flag in slot 0. Reading it first checks for an error or a
''' cancellation like every other class here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLogoutHtmlUserOnDiscoverCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Same single-flag layout as the class above, for the DHCP server discovery state.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDHCPServerDiscoveryStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the DHCP server discovery addresses. They come back as a record array in slot 0,
''' not as a single string.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDHCPServerDiscoveryAddressCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetDHCPServerDiscoveryAddressResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetDHCPServerDiscoveryAddressResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Four-string arguments. Result is index 0, and secondaryServerIPAddress, circuitID and remoteID
''' follow at indexes 1 to 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDHCPRelayCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    Public ReadOnly Property secondaryServerIPAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    ''' <summary>
    ''' circuitID and remoteID sit at the same indexes (2 and 3) as in the virtual SC relay class,
    ''' but that class also reads slots beyond them.
    ''' </summary>
    Public ReadOnly Property circuitID() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property remoteID() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

''' <summary>
''' Two-flag arguments. Index 0 is Result and index 1 is listenOnClientDataTunnel, both converted to
''' EnabledDisabled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDHCPRelayRequestListenCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property listenOnClientDataTunnel() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Single EnabledDisabled flag in slot 0 for the internet port extension state.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDHCPRelayInternetPortExtensionStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Four-slot arguments. Result, startPort and endPort are Integers at indexes 0 to 2, and priority
''' is the IpQosPriority at index 3. For example, results {7, 80, 90, p} gives Result 7, startPort
''' 80 and endPort 90.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIPQosProfileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Integer conversion again uses VB runtime rules, so a Nothing slot reads as 0 instead of
    ''' raising an exception.
    ''' </summary>
    Public ReadOnly Property [Result]() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Integer)
        End Get
    End Property
    
    Public ReadOnly Property startPort() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
    
    Public ReadOnly Property endPort() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 3 is converted to IpQosPriority. An array of only three elements would serve the port
    ''' properties but throw here.
    ''' </summary>
    Public ReadOnly Property priority() As IpQosPriority
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),IpQosPriority)
        End Get
    End Property
End Class

''' <summary>
''' Arguments whose Result is a single String from slot 0. A Nothing slot reads as Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIPQosProfileUniqueIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' QoS profile list arguments. The profiles are a record array in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIPQosProfileListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetIPQosProfileListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetIPQosProfileListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the virtual SC list. They use the single-slot array layout, with the typed records
''' cast from index 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As GetVirtualSCListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetVirtualSCListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single-flag arguments for the placeholder URL encoding mode. The EnabledDisabled value is read
''' from slot 0 after the usual error and cancellation check.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetPlaceHolderURLEncodingModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property [Result]() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class
