' Each class here hands the outcome of one asynchronous web service call to its completion
' handler, building on AsyncCompletedEventArgs. The constructor keeps the raw object array of
' reply values and passes the error, the cancellation flag and the caller's state to the base
' class. Every public property first calls RaiseExceptionIfNecessary, so reading any value after a
' failed or cancelled call throws instead of returning data. Only after that check does a property
' cast one fixed slot of the array. Slot 0 always backs Result, and higher slots back the named
' extra values in the order they are declared.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Carries a three-slot reply of strings: Result from slot 0, ipAddress from slot 1 and addressMask
''' from slot 2. The array passed in must hold at least three elements in that order. If it holds
''' only two, Result and ipAddress still read, but addressMask raises IndexOutOfRangeException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWirelessStaticAddrCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the caller's array itself rather than a copy, because assigning an array only copies
    ''' the reference. Any change made to that array after construction therefore shows through
    ''' every property.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Declared Friend, so only code in the same assembly can build these arguments. The exception,
    ''' cancelled and userState values go straight to the base class, and RaiseExceptionIfNecessary
    ''' later inspects exactly those values.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' The check runs before the array is touched. It throws InvalidOperationException when
            ' the call was cancelled, and TargetInvocationException wrapping the stored exception
            ' when the call failed. A failed call with a Nothing array therefore reports its real
            ' cause rather than a NullReferenceException.
            Me.RaiseExceptionIfNecessary
            ' CType from Object to String passes Nothing through unchanged, so a reply slot
            ' holding Nothing reads back as Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    Public ReadOnly Property ipAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property addressMask() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

''' <summary>
''' Single-value reply: only slot 0 is read, so a one-element array suffices, and any further
''' elements are ignored.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AddCertificateCompletedEventArgs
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
''' Result is a plain reference cast of slot 0 to an array of GetCertificatesIDsResponseResult. The
''' handler receives the same array instance that results holds, so altering its elements alters
''' what later reads of Result return.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetCertificatesIDsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetCertificatesIDsResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' If slot 0 holds an object of another type, this cast throws InvalidCastException.
            ' Nothing casts to Nothing, so a caller looping over the list has to test for an
            ' absent array first.
            Return CType(Me.results(0),GetCertificatesIDsResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Same single-slot list shape as the certificate ID arguments above, but each element is typed as
''' GetCertificateUsageResponseResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetCertificateUsageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetCertificateUsageResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetCertificateUsageResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single-slot reply typed as an array of Get8021xCertificatesNamesResponseResult. As with the
''' other list results, every read of Result returns the one shared array instance, with no copy
''' made.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Get8021xCertificatesNamesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Get8021xCertificatesNamesResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Get8021xCertificatesNamesResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Four-slot reply of strings: Result (0), miltopeHWPartNumber (1),
''' miltopeOperatingSystemSWPartNumber (2) and miltopeOPC (3). All four slots share one type, so
''' swapping two indices would not make any cast fail. It would silently hand back the wrong value
''' under each name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetMiltopeNumbersCompletedEventArgs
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
    
    Public ReadOnly Property miltopeHWPartNumber() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property miltopeOperatingSystemSWPartNumber() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 3 is the highest read here, so the reply array needs at least four elements for this
    ''' property to be readable.
    ''' </summary>
    Public ReadOnly Property miltopeOPC() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

''' <summary>
''' Reads one string from slot 0. The error check runs on every property read, not once at
''' construction, so after a failed call each read of Result throws again.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDiscretePinStatusCompletedEventArgs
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
''' Six string slots in a fixed order: Result (0), mask (1), gateway (2), primaryDNSAddress (3),
''' secondaryDNSAddress (4) and leaseTime (5). Every value, leaseTime included, comes back as text,
''' so any numeric use needs parsing by the caller.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDHCPClientInfoCompletedEventArgs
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
    
    Public ReadOnly Property mask() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property gateway() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property primaryDNSAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    Public ReadOnly Property secondaryDNSAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
    
    Public ReadOnly Property leaseTime() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 5 is the last one read. With a reply array of length 5, the first five
            ' properties still work, but this one throws IndexOutOfRangeException.
            Return CType(Me.results(5),String)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot list reply: slot 0 is cast to an array of
''' GetStationProfileIPQosProfilesResponseResult and returned without copying.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetStationProfileIPQosProfilesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetStationProfileIPQosProfilesResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetStationProfileIPQosProfilesResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Holds two enum values of different types: Result casts slot 0 to TrafficPriority, and diffServ
''' casts slot 1 to EnabledDisabled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetStationProfileWirelessQoSCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As TrafficPriority
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),TrafficPriority)
        End Get
    End Property
    
    ''' <summary>
    ''' Reads slot 1, so this value is only available when the reply array has at least two
    ''' elements.
    ''' </summary>
    Public ReadOnly Property diffServ() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot list reply typed as an array of GetStationProfilesListResponseResult. A wrong
