' Client-side proxy for a SOAP guest-management web service, built on WCF and XmlSerializer. The
' data classes carry results back from the service, the GuestManagerWebService interface defines
' the contract with one SOAP action per operation, and GuestManagerWebServiceClient implements
' that contract by forwarding each call to the channel that ClientBase manages. GetUser is the one
' operation that uses request and response message wrappers; the client's public GetUser(id)
' builds the request, sends it, and unwraps the result. Every property setter on the result
' classes raises PropertyChanged, so these objects can be bound to UI controls.
Namespace ClearPassServiceReference

    ''' <summary>
    ''' Result returned by FindUser and GetUser: an error code and message from the service, plus
    ''' the matching user record when there is one.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.81.0"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.amigopod.com/go/GuestManager.wsdl")> _
    Public Class UserResultType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private errorField As String

        Private messageField As String

        Private userField As UserType

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The error code is held as text but serialized with the XML schema type integer, so a
        ''' value placed here should be integer text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set(ByVal value As String)
                Me.errorField = value
                ' The event is raised with the literal name "error", which must match the property
                ' name for bindings to refresh, so renaming the property means changing this
                ' string too.
                Me.RaisePropertyChanged("error")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set(ByVal value As String)
                Me.messageField = value
                Me.RaisePropertyChanged("message")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property user() As UserType
            Get
                Return Me.userField
            End Get
            Set(ByVal value As UserType)
                Me.userField = value
                Me.RaisePropertyChanged("user")
            End Set
        End Property

        ''' <summary>
        ''' Raised by every setter in this class; RaiseEvent does nothing when no handler is
        ''' attached, so setting a property with no subscribers is harmless.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Shared by all setters so each one raises the event with its own property name and this
        ''' instance as the sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Status-only result with an error code and message but no user, returned by Ping, EditUser
    ''' and DeleteUser.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.81.0"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.amigopod.com/go/GuestManager.wsdl")> _
    Public Class ResultType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private errorField As String

        Private messageField As String

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' As in UserResultType, the code is text that serializes as a schema integer.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set(ByVal value As String)
                Me.errorField = value
                Me.RaisePropertyChanged("error")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set(ByVal value As String)
                Me.messageField = value
                Me.RaisePropertyChanged("message")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' ConfigurationName is the contract name that an endpoint in the application configuration
    ''' must use to be picked up by the client constructors. A ReplyAction of "*" accepts a reply
    ''' whatever its action header is.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://www.amigopod.com/go/GuestManager.wsdl", ConfigurationName:="ClearPassServiceReference.GuestManagerWebService")> _
    Public Interface GuestManagerWebService

        ''' <summary>
        ''' The argument is sent as a part named "ping", not under the parameter name ping1; the
        ''' reply part is named "result".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="amigopod.guest.ping", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=True)> _
        Function Ping(<System.ServiceModel.MessageParameterAttribute(Name:="ping")> ByVal ping1 As EmptyType) As <System.ServiceModel.MessageParameterAttribute(Name:="result")> ResultType

        ''' <summary>
        ''' This operation has no RPC style and exchanges the GetUserRequest and GetUserResponse
        ''' message contracts instead; the client class exposes a simpler GetUser(id) overload on
        ''' top of it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="amigopod.guest.get", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function GetUser(ByVal request As GetUserRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="result")> GetUserResponse

        ''' <summary>
        ''' FindUser, CreateUser, EditUser and DeleteUser all take a whole UserType, so the service
        ''' reads whichever user fields it needs from that object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="amigopod.guest.find", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=True)> _
        Function FindUser(ByVal user As UserType) As <System.ServiceModel.MessageParameterAttribute(Name:="result")> UserResultType

        <System.ServiceModel.OperationContractAttribute(Action:="amigopod.guest.create", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=True)> _
        Function CreateUser(ByVal user As UserType) As <System.ServiceModel.MessageParameterAttribute(Name:="result")> IdResultType

        <System.ServiceModel.OperationContractAttribute(Action:="amigopod.guest.edit", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=True)> _
        Function EditUser(ByVal user As UserType) As <System.ServiceModel.MessageParameterAttribute(Name:="result")> ResultType

        <System.ServiceModel.OperationContractAttribute(Action:="amigopod.guest.delete", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=True)> _
        Function DeleteUser(ByVal user As UserType) As <System.ServiceModel.MessageParameterAttribute(Name:="result")> ResultType
    End Interface

    ''' <summary>
    ''' Wrapped request for GetUser: the body becomes a GetUser element in the service namespace,
    ''' holding a single id element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetUser", WrapperNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", IsWrapped:=True)> _
    Public Class GetUserRequest

        ''' <summary>
        ''' The empty namespace leaves the id element unqualified inside the wrapper, and the id is
        ''' text typed as a schema integer.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public id As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal id As String)
            MyBase.New()
            Me.id = id
        End Sub
    End Class

    ''' <summary>
    ''' Wrapped reply for GetUser; callers normally use the client's GetUser(id), which returns only
    ''' the result member.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetUserResponse", WrapperNamespace:="http://www.amigopod.com/go/GuestManager.wsdl", IsWrapped:=True)> _
    Public Class GetUserResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public result As UserResultType

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal result As UserResultType)
            MyBase.New()
            Me.result = result
        End Sub
    End Class

    ''' <summary>
    ''' ClientBase owns the channel and its lifetime; each operation below passes its argument to
    ''' that channel and returns the reply unchanged. Faults declared by the contract surface as
    ''' exceptions from these calls.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
    Public Class GuestManagerWebServiceClient
        Inherits System.ServiceModel.ClientBase(Of GuestManagerWebService)
        Implements GuestManagerWebService

        ''' <summary>
        ''' With no arguments, ClientBase looks up the endpoint for this contract in the application
        ''' configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' Takes the binding from the named configuration endpoint and replaces its address with
        ''' the one given.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Needs no configuration file, because the caller supplies both the binding and the
        ''' address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        Public Function Ping(ByVal ping1 As EmptyType) As ResultType Implements GuestManagerWebService.Ping
            Return MyBase.Channel.Ping(ping1)
        End Function

        ''' <summary>
        ''' Hidden from IntelliSense because callers are meant to use the GetUser(id) overload,
        ''' which builds and unwraps the message contracts.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function ClearPassServiceReference_GuestManagerWebService_GetUser(ByVal request As GetUserRequest) As GetUserResponse Implements GuestManagerWebService.GetUser
            Return MyBase.Channel.GetUser(request)
        End Function

        ''' <summary>
        ''' For example, GetUser("42") sends a GetUser element holding id 42 and returns the
        ''' UserResultType from the reply's result member.
        ''' </summary>
        Public Function GetUser(ByVal id As String) As UserResultType
            Dim inValue As GetUserRequest = New GetUserRequest()
            inValue.id = id
            ' Casting to the interface reaches the contract member, which this class implements
            ' under its longer name, so the wrapped request goes through the channel.
            Dim retVal As GetUserResponse = CType(Me, GuestManagerWebService).GetUser(inValue)
            ' Returns Nothing if the reply carried no result element.
            Return retVal.result
        End Function

        Public Function FindUser(ByVal user As UserType) As UserResultType Implements GuestManagerWebService.FindUser
            Return MyBase.Channel.FindUser(user)
        End Function

        Public Function CreateUser(ByVal user As UserType) As IdResultType Implements GuestManagerWebService.CreateUser
            Return MyBase.Channel.CreateUser(user)
        End Function

        Public Function EditUser(ByVal user As UserType) As ResultType Implements GuestManagerWebService.EditUser
            Return MyBase.Channel.EditUser(user)
        End Function

        Public Function DeleteUser(ByVal user As UserType) As ResultType Implements GuestManagerWebService.DeleteUser
            Return MyBase.Channel.DeleteUser(user)
        End Function
    End Class

End Namespace
