' Client proxy for a SOAP SMS gateway with one operation, SendSMS, which sends an SMSMessage and
' returns a ResponseObj. Credentials travel as a SOAP header: the caller fills an Authorizer and
' assigns it to AuthorizerValue, and the header attribute on SendSMS makes the serializer write
' that object into each request. The async path caches a completion delegate, runs the call
' through InvokeAsync and raises SendSMSCompleted with SendSMSCompletedEventArgs, whose Result
' rethrows any failure. The endpoint is read from application settings, and default credentials
' are switched on automatically only for a localhost endpoint.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace no.intelesms.smsgw
    
    ''' <summary>
    ''' Proxy class. The SOAP header value and the endpoint are instance state shared by every call
    ''' made through it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SMS gatewaySoap", [Namespace]:="intelesms.services")>  _
    Public Class SMSgateway
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Authorizer written as the SOAP header of SendSMS requests. Every later call on this
        ''' instance uses whatever object is stored here.
        ''' </summary>
        Private authorizerValueField As Authorizer
        
        ''' <summary>
        ''' Completion delegate for SendSMSAsync, created on the first async call and then reused.
        ''' </summary>
        Private SendSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials, or when the starting URL is not local.
        ''' While it is False, leaving a local URL switches default credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter, which leaves credentials alone at this point.
            Me.Url = My.MySettings.Default.LANBETEC_Guestbook_Utilities_no_intelesms_smsgw_SMS_x0020_gateway
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' For a localhost endpoint on port 1024 or higher, default credentials are
                ' switched on automatically.
                Me.UseDefaultCredentials = true
                ' The shadowed setter on the line above marked the value explicit. This line
                ' records it as automatic so the Url setter can reverse it.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' The property name must match the string in SendSMS's SoapHeaderAttribute, because the
        ''' header member is found by that name. Renaming it on one side only breaks the binding.
        ''' </summary>
        Public Property AuthorizerValue() As Authorizer
            Get
                Return Me.authorizerValueField
            End Get
            Set
                Me.authorizerValueField = value
            End Set
        End Property
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Drops automatic credentials when moving from a local endpoint (localhost, port
                ' 1024 or higher) to any other URL. A caller's own choice is never overridden.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag is not set.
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
                ' Records that the caller chose the value, which blocks the automatic reset in the
                ' Url setter.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once per SendSMSAsync call with the ResponseObj or the failure.
        ''' </summary>
        Public Event SendSMSCompleted As SendSMSCompletedEventHandler
        
        ''' <summary>
        ''' Binds AuthorizerValue as an input header for this method. The wrapped document/literal
        ''' style places smsObj inside a SendSMS wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizerValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("intelesms.services/SendSMS", RequestNamespace:="intelesms.services", ResponseNamespace:="intelesms.services", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSMS(ByVal smsObj As SMSMessage) As ResponseObj
            ' Element 0 is the deserialized ResponseObj. A SOAP fault is thrown from Invoke before
            ' this cast is reached.
            Dim results() As Object = Me.Invoke("SendSMS", New Object() {smsObj})
            Return CType(results(0),ResponseObj)
        End Function
        
        Public Overloads Sub SendSMSAsync(ByVal smsObj As SMSMessage)
            ' Same as the overload below, with Nothing as the user state.
            Me.SendSMSAsync(smsObj, Nothing)
        End Sub
        
        Public Overloads Sub SendSMSAsync(ByVal smsObj As SMSMessage, ByVal userState As Object)
            ' Creates the completion delegate only once per instance.
            If (Me.SendSMSOperationCompleted Is Nothing) Then
                Me.SendSMSOperationCompleted = AddressOf Me.OnSendSMSOperationCompleted
            End If
            ' Returns at once. The AuthorizerValue header goes out with this call too, and the
            ' result arrives through OnSendSMSOperationCompleted.
            Me.InvokeAsync("SendSMS", New Object() {smsObj}, Me.SendSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendSMSOperationCompleted(ByVal arg As Object)
            ' SendSMSCompletedEvent is the hidden field behind the event. Without handlers, the
            ' result is discarded.
            If (Not (Me.SendSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSMSCompleted(Me, New SendSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call that was started with this userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL throws here and reaches the constructor's or Url
            ' setter's caller.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Header type. Inheriting SoapHeader lets SoapHeaderAttribute bind it, and XmlRoot gives the
    ''' header element the service namespace. With IsNullable False, no nil root element is written.
    ''' </summary>
    <System.xml.serialization.XmlRootAttribute([Namespace]:="intelesms.services", IsNullable:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="intelesms.services"),  _
     System.SerializableAttribute()>  _
    Public Class Authorizer
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Integer, so it is always serialized, as 0 when never set.
        ''' </summary>
        Private customerIDField As Integer
        
        ''' <summary>
        ''' Sent as plain element text inside the header.
        ''' </summary>
        Private passwordField As String
        
        Private customDataField As String
        
        Private anyAttrField() As System.Xml.XmlAttribute
        
        Public Property CustomerID() As Integer
            Get
                Return Me.customerIDField
            End Get
            Set
                Me.customerIDField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable True: when this is Nothing, an empty element marked xsi:nil is written
        ''' instead of being left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CustomData() As String
            Get
                Return Me.customDataField
            End Get
            Set
                Me.customDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Collects XML attributes on the header element that have no property of their own, and
        ''' writes them back out on serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                Return Me.anyAttrField
            End Get
            Set
                Me.anyAttrField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Result of SendSMS as deserialized. StatusCode stays 0 when the response omits it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="intelesms.services"),  _
     System.SerializableAttribute()>  _
    Public Class ResponseObj
        
        Private statusCodeField As Integer
        
        Private statusDescriptionField As String
        
        Private extraInfoField As String
        
        Public Property StatusCode() As Integer
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
            End Set
        End Property
        
        Public Property StatusDescription() As String
            Get
                Return Me.statusDescriptionField
            End Get
            Set
                Me.statusDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing is written or read as an xsi:nil element rather than an absent one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ExtraInfo() As String
            Get
                Return Me.extraInfoField
            End Get
            Set
                Me.extraInfoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Message sent as the single SendSMS argument. String properties marked IsNullable True are
    ''' written as nil elements when Nothing. Unmarked ones (Gateway, DestinationAddress, UserData,
    ''' DeliveryReportUrl, ServiceCode, ServiceDescription) are left out of the XML when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="intelesms.services"),  _
     System.SerializableAttribute()>  _
    Public Class SMSMessage
        
        Private gatewayField As String
        
        Private originatorAddressField As String
        
        Private destinationAddressField As String
        
        ''' <summary>
        ''' Integer, so it is always sent, as 0 if never set.
        ''' </summary>
        Private priceField As Integer
        
        Private messageTypeField As String
        
        Private validationPeriodeField As String
        
        Private validationPeriodField As String
        
        Private messageIDField As String
        
        Private userDataHeaderField As String
        
        Private userDataField As String
        
        Private categoryField As String
        
        Private customDataField As String
        
        Private deliveryReportUrlField As String
        
        Private serviceCodeField As String
        
        Private serviceDescriptionField As String
        
        Public Property Gateway() As String
            Get
                Return Me.gatewayField
            End Get
            Set
                Me.gatewayField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OriginatorAddress() As String
            Get
                Return Me.originatorAddressField
            End Get
            Set
                Me.originatorAddressField = value
            End Set
        End Property
        
        Public Property DestinationAddress() As String
            Get
                Return Me.destinationAddressField
            End Get
            Set
                Me.destinationAddressField = value
            End Set
        End Property
        
        Public Property Price() As Integer
            Get
                Return Me.priceField
            End Get
            Set
                Me.priceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MessageType() As String
            Get
                Return Me.messageTypeField
            End Get
            Set
                Me.messageTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ValidationPeriode and ValidationPeriod are separate properties serialized as two
        ''' separate elements. Setting one leaves the other Nothing, and it is sent as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ValidationPeriode() As String
            Get
                Return Me.validationPeriodeField
            End Get
            Set
                Me.validationPeriodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ValidationPeriod() As String
            Get
                Return Me.validationPeriodField
            End Get
            Set
                Me.validationPeriodField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MessageID() As String
            Get
                Return Me.messageIDField
            End Get
            Set
                Me.messageIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UserDataHeader() As String
            Get
                Return Me.userDataHeaderField
            End Get
            Set
                Me.userDataHeaderField = value
            End Set
        End Property
        
        Public Property UserData() As String
            Get
                Return Me.userDataField
            End Get
            Set
                Me.userDataField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Category() As String
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CustomData() As String
            Get
                Return Me.customDataField
            End Get
            Set
                Me.customDataField = value
            End Set
        End Property
        
        Public Property DeliveryReportUrl() As String
            Get
                Return Me.deliveryReportUrlField
            End Get
            Set
                Me.deliveryReportUrlField = value
            End Set
        End Property
        
        Public Property ServiceCode() As String
            Get
                Return Me.serviceCodeField
            End Get
            Set
                Me.serviceCodeField = value
            End Set
        End Property
        
        Public Property ServiceDescription() As String
            Get
                Return Me.serviceDescriptionField
            End Get
            Set
                Me.serviceDescriptionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the raw results array from SendSMSAsync to SendSMSCompleted handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendSMSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as the proxy's completion callback, creates
        ''' it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ResponseObj
            Get
                ' Throws if the call was cancelled, or rethrows its error wrapped in a
                ' TargetInvocationException, so results(0) is read only after success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ResponseObj)
            End Get
        End Property
    End Class
End Namespace