''' element type in slot 0 surfaces as InvalidCastException on the first read of Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetStationProfilesListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetStationProfilesListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetStationProfilesListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Two enum slots: Result reads slot 0 as EnabledDisabled, and mode reads slot 1 as
''' AuthenticationMode.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetL2TPServerCompletedEventArgs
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
    
    Public ReadOnly Property mode() As AuthenticationMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),AuthenticationMode)
        End Get
    End Property
End Class

''' <summary>
''' Returns only the enabled state from slot 0. GetL2TPServerCompletedEventArgs, by contrast, also
''' carries a mode in slot 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetPPTPServerCompletedEventArgs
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
''' Six slots of mixed types. Result (0) is a VPNAddressSource, maxConnections (1) an Integer,
''' staticFirstAddress (2) a string, port (3) a PortId, and clientId (4) and externalDHCPAddress (5)
''' are strings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVPNAddressPoolCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As VPNAddressSource
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),VPNAddressSource)
        End Get
    End Property
    
    ''' <summary>
    ''' CType from Object to Integer goes through the Visual Basic runtime conversion. A boxed 10
    ''' and the text "10" both read as 10, Nothing reads as 0, and text that is not a number throws
    ''' InvalidCastException.
    ''' </summary>
    Public ReadOnly Property maxConnections() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
    
    Public ReadOnly Property staticFirstAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Slot 3 is cast to the PortId enum, sitting between the string slots 2 and 4.
    ''' </summary>
    Public ReadOnly Property port() As PortId
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),PortId)
        End Get
    End Property
    
    Public ReadOnly Property clientId() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
    
    Public ReadOnly Property externalDHCPAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),String)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot list reply: slot 0 is cast to an array of GetWebServerMIMETypeListResponseResult and
''' handed out as the same instance on every read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWebServerMIMETypeListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetWebServerMIMETypeListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetWebServerMIMETypeListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single-slot list reply typed as an array of GetNetworkProfileListResponseResult. Nothing in slot
''' 0 reads back as Nothing rather than as an empty array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetNetworkProfileListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetNetworkProfileListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetNetworkProfileListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Result (slot 0) is an EnabledDisabled state, while name (slot 1) and vlanID (slot 2) are
''' strings. Here vlanID stays text, whereas GetTeamConnectivityCompletedEventArgs exposes its
''' vlanId as an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetNetworkProfileCompletedEventArgs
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
    
    Public ReadOnly Property name() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property vlanID() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

''' <summary>
''' Single enum reply: slot 0 is cast to EnabledDisabled after the error check.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetTeamStateCompletedEventArgs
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
''' Five slots: Result (0) as TeamingInterface, vlanState (1) as EnabledDisabled, vlanId (2) as
''' Integer, and vlanIPAddress (3) and vlanMask (4) as strings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetTeamConnectivityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As TeamingInterface
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),TeamingInterface)
        End Get
    End Property
    
    Public ReadOnly Property vlanState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    ''' <summary>
    ''' Uses the runtime Integer conversion, so a slot 2 holding Nothing reads as 0. A caller cannot
    ''' tell that apart from a real ID of 0.
    ''' </summary>
    Public ReadOnly Property vlanId() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    Public ReadOnly Property vlanIPAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    Public ReadOnly Property vlanMask() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
