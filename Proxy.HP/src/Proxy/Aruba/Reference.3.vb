Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Global.Proxy.Aruba
    
    ''' <summary>
    ''' The GuestManager (ClearPass) SOAP client. The service is rpc/literal, except GetUser, which is
    ''' document/literal wrapped; each action is the operation name the service dispatches on.
    ''' Callers set Url before the first call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="GuestManagerWebServices", [Namespace]:="http://www.amigopod.com/go/GuestManager.wsdl")>  _
    Public Class GuestManagerWebServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each field caches the completion callback of one operation; it is created on the first
        ''' XxxAsync call for that operation and reused for every later one.
        ''' </summary>
        Private PingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FindUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EditUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' No endpoint or credentials are configured here; every setting is left at the base class
        ''' default.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' These events fire only for calls started through the XxxAsync methods, never for the
        ''' synchronous or Begin/End forms.
        ''' </summary>
        Public Event PingCompleted As PingCompletedEventHandler
        
        Public Event GetUserCompleted As GetUserCompletedEventHandler
        
        Public Event FindUserCompleted As FindUserCompletedEventHandler
        
        Public Event CreateUserCompleted As CreateUserCompletedEventHandler
        
        Public Event EditUserCompleted As EditUserCompletedEventHandler
        
        Public Event DeleteUserCompleted As DeleteUserCompletedEventHandler
        
        ''' <summary>
        ''' The ping1 argument goes out as an element named "ping", and the reply is read from the
        ''' element "result", both in the request namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("amigopod.guest.ping", RequestNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", ResponseNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function Ping(<System.Xml.Serialization.XmlElementAttribute("ping")> ByVal ping1 As EmptyType) As <System.Xml.Serialization.XmlElementAttribute("result")> ResultType
            ' Invoke locates this method's SOAP attributes by the name "Ping", so the string must
            ' stay equal to the method name; results(0) holds the deserialized return value.
            Dim results() As Object = Me.Invoke("Ping", New Object() {ping1})
            Return CType(results(0),ResultType)
        End Function
        
        ''' <summary>
        ''' BeginPing and EndPing form the IAsyncResult pattern: EndPing must get the object
        ''' BeginPing returned, and any service or transport error surfaces as an exception from
        ''' EndPing.
        ''' </summary>
        Public Function BeginPing(ByVal ping1 As EmptyType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Ping", New Object() {ping1}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndPing blocks until the reply arrives if it has not yet come; the cast of results(0)
        ''' then yields the ResultType.
        ''' </summary>
        Public Function EndPing(ByVal asyncResult As System.IAsyncResult) As ResultType
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ResultType)
        End Function
        
        Public Overloads Sub PingAsync(ByVal ping1 As EmptyType)
            Me.PingAsync(ping1, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels to PingCompleted and is the token CancelAsync takes to cancel this
        ''' particular call.
        ''' </summary>
        Public Overloads Sub PingAsync(ByVal ping1 As EmptyType, ByVal userState As Object)
            If (Me.PingOperationCompleted Is Nothing) Then
                Me.PingOperationCompleted = AddressOf Me.OnPingOperationCompleted
            End If
            ' InvokeAsync returns at once; the reply is delivered to PingOperationCompleted on the
            ' synchronization context captured at this call.
            Me.InvokeAsync("Ping", New Object() {ping1}, Me.PingOperationCompleted, userState)
        End Sub
        
        Private Sub OnPingOperationCompleted(ByVal arg As Object)
            ' PingCompletedEvent is the backing field VB declares for the PingCompleted event; it
            ' is Nothing while no handler is attached, and then the reply is dropped without
            ' building event arguments.
            If (Not (Me.PingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged, so a failed call
                ' still raises the event, with Error set.
                RaiseEvent PingCompleted(Me, New PingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' id is a String but is typed xsd:integer, so it should hold an integer literal such as
        ''' "42"; Form Unqualified writes id and result without a namespace, while the wrapper
        ''' elements carry the request and response namespaces.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("amigopod.guest.get", RequestNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", ResponseNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUser(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> ByVal id As String) As <System.Xml.Serialization.XmlElementAttribute("result", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> UserResultType
            Dim results() As Object = Me.Invoke("GetUser", New Object() {id})
            Return CType(results(0),UserResultType)
        End Function
        
        ''' <summary>
        ''' The id is boxed into the same one-element argument array that the synchronous GetUser
        ''' sends, so both forms produce the same request.
        ''' </summary>
        Public Function BeginGetUser(ByVal id As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUser", New Object() {id}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The cast yields a UserResultType, the same reply type that FindUser returns.
        ''' </summary>
        Public Function EndGetUser(ByVal asyncResult As System.IAsyncResult) As UserResultType
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),UserResultType)
        End Function
        
        Public Overloads Sub GetUserAsync(ByVal id As String)
            Me.GetUserAsync(id, Nothing)
        End Sub
        
        Public Overloads Sub GetUserAsync(ByVal id As String, ByVal userState As Object)
            If (Me.GetUserOperationCompleted Is Nothing) Then
                Me.GetUserOperationCompleted = AddressOf Me.OnGetUserOperationCompleted
            End If
            ' GetUserOperationCompleted is assigned once and shared by all concurrent GetUser
            ' calls; only userState tells their replies apart.
            Me.InvokeAsync("GetUser", New Object() {id}, Me.GetUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserCompleted(Me, New GetUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FindUser is rpc/literal like Ping, so the user argument is written as an element named
        ''' after the parameter, "user".
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("amigopod.guest.find", RequestNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", ResponseNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function FindUser(ByVal user As UserType) As <System.Xml.Serialization.XmlElementAttribute("result")> UserResultType
            Dim results() As Object = Me.Invoke("FindUser", New Object() {user})
            Return CType(results(0),UserResultType)
        End Function
        
        ''' <summary>
        ''' BeginFindUser returns immediately; the callback, if given, is not marshalled back to the
        ''' caller's synchronization context, unlike the completion path of FindUserAsync.
        ''' </summary>
        Public Function BeginFindUser(ByVal user As UserType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FindUser", New Object() {user}, callback, asyncState)
        End Function
        
        Public Function EndFindUser(ByVal asyncResult As System.IAsyncResult) As UserResultType
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),UserResultType)
        End Function
        
        Public Overloads Sub FindUserAsync(ByVal user As UserType)
            Me.FindUserAsync(user, Nothing)
        End Sub
        
        Public Overloads Sub FindUserAsync(ByVal user As UserType, ByVal userState As Object)
            If (Me.FindUserOperationCompleted Is Nothing) Then
                Me.FindUserOperationCompleted = AddressOf Me.OnFindUserOperationCompleted
            End If
            Me.InvokeAsync("FindUser", New Object() {user}, Me.FindUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.FindUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindUserCompleted(Me, New FindUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CreateUser replies with IdResultType, while EditUser and DeleteUser, which take the same
        ''' UserType argument, reply with ResultType.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("amigopod.guest.create", RequestNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", ResponseNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function CreateUser(ByVal user As UserType) As <System.Xml.Serialization.XmlElementAttribute("result")> IdResultType
            ' results holds one element per return value and out parameter; this operation has no
            ' out parameters, so only results(0) is used.
            Dim results() As Object = Me.Invoke("CreateUser", New Object() {user})
            Return CType(results(0),IdResultType)
        End Function
        
        Public Function BeginCreateUser(ByVal user As UserType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CreateUser", New Object() {user}, callback, asyncState)
        End Function
        
        Public Function EndCreateUser(ByVal asyncResult As System.IAsyncResult) As IdResultType
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),IdResultType)
        End Function
        
        ''' <summary>
        ''' Delegates to the two-argument overload with no userState, so CreateUserCompleted reports
        ''' UserState as Nothing.
        ''' </summary>
        Public Overloads Sub CreateUserAsync(ByVal user As UserType)
            Me.CreateUserAsync(user, Nothing)
        End Sub
        
        Public Overloads Sub CreateUserAsync(ByVal user As UserType, ByVal userState As Object)
            If (Me.CreateUserOperationCompleted Is Nothing) Then
                Me.CreateUserOperationCompleted = AddressOf Me.OnCreateUserOperationCompleted
            End If
            Me.InvokeAsync("CreateUser", New Object() {user}, Me.CreateUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per CreateUserAsync call, whether the call succeeded or failed.
        ''' </summary>
        Private Sub OnCreateUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUserCompleted(Me, New CreateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Renaming this method would also require renaming the "EditUser" strings passed to
        ''' Invoke, BeginInvoke and InvokeAsync, since those look the method up by name; the action
        ''' string alone routes the request on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("amigopod.guest.edit", RequestNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", ResponseNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function EditUser(ByVal user As UserType) As <System.Xml.Serialization.XmlElementAttribute("result")> ResultType
            Dim results() As Object = Me.Invoke("EditUser", New Object() {user})
            Return CType(results(0),ResultType)
        End Function
        
        Public Function BeginEditUser(ByVal user As UserType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EditUser", New Object() {user}, callback, asyncState)
        End Function
        
        Public Function EndEditUser(ByVal asyncResult As System.IAsyncResult) As ResultType
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ResultType)
        End Function
        
        Public Overloads Sub EditUserAsync(ByVal user As UserType)
            Me.EditUserAsync(user, Nothing)
        End Sub
        
        Public Overloads Sub EditUserAsync(ByVal user As UserType, ByVal userState As Object)
            If (Me.EditUserOperationCompleted Is Nothing) Then
                Me.EditUserOperationCompleted = AddressOf Me.OnEditUserOperationCompleted
            End If
            Me.InvokeAsync("EditUser", New Object() {user}, Me.EditUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnEditUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.EditUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EditUserCompleted(Me, New EditUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DeleteUser takes a UserType rather than an id, unlike GetUser, whose only argument is
        ''' the id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("amigopod.guest.delete", RequestNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", ResponseNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function DeleteUser(ByVal user As UserType) As <System.Xml.Serialization.XmlElementAttribute("result")> ResultType
            Dim results() As Object = Me.Invoke("DeleteUser", New Object() {user})
            Return CType(results(0),ResultType)
        End Function
        
        Public Function BeginDeleteUser(ByVal user As UserType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteUser", New Object() {user}, callback, asyncState)
        End Function
        
        Public Function EndDeleteUser(ByVal asyncResult As System.IAsyncResult) As ResultType
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ResultType)
        End Function
        
        Public Overloads Sub DeleteUserAsync(ByVal user As UserType)
            Me.DeleteUserAsync(user, Nothing)
        End Sub
        
        Public Overloads Sub DeleteUserAsync(ByVal user As UserType, ByVal userState As Object)
            ' The check-then-assign is not locked; two first calls on different threads may each
            ' create a delegate, and either one works, since both target the same method.
            If (Me.DeleteUserOperationCompleted Is Nothing) Then
                Me.DeleteUserOperationCompleted = AddressOf Me.OnDeleteUserOperationCompleted
            End If
            Me.InvokeAsync("DeleteUser", New Object() {user}, Me.DeleteUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteUserOperationCompleted(ByVal arg As Object)
            ' As in every OnXxxOperationCompleted, the handler list is read only at completion, so
            ' a handler attached after the call started but before it finished still receives the
            ' reply.
            If (Not (Me.DeleteUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteUserCompleted(Me, New DeleteUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base method only when it is called through this type; the call is
        ''' forwarded unchanged, so it cancels the pending XxxAsync call started with the same
        ''' userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' This is the reply to a create: an error code, a message and the id of the new user.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.amigopod.com/go/GuestManager.wsdl")>  _
    Public Class IdResultType
        
        ''' <summary>
        ''' The three backing fields stay Nothing when the reply omits the matching element.
        ''' </summary>
        Private errorField As String
        
        Private messageField As String
        
        Private idField As String
        
        ''' <summary>
        ''' error is typed xsd:integer but held as a String, so callers convert it themselves; a
        ''' code of 0 arrives as the string "0".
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
        ''' id is xsd:integer held as a String, so large values pass through without overflow, and
        ''' it can be handed straight to GetUser, whose id parameter is the same String type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The ping request: no fields, so it serializes to an element with no children.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.amigopod.com/go/GuestManager.wsdl")>  _
    Public Class EmptyType
    End Class
End Namespace
