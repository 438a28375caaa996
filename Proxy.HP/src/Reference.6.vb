' Each class carries the outcome of one asynchronous web service call to the handler of its
' completion event. The array of returned values goes to a private field, and the error,
' cancellation flag and user state go to the base AsyncCompletedEventArgs. Every property first
' calls RaiseExceptionIfNecessary and then casts one fixed slot of that array: Result always reads
' slot 0, and any further values sit in later slots in the order their properties read them. The
' code that builds an instance therefore has to fill the array in exactly that order, or the casts
' read the wrong values or throw.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Completion data for a call whose only returned value is an EnabledDisabled. The attributes make
''' the debugger step over these members and keep the designer from treating the class as a
''' component; the class itself adds only typed access to the results array.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanOnlineTimeStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the caller's array by reference, not a copy, so anything written to that array
    ''' afterwards shows through the properties. Slot 0 is the return value; this class reads no
    ''' other slot.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in the same assembly can create an instance. The exception and
    ''' cancelled values go to the base class, which later decides whether RaiseExceptionIfNecessary
    ''' throws.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' Runs before any slot is touched. If the base holds an error, it throws
            ' TargetInvocationException wrapping that error; if the call was cancelled, it throws
            ' InvalidOperationException. A failed call can therefore never hand back a default or
            ' leftover value.
            Me.RaiseExceptionIfNecessary
            ' A results array that is Nothing or empty makes this line throw rather than return a
            ' value, so a successful completion must carry at least one slot.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as the class above: one EnabledDisabled read from slot 0 after the error and cancel
''' check.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanValidityPeriodStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Keeps the array as given. Each read of Result indexes it again, so there is no cached value
    ''' to go stale.
    ''' </summary>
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
''' Pairs an Integer in slot 0 with a TimeUnit in slot 1. A handler needs both to make sense of the
''' number: for results {45, unit}, Result is 45, expressed in that unit.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanOnlineTimeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' CType from Object to Integer goes through the VB runtime conversion, so a Nothing
            ' slot gives 0 instead of throwing.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
    
    ''' <summary>
    ''' Reads slot 1 on its own. Reading Result alone never touches this slot, but reading this
    ''' property on a one-slot array throws IndexOutOfRangeException.
    ''' </summary>
    Public ReadOnly Property onlineTimeUnit() As TimeUnit
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),TimeUnit)
        End Get
    End Property
End Class

''' <summary>
''' Completion data holding a single EnabledDisabled in slot 0, checked for error and cancellation
''' before it is read.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanValidityPeriodMethodStateCompletedEventArgs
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
''' Same layout as the online-time pair: an Integer count in slot 0 and its TimeUnit in slot 1. The
''' array must hold at least two entries before forTimeUnit can be read.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanValidityPeriodForCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' A slot holding Nothing converts to 0 here, which cannot be told apart from a real
            ' zero returned by the service.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
    
    ''' <summary>
    ''' Checks again for failure before reading, so calling this property first is just as safe as
    ''' calling Result first.
    ''' </summary>
    Public ReadOnly Property forTimeUnit() As TimeUnit
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),TimeUnit)
        End Get
    End Property
End Class

''' <summary>
''' Two String values, in slot 0 and slot 1. For a two-entry array {a, b}, Result yields a and
''' betweenEnd yields b.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanValidityPeriodBetweenCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' CType to String leaves a Nothing slot as Nothing, so handlers must allow for a null
            ' string even when the call succeeded.
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Slot 1 is indexed independently of slot 0, so a one-entry array only fails when this
    ''' property is read.
    ''' </summary>
    Public ReadOnly Property betweenEnd() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

''' <summary>
''' Carries a single String in slot 0. Error and cancellation are raised as exceptions before the
''' read.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanValidityPeriodFromCompletedEventArgs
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
''' Carries a single String in slot 0 and follows the same check-then-cast order as the other
''' single-value classes.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanValidityPeriodUntilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' A Nothing slot comes back as Nothing, not as an empty string.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Two EnabledDisabled values, the return value in slot 0 and booleanAttr in slot 1. The two are
''' separate values read from separate slots, so one can be enabled while the other is disabled.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanBooleanAttributeCompletedEventArgs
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
    ''' Reads slot 1; on an array shorter than two entries this throws, even when Result could still
    ''' be read.
    ''' </summary>
    Public ReadOnly Property booleanAttr() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Mixes types across slots: an EnabledDisabled in slot 0 and an Integer in slot 1. Each property
''' casts only its own slot, so a wrong type in one slot does not affect reading the other.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanIntAttributeCompletedEventArgs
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
    
    Public ReadOnly Property intAttr() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot converts to 0 through the VB runtime conversion; a slot of a type
            ' with no conversion to Integer throws InvalidCastException.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' An EnabledDisabled in slot 0 and a BandwidthLevel in slot 1, each read after the same failure
''' check.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanBandwidthLevelAttributeCompletedEventArgs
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
    
    Public ReadOnly Property bandwidthAttr() As BandwidthLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' Casts slot 1 to BandwidthLevel; nothing here checks that the value is one of the
            ' named members of that type.
            Return CType(Me.results(1),BandwidthLevel)
        End Get
    End Property
End Class

