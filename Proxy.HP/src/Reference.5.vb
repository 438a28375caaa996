' Returns the results of asynchronous web-service calls to the caller, with one event-argument
' class per operation. Each class takes an Object array of returned values along with the error,
' the cancellation flag and the caller state. It passes the last three to AsyncCompletedEventArgs
' and keeps the array itself. Every typed property first calls RaiseExceptionIfNecessary, so
' reading a value from a failed or cancelled call throws instead of returning data. It then
' converts one fixed slot of the array to its declared type. Result always reads slot 0 and any
' extra property reads slot 1, 2 or 3, so whoever fills the array must keep that order.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Completion data for the default-secret state query, where Result exposes slot 0 as
''' EnabledDisabled. The attributes make the debugger step over these members and make designers
''' open the class as code.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSServerDefaultSecretStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the same array reference the constructor received, not a copy, so changes the creator
    ''' makes afterwards are visible through Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in the same assembly can create these arguments. The exception,
    ''' cancelled and userState arguments go to the base class, which exposes them as Error,
    ''' Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' Throws a TargetInvocationException wrapping Error when the call failed, or an
            ' InvalidOperationException when it was cancelled, before the array is touched.
            Me.RaiseExceptionIfNecessary
            ' Reads only slot 0, so a one-element array is enough here, while an empty array would
            ' make this line throw IndexOutOfRangeException.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Same two steps as the state query above, a guard and then a cast, but the single returned value
''' is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRADIUSServerDefaultSecretCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As String
        Get
            ' The guard runs on every read, so a failed call throws each time Result is read, not
            ' only the first time.
            Me.RaiseExceptionIfNecessary
            ' Converting Object to String leaves a Nothing slot as Nothing, so Result can be
            ' Nothing without any exception.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Unique-id lookup for an account profile, where Result returns slot 0 as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAccountProfileUniqueIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Stores the array unchanged; nothing checks its length here, so a short array only surfaces
    ''' when Result is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Account-profile listing, where Result is an array of GetAccountProfileListResponseResult taken
''' from slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAccountProfileListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As GetAccountProfileListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Converting to an array type is a reference conversion: the caller gets the stored
            ' array object itself, so editing its elements changes what later reads of Result
            ' return. If slot 0 is Nothing, Result is Nothing rather than an empty array.
            Return CType(Me.results(0),GetAccountProfileListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Access-control state of an account profile, read from slot 0 as EnabledDisabled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAccountProfileAccessControlStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Only slot 0 is read, so any extra elements in the array are ignored by this class.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Boolean attribute query with two values: Result reads slot 0 and booleanAttr reads slot 1, both
''' as EnabledDisabled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAccountProfileBooleanAttributeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    ''' <summary>
    ''' Indexes slot 1, so the array needs at least two elements; with only one, Result still works
    ''' but this property throws IndexOutOfRangeException.
    ''' </summary>
    Public ReadOnly Property booleanAttr() As EnabledDisabled
        Get
            ' Each property runs the guard itself, because a caller may read booleanAttr without
            ' ever reading Result.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Integer attribute query, where slot 0 is the EnabledDisabled Result and slot 1 is the Integer
''' value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAccountProfileIntAttributeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property intAttr() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Converting Object to Integer follows Visual Basic conversion rules: a Nothing slot
            ' yields 0, and a numeric string such as "42" yields 42 instead of failing.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' String attribute query, where slot 0 is the EnabledDisabled Result and slot 1 is the attribute
''' text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAccountProfileStringAttributeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property stringAttr() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 is returned as a String; a Nothing value passes through unchanged rather than
            ' becoming an empty string.
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

''' <summary>
''' Bandwidth-level attribute query, where slot 0 is the EnabledDisabled Result and slot 1 is
''' converted to BandwidthLevel.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAccountProfileBandwidthLevelAttributeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property bandwidthAttr() As BandwidthLevel
        Get
            ' Result and bandwidthAttr are independent reads of one shared array, and each repeats
            ' the error and cancellation check.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),BandwidthLevel)
        End Get
    End Property
End Class

''' <summary>
''' Termination-action attribute query, where slot 0 is the EnabledDisabled Result and slot 1 is an
''' AccountProfileTermination value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAccountProfileTerminationActionAttributeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property terminationAttr() As AccountProfileTermination
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 1 with the same guard as Result; reading the two in either order gives
            ' the same values.
            Return CType(Me.results(1),AccountProfileTermination)
        End Get
    End Property
End Class

''' <summary>
''' Custom-attribute listing for an account profile, where Result returns slot 0 as an array of
''' GetAccountProfileCustomAttributeListResponseResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAccountProfileCustomAttributeListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As GetAccountProfileCustomAttributeListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the stored array object itself, so callers that sort or modify it change the
            ' data seen by every other reader of these arguments.
            Return CType(Me.results(0),GetAccountProfileCustomAttributeListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' User-account query with three values: Result (slot 0) and activeState (slot 1) as
''' EnabledDisabled, and ResponseResult (slot 2) as an array of GetUserAccountResponseResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    ''' <summary>
    ''' Reads slot 1, which sits between the Result state in slot 0 and the response rows in slot 2.
    ''' </summary>
    Public ReadOnly Property activeState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property ResponseResult() As GetUserAccountResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' For results = {state, active, rows}, this returns rows. A two-element array would
            ' make this line throw IndexOutOfRangeException while Result and activeState still
            ' work.
            Return CType(Me.results(2),GetUserAccountResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Unique-id lookup for a user account, where Result returns slot 0 as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountUniqueIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' User-account listing, where Result returns slot 0 as an array of
''' GetUserAccountListResponseResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As GetUserAccountListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Nothing in slot 0 comes back as Nothing, so code that loops over Result needs to
            ' handle that case before reading Length.
            Return CType(Me.results(0),GetUserAccountListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Maximum concurrent sessions for a user account, where the single value in slot 0 is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountMaxConcurrentSessionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Because of Visual Basic Integer conversion, a Nothing slot reads as 0 and cannot be
            ' told apart from a returned zero.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Chargeable user identity query, where slot 0 is the EnabledDisabled Result and slot 1 is the
''' identity value as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountChargeableUserIdentityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property chargeableUserIdentityValue() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 is returned as a String with no trimming or validation in this class.
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

''' <summary>
''' Idle-timeout query, where slot 0 is the EnabledDisabled Result and slot 1 is the Integer timeout
''' value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountIdleTimeoutCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property idleTimeoutValue() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Integer conversion means a Nothing slot gives 0 here, so a zero timeout and a
            ' missing value look the same to the caller.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Reauthentication-period query, where slot 0 is the EnabledDisabled Result and slot 1 is the
''' Integer period.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountReauthenticationPeriodCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property reauthenticationPeriodValue() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 goes through the same Integer conversion as the idle timeout, so it also
            ' turns Nothing into 0 and numeric strings into numbers.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Validity query with three values: Result is a ValidityMode from slot 0, subscriptionPlan is slot
''' 1 and validityDateTime is slot 2, both Strings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountValidityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As ValidityMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ValidityMode)
        End Get
    End Property
    
    Public ReadOnly Property subscriptionPlan() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 1, so subscriptionPlan needs at least two elements in the array and
            ' validityDateTime needs three.
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property validityDateTime() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The date and time arrive as a String and are returned exactly as stored in slot 2,
            ' with no parsing or format check in this class.
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

''' <summary>
''' Validity-method query, which returns only the ValidityMode held in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountValidityMethodCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As ValidityMode
        Get
            Me.RaiseExceptionIfNecessary
            ' Only slot 0 is read, unlike the three-slot validity class above that also carries
            ' the plan and the date text.
            Return CType(Me.results(0),ValidityMode)
        End Get
    End Property
End Class

''' <summary>
''' Subscription-plan part of account validity, where Result returns slot 0 as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountValiditySubscriptionPlanCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Validity date-time query, where Result returns slot 0 as an unparsed String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountValidityDateTimeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Egress VLAN query, where slot 0 is the EnabledDisabled Result and slot 1 is the Integer VLAN id.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountEgressVLANCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property egressVLANId() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Integer conversion turns a Nothing slot into 0, so a VLAN id of 0 may also mean no
            ' value was stored.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Removal-settings query with four values. For results = {state, 24, enabled, 48}, Result returns
''' state, invalidRemovalHours returns 24, inactiveRemovalState returns enabled and
''' inactiveRemovalHours returns 48.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountRemovalSettingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property invalidRemovalHours() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 1 as Integer, the first of the two hour counts in this class.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
    
    Public ReadOnly Property inactiveRemovalState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 2 as EnabledDisabled, placed between the two Integer hour values.
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property inactiveRemovalHours() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 3 is the highest index any class here reads, so this property alone needs a
            ' four-element array; a three-element array throws IndexOutOfRangeException here only.
            Return CType(Me.results(3),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Access-controlled restriction query, where slot 0 is the EnabledDisabled Result and slot 1 is
''' vscRestrictionState.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountAccessControlledRestrictionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property vscRestrictionState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 1 as EnabledDisabled with the same guard as Result.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Non-access-controlled counterpart of the class above, with the same layout: slot 0 is Result and
''' slot 1 is vscRestrictionState.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountNonAccessControlledRestrictionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property vscRestrictionState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Same property name and slot as in the access-controlled class, so code that handles
            ' both can read them the same way.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

''' <summary>
''' Access-controlled account-profile restriction listing, where Result returns slot 0 as an array
''' of its response-result type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountAccessControlledAccountProfileRestrictionListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As GetUserAccountAccessControlledAccountProfileRestrictionListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the stored array by reference; a Nothing slot gives Nothing.
            Return CType(Me.results(0),GetUserAccountAccessControlledAccountProfileRestrictionListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Access-controlled virtual SC restriction listing, where Result returns slot 0 as an array of its
''' response-result type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountAccessControlledVirtualSCRestrictionListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As GetUserAccountAccessControlledVirtualSCRestrictionListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetUserAccountAccessControlledVirtualSCRestrictionListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Non-access-controlled account-profile restriction listing, where Result returns slot 0 as an
''' array of its response-result type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountNonAccessControlledAccountProfileRestrictionListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As GetUserAccountNonAccessControlledAccountProfileRestrictionListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetUserAccountNonAccessControlledAccountProfileRestrictionListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Non-access-controlled virtual SC restriction listing, where Result returns slot 0 as an array of
''' its response-result type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountNonAccessControlledVirtualSCRestrictionListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As GetUserAccountNonAccessControlledVirtualSCRestrictionListResponseResult()
        Get
            ' Like every Result getter here, this throws for a failed or cancelled call before
            ' indexing, so it never returns partial data from such a call.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetUserAccountNonAccessControlledVirtualSCRestrictionListResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' User-account status listing, where Result returns slot 0 as an array of
''' GetUserAccountStatusResponseResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserAccountStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As GetUserAccountStatusResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetUserAccountStatusResponseResult())
        End Get
    End Property
End Class

''' <summary>
''' Unique-id lookup for a subscription plan, where Result returns slot 0 as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanUniqueIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Subscription-plan listing, where Result returns slot 0 as an array of
''' GetSubscriptionPlanListResponseResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSubscriptionPlanListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<summary>
    '''The return value for the method call represented by the AsyncCompletedEventArgs.
    '''</summary>
    Public ReadOnly Property Result() As GetSubscriptionPlanListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the array held in slot 0 itself, not a copy, so all readers of these
            ' arguments share the same elements.
            Return CType(Me.results(0),GetSubscriptionPlanListResponseResult())
        End Get
    End Property
End Class
