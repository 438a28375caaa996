' Declares the result shapes that a guest-management SOAP service sends back, and the
' event-argument classes that hand results of asynchronous calls to their callers. ResultType
' carries an error code and a message, and UserResultType adds a user record. Each completed-event
' class is built with an object array, an exception, a cancel flag and a user state, and passes
' the last three to AsyncCompletedEventArgs. Its Result property first lets the base class throw
' for failed or cancelled calls, then casts the first array element to that operation's result
' type.
Imports Proxy.HP
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Global.Proxy.Aruba
    
    ''' <summary>
    ''' Response body for user queries; the GetUser and FindUser completion arguments both cast
    ''' their payload to this type. Unqualified form means the child elements are read and written
    ''' without a namespace prefix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.amigopod.com/go/GuestManager.wsdl")>  _
    Public Class UserResultType
        
        ''' <summary>
        ''' Backing fields hold exactly what XmlSerializer reads; no validation or defaulting
        ''' happens here.
        ''' </summary>
        Private errorField As String
        
        Private messageField As String
        
        Private userField As UserType
        
        ''' <summary>
        ''' XmlSerializer maps xsd:integer to String because the schema type has no size bound, so
        ''' the code stays as text and callers must parse it, for example "0" to 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The deserializer only sets this when a user element is present, so a response without
        ''' one leaves it Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property user() As UserType
            Get
                Return Me.userField
            End Get
            Set
                Me.userField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same error and message pair as UserResultType but without a user, used by the Ping, EditUser
    ''' and DeleteUser completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.amigopod.com/go/GuestManager.wsdl")>  _
    Public Class ResultType
        
        Private errorField As String
        
        Private messageField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for Ping; Result yields the ResultType reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build these arguments, normally the
        ''' asynchronous completion path.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result is the only way to reach the payload, and it enforces the base-class
        ''' check before the cast.
        ''' </summary>
        Public ReadOnly Property Result() As ResultType
            Get
                ' Throws a TargetInvocationException that wraps Error if the call failed, or an
                ' InvalidOperationException if it was cancelled, so a failed call never returns a
                ' partial result.
                Me.RaiseExceptionIfNecessary
                ' Index 0 holds the operation's return value; an empty array would throw
                ' IndexOutOfRangeException, and an element of another type would throw
                ' InvalidCastException.
                Return CType(Me.results(0),ResultType)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As UserResultType
            Get
                ' As with Ping, an error or cancellation stops the cast from ever running.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),UserResultType)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FindUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As UserResultType
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),UserResultType)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As IdResultType
            Get
                Me.RaiseExceptionIfNecessary
                ' If the stored element is not an IdResultType, the cast throws instead of
                ' returning Nothing.
                Return CType(Me.results(0),IdResultType)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EditUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ResultType
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ResultType)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ResultType
            Get
                ' Here too the exception check runs before any access to results, so callers
                ' should read Error and Cancelled first if they want to avoid the throw.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ResultType)
            End Get
        End Property
    End Class
    
End Namespace