''' <summary>
''' Four values in fixed slots: String 0, String 1, EnabledDisabled 2, String 3. The array needs at
''' least four entries before ldapAttribute can be read, while reading windowsDomain needs only two.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetActiveDirectorySettingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Result and windowsDomain are both Strings in neighbouring slots, so swapping their
            ' order when the array is filled would go unnoticed by the casts and silently swap the
            ' values.
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    Public ReadOnly Property windowsDomain() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property checkLDAPAttribute() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 2 is the only non-String slot in this class; putting a String there makes this
            ' cast throw InvalidCastException.
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property ldapAttribute() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads the last slot. Like the other String slots, it may return Nothing after a
            ' successful call.
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

''' <summary>
''' Returns a whole array of response items from slot 0, cast as a reference with no copying.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetActiveDirectoryGroupPriorityListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetActiveDirectoryGroupPriorityListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' The array cast passes Nothing through, so Result can be Nothing and handlers should
            ' check it before iterating. An array of any other element type throws
            ' InvalidCastException.
            Return CType(Me.results(0),GetActiveDirectoryGroupPriorityListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Four slots of different kinds: EnabledDisabled 0 and 1, Boolean 2, response-item array 3. The
''' properties can be read in any order, since each indexes its own slot.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetActiveDirectoryGroupCompletedEventArgs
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
    
    Public ReadOnly Property activeState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property isDefaultGroup() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' CType from Object to Boolean goes through the VB runtime conversion, so a Nothing
            ' slot reads as False.
            Return CType(Me.results(2),Boolean)
        End Get
    End Property
    
    ''' <summary>
    ''' The item array sits in the last slot, not slot 0, so it is not what Result returns. It may
    ''' be Nothing.
    ''' </summary>
    Public ReadOnly Property ResponseResult() As GetActiveDirectoryGroupResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),GetActiveDirectoryGroupResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single array result in slot 0; handlers get the same array object each time the property is
''' read.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetActiveDirectoryGroupListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetActiveDirectoryGroupListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetActiveDirectoryGroupListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' An EnabledDisabled in slot 0 and an Integer in slot 1, returned by egressVLANId. A Nothing slot
''' 1 reads as 0.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetActiveDirectoryGroupNonAccessControlledEgressInterfaceCompletedEventArgs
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
    
    Public ReadOnly Property egressVLANId() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Two EnabledDisabled values in slots 0 and 1, read independently after the failure check.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetActiveDirectoryGroupAccessControlledRestrictionCompletedEventArgs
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
    
    Public ReadOnly Property virtualSCRestrictionState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' One response-item array in slot 0, passed through as a reference and possibly Nothing.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' One response-item array in slot 0, passed through as a reference and possibly Nothing.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Same layout as the access-controlled restriction class: EnabledDisabled values in slots 0 and 1.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetActiveDirectoryGroupNonAccessControlledRestrictionCompletedEventArgs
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
    
    Public ReadOnly Property virtualSCRestrictionState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Single array result from slot 0; an empty array and Nothing are both possible outcomes that
''' handlers must tell apart.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single array result from slot 0, with the same null and cast behaviour as the other list
''' classes.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single array result from slot 0; each read of Result returns the stored element, not a copy.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalConfigAccessListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetLocalConfigAccessListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetLocalConfigAccessListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Single String from slot 0; Nothing passes through unchanged.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalConfigUseAccessListCompletedEventArgs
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
''' Single String from slot 0, read only after the error and cancel check.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalConfigUseAccessListUnauthCompletedEventArgs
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
''' Single String from slot 0; reading it after a failed call throws rather than returning Nothing.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalConfigHTTPProxyUpstreamCompletedEventArgs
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
''' Single String from slot 0; the value is cast, not parsed or checked.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalConfigSSLCertificateURLCompletedEventArgs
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
''' Single String from slot 0, read by the same check-then-cast pattern as the other single-value
''' classes.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalConfigConfigFileURLCompletedEventArgs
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
''' Single response-item array from slot 0; a non-matching element type throws InvalidCastException.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalConfigMACAddressAccessListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetLocalConfigMACAddressAccessListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetLocalConfigMACAddressAccessListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' An Integer in slot 0 and an EnabledDisabled in slot 1. The two are read separately, so the
''' number is returned even when state reads as disabled.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalConfigDefaultUserAccountingInterimUpdateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot becomes 0, the same value a real zero would give.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
    
    Public ReadOnly Property state() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Six slots of mixed width: Integer in slots 0, 1 and 4, ULong in slots 2, 3 and 5. The array
''' needs six entries, indices 0 to 5, before every property can be read.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalConfigDefaultUserQuotaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads only slot 0, so it works even on a one-entry array that would make the later
            ' properties throw.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
    
    Public ReadOnly Property maxInputPackets() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
    
    Public ReadOnly Property maxOutputBytes() As ULong
        Get
            Me.RaiseExceptionIfNecessary
            ' ULong holds byte counts that do not fit an Integer: a value of 5000000000 reads
            ' correctly here, but would overflow the Integer slots.
            Return CType(Me.results(2),ULong)
        End Get
    End Property
    
    Public ReadOnly Property maxInputBytes() As ULong
        Get
            Me.RaiseExceptionIfNecessary
            ' Slots 2 and 3 have the same type, so filling them in swapped order would pass every
            ' cast and silently swap the two limits.
            Return CType(Me.results(3),ULong)
        End Get
    End Property
    
    Public ReadOnly Property maxTotalPackets() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 4 is an Integer between two ULong slots; placing a ULong above Integer.MaxValue
            ' here makes the conversion throw OverflowException.
            Return CType(Me.results(4),Integer)
        End Get
    End Property
    
    Public ReadOnly Property maxTotalBytes() As ULong
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads the last slot, index 5; an array of five entries or fewer throws
            ' IndexOutOfRangeException here.
            Return CType(Me.results(5),ULong)
        End Get
    End Property
End Class
