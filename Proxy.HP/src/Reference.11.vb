' Carries the outcome of asynchronous controlled-network web service calls to the code that
' handles their completion, with one event-argument class per operation. Each class keeps the
' reply values in an object array and exposes each slot as a typed read-only property; slot 0 is
' always Result and any further slots follow in a fixed order. Code in the same assembly creates
' an instance with the reply array, any error, the cancellation flag and the caller's user state,
' and a completion handler then reads the properties. Every getter first calls
' RaiseExceptionIfNecessary, so a handler should check the inherited Error and Cancelled before it
' reads any value. The slot order read by the getters is a contract with whoever fills the array,
' and the two must change together.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' DebuggerStepThrough makes the debugger step over these members instead of into them. To break
''' inside a getter, set a breakpoint there explicitly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetServiceAvailabilityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Stores the reply values positionally, with no names attached. Result reads slot 0. The array
    ''' is never checked for Nothing or for length, so a malformed reply only surfaces when a
    ''' property reads it.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The constructor is Friend, so only code in this assembly can create these arguments.
    ''' Handlers receive them and cannot build their own.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class stores the exception, the cancel flag and the user state, and exposes
        ' them as Error, Cancelled and UserState. RaiseExceptionIfNecessary relies on these stored
        ' values.
        MyBase.New(exception, cancelled, userState)
        ' The array reference is kept rather than copied. Any later change the creator makes to
        ' the array's elements shows through every getter.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' If Error is set, the base class throws a TargetInvocationException that wraps it.
            ' Otherwise, if Cancelled is True, it throws an InvalidOperationException. Only when
            ' neither holds does the getter reach the array.
            Me.RaiseExceptionIfNecessary
            ' An empty array throws IndexOutOfRangeException here, and a Nothing array throws
            ' NullReferenceException. The instance gives no earlier sign of either problem.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetSwitchPortServiceAvailabilityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' This class has the same one-slot layout as the service-availability arguments. Only slot 0
    ''' is ever read, so extra elements in the array are ignored.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' The cast is explicit, so the conversion rules of VB's CType apply here regardless of
            ' the Option Strict Off setting at the top of the file.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetServiceAvailabilityInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The array is read as three slots. Slot 0 is the enabled/disabled Result, slot 1 is the level
    ''' and slot 2 is the parent name. For example, a three-element array {state, level, "name"}
    ''' gives Result = state, fromLevel = level and parentName = "name".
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
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' This getter needs at least two elements. A one-element reply still serves Result but
            ' throws IndexOutOfRangeException here.
            Return CType(Me.results(1),ControlledNetworkLevel)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A String CType goes through VB's string conversion, so a Nothing slot yields Nothing
            ' rather than an exception. Callers should test for Nothing before using the name.
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioChannelAndModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Five slots are read, from 0 (Result) to 4 (radioPhyType). Each getter indexes on its own, so
    ''' a short array breaks only the getters past its end. For example, with three elements,
    ''' Result, autoChannelState and channel work, while radioOperatingMode and radioPhyType throw
    ''' IndexOutOfRangeException.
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
    Public ReadOnly Property autoChannelState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' This reads the same EnabledDisabled type as Result but from slot 1. Swapping the two
            ' slots in the reply would silently swap the two states.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property channel() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' An Integer CType on an Object uses VB's runtime conversion. A boxed 6 gives 6, and a
            ' Nothing slot gives 0, not an error. A returned 0 therefore cannot tell an absent
            ' value from a real zero.
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property radioOperatingMode() As RadioOperatingMode
        Get
            Me.RaiseExceptionIfNecessary
            ' This reads slot 3. The reply must hold at least four elements before this getter can
            ' succeed.
            Return CType(Me.results(3),RadioOperatingMode)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property radioPhyType() As RadioPhyType
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 4 is the last one read, so a reply of exactly five elements satisfies every
            ' getter in this class.
            Return CType(Me.results(4),RadioPhyType)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioAutoChannelIntervalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This is a one-slot layout whose Result has the RadioInterval type. No other slot is read.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As RadioInterval
        Get
            Me.RaiseExceptionIfNecessary
            ' The Object value in slot 0 must convert to RadioInterval. If it does not, CType
            ' throws InvalidCastException at read time, not at construction.
            Return CType(Me.results(0),RadioInterval)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioAutoChannelTimeOfDayCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The time of day comes back as an unparsed String. Any parsing into a time value is left to
    ''' the handler.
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
            ' A Nothing slot comes back as Nothing, and a non-string value is turned into its
            ' string form by VB's conversion.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioDisabledChannelListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Result here is an array of response items, not a single value. The whole array sits in slot
    ''' 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ControlledNetworkGetRadioDisabledChannelListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' This is a reference cast. The handler gets the same array instance held in slot 0,
            ' so changes it makes to the elements are seen by any other reader of Result. A
            ' Nothing slot returns Nothing, and handlers should allow for Nothing as well as an
            ' empty array.
            Return CType(Me.results(0),ControlledNetworkGetRadioDisabledChannelListResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioAckDistanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This is a single-slot layout that returns an AckDistance from slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As AckDistance
        Get
            Me.RaiseExceptionIfNecessary
            ' As in every class here, the exception check comes before the index, so a failed call
            ' throws its wrapped error even when the array is Nothing.
            Return CType(Me.results(0),AckDistance)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioPowerControlCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Three slots are read: the power-control mode at 0, the power value at 1 and the interval at
    ''' 2.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PowerControlMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),PowerControlMode)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property powerdBm() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The power value is returned as a String, not a number. Arithmetic on it needs an
            ' explicit parse, and a Nothing slot yields Nothing.
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property interval() As RadioInterval
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 2 is the last slot read by this class. A reply shorter than three elements
            ' fails only here.
            Return CType(Me.results(2),RadioInterval)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioRTSThresholdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots are read: an enabled/disabled Result at 0 and an Integer byte count at 1.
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
    Public ReadOnly Property bytes() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot becomes 0 through the Integer conversion, so a zero byte count may
            ' also mean the value was absent.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioMultiCastTxRateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This is a single-slot layout whose Result has the RadioSpeed type.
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
            Return CType(Me.results(0),RadioSpeed)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioAntennaSelectionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This is a single-slot layout that returns an AntennaSelection from slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As AntennaSelection
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),AntennaSelection)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioAntennaGainCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Result is a plain Integer from slot 0. It follows the same conversion rule as other Integer
    ''' slots, so Nothing reads as 0.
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
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioAPDistanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This is a single-slot layout that returns an APDistance from slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As APDistance
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),APDistance)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioBeaconIntervalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Result is an Integer from slot 0. A boxed value that cannot convert to Integer throws
    ''' InvalidCastException when it is read.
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
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioSpectralinkViewStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This is a single-slot layout whose only value is an enabled/disabled state.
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
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioStationDetectionStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This has the same single enabled/disabled layout as the class above. The two classes differ
    ''' only in which operation produces them.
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
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioGuardIntervalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This is a single-slot layout that returns a GuardInterval from slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GuardInterval
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GuardInterval)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioChannelWidthCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This is a single-slot layout that returns a ChannelWidth from slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ChannelWidth
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ChannelWidth)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioChannelExtensionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This is a single-slot layout that returns a ChannelExtension from slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ChannelExtension
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ChannelExtension)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioMulticastModulationCodingSchemeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This is a single-slot layout whose Result has the Rate80211n type.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Rate80211n
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Rate80211n)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioMIMOAntennaModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This is a single-slot layout that returns a MIMOAntennaMode from slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As MIMOAntennaMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),MIMOAntennaMode)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioMaximumClientsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Result is an Integer count from slot 0. Because Nothing converts to 0, an empty slot reads
    ''' as a count of zero.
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
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRadioInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This uses the three-slot inheritance layout: state, level, then parent name. Code that
    ''' handles several inheritance replies can rely on these positions matching across those
    ''' classes.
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
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),ControlledNetworkLevel)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The parent name may be Nothing. The String conversion passes Nothing through
            ' unchanged.
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetSensorCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Four slots are read: the discovery mode at 0, the server address string at 1, the Integer
    ''' server ID at 2 and the enabled/disabled detector state at 3.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As SensorDiscoveryMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),SensorDiscoveryMode)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property serverIPAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The address is returned as raw text, and nothing here checks or parses its format.
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property serverID() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' A missing server ID reads as 0 through the Integer conversion. A handler cannot tell
            ' that case from an ID of 0 by this value alone.
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property networkDetector() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 3 is the highest slot read. A reply with three elements serves every getter
            ' except this one.
            Return CType(Me.results(3),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetSensorInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This has the same three-slot inheritance layout as the other inheritance arguments.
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
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),ControlledNetworkLevel)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetSecurity8021XCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Seven slots, 0 through 6, are read, so a complete reply needs at least seven elements. For
    ''' example, quietPeriod reads slot 6, and with a six-element array it throws
    ''' IndexOutOfRangeException while the other six getters still work.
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
    Public ReadOnly Property keyInterval() As SecurityInterval
        Get
            Me.RaiseExceptionIfNecessary
            ' Slots 1 and 3 both hold SecurityInterval values, the key interval and the
            ' re-authentication interval. Only their position tells them apart.
            Return CType(Me.results(1),SecurityInterval)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property reAuthState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Slots 2 and 4 are both EnabledDisabled values, as is Result. A shift in the reply
            ' order would swap these states without any cast failing.
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property reAuthInterval() As SecurityInterval
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),SecurityInterval)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property reAuthTerminationState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property supplicantTimeout() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' The supplicant timeout and the quiet period, at slots 5 and 6, are Integers. Each
            ' reads as 0 when its slot is Nothing.
            Return CType(Me.results(5),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property quietPeriod() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetSecurity8021XInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This has the same three-slot inheritance layout again: state at 0, level at 1 and parent
    ''' name at 2.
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
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),ControlledNetworkLevel)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRADIUSNASIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Result is a String from slot 0. Nothing passes through unchanged, and other values are
    ''' converted to text.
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
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetRADIUSNASIdInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This uses the shared three-slot inheritance layout. As everywhere in this document, every
    ''' getter throws if the call failed or was cancelled.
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
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),ControlledNetworkLevel)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 2 is the last one read. Reading parentName therefore needs a reply of at least
            ' three elements.
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class