End Class

''' <summary>
''' Single enum reply in the same shape as GetTeamStateCompletedEventArgs: slot 0 read as
''' EnabledDisabled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetTeamManagerStateCompletedEventArgs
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
''' Six slots of mixed types. Result (0), ipAddress (1) and mask (2) are strings, [interface] (3) is
''' a TeamingInterface, vlanName (4) is a string and apCapacityRedundancy (5) is EnabledDisabled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetTeamManagementInterfaceCompletedEventArgs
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
    
    Public ReadOnly Property ipAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property mask() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    ''' <summary>
    ''' The brackets let the Visual Basic keyword Interface serve as a property name. The value
    ''' comes from slot 3.
    ''' </summary>
    Public ReadOnly Property [interface]() As TeamingInterface
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),TeamingInterface)
        End Get
    End Property
    
    Public ReadOnly Property vlanName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
    
    Public ReadOnly Property apCapacityRedundancy() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Five slots: Result (0), serial (1), contact (3) and location (4) are strings, while uniqueId (2)
''' is an Integer. Of these, only uniqueId converts Nothing to 0 instead of passing it through.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetTeamMemberCompletedEventArgs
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
    
    Public ReadOnly Property serial() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property uniqueId() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    Public ReadOnly Property contact() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    Public ReadOnly Property location() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot list reply typed as an array of GetTeamMemberListResponseResult and returned without
''' copying.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetTeamMemberListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetTeamMemberListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetTeamMemberListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Ten slots, the largest reply in this file. Result (0) is a BooleanOperator, followed by three
''' filter groups laid out as state, negation and value. The message group takes slots 1 to 3, the
''' severity group slots 4 to 6 (value typed MessageSeverity), and the process group slots 7 to 9.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetTeamMemberLogCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As BooleanOperator
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),BooleanOperator)
        End Get
    End Property
    
    Public ReadOnly Property messageFilterState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property notMessageState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    ''' <summary>
    ''' Example: for a reply array of length 10, message reads slot 3, the last slot of the message
    ''' group. Inserting a new value before it would shift every later index.
    ''' </summary>
    Public ReadOnly Property message() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    Public ReadOnly Property severityFilterState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property notSeverityState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property severity() As MessageSeverity
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),MessageSeverity)
        End Get
    End Property
    
    Public ReadOnly Property processFilterState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(7),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property notProcessState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(8),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property process() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 9 is the highest index read anywhere here, so this reply array needs all ten
            ' elements for process to be readable.
            Return CType(Me.results(9),String)
        End Get
    End Property
End Class

''' <summary>
''' Three string slots: Result (0), netmask (1) and gateway (2). All share the string type, so the
''' order alone keeps them apart.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetTeamMemberVLANStaticIPCompletedEventArgs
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
    
    Public ReadOnly Property netmask() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property gateway() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

''' <summary>
''' Three string slots: Result (0), remoteTunnelIP (1) and tunnelIPMask (2). Each read repeats the
''' error check before indexing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetTeamMemberGRETunnelCompletedEventArgs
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
    
    Public ReadOnly Property remoteTunnelIP() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property tunnelIPMask() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

''' <summary>
''' Single-slot list reply: slot 0 is cast to an array of GetMACLockoutListResponseResult. A slot
''' holding another type throws InvalidCastException when Result is read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetMACLockoutListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetMACLockoutListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetMACLockoutListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single enum reply: slot 0 is read as EnabledDisabled, and any further slots are ignored.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalMeshProfileCompletedEventArgs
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
''' Single-slot list reply typed as an array of GetLocalMeshProfileListResponseResult. As with every
''' property here, it throws instead of returning data when the call was cancelled or failed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalMeshProfileListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetLocalMeshProfileListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetLocalMeshProfileListResponseResult())
        End Get
    End Property
End Class
