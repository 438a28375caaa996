' A SOAP client for an SMS submission web service, with the request and response types it
' exchanges. SMSService inherits SoapHttpClientProtocol and has four operations. Each one sends a
' username, a password and one message or an array of messages, and gets back a ReturnValue or an
' array of them. SMSMessage and WapPushMessage are turned into XML elements in the service
' namespace, and ReturnValue is read back from the response. Each asynchronous method lazily
' creates a shared completion callback. That callback wraps the framework's
' InvokeCompletedEventArgs in a typed args class and raises the matching event. Url and
' UseDefaultCredentials are shadowed so that default credentials set automatically for a localhost
' endpoint are turned off again if the endpoint moves elsewhere.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.pswin.secure
    
    ''' <summary>
    ''' The binding attribute names the SOAP binding and namespace that every SoapDocumentMethod
    ''' below belongs to. All operations post to the single endpoint held in Url.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SMSServiceSoap", [Namespace]:="http://pswin.com/SOAP/Submit/SMS")>  _
    Public Class SMSService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for SendSingleMessageAsync. It stays Nothing until the first
        ''' asynchronous call, and the same delegate is then reused for every later call on this
        ''' instance. The next three fields follow the same rule for their own operations.
        ''' </summary>
        Private SendSingleMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMessagesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendSingleWapPushOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMultipleWapPushOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself turned on default credentials for a localhost
        ''' endpoint. Any write through the shadowed UseDefaultCredentials setter makes it True,
        ''' which stops the Url setter from turning credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings. The assignment goes through the
            ' shadowed Url setter, which has no effect on credentials here because the base Url is
            ' not yet a localhost address.
            Me.Url = My.MySettings.Default.LANBETEC_Guestbook_Utilities_com_pswin_secure_SMSService
            ' For a localhost endpoint on a port of 1024 or higher, the process's default
            ' credentials are sent with each request.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must come after the line above, because the shadowed UseDefaultCredentials
                ' setter has just set the flag to True. Resetting it marks the credentials as
                ' automatic, so a later change of Url may clear them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint, the flag is True, so no later Url change will alter
                ' UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides: code that reaches this object through a SoapHttpClientProtocol
        ''' reference sets the base Url directly and skips the credential check below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are cleared only when all three hold: the old endpoint is local,
                ' default credentials were set automatically, and the new endpoint is not local.
                ' For example, the old Url is localhost:8080 with the flag False, and the new Url
                ' is on another host: UseDefaultCredentials becomes False. If the new Url is also
                ' localhost on port 1024 or above, the credentials stay on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so that the flag stays False and the
                    ' change is not treated as an explicit choice.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any caller setting this, True or False, counts as an explicit choice. From then
                ' on, changing Url never alters the credentials.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event SendSingleMessageCompleted As SendSingleMessageCompletedEventHandler
        
        '''<remarks/>
        Public Event SendMessagesCompleted As SendMessagesCompletedEventHandler
        
        '''<remarks/>
        Public Event SendSingleWapPushCompleted As SendSingleWapPushCompletedEventHandler
        
        '''<remarks/>
        Public Event SendMultipleWapPushCompleted As SendMultipleWapPushCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pswin.com/SOAP/Submit/SMS/SendSingleMessage", RequestNamespace:="http://pswin.com/SOAP/Submit/SMS", ResponseNamespace:="http://pswin.com/SOAP/Submit/SMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSingleMessage(ByVal username As String, ByVal password As String, ByVal m As SMSMessage) As ReturnValue
            ' Invoke serialises the arguments in this order as the wrapped request elements and
            ' blocks until the response arrives. A SOAP fault or transport failure comes out of
            ' Invoke as an exception, and nothing is returned. On success, results(0) is the
            ' deserialised return element.
            Dim results() As Object = Me.Invoke("SendSingleMessage", New Object() {username, password, m})
            Return CType(results(0),ReturnValue)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendSingleMessageAsync(ByVal username As String, ByVal password As String, ByVal m As SMSMessage)
            ' Same as the overload below with no userState. Such a call cannot be singled out
            ' later by CancelAsync.
            Me.SendSingleMessageAsync(username, password, m, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendSingleMessageAsync(ByVal username As String, ByVal password As String, ByVal m As SMSMessage, ByVal userState As Object)
            ' The delegate is created on first use and kept, so repeated calls do not allocate a
            ' new one.
            If (Me.SendSingleMessageOperationCompleted Is Nothing) Then
                Me.SendSingleMessageOperationCompleted = AddressOf Me.OnSendSingleMessageOperationCompleted
            End If
            ' This returns at once. When the call finishes, the framework invokes the callback
            ' with an InvokeCompletedEventArgs that carries this userState, the results, any error
            ' and the cancelled flag.
            Me.InvokeAsync("SendSingleMessage", New Object() {username, password, m}, Me.SendSingleMessageOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendSingleMessageOperationCompleted(ByVal arg As Object)
            ' SendSingleMessageCompletedEvent is the hidden backing field of the event. With no
            ' handler attached, the result is dropped, and so is any error from the call.
            If (Not (Me.SendSingleMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error and cancelled state are passed on, not thrown here. They surface only
                ' when a handler reads Result.
                RaiseEvent SendSingleMessageCompleted(Me, New SendSingleMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pswin.com/SOAP/Submit/SMS/SendMessages", RequestNamespace:="http://pswin.com/SOAP/Submit/SMS", ResponseNamespace:="http://pswin.com/SOAP/Submit/SMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMessages(ByVal username As String, ByVal password As String, ByVal m() As SMSMessage) As ReturnValue()
            ' Same flow as SendSingleMessage, but the whole message array is sent in one request
            ' and results(0) is cast to a ReturnValue array.
            Dim results() As Object = Me.Invoke("SendMessages", New Object() {username, password, m})
            Return CType(results(0),ReturnValue())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendMessagesAsync(ByVal username As String, ByVal password As String, ByVal m() As SMSMessage)
            Me.SendMessagesAsync(username, password, m, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendMessagesAsync(ByVal username As String, ByVal password As String, ByVal m() As SMSMessage, ByVal userState As Object)
            ' Lazily creates the SendMessages callback, as SendSingleMessageAsync does for its
            ' own.
            If (Me.SendMessagesOperationCompleted Is Nothing) Then
                Me.SendMessagesOperationCompleted = AddressOf Me.OnSendMessagesOperationCompleted
            End If
            Me.InvokeAsync("SendMessages", New Object() {username, password, m}, Me.SendMessagesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendMessagesOperationCompleted(ByVal arg As Object)
            ' With no SendMessagesCompleted handler attached, the outcome is dropped.
            If (Not (Me.SendMessagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args keep the raw results, and their Result casts results(0) to a
                ' ReturnValue array.
                RaiseEvent SendMessagesCompleted(Me, New SendMessagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pswin.com/SOAP/Submit/SMS/SendSingleWapPush", RequestNamespace:="http://pswin.com/SOAP/Submit/SMS", ResponseNamespace:="http://pswin.com/SOAP/Submit/SMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSingleWapPush(ByVal username As String, ByVal password As String, ByVal m As WapPushMessage) As ReturnValue
            ' Same request shape as SendSingleMessage, but the payload is serialised as a
            ' WapPushMessage element.
            Dim results() As Object = Me.Invoke("SendSingleWapPush", New Object() {username, password, m})
            Return CType(results(0),ReturnValue)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendSingleWapPushAsync(ByVal username As String, ByVal password As String, ByVal m As WapPushMessage)
            Me.SendSingleWapPushAsync(username, password, m, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendSingleWapPushAsync(ByVal username As String, ByVal password As String, ByVal m As WapPushMessage, ByVal userState As Object)
            ' Lazily creates the SendSingleWapPush callback, kept for the life of this instance.
            If (Me.SendSingleWapPushOperationCompleted Is Nothing) Then
                Me.SendSingleWapPushOperationCompleted = AddressOf Me.OnSendSingleWapPushOperationCompleted
            End If
            Me.InvokeAsync("SendSingleWapPush", New Object() {username, password, m}, Me.SendSingleWapPushOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendSingleWapPushOperationCompleted(ByVal arg As Object)
            ' With no SendSingleWapPushCompleted handler attached, the outcome, including any
            ' error, is dropped.
            If (Not (Me.SendSingleWapPushCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSingleWapPushCompleted(Me, New SendSingleWapPushCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pswin.com/SOAP/Submit/SMS/SendMultipleWapPush", RequestNamespace:="http://pswin.com/SOAP/Submit/SMS", ResponseNamespace:="http://pswin.com/SOAP/Submit/SMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMultipleWapPush(ByVal username As String, ByVal password As String, ByVal m() As WapPushMessage) As ReturnValue()
            ' Sends all WAP push messages in one request, and results(0) is cast to a ReturnValue
            ' array.
            Dim results() As Object = Me.Invoke("SendMultipleWapPush", New Object() {username, password, m})
            Return CType(results(0),ReturnValue())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendMultipleWapPushAsync(ByVal username As String, ByVal password As String, ByVal m() As WapPushMessage)
            Me.SendMultipleWapPushAsync(username, password, m, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendMultipleWapPushAsync(ByVal username As String, ByVal password As String, ByVal m() As WapPushMessage, ByVal userState As Object)
            ' Lazily creates the SendMultipleWapPush callback, kept for the life of this instance.
            If (Me.SendMultipleWapPushOperationCompleted Is Nothing) Then
                Me.SendMultipleWapPushOperationCompleted = AddressOf Me.OnSendMultipleWapPushOperationCompleted
            End If
            Me.InvokeAsync("SendMultipleWapPush", New Object() {username, password, m}, Me.SendMultipleWapPushOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendMultipleWapPushOperationCompleted(ByVal arg As Object)
            ' With no SendMultipleWapPushCompleted handler attached, the outcome is dropped.
            If (Not (Me.SendMultipleWapPushCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendMultipleWapPushCompleted(Me, New SendMultipleWapPushCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels only the pending calls that were started with this same userState object.
            ' Calls started through the overloads without userState pass Nothing and cannot be
            ' matched here.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Null or empty input returns False before parsing, so the Url setter can compare
                ' against an unset base Url without throwing.
                Return false
            End If
            ' The System.Uri constructor throws UriFormatException for a relative or malformed
            ' string. That exception propagates out of the constructor and the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' A loopback address written as an IP, rather than the name localhost, does not match
            ' this host comparison.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pswin.com/SOAP/Submit/SMS"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SMSMessage
        
        ''' <summary>
        ''' Request payload for the single and batch SMS operations. XmlSerializer writes each
        ''' property as an element in the service namespace, in declaration order. Properties marked
        ''' IsNullable write an explicit nil element when Nothing. The unmarked string properties
        ''' are left out of the XML when Nothing.
        ''' </summary>
        Private receiverNumberField As String
        
        Private senderNumberField As String
        
        Private textField As String
        
        ''' <summary>
        ''' Marked IsNullable, so an unset Network is still sent, as a nil element, rather than
        ''' omitted.
        ''' </summary>
        Private networkField As String
        
        Private typeOfMessageField As String
        
        ''' <summary>
        ''' Value-type field: it is always serialised and is sent as 0 when never set.
        ''' </summary>
        Private tariffField As Integer
        
        ''' <summary>
        ''' Also always sent. It defaults to 0 when the caller does not set it.
        ''' </summary>
        Private timeToLiveField As Integer
        
        Private cPATagField As String
        
        ''' <summary>
        ''' Always serialised, and defaults to False, so a receipt is requested only when set
        ''' explicitly.
        ''' </summary>
        Private requestReceiptField As Boolean
        
        Private sessionDataField As String
        
        Private affiliateProgramField As String
        
        ''' <summary>
        ''' Held as a plain string. No format is checked here, and the service receives the text
        ''' exactly as set.
        ''' </summary>
        Private deliveryTimeField As String
        
        ''' <summary>
        ''' Exists only on SMSMessage. WapPushMessage has no service code or message type.
        ''' </summary>
        Private serviceCodeField As String
        
        '''<remarks/>
        Public Property ReceiverNumber() As String
            Get
                Return Me.receiverNumberField
            End Get
            Set
                Me.receiverNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SenderNumber() As String
            Get
                Return Me.senderNumberField
            End Get
            Set
                Me.senderNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Network() As String
            Get
                Return Me.networkField
            End Get
            Set
                Me.networkField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TypeOfMessage() As String
            Get
                Return Me.typeOfMessageField
            End Get
            Set
                Me.typeOfMessageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tariff() As Integer
            Get
                Return Me.tariffField
            End Get
            Set
                Me.tariffField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TimeToLive() As Integer
            Get
                Return Me.timeToLiveField
            End Get
            Set
                Me.timeToLiveField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CPATag() As String
            Get
                Return Me.cPATagField
            End Get
            Set
                Me.cPATagField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequestReceipt() As Boolean
            Get
                Return Me.requestReceiptField
            End Get
            Set
                Me.requestReceiptField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SessionData() As String
            Get
                Return Me.sessionDataField
            End Get
            Set
                Me.sessionDataField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property AffiliateProgram() As String
            Get
                Return Me.affiliateProgramField
            End Get
            Set
                Me.affiliateProgramField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DeliveryTime() As String
            Get
                Return Me.deliveryTimeField
            End Get
            Set
                Me.deliveryTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ServiceCode() As String
            Get
                Return Me.serviceCodeField
            End Get
            Set
                Me.serviceCodeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pswin.com/SOAP/Submit/SMS"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class WapPushMessage
        
        ''' <summary>
        ''' Request payload for the WAP push operations. It shares the receiver, sender, network,
        ''' tariff, time-to-live, tag, receipt, session, affiliate and delivery-time fields with
        ''' SMSMessage, and replaces the text with a URL and a description. Nullability follows the
        ''' same pattern as SMSMessage.
        ''' </summary>
        Private receiverNumberField As String
        
        Private senderNumberField As String
        
        ''' <summary>
        ''' The link carried by the push message, serialised as its own element. It is unrelated to
        ''' SMSService.Url, which is the service endpoint.
        ''' </summary>
        Private urlField As String
        
        Private descriptionField As String
        
        Private networkField As String
        
        ''' <summary>
        ''' Integer fields here are always sent and default to 0 when unset.
        ''' </summary>
        Private tariffField As Integer
        
        Private timeToLiveField As Integer
        
        Private cPATagField As String
        
        ''' <summary>
        ''' Always serialised, and False unless the caller sets it.
        ''' </summary>
        Private requestReceiptField As Boolean
        
        Private sessionDataField As String
        
        Private affiliateProgramField As String
        
        Private deliveryTimeField As String
        
        '''<remarks/>
        Public Property ReceiverNumber() As String
            Get
                Return Me.receiverNumberField
            End Get
            Set
                Me.receiverNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SenderNumber() As String
            Get
                Return Me.senderNumberField
            End Get
            Set
                Me.senderNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Network() As String
            Get
                Return Me.networkField
            End Get
            Set
                Me.networkField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tariff() As Integer
            Get
                Return Me.tariffField
            End Get
            Set
                Me.tariffField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TimeToLive() As Integer
            Get
                Return Me.timeToLiveField
            End Get
            Set
                Me.timeToLiveField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CPATag() As String
            Get
                Return Me.cPATagField
            End Get
            Set
                Me.cPATagField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequestReceipt() As Boolean
            Get
                Return Me.requestReceiptField
            End Get
            Set
                Me.requestReceiptField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SessionData() As String
            Get
                Return Me.sessionDataField
            End Get
            Set
                Me.sessionDataField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property AffiliateProgram() As String
            Get
                Return Me.affiliateProgramField
            End Get
            Set
                Me.affiliateProgramField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DeliveryTime() As String
            Get
                Return Me.deliveryTimeField
            End Get
            Set
                Me.deliveryTimeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pswin.com/SOAP/Submit/SMS"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReturnValue
        
        ''' <summary>
        ''' Response item filled by the deserialiser from each operation's return element. What a
        ''' given Code or Reference value means is set by the service, not by this client.
        ''' </summary>
        Private codeField As Integer
        
        ''' <summary>
        ''' Left as Nothing if the response omits the element.
        ''' </summary>
        Private descriptionField As String
        
        Private referenceField As String
        
        '''<remarks/>
        Public Property Code() As Integer
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Reference() As String
            Get
                Return Me.referenceField
            End Get
            Set
                Me.referenceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendSingleMessageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw outcome array from InvokeAsync, stored as-is. Element 0 holds the deserialised
        ''' return value on success.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ReturnValue
            Get
                ' Throws before the result is read: a TargetInvocationException wrapping the
                ' call's error if it failed, or an InvalidOperationException if it was cancelled.
                ' Handlers should check Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' Cast to the single ReturnValue sent back by SendSingleMessage.
                Return CType(Me.results(0),ReturnValue)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendMessagesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw outcome array for SendMessagesAsync, kept until a handler reads Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ReturnValue()
            Get
                ' Rethrows a stored failure or cancellation, as in the other args classes, before
                ' the array is touched.
                Me.RaiseExceptionIfNecessary
                ' Element 0 holds the whole ReturnValue array from SendMessages.
                Return CType(Me.results(0),ReturnValue())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendSingleWapPushCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw outcome array for SendSingleWapPushAsync.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ReturnValue
            Get
                ' Reading Result after a failed or cancelled call throws here instead of returning
                ' Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ReturnValue)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendMultipleWapPushCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw outcome array for SendMultipleWapPushAsync.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ReturnValue()
            Get
                ' As with the other args classes, read Result only after Error and Cancelled have
                ' been checked.
                Me.RaiseExceptionIfNecessary
                ' Element 0 holds the ReturnValue array for the batch of WAP push messages.
                Return CType(Me.results(0),ReturnValue())
            End Get
        End Property
    End Class
End Namespace
