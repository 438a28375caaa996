' SOAP client proxy for a single remote operation that sends an SMS from nine string arguments and
' returns a string body. sendsms blocks on SoapHttpClientProtocol.Invoke. sendsmsAsync queues the
' same call through InvokeAsync, and OnsendsmsOperationCompleted then wraps the results in
' sendsmsCompletedEventArgs and raises sendsmsCompleted. The constructor reads the endpoint URL
' from application settings. The shadowed Url and UseDefaultCredentials properties share a flag,
' so default credentials are switched on automatically only for a local endpoint and dropped when
' the URL later moves elsewhere, unless the caller set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace no.telefonkatalogen.bedrift
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SendSmsBinding", [Namespace]:="http://bedrift.telefonkatalogen.no")>  _
    Partial Public Class SendSms
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first async call and reused afterwards, so every async send shares one
        ''' callback delegate.
        ''' </summary>
        Private sendsmsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential setting counts as decided, either by the caller or by the
        ''' constructor for a non-local URL. While false, the Url setter may switch default
        ''' credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.LANBETEC_Guestbook_Utilities_no_telefonkatalogen_bedrift_SendSms
            ' A localhost URL on port 1024 or higher gets default credentials automatically. The
            ' flag stays false so a later move to a remote URL can undo that.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Undoes only the automatic setting. For example, moving from localhost port 8080
                ' to a remote host turns credentials off, but not if the caller assigned
                ' UseDefaultCredentials.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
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
                MyBase.UseDefaultCredentials = value
                ' Any explicit assignment, even of the current value, stops the Url setter from
                ' changing credentials later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event sendsmsCompleted As sendsmsCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("sendsms", RequestNamespace:="", ResponseNamespace:="", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function sendsms(ByVal sender As String, ByVal cellular As String, ByVal msg As String, ByVal smsnumgroup As String, ByVal emailaddr As String, ByVal udh As String, ByVal datetime As String, ByVal format As String, ByVal dlrurl As String) As <System.Xml.Serialization.XmlElementAttribute("body")> String
            ' Invoke sends the nine arguments in this order as the RPC message parts and returns
            ' the response parts. Element 0 is the "body" string.
            Dim results() As Object = Me.Invoke("sendsms", New Object() {sender, cellular, msg, smsnumgroup, emailaddr, udh, datetime, format, dlrurl})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub sendsmsAsync(ByVal sender As String, ByVal cellular As String, ByVal msg As String, ByVal smsnumgroup As String, ByVal emailaddr As String, ByVal udh As String, ByVal datetime As String, ByVal format As String, ByVal dlrurl As String)
            Me.sendsmsAsync(sender, cellular, msg, smsnumgroup, emailaddr, udh, datetime, format, dlrurl, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub sendsmsAsync(ByVal sender As String, ByVal cellular As String, ByVal msg As String, ByVal smsnumgroup As String, ByVal emailaddr As String, ByVal udh As String, ByVal datetime As String, ByVal format As String, ByVal dlrurl As String, ByVal userState As Object)
            If (Me.sendsmsOperationCompleted Is Nothing) Then
                Me.sendsmsOperationCompleted = AddressOf Me.OnsendsmsOperationCompleted
            End If
            ' userState is passed through to the completion event args so callers can tell
            ' overlapping calls apart. The shorter overload passes Nothing.
            Me.InvokeAsync("sendsms", New Object() {sender, cellular, msg, smsnumgroup, emailaddr, udh, datetime, format, dlrurl}, Me.sendsmsOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendsmsOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the result, including any error, is discarded.
            If (Not (Me.sendsmsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent sendsmsCompleted(Me, New sendsmsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns true only for host localhost (any case) on port 1024 or above, so localhost on
        ''' port 80 is false. Nothing or String.Empty returns false, while another string that is
        ''' not an absolute URI makes the Uri constructor throw.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub sendsmsCompletedEventHandler(ByVal sender As Object, ByVal e As sendsmsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class sendsmsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the raw response array; the error and cancellation state go to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws the stored error wrapped in a TargetInvocationException, or an
                ' InvalidOperationException if the call was cancelled. Result is therefore
                ' readable only after a successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
