' Wraps the outcome of asynchronous web service calls in event-argument objects, one class per
' operation, each deriving from AsyncCompletedEventArgs. Every class keeps the Object array handed
' to its Friend constructor and passes the error, cancellation flag and caller state to the base
' class. Each public property first calls RaiseExceptionIfNecessary, so a failed or cancelled call
' surfaces as an exception when it is read. It then converts one fixed slot of the array to its
' declared type. Slot 0 always backs Result, and further properties read slots 1, 2 and up in
' declaration order, so the array's layout must match these indices exactly.
Option Strict On
Option Explicit On



<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetEthernetDHCPClientIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds a reference to the array passed in, not a copy, so later changes by whoever built the
    ''' array show through Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend limits construction to this assembly; exception, cancelled and userState go to the
    ''' base class, which exposes them as Error, Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Throws InvalidOperationException when the call was cancelled, and
            ' TargetInvocationException wrapping Error when it failed, so a handler should test
            ' Error and Cancelled before touching Result.
            Me.RaiseExceptionIfNecessary
            ' Option Strict forces this explicit CType from Object. A Nothing slot comes back as
            ' Nothing, while an empty array throws IndexOutOfRangeException and a null array
            ' throws NullReferenceException here rather than in the constructor.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetEthernetAlternateIPCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Nothing is validated at construction; a short or mistyped array is only noticed when a
    ''' property is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetEthernetAlternateIPResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Converting to an array type is a plain reference conversion: the slot must already
            ' hold a GetEthernetAlternateIPResponseResult array or Nothing, or
            ' InvalidCastException is thrown. The stored array itself is returned, so a caller
            ' that edits its elements changes what later reads see.
            Return CType(Me.results(0),GetEthernetAlternateIPResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetEthernetDiscoveryProtocolCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Needs at least two slots: the state for Result at 0 and the deviceId text at 1.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' With a one-element array this getter still works, because only slot 0 is touched.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property deviceId() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' deviceId reads slot 1, so with a one-element array this getter throws
            ' IndexOutOfRangeException even though Result succeeds.
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetWirelessIGMPSnoopingHelpersStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Only slot 0 is ever read, so any extra elements in the array are ignored.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' The failure check runs before the cast, so on a cancelled call no cast is attempted
            ' and the slot contents do not matter.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetRIPCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots are read: the state at 0 and mode at 1.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' The base check repeats in every getter, so a failed call throws from each property
            ' separately, not once per object.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property mode() As RIPMode
        Get
            Me.RaiseExceptionIfNecessary
            ' mode depends on slot 1 holding a RIPMode value; if the layout shifted, this would
            ' read the wrong value or fail the cast.
            Return CType(Me.results(1),RIPMode)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetEthernetIPAssignationModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the reference unchanged; the object never writes to the array, so all getters are
        ' read-only views of it.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As IPAssignationMode
        Get
            Me.RaiseExceptionIfNecessary
            ' Result is the only property and reads slot 0 after the error and cancellation check.
            Return CType(Me.results(0),IPAssignationMode)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetBridgeSpanningTreeProtocolCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Layout is the state at slot 0 and an Integer priority at slot 1.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Cancelled or failed completions throw here, before slot 0 is read, so a stale value
            ' is never returned.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property priority() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' CType from Object to Integer goes through the Visual Basic conversion routines, so a
            ' Nothing slot reads as 0 and a numeric string such as "5" is parsed to 5 instead of
            ' raising a cast error.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVLANBridgeSpanningTreeProtocolWithPriorityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same two-slot layout as GetBridgeSpanningTreeProtocolCompletedEventArgs: state at 0, Integer
    ''' priority at 1.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property priority() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Because a Nothing slot converts to 0, a missing priority cannot be told apart from a
            ' real 0 by reading this property.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVLANBridgeSpanningTreeProtocolCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Unlike the WithPriority variant, this class reads only slot 0 and has no priority property.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Reading Result twice repeats both the check and the conversion; nothing is cached
            ' between reads.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetPPTPClientCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Expects at least seven slots: 0 Result, 1 serverAddr, 2 domainName, 3
    ''' autoRouteDiscoveryState, 4 lcpEchoRequestState, 5 username and 6 natState.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Result here is the overall state at slot 0; the remaining settings are spread across
            ' slots 1 to 6.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property serverAddr() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' serverAddr and domainName are adjacent String slots 1 and 2, so swapping their
            ' indices would exchange the values without any cast error.
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property domainName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property autoRouteDiscoveryState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' autoRouteDiscoveryState and lcpEchoRequestState sit at slots 3 and 4, between the
            ' String slots and username.
            Return CType(Me.results(3),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property lcpEchoRequestState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property username() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' username is slot 5; inserting a new output in the middle of the array would shift
            ' this and natState onto the wrong values.
            Return CType(Me.results(5),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property natState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' natState is the last slot, 6, so an array of six elements makes only this getter
            ' throw IndexOutOfRangeException.
            Return CType(Me.results(6),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetPPPOECompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Five slots: String Result at 0, Integers mru at 1 and mtu at 2, then two states at 3 and 4.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Unlike most classes here, Result is a String rather than a state.
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property mru() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' mru and mtu are both Integer, so a layout that swapped slots 1 and 2 would pass
            ' every conversion and silently exchange them.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property mtu() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot 2 reads as 0 through the Integer conversion rather than throwing.
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property autoReconnectState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' An array of three elements satisfies mru and mtu, but this getter at slot 3 throws
            ' IndexOutOfRangeException.
            Return CType(Me.results(3),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property unNumberedModeState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' unNumberedModeState is slot 4, so the full layout needs five elements.
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCUniqueIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 is converted to String; a boxed number in that slot would come back as its
            ' text form rather than failing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCUserRateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Three slots: state at 0, rxRate at 1 and txRate at 2.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' The state comes from slot 0; the two rates follow at 1 and 2.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property rxRate() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' rxRate is slot 1 and txRate slot 2; both are Integer, so exchanging the indices
            ' would swap the two values without any error.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property txRate() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads the last of the three slots; an array of two elements throws
            ' IndexOutOfRangeException only here.
            Return CType(Me.results(2),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCBandwidthControlCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Only slot 0 is used, holding a TrafficPriority value.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As TrafficPriority
        Get
            Me.RaiseExceptionIfNecessary
            ' The conversion expects a TrafficPriority in slot 0; the failure check before it
            ' means an error or cancellation throws first.
            Return CType(Me.results(0),TrafficPriority)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCWirelessQoSCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Three slots: TrafficPriority at 0, then the diffServ and wmmAdvertising states at 1 and 2.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As TrafficPriority
        Get
            Me.RaiseExceptionIfNecessary
            ' Result here is a priority, not a state, while the two later slots hold states.
            Return CType(Me.results(0),TrafficPriority)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property diffServ() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' diffServ and wmmAdvertising share a type, so their slot order at 1 and 2 must be
            ' kept exactly.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property wmmAdvertising() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 2; an array with two elements throws here but not in the other two
            ' getters.
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCLocationAwareCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots: String Result at 0 and contentType at 1.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot 0 returns Nothing instead of throwing, so callers should allow for a
            ' null string.
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property contentType() As LocationAwareContent
        Get
            Me.RaiseExceptionIfNecessary
            ' contentType reads slot 1 as a LocationAwareContent value.
            Return CType(Me.results(1),LocationAwareContent)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCIPFiltersStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array is kept as given; this class reads only its first element.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Only the state at slot 0 is exposed; the filter entries themselves come through
            ' GetVirtualSCIPFiltersCompletedEventArgs.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCIPFiltersCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Keeps the reference so that Result can hand back the stored filter array directly.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetVirtualSCIPFiltersResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the array object stored in slot 0, not a copy; a slot holding a different
            ' array type throws InvalidCastException.
            Return CType(Me.results(0),GetVirtualSCIPFiltersResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCMACFiltersModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots: the state at 0 and allow at 1.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 gives the state; the allow or block choice is kept separately in slot 1.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property allow() As AllowBlock
        Get
            Me.RaiseExceptionIfNecessary
            ' allow reads slot 1 as an AllowBlock value, so with a one-element array only this
            ' getter fails.
            Return CType(Me.results(1),AllowBlock)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCMACFiltersCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the reference; entries are cast only when Result is read.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetVirtualSCMACFiltersResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' As with the IP filter variant, slot 0 must already hold a
            ' GetVirtualSCMACFiltersResponseResult array or Nothing.
            Return CType(Me.results(0),GetVirtualSCMACFiltersResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCMACBasedAuthCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Six slots: states at 0, 1, 2 and 4, and String names at 3 and 5.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Result is slot 0; the local and radius authentication states follow at 1 and 2.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property localAuthState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' localAuthState and radiusAuthState share a type, so the order of slots 1 and 2 must
            ' be kept exactly.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property radiusAuthState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property authenticationRadiusName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The String slots 3 and 5 alternate with state slots; converting a boxed Integer such
            ' as 3 to String yields "3" instead of failing, so a misplaced index may go unnoticed.
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property radiusAccountingState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' radiusAccountingState is slot 4, between the two name slots.
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property accountingRadiusName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' accountingRadiusName is the last slot, 5, so a five-element array fails only here.
            Return CType(Me.results(5),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCWEPCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Six slots: four Strings at 0 to 3, an Integer transmissionKey at 4 and format at 5.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Result is the first of four consecutive String slots; key2, key3 and key4 follow at
            ' 1, 2 and 3.
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property key2() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' key2 through key4 map to slots 1, 2 and 3 in order; renumbering any one would return
            ' a neighbouring key without error.
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property key3() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property key4() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' key4 is slot 3, the last of the String run before the Integer slot.
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property transmissionKey() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' transmissionKey at slot 4 goes through the Integer conversion, so Nothing reads as 0
            ' rather than throwing.
            Return CType(Me.results(4),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property format() As KeyFormat
        Get
            Me.RaiseExceptionIfNecessary
            ' format reads slot 5 as a KeyFormat value, so the layout needs all six elements.
            Return CType(Me.results(5),KeyFormat)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCSecurityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Eight slots: WirelessProtection at 0, states at 1 to 4 and 6, and server Strings at 5 and 7.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As WirelessProtection
        Get
            Me.RaiseExceptionIfNecessary
            ' Result converts slot 0 to WirelessProtection, unlike the String Result of the other
            ' security classes.
            Return CType(Me.results(0),WirelessProtection)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property authenticationState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Slots 1 to 4 are four states in a row: authenticationState,
            ' localAuthenticationState, activeDirectoryAuthenticationState and
            ' radiusAuthenticationState.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property localAuthenticationState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property activeDirectoryAuthenticationState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' activeDirectoryAuthenticationState is slot 3, inside the run of four same-typed
            ' states, where a wrong index cannot be caught by the cast.
            Return CType(Me.results(3),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property radiusAuthenticationState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property radiusAuthenticationServer() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' radiusAuthenticationServer is slot 5, placed straight after the radius
            ' authentication state at 4.
            Return CType(Me.results(5),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property radiusAccountingState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' radiusAccountingState is slot 6, before its server name at 7.
            Return CType(Me.results(6),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property radiusAccountingServer() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The last slot, 7, so the layout needs eight elements; with seven, only this getter
            ' throws IndexOutOfRangeException.
            Return CType(Me.results(7),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCPSKCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns slot 0 as a String, or Nothing when the slot is empty; the error and
            ' cancellation check comes first.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCWPAAtMSCCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Only the state in slot 0 is read.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCSSIDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A single String in slot 0; extra elements in the array are ignored.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCBeaconCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots: an Integer Result at 0 and a state at 1.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Result here is an Integer, so a Nothing slot 0 reads as 0 through the Visual Basic
            ' conversion.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property txPowerAdvertiseState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' txPowerAdvertiseState reads slot 1 after the same failure check.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCDataRateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots, both RadioSpeed: Result at 0 and maximumRate at 1.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As RadioSpeed
        Get
            Me.RaiseExceptionIfNecessary
            ' Both properties share the RadioSpeed type, so swapping slots 0 and 1 would exchange
            ' the values without any cast error.
            Return CType(Me.results(0),RadioSpeed)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property maximumRate() As RadioSpeed
        Get
            Me.RaiseExceptionIfNecessary
            ' maximumRate is slot 1, so a one-element array fails only here.
            Return CType(Me.results(1),RadioSpeed)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetVirtualSCBroadcastCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 0 as the state once the base class confirms the call neither failed nor
            ' was cancelled.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class
