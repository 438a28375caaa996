' Wraps a SOAP web service that sends SMS and MMS content, requests number enquiries and sets a
' number's operator, and defines the types its responses are read into. Each operation on Content
' has two forms. The blocking form calls Invoke and casts element 0 of the returned array. The
' async pair calls InvokeAsync with a cached callback, which wraps the InvokeCompletedEventArgs in
' a typed completed-event argument and raises the matching event. SendResult and
' NumberEnquiryResult are filled by XML deserialization of responses, and the completed-event
' argument classes hand them to handlers only after rethrowing any failure. The endpoint is read
' from application settings at construction and can be replaced through Url.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.sendega.smsc
    
    ''' <summary>
    ''' Client proxy that serializes each call to a SOAP envelope and posts it to Url. An instance
    ''' holds one completion delegate per async operation and a credentials flag, so all calls on it
    ''' share the same endpoint and credential settings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ContentSoap", [Namespace]:="http://smsc.sendega.com/Content")>  _
    Public Class Content
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate for SendMmsAsync. It stays Nothing until the first async call, then
        ''' that instance is reused by every later call.
        ''' </summary>
        Private SendMmsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for SendAsync, created on first use like the one above.
        ''' </summary>
        Private SendOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for RequestNumberEnquiryAsync, created on first use.
        ''' </summary>
        Private RequestNumberEnquiryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for SetOperatorAsync, created on first use.
        ''' </summary>
        Private SetOperatorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials, or when the starting URL is not local.
        ''' While it is False, moving Url from a local address to a non-local one switches default
        ''' credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint through the shadowed Url setter, then decides whether default
        ''' credentials were chosen automatically.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.LANBETEC_Guestbook_Utilities_com_sendega_smsc_Content
            ' For a localhost endpoint on port 1024 or higher, default Windows credentials are
            ' switched on without the caller asking.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The shadowed setter on the line above has just marked the value as explicit.
                ' Resetting the flag here records it as automatic, so the Url setter may undo it
                ' later.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting URL counts as explicit, so later Url changes never touch
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that leaving a local endpoint drops credentials that were only
        ''' switched on automatically.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: base URL is localhost on port 8080 with automatic credentials, and the
                ' new value is a remote host on port 80, so UseDefaultCredentials becomes False.
                ' If the caller set credentials themselves, or either URL check gives the other
                ' answer, credentials are left alone.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller chose the value, which blocks
        ''' the automatic reset in the Url setter.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once per SendMmsAsync call, on the context the base class captured when the call
        ''' started.
        ''' </summary>
        Public Event SendMmsCompleted As SendMmsCompletedEventHandler
        
        Public Event SendCompleted As SendCompletedEventHandler
        
        Public Event RequestNumberEnquiryCompleted As RequestNumberEnquiryCompletedEventHandler
        
        Public Event SetOperatorCompleted As SetOperatorCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped: the arguments become child elements of a request wrapper
        ''' element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://smsc.sendega.com/Content/SendMms", RequestNamespace:="http://smsc.sendega.com/Content", ResponseNamespace:="http://smsc.sendega.com/Content", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMms(ByVal username As String, ByVal password As String, ByVal destination As Double, ByVal pricegroup As Integer, ByVal subject As String, ByVal messageText As String, ByVal dlrUrl As String, ByVal extID As String, ByVal refID As String, ByVal imageUrl As String) As SendResult
            ' The array must follow the parameter order, because the serializer maps elements to
            ' the method's parameters by position. A SOAP fault is thrown from Invoke, so reaching
            ' the cast means a response was deserialized.
            Dim results() As Object = Me.Invoke("SendMms", New Object() {username, password, destination, pricegroup, subject, messageText, dlrUrl, extID, refID, imageUrl})
            Return CType(results(0),SendResult)
        End Function
        
        ''' <summary>
        ''' Same as the overload below, with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub SendMmsAsync(ByVal username As String, ByVal password As String, ByVal destination As Double, ByVal pricegroup As Integer, ByVal subject As String, ByVal messageText As String, ByVal dlrUrl As String, ByVal extID As String, ByVal refID As String, ByVal imageUrl As String)
            Me.SendMmsAsync(username, password, destination, pricegroup, subject, messageText, dlrUrl, extID, refID, imageUrl, Nothing)
        End Sub
        
        Public Overloads Sub SendMmsAsync(ByVal username As String, ByVal password As String, ByVal destination As Double, ByVal pricegroup As Integer, ByVal subject As String, ByVal messageText As String, ByVal dlrUrl As String, ByVal extID As String, ByVal refID As String, ByVal imageUrl As String, ByVal userState As Object)
            ' Built once and kept, so repeated async calls reuse a single callback.
            If (Me.SendMmsOperationCompleted Is Nothing) Then
                Me.SendMmsOperationCompleted = AddressOf Me.OnSendMmsOperationCompleted
            End If
            ' Returns at once. The base class later calls OnSendMmsOperationCompleted with an
            ' InvokeCompletedEventArgs holding the results or the error.
            Me.InvokeAsync("SendMms", New Object() {username, password, destination, pricegroup, subject, messageText, dlrUrl, extID, refID, imageUrl}, Me.SendMmsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendMmsOperationCompleted(ByVal arg As Object)
            ' SendMmsCompletedEvent is the hidden delegate field behind the event. With no handler
            ' attached, the result is dropped without building event args.
            If (Not (Me.SendMmsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the whole Results array. SendMmsCompletedEventArgs.Result reads element 0
                ' only after Error and Cancelled have been checked.
                RaiseEvent SendMmsCompleted(Me, New SendMmsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped document/literal binding, like SendMms, under the Send action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://smsc.sendega.com/Content/Send", RequestNamespace:="http://smsc.sendega.com/Content", ResponseNamespace:="http://smsc.sendega.com/Content", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Send(ByVal username As String, ByVal password As String, ByVal sender As String, ByVal destination As String, ByVal pricegroup As Integer, ByVal contentTypeID As Integer, ByVal contentHeader As String, ByVal content As String, ByVal dlrUrl As String, ByVal ageLimit As Integer, ByVal extID As String, ByVal sendDate As String, ByVal refID As String, ByVal priority As Integer, ByVal gwID As Integer, ByVal pid As Integer, ByVal dcs As Integer) As SendResult
            ' Seventeen values in parameter order. Every Integer argument is serialized even when
            ' it is 0, because value types are never left out. sendDate travels as plain text.
            Dim results() As Object = Me.Invoke("Send", New Object() {username, password, sender, destination, pricegroup, contentTypeID, contentHeader, content, dlrUrl, ageLimit, extID, sendDate, refID, priority, gwID, pid, dcs})
            Return CType(results(0),SendResult)
        End Function
        
        ''' <summary>
        ''' Same as the overload below, with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub SendAsync(ByVal username As String, ByVal password As String, ByVal sender As String, ByVal destination As String, ByVal pricegroup As Integer, ByVal contentTypeID As Integer, ByVal contentHeader As String, ByVal content As String, ByVal dlrUrl As String, ByVal ageLimit As Integer, ByVal extID As String, ByVal sendDate As String, ByVal refID As String, ByVal priority As Integer, ByVal gwID As Integer, ByVal pid As Integer, ByVal dcs As Integer)
            Me.SendAsync(username, password, sender, destination, pricegroup, contentTypeID, contentHeader, content, dlrUrl, ageLimit, extID, sendDate, refID, priority, gwID, pid, dcs, Nothing)
        End Sub
        
        Public Overloads Sub SendAsync(ByVal username As String, ByVal password As String, ByVal sender As String, ByVal destination As String, ByVal pricegroup As Integer, ByVal contentTypeID As Integer, ByVal contentHeader As String, ByVal content As String, ByVal dlrUrl As String, ByVal ageLimit As Integer, ByVal extID As String, ByVal sendDate As String, ByVal refID As String, ByVal priority As Integer, ByVal gwID As Integer, ByVal pid As Integer, ByVal dcs As Integer, ByVal userState As Object)
            ' Lazily creates the shared Send completion delegate.
            If (Me.SendOperationCompleted Is Nothing) Then
                Me.SendOperationCompleted = AddressOf Me.OnSendOperationCompleted
            End If
            ' Returns at once; the outcome arrives through OnSendOperationCompleted.
            Me.InvokeAsync("Send", New Object() {username, password, sender, destination, pricegroup, contentTypeID, contentHeader, content, dlrUrl, ageLimit, extID, sendDate, refID, priority, gwID, pid, dcs}, Me.SendOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendOperationCompleted(ByVal arg As Object)
            ' Skips building args when no handler is attached to SendCompleted.
            If (Not (Me.SendCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendCompleted(Me, New SendCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' msisdn is a Double here, so it is serialized as an XML number rather than text. A
        ''' leading zero or plus sign cannot be represented.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://smsc.sendega.com/Content/RequestNumberEnquiry", RequestNamespace:="http://smsc.sendega.com/Content", ResponseNamespace:="http://smsc.sendega.com/Content", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RequestNumberEnquiry(ByVal username As String, ByVal password As String, ByVal msisdn As Double, ByVal returnUrl As String) As NumberEnquiryResult
            ' Element 0 is the deserialized NumberEnquiryResult.
            Dim results() As Object = Me.Invoke("RequestNumberEnquiry", New Object() {username, password, msisdn, returnUrl})
            Return CType(results(0),NumberEnquiryResult)
        End Function
        
        Public Overloads Sub RequestNumberEnquiryAsync(ByVal username As String, ByVal password As String, ByVal msisdn As Double, ByVal returnUrl As String)
            Me.RequestNumberEnquiryAsync(username, password, msisdn, returnUrl, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily creates the enquiry completion delegate, then starts the call without blocking.
        ''' </summary>
        Public Overloads Sub RequestNumberEnquiryAsync(ByVal username As String, ByVal password As String, ByVal msisdn As Double, ByVal returnUrl As String, ByVal userState As Object)
            If (Me.RequestNumberEnquiryOperationCompleted Is Nothing) Then
                Me.RequestNumberEnquiryOperationCompleted = AddressOf Me.OnRequestNumberEnquiryOperationCompleted
            End If
            Me.InvokeAsync("RequestNumberEnquiry", New Object() {username, password, msisdn, returnUrl}, Me.RequestNumberEnquiryOperationCompleted, userState)
        End Sub
        
        Private Sub OnRequestNumberEnquiryOperationCompleted(ByVal arg As Object)
            ' The result is discarded when nobody handles RequestNumberEnquiryCompleted.
            If (Not (Me.RequestNumberEnquiryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RequestNumberEnquiryCompleted(Me, New RequestNumberEnquiryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No return value. The result array from Invoke is ignored, and only a thrown fault
        ''' reports failure.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://smsc.sendega.com/Content/SetOperator", RequestNamespace:="http://smsc.sendega.com/Content", ResponseNamespace:="http://smsc.sendega.com/Content", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetOperator(ByVal username As String, ByVal password As String, ByVal msisdn As Decimal, ByVal mcc As Short, ByVal mnc As Short)
            ' msisdn is a Decimal here, and mcc and mnc are Short values, each serialized in the
            ' order shown.
            Me.Invoke("SetOperator", New Object() {username, password, msisdn, mcc, mnc})
        End Sub
        
        Public Overloads Sub SetOperatorAsync(ByVal username As String, ByVal password As String, ByVal msisdn As Decimal, ByVal mcc As Short, ByVal mnc As Short)
            Me.SetOperatorAsync(username, password, msisdn, mcc, mnc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other async methods, but completion carries no result.
        ''' </summary>
        Public Overloads Sub SetOperatorAsync(ByVal username As String, ByVal password As String, ByVal msisdn As Decimal, ByVal mcc As Short, ByVal mnc As Short, ByVal userState As Object)
            If (Me.SetOperatorOperationCompleted Is Nothing) Then
                Me.SetOperatorOperationCompleted = AddressOf Me.OnSetOperatorOperationCompleted
            End If
            Me.InvokeAsync("SetOperator", New Object() {username, password, msisdn, mcc, mnc}, Me.SetOperatorOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetOperatorOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetOperatorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no result to expose, so the base AsyncCompletedEventArgs is used.
                ' Handlers must check Error and Cancelled themselves, because nothing rethrows for
                ' them.
                RaiseEvent SetOperatorCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels a pending async call. The base class finds the call by the userState object
        ''' passed when it started.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL counts as not local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes this constructor throw. The exception reaches
            ' whoever called the Content constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Response of Send and SendMms, deserialized from elements in the service namespace. The
    ''' fields are kept exactly as received, and nothing here checks that Success agrees with the
    ''' error fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://smsc.sendega.com/Content"),  _
     System.SerializableAttribute()>  _
    Public Class SendResult
        
        ''' <summary>
        ''' Stays Guid.Empty when the response has no MessageID element.
        ''' </summary>
        Private messageIDField As System.Guid
        
        Private errorMessageField As String
        
        Private errorNumberField As Integer
        
        Private successField As Boolean
        
        Public Property MessageID() As System.Guid
            Get
                Return Me.messageIDField
            End Get
            Set
                Me.messageIDField = value
            End Set
        End Property
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property ErrorNumber() As Integer
            Get
                Return Me.errorNumberField
            End Get
            Set
                Me.errorNumberField = value
            End Set
        End Property
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response of RequestNumberEnquiry. String elements missing from the response leave their
    ''' properties Nothing, and missing value-type elements leave 0, False or Guid.Empty.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://smsc.sendega.com/Content"),  _
     System.SerializableAttribute()>  _
    Public Class NumberEnquiryResult
        
        Private errorMessageField As String
        
        Private errorNumberField As Integer
        
        ''' <summary>
        ''' Holds the number as a Double, matching the type RequestNumberEnquiry sends.
        ''' </summary>
        Private msisdnField As Double
        
        Private cityField As String
        
        Private zipField As String
        
        Private address2Field As String
        
        Private address1Field As String
        
        Private surnameField As String
        
        Private firstnameField As String
        
        Private messageIDField As System.Guid
        
        Private successField As Boolean
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property ErrorNumber() As Integer
            Get
                Return Me.errorNumberField
            End Get
            Set
                Me.errorNumberField = value
            End Set
        End Property
        
        Public Property Msisdn() As Double
            Get
                Return Me.msisdnField
            End Get
            Set
                Me.msisdnField = value
            End Set
        End Property
        
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        Public Property Zip() As String
            Get
                Return Me.zipField
            End Get
            Set
                Me.zipField = value
            End Set
        End Property
        
        Public Property Address2() As String
            Get
                Return Me.address2Field
            End Get
            Set
                Me.address2Field = value
            End Set
        End Property
        
        Public Property Address1() As String
            Get
                Return Me.address1Field
            End Get
            Set
                Me.address1Field = value
            End Set
        End Property
        
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
            End Set
        End Property
        
        Public Property Firstname() As String
            Get
                Return Me.firstnameField
            End Get
            Set
                Me.firstnameField = value
            End Set
        End Property
        
        Public Property MessageID() As System.Guid
            Get
                Return Me.messageIDField
            End Get
            Set
                Me.messageIDField = value
            End Set
        End Property
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the raw results array from the async SendMms call to its event handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendMmsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as Content's completion callbacks, can
        ''' create it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SendResult
            Get
                ' Throws if the call was cancelled, or rethrows its error wrapped in a
                ' TargetInvocationException, so results(0) is read only after a successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),SendResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event argument for SendCompleted, built the same way as the SendMms one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SendResult
            Get
                ' Rethrows a failure or cancellation before the result is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),SendResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event argument for RequestNumberEnquiryCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RequestNumberEnquiryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As NumberEnquiryResult
            Get
                ' Guards results(0), which is only meaningful when the call succeeded.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),NumberEnquiryResult)
            End Get
        End Property
    End Class
End Namespace
