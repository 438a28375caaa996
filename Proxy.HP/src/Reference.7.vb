' Carries the outcome of asynchronous SOAP operations to their completion handlers, with one
' event-argument class per operation. Each class keeps the untyped results array it was built
' with, and the AsyncCompletedEventArgs base keeps the error, the cancellation flag and the
' caller's state. Every typed property first calls RaiseExceptionIfNecessary, so a failed or
' cancelled call throws on access instead of returning a value. Only after that check does the
' property cast one fixed slot of the array. Slot 0 backs Result in every class, and any further
' properties read slots 1 upward in declaration order, so the array must be filled in that order
' and be long enough for the highest slot read.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigDefaultUserTimeoutsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' All properties of this class share this array. The constructor stores the caller's array
    ''' reference itself, so later writes to that array by its owner show up here. It must hold at
    ''' least two entries, because sessionTimeout reads index 1; a shorter array makes that property
    ''' raise IndexOutOfRangeException.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Declared Friend, so only code in this assembly can create these arguments. The exception,
    ''' cancelled and userState values go to the base class, and RaiseExceptionIfNecessary later
    ''' checks those values.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Integer
        Get
            ' If the base recorded an error, this throws a TargetInvocationException wrapping it;
            ' if it recorded a cancellation, it throws InvalidOperationException. A handler that
            ' wants no exceptions must check Error and Cancelled before reading any property.
            Me.RaiseExceptionIfNecessary
            ' Converting a Nothing slot to Integer with CType gives 0 rather than failing, so a
            ' missing value cannot be told apart from a real zero.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property sessionTimeout() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads the second entry of the array. For example, results = {30, 600} yields Result
            ' 30 and sessionTimeout 600.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigDNATServerListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only index 0 is read, so a one-element array is enough for this class.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetLocalConfigDNATServerListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' The slot must hold an array of response records. A Nothing slot comes back as
            ' Nothing rather than an empty array, so code that loops over Result should test for
            ' Nothing first. Any other object type in the slot throws InvalidCastException.
            Return CType(Me.results(0),GetLocalConfigDNATServerListResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigDefaultUserSMTPServerCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The base constructor has already run here, so Error, Cancelled and UserState are set
        ' before the results array is attached.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Converting a Nothing slot to String returns Nothing, so a caller that uses the
            ' returned server text directly must allow for a null reference.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigDefaultUserOneToOneNATCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' A single slot holds the returned switch state.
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
            ' The boxed value is converted to EnabledDisabled. A Nothing slot turns into the
            ' enum's default, whose underlying value is 0, whichever member that happens to be.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigDefaultUserUsePublicIPSubnetCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The slot layout and conversion match
        ' GetLocalConfigDefaultUserOneToOneNATCompletedEventArgs. The two are still separate
        ' types, so a handler declared for one event cannot take the other's arguments.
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
Partial Public Class GetLocalConfigInternalPagesURLsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This class reads six slots, indexes 0 through 5. With only five entries, messagesFileURL
    ''' throws IndexOutOfRangeException, while the other five properties still work.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' The error and cancellation check runs again on every property access, not once per
            ' object. On a failed call, reading several of these URLs throws at the first one
            ' read.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property transportPageURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 1 of the array. With {a, b, c, d, e, f}, transportPageURL is b.
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property sessionPageURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 2, so with the same six entries sessionPageURL is c.
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property failPageURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 3, which gives d for the six-entry example.
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property logoURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 4, which gives e for the six-entry example.
            Return CType(Me.results(4),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property messagesFileURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 5, the last slot this class reads, which gives f for the six-entry example.
            Return CType(Me.results(5),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigCustomPagesURLCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' userState is the object the caller supplied when it started the operation. The base class
    ''' returns it unchanged through UserState, so a handler can match this completion to the
    ''' request that caused it.
    ''' </summary>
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
Partial Public Class GetLocalConfigRedirectPageURLCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only slot 0 is read. Any further entries in the array are ignored, because no property of
    ''' this class looks at them.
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
Partial Public Class GetLocalConfigExternalURLsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This class reads four slots. Result is at 0, then goodbyeURL, loginErrorURL and loginURL sit
    ''' at 1, 2 and 3 in that order.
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
    
    '''<remarks/>
    Public ReadOnly Property goodbyeURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 1 of this object's own array, so it is unrelated to the goodbyeURL of
            ' GetLocalConfigDefaultUserURLsCompletedEventArgs, which also reads index 1 of its own
            ' array.
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property loginErrorURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 2; swapping the order of entries in the array would silently hand back the
            ' wrong URL, because the properties match by position and not by name.
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property loginURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' loginURL is the highest slot this class reads, so every property succeeds only if
            ' the array has at least four entries.
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigRedirectURLCompletedEventArgs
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
            ' CType to String also accepts some non-string objects: a boxed number, for example,
            ' becomes its text instead of raising an error.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigNOCAuthenticationCertificateURLCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This class holds two strings. Result is at slot 0 and sslCACertificateURL is at slot 1.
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
    
    '''<remarks/>
    Public ReadOnly Property sslCACertificateURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 1. With a one-element array, Result still works but this property throws
            ' IndexOutOfRangeException.
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigIPASSLoginURLCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Replacing this array after construction is impossible from outside, because the field is
        ' Private and no member writes to it again.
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
Partial Public Class GetLocalConfigDefaultUserBandwidthLevelCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' A single slot holds a BandwidthLevel value.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As BandwidthLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' The slot must hold a BandwidthLevel. A Nothing slot yields that type's default, and
            ' an object of an incompatible type throws InvalidCastException when the property is
            ' read, not when the arguments are built.
            Return CType(Me.results(0),BandwidthLevel)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigDefaultUserMaxRatesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This class holds two integers. Result is at slot 0 and outputRate is at slot 1.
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
    
    '''<remarks/>
    Public ReadOnly Property outputRate() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' For example, results = {512, 128} gives Result 512 and outputRate 128. As with
            ' Result, a Nothing slot reads as 0.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigDefaultUserUseAccessListCompletedEventArgs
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
            ' The DefaultUser one-to-one NAT and public-subnet results are read as
            ' EnabledDisabled, but this one is read as a String, so callers receive text and must
            ' interpret it themselves.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigDefaultUserURLsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This class reads two slots. Result is at 0 and goodbyeURL is at 1.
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
    
    '''<remarks/>
    Public ReadOnly Property goodbyeURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Reading this property after a cancelled call throws InvalidOperationException, even
            ' when the array itself holds a usable string.
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigWebServerStatusURLsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This class reads two strings. Result is at index 0 and secondaryURL is at index 1.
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
    
    '''<remarks/>
    Public ReadOnly Property secondaryURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The array must hold at least two entries; with {p, s}, Result is p and secondaryURL
            ' is s.
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigDnatServerStatusURLsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The slot layout matches GetLocalConfigWebServerStatusURLsCompletedEventArgs, with Result at
    ''' index 0 and secondaryURL at index 1, but this is a separate argument type for its own
    ''' completion event.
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
    
    '''<remarks/>
    Public ReadOnly Property secondaryURL() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads index 1 of this object's array, independent of the web-server variant's array.
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigWispRoamingAccessProcedureCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds one string result in slot 0.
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
            ' A Nothing array, as opposed to a Nothing slot, makes this indexing throw
            ' NullReferenceException once the error check has passed.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetLocalConfigUHHIHeaderContentCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds one string result in slot 0; further entries are never read.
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
            ' The error check comes before the array access, so a failed call reports its own
            ' error rather than an indexing error, even when the array is empty or Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetSystemInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This class reads five string slots. Result is at 0, then firmwareRevision, bootRevision,
    ''' serialNumber and hardwareRevision at 1 through 4.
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
    
    '''<remarks/>
    Public ReadOnly Property firmwareRevision() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 1. With {r, f, b, s, h}, firmwareRevision is f.
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property bootRevision() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 2, which gives b in the five-entry example.
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property serialNumber() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 3, which gives s in the five-entry example.
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property hardwareRevision() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 4, the last slot read, so an array shorter than five entries makes this
            ' property throw.
            Return CType(Me.results(4),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetSOAPVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds a single string result in slot 0.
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
Partial Public Class GetPortMACAddressCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds a single string result in slot 0.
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
            ' The value is returned exactly as stored in the array. Any formatting of the address
            ' text depends on whatever filled the slot.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetCountryCodeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds a single CountryCode value in slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CountryCode
        Get
            Me.RaiseExceptionIfNecessary
            ' The slot must hold a CountryCode; a Nothing slot yields that type's default, and any
            ' other incompatible object throws InvalidCastException.
            Return CType(Me.results(0),CountryCode)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetRADIUSAuthenticationRealmCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Slot types are mixed here: slot 0 holds an EnabledDisabled state and slot 1 holds an array
    ''' of realm records.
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
            ' If the two entries were stored in reverse order, both this cast and the one in
            ' ResponseResult would throw InvalidCastException.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property ResponseResult() As GetRADIUSAuthenticationRealmResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot gives Nothing rather than an empty array, so callers should test
            ' before looping.
            Return CType(Me.results(1),GetRADIUSAuthenticationRealmResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetManagementInterfaceAccessCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This class reads four EnabledDisabled slots. Result is at 0, then wirelessAccessState,
    ''' vpnAccessState and internetAccessState at 1, 2 and 3.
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
    Public ReadOnly Property wirelessAccessState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 1. Each of these enum properties converts a Nothing slot to the enum default,
            ' so a missing state looks the same as a real one with underlying value 0.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property vpnAccessState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 2 of the array.
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property internetAccessState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 3, the highest slot read, so the array needs four entries.
            Return CType(Me.results(3),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetManagementInterfaceAddressRestrictionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds one array of address-restriction records in slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetManagementInterfaceAddressRestrictionResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the array stored in the slot, not a copy, so changes a handler makes to its
            ' elements are seen by anything else holding the same array.
            Return CType(Me.results(0),GetManagementInterfaceAddressRestrictionResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetManagementInterfaceAuthorizedAccessCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds one array of authorized-access records in slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetManagementInterfaceAuthorizedAccessResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot gives Nothing; an array of a different element type throws
            ' InvalidCastException.
            Return CType(Me.results(0),GetManagementInterfaceAuthorizedAccessResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetSOAPInterfaceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This class reads seven slots of mixed type. Slots 0 to 2 are EnabledDisabled, slots 3 and 4
    ''' are String, and slots 5 and 6 are Integer.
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
    Public ReadOnly Property useClientCertificateState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 1, read as EnabledDisabled.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property authenticationRequiredState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 2, the last of the three EnabledDisabled slots.
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property authenticationUsername() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 3, the first String slot; a Nothing slot comes back as Nothing.
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property authenticationPassword() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 4, read as a String.
            Return CType(Me.results(4),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property callRate() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 5, read as an Integer. A Nothing slot reads as 0, and a non-numeric string
            ' throws InvalidCastException when read.
            Return CType(Me.results(5),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property portNumber() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 6, the highest slot read, so all seven entries must be present for every
            ' property to succeed.
            Return CType(Me.results(6),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetWirelessAssociatedClientCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This class reads two slots of different types. Slot 0 holds an array of client records and
    ''' slot 1 holds a DeviceId.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetWirelessAssociatedClientResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetWirelessAssociatedClientResponseResult())
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property deviceId() As DeviceId
        Get
            Me.RaiseExceptionIfNecessary
            ' The slot must hold a DeviceId. If it is Nothing, the result is that type's default,
            ' and an incompatible object throws InvalidCastException.
            Return CType(Me.results(1),DeviceId)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetAuthenticatedUsersCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds one array of user records in slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetAuthenticatedUsersResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Reading Result on a failed call throws before the array is touched, so a handler
            ' that logs errors should read Error instead of catching around this property.
            Return CType(Me.results(0),GetAuthenticatedUsersResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetSelectedAuthenticatedUsersCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds one array of user records in slot 0. It is a separate type from
    ''' GetAuthenticatedUsersCompletedEventArgs, so each completion event has its own handler
    ''' signature.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetSelectedAuthenticatedUsersResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' The slot must hold an array of this response type. An array of the other user-record
            ' type does not convert and throws InvalidCastException.
            Return CType(Me.results(0),GetSelectedAuthenticatedUsersResponseResult())
        End Get
    End Property
End Class
