' Carries the outcome of asynchronous web-service calls to completion handlers as typed values.
' Each class extends AsyncCompletedEventArgs and keeps the object array it was built with. It
' exposes slot 0 as Result and any later slots as named properties, in a fixed order that the code
' filling the array must follow. Every property first calls RaiseExceptionIfNecessary, so reading
' a value from a failed or cancelled call throws instead of returning data. Constructors are
' Friend, so only code in this assembly creates these objects, and it supplies the array, the
' error, the cancel flag and the user state together.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' DebuggerStepThrough makes the debugger step over these one-line accessors rather than into them.
''' DesignerCategory("code") makes the IDE open the file in the code editor instead of a visual
''' designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetL3MobilitySubnetListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the reply values in wire order, with slot 0 as the return value; this class reads only
    ''' slot 0. The array reference is stored as given, not copied, so any later write to that array
    ''' by its creator shows through Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' A non-Nothing exception or cancelled = True makes every later property read throw, so in
    ''' those cases the results array is never indexed and may be Nothing.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class keeps exception, cancelled and userState and exposes them as Error,
        ' Cancelled and UserState; handlers can test these before touching Result.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ControlledNetworkGetL3MobilitySubnetListResponseResult()
        Get
            ' Throws TargetInvocationException wrapping Error when an error was recorded,
            ' otherwise InvalidOperationException when Cancelled is True. Checking e.Error and
            ' e.Cancelled first avoids both.
            Me.RaiseExceptionIfNecessary
            ' This is a reference cast of the whole array, with no per-element conversion: a
            ' Nothing slot returns Nothing, and an object of any other array type throws
            ' InvalidCastException.
            Return CType(Me.results(0),ControlledNetworkGetL3MobilitySubnetListResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetL3MobilitySubnetListInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Three slots, read by index: 0 is Result, 1 is fromLevel and 2 is parentName. For example,
    ''' with an array holding an EnabledDisabled value, a ControlledNetworkLevel value and "net-A",
    ''' parentName returns "net-A". An array shorter than three lets Result work but makes
    ''' parentName throw IndexOutOfRangeException.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The array is taken as one unit, so the three properties always read from the same reply.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' The inner CType does the real conversion from Object. The outer one targets the same
            ' type and leaves the value unchanged. A Nothing slot becomes the enum's zero value
            ' rather than raising an error.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 must hold a ControlledNetworkLevel or a value convertible to it; swapping it
            ' with slot 2 would make a string land here and the conversion fail.
            Return CType(CType(Me.results(1),ControlledNetworkLevel),ControlledNetworkLevel)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A CType from Object to String returns Nothing for a Nothing slot and converts other
            ' values, such as a boxed 5, to their string form "5".
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetLLDPSettingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Four slots: 0 Result (EnabledDisabled), 1 interval, 2 holdtime, 3 userstring. The array must
    ''' have at least four elements for userstring to be readable.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Stores the reply array in place; properties read it lazily, each time they are called,
    ''' rather than unpacking it here.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 converts to EnabledDisabled; a Nothing slot yields the zero-valued member, so
            ' a missing value looks the same as a real zero-valued setting.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property interval() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' A CType from Object to Integer uses Visual Basic runtime conversion. A boxed 30
            ' returns 30, Nothing returns 0, the string "30" returns 30, "abc" throws
            ' InvalidCastException, and a Double 2.5 rounds to even, giving 2.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property holdtime() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Same conversion rules as interval, applied to slot 2; since Nothing converts to 0, a
            ' holdtime of 0 may mean the slot was empty.
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property userstring() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 3 is the last one this class reads; a Nothing value is returned as Nothing, not
            ' as an empty string.
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetLLDPMEDSettingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots: 0 is Result, which is a String here rather than an enum, and 1 is interval.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Only the array reference is kept; interval and Result are converted again on every read, not
    ''' cached.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns slot 0 as text; a Nothing slot gives Nothing, so callers comparing with a
            ' string should allow for it.
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property interval() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 goes through runtime Integer conversion, so a numeric string such as "15"
            ' reads as 15.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetLLDPInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same three-slot layout as the other inheritance readers: 0 EnabledDisabled Result, 1
    ''' fromLevel, 2 parentName.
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
            ' Slot 0 is read only after the error and cancel checks pass; an array with no
            ' elements throws IndexOutOfRangeException here.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' fromLevel comes from slot 1 and converts through the enum; a Nothing slot gives that
            ' enum's zero value.
            Return CType(CType(Me.results(1),ControlledNetworkLevel),ControlledNetworkLevel)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' parentName is slot 2, so the array needs three elements even when the caller wants
            ' only this value.
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetNetworkAssignationListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' A single slot holding an array of ControlledNetworkGetNetworkAssignationListResponseResult
    ''' records, exposed as Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The creator passes the reply array, so Result is only as complete as the array it supplied.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ControlledNetworkGetNetworkAssignationListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' The stored slot must already be an array of this exact record type; the cast does
            ' not build a new array or convert its items.
            Return CType(Me.results(0),ControlledNetworkGetNetworkAssignationListResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetNetworkAssignationListInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Three slots: 0 Result, 1 fromLevel, 2 parentName. Index order must match the array built by
    ''' the caller, or values land in the wrong property and may fail conversion.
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
            ' Converts slot 0; the result is a value type, so it is copied out and changes to it
            ' do not touch the stored array.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 1 each time it is called, so two reads may differ if the array is changed
            ' in between.
            Return CType(CType(Me.results(1),ControlledNetworkLevel),ControlledNetworkLevel)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 2 as String; a boxed non-string value is converted to its text form, not
            ' rejected.
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetBridgeSpanningTreeProtocolCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots: 0 is the EnabledDisabled Result and 1 is priority. For example, an array holding
    ''' an EnabledDisabled value and a boxed 32768 gives priority 32768.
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
            ' Slot 0 alone is needed for Result; reading it does not require slot 1 to exist.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property priority() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Integer conversion of slot 1: a Nothing slot gives 0, and a value too large for
            ' Integer throws OverflowException.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetVLANBridgeSpanningTreeProtocolCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same two-slot layout as the non-VLAN spanning-tree reader: Result at index 0, priority at
    ''' index 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The exception and cancel flag are set once here; they cannot change later, so a throw from
    ''' one property means all properties will throw.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns slot 0 converted to EnabledDisabled, or throws first if the call failed or
            ' was cancelled.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property priority() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' priority reads slot 1; the array needs at least two elements or this throws
            ' IndexOutOfRangeException.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Three slots in the order Result, fromLevel, parentName, all checked against the same error
    ''' and cancel state.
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
            ' The double CType gives the same value as one conversion from Object to
            ' EnabledDisabled.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 holds the level; a boxed integer of that enum's underlying value also
            ' converts.
            Return CType(CType(Me.results(1),ControlledNetworkLevel),ControlledNetworkLevel)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' parentName is returned as stored, with no trimming or checks.
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Three slots as in the other inheritance readers; swapping fromLevel and parentName in the
    ''' caller's array would cause a conversion failure on read.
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
            ' Result comes from slot 0 after the error and cancel checks.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' fromLevel comes from slot 1; the enum conversion runs on every read.
            Return CType(CType(Me.results(1),ControlledNetworkLevel),ControlledNetworkLevel)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 2 as String; Nothing stays Nothing.
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetWirelessIGMPSnoopingHelpersStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One slot only: Result, read from index 0 as EnabledDisabled.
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
            ' With a Nothing slot 0 this returns the enum's zero value instead of throwing.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Three slots: 0 Result, 1 fromLevel, 2 parentName, all read lazily from the stored array.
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
            ' Slot 0 is converted, and the error and cancel checks always run before it.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 1 as ControlledNetworkLevel.
            Return CType(CType(Me.results(1),ControlledNetworkLevel),ControlledNetworkLevel)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 2 as text.
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCIPQosProfilesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One slot holding an array of GetVirtualSCIPQosProfilesResponseResult records.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetVirtualSCIPQosProfilesResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' The cast returns the stored array object itself, so callers that change its elements
            ' change what later reads of Result return.
            Return CType(Me.results(0),GetVirtualSCIPQosProfilesResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCForceDataTunnelingStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single-slot reader: Result is EnabledDisabled at index 0.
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
            ' A Nothing slot becomes the zero-valued member, and a value of another type throws
            ' InvalidCastException.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioSpectralinkViewStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single-slot reader whose Result is EnabledDisabled.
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
            ' Converts slot 0 only after the error and cancel checks have passed.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioStationDetectionStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One EnabledDisabled value at index 0.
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
            ' Reading Result on a cancelled call throws InvalidOperationException here rather than
            ' returning a default.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCDisplay8021xSessionPageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One EnabledDisabled value at index 0.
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
            ' Slot 0 is converted each time the property is read.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSensorCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Each property reads its own slot, so an array with only two elements lets Result and
    ''' serverIPAddress work while serverID throws.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As SensorDiscoveryMode
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 converts to SensorDiscoveryMode; Nothing gives its zero value.
            Return CType(CType(Me.results(0),SensorDiscoveryMode),SensorDiscoveryMode)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property serverIPAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The address is returned as the stored text, without parsing or checks.
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property serverID() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Integer conversion of slot 2: Nothing gives 0, and a numeric string converts.
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property networkDetector() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 3 is the last slot used and requires a four-element array.
            Return CType(CType(Me.results(3),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCMACBasedCalledStationIdContentCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One slot: Result as RadiusCalledStationIdContent at index 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As RadiusCalledStationIdContent
        Get
            Me.RaiseExceptionIfNecessary
            ' Enum conversion of slot 0; an integer outside the defined members still converts and
            ' is returned unchanged.
            Return CType(CType(Me.results(0),RadiusCalledStationIdContent),RadiusCalledStationIdContent)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSC8021XCalledStationIdContentCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One slot: Result as RadiusCalledStationIdContent, laid out like the MAC-based reader.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As RadiusCalledStationIdContent
        Get
            Me.RaiseExceptionIfNecessary
            ' Converts slot 0 once the error and cancel checks have passed.
            Return CType(CType(Me.results(0),RadiusCalledStationIdContent),RadiusCalledStationIdContent)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ExecuteNOCLoginRequestCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots: 0 NOCAuthenticationResult as Result, 1 sessionID string.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As NOCAuthenticationResult
        Get
            Me.RaiseExceptionIfNecessary
            ' Result reads slot 0 and does not depend on sessionID being present.
            Return CType(CType(Me.results(0),NOCAuthenticationResult),NOCAuthenticationResult)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property sessionID() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' sessionID is slot 1; Nothing is returned as Nothing, so callers should test for it
            ' before using the session.
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ExecuteNOCLogoutCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One slot only: Result as NOCAuthenticationResult.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As NOCAuthenticationResult
        Get
            Me.RaiseExceptionIfNecessary
            ' Converts slot 0 after the error and cancel checks; Nothing gives the zero-valued
            ' member.
            Return CType(CType(Me.results(0),NOCAuthenticationResult),NOCAuthenticationResult)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ExecuteNOCReauthenticationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same two-slot layout as the login reader: Result at 0, sessionID at 1.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As NOCAuthenticationResult
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 converts to NOCAuthenticationResult.
            Return CType(CType(Me.results(0),NOCAuthenticationResult),NOCAuthenticationResult)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property sessionID() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 is returned as text; the array needs two elements for this read.
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVirtualSCPhyDataRateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One slot: Result as WirelessDataRateState.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As WirelessDataRateState
        Get
            Me.RaiseExceptionIfNecessary
            ' Enum conversion of slot 0, done again on every read.
            Return CType(CType(Me.results(0),WirelessDataRateState),WirelessDataRateState)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetMaxConcurrentAuthenticatedStationsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One slot holding an Integer count as Result.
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
            ' Runtime Integer conversion: boxed 50 gives 50, Nothing gives 0, and non-numeric text
            ' throws InvalidCastException.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAccessControllerStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One slot: Result as EnabledDisabled.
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
            ' Converts slot 0 after the error and cancel checks.
            Return CType(CType(Me.results(0),EnabledDisabled),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioGuardIntervalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One slot: Result as GuardInterval.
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
            ' Slot 0 converts to GuardInterval; Nothing gives the zero value.
            Return CType(CType(Me.results(0),GuardInterval),GuardInterval)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioMIMOAntennaModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One slot: Result as MIMOAntennaMode.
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
            ' Converts slot 0 after the error and cancel checks.
            Return CType(CType(Me.results(0),MIMOAntennaMode),MIMOAntennaMode)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioChannelWidthCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One slot: Result as ChannelWidth.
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
            ' Slot 0 converts to ChannelWidth; a value of another type throws
            ' InvalidCastException.
            Return CType(CType(Me.results(0),ChannelWidth),ChannelWidth)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioChannelExtensionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' One slot: Result as ChannelExtension.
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
            ' Converts slot 0 on each read, after the same error and cancel checks as every other
            ' property.
            Return CType(CType(Me.results(0),ChannelExtension),ChannelExtension)
        End Get
    End Property
End Class
