' Wraps a remote SOAP service as a typed client: each remote operation gets a blocking call, a
' Begin/End pair built on IAsyncResult, and an event-based Async pair that raises a Completed
' event. Every form packs its arguments into an Object array in parameter order, hands it to the
' base protocol class, and reads the reply back from an Object array where index 0 holds the
' return value and later indexes hold ByRef outputs in declaration order. The Async forms share
' one lazily created SendOrPostCallback field per operation, which routes completion into a
' private handler that raises the event.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Caches the delegate handed to InvokeAsync for GetRADIUSProfile so it is built once per
    ''' client instance and reused by every later async call; each field below plays the same role
    ''' for its own operation and starts as Nothing.
    ''' </summary>
    Private GetRADIUSProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRADIUSProfileUniqueIdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRADIUSProfileListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Unlike the Get fields, this and the other Update callbacks end in handlers that report no
    ''' result data, only error, cancellation and user state.
    ''' </summary>
    Private UpdateRADIUSProfileServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRADIUSProfileServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRADIUSServerAllowedAuthenticationMethodOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRADIUSServerAllowedAuthenticationMethodOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRADIUSServerProxyDetectSSIDFromNASIdStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRADIUSServerProxyDetectSSIDFromNASIdStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completes an asynchronous GetRADIUSProfile call and unpacks the reply into eleven ByRef
    ''' outputs. The asyncResult must come from a BeginInvoke of "GetRADIUSProfile" on this same
    ''' instance, because EndInvoke relies on the stored call state to deserialize the response into
    ''' the right shape.
    ''' </summary>
    Public Overloads Function EndGetRADIUSProfile(ByVal asyncResult As System.IAsyncResult, ByRef radiusName As String, ByRef authenticationPort As Integer, ByRef accountingPort As Integer, ByRef authenticationMethod As AuthenticationMethod, ByRef nasId As String, ByRef primaryServerFirstState As EnabledDisabled, ByRef primaryServerAddr As String, ByRef accountingRetryTimeoutState As EnabledDisabled, ByRef accountingRetryTimeout As Integer, ByRef useMessageAuthenticator As EnabledDisabled, ByRef forceNasPortToVLANID As EnabledDisabled) As Integer
        ' EndInvoke blocks until the reply arrives if it has not yet, and a SOAP fault or
        ' transport error surfaces here as an exception, so none of the outputs are assigned on
        ' failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The reply array is positional: index 0 is the Integer return value and indexes 1 to 11
        ' follow the ByRef parameters in declaration order, so radiusName is at 1 and
        ' forceNasPortToVLANID at 11; reordering these parameters without reordering the indexes
        ' would mismatch values or fail the casts.
        radiusName = CType(results(1),String)
        authenticationPort = CType(results(2),Integer)
        accountingPort = CType(results(3),Integer)
        authenticationMethod = CType(results(4),AuthenticationMethod)
        nasId = CType(results(5),String)
        primaryServerFirstState = CType(results(6),EnabledDisabled)
        primaryServerAddr = CType(results(7),String)
        accountingRetryTimeoutState = CType(results(8),EnabledDisabled)
        accountingRetryTimeout = CType(results(9),Integer)
        useMessageAuthenticator = CType(results(10),EnabledDisabled)
        forceNasPortToVLANID = CType(results(11),EnabledDisabled)
        ' The Integer return value is taken from slot 0 last, after all outputs are filled, so a
        ' caller sees outputs and the return value from the same reply.
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Passing Nothing as userState means the caller cannot tell overlapping GetRADIUSProfile calls
    ''' apart in the Completed event.
    ''' </summary>
    Public Overloads Sub GetRADIUSProfileAsync(ByVal vscName As String, ByVal radiusName As String)
        Me.GetRADIUSProfileAsync(vscName, radiusName, Nothing)
    End Sub
    
    Public Overloads Sub GetRADIUSProfileAsync(ByVal vscName As String, ByVal radiusName As String, ByVal userState As Object)
        ' The delegate is created only on first use and then kept in the field, so repeated async
        ' calls do not allocate a new delegate each time.
        If (Me.GetRADIUSProfileOperationCompleted Is Nothing) Then
            Me.GetRADIUSProfileOperationCompleted = AddressOf Me.OnGetRADIUSProfileOperationCompleted
        End If
        ' InvokeAsync returns at once; when the call finishes, the base class posts the cached
        ' callback through the synchronization context captured at this point, so the Completed
        ' event runs on the calling thread's context where one exists, such as a UI thread.
        Me.InvokeAsync("GetRADIUSProfile", New Object() {vscName, radiusName}, Me.GetRADIUSProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the completion posted by InvokeAsync and turns it into the typed
    ''' GetRADIUSProfileCompleted event.
    ''' </summary>
    Private Sub OnGetRADIUSProfileOperationCompleted(ByVal arg As Object)
        ' Tests the event's backing delegate, which is Nothing while no handler is attached; with
        ' no subscriber the results, and any error, are dropped without notice.
        If (Not (Me.GetRADIUSProfileCompletedEvent) Is Nothing) Then
            ' The posted argument is always the InvokeCompletedEventArgs built by the base class,
            ' so this cast holds for callbacks coming from InvokeAsync.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is passed on, leaving the typed event args to pick values
            ' out by the same positional layout used by the End method.
            RaiseEvent GetRADIUSProfileCompleted(Me, New GetRADIUSProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Binds this method to the remote operation as document/literal with wrapped parameters; the
    ''' action string and both namespaces must match the service exactly, or the server will not
    ''' recognise the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSProfileUniqueId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSProfileUniqueId(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal radiusName As String) As <System.Xml.Serialization.XmlElementAttribute("uniqueId", IsNullable:=true)> String
        ' Synchronous call: the thread waits for the reply, and the argument array must list
        ' values in the same order as the method's parameters because the serializer maps them by
        ' position.
        Dim results() As Object = Me.Invoke("GetRADIUSProfileUniqueId", New Object() {vscName, radiusName})
        ' A single String reply, marked nullable in the signature, so Nothing is a possible result
        ' rather than a failure.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Starts the call without blocking; callback fires when the reply is ready and asyncState is
    ''' handed back through the IAsyncResult for the caller's own bookkeeping.
    ''' </summary>
    Public Function BeginGetRADIUSProfileUniqueId(ByVal vscName As String, ByVal radiusName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRADIUSProfileUniqueId", New Object() {vscName, radiusName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must be paired with the IAsyncResult returned by BeginGetRADIUSProfileUniqueId; calling it
    ''' early simply blocks until completion.
    ''' </summary>
    Public Function EndGetRADIUSProfileUniqueId(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetRADIUSProfileUniqueIdAsync(ByVal vscName As String, ByVal radiusName As String)
        Me.GetRADIUSProfileUniqueIdAsync(vscName, radiusName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy delegate setup as the other Async forms, keyed to this operation's own field so
    ''' completions of different operations never cross.
    ''' </summary>
    Public Overloads Sub GetRADIUSProfileUniqueIdAsync(ByVal vscName As String, ByVal radiusName As String, ByVal userState As Object)
        If (Me.GetRADIUSProfileUniqueIdOperationCompleted Is Nothing) Then
            Me.GetRADIUSProfileUniqueIdOperationCompleted = AddressOf Me.OnGetRADIUSProfileUniqueIdOperationCompleted
        End If
        Me.InvokeAsync("GetRADIUSProfileUniqueId", New Object() {vscName, radiusName}, Me.GetRADIUSProfileUniqueIdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetRADIUSProfileUniqueIdCompleted only when a handler is attached, wrapping the
    ''' results array, error, cancel flag and user state.
    ''' </summary>
    Private Sub OnGetRADIUSProfileUniqueIdOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRADIUSProfileUniqueIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetRADIUSProfileUniqueIdCompleted(Me, New GetRADIUSProfileUniqueIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The reply is serialized as a "result" array whose entries are "item" elements, each
    ''' deserialized into a GetRADIUSProfileListResponseResult.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSProfileList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSProfileList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlArrayItemAttribute("item"), System.Xml.Serialization.XmlArrayAttribute("result")> GetRADIUSProfileListResponseResult()
        Dim results() As Object = Me.Invoke("GetRADIUSProfileList", New Object() {vscName})
        ' Slot 0 already holds the deserialized array, so the cast just retypes it; no per-item
        ' copying is done here.
        Return CType(results(0),GetRADIUSProfileListResponseResult())
    End Function
    
    Public Function BeginGetRADIUSProfileList(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRADIUSProfileList", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same positional unpacking as the synchronous form, applied to the reply collected by
    ''' EndInvoke.
    ''' </summary>
    Public Function EndGetRADIUSProfileList(ByVal asyncResult As System.IAsyncResult) As GetRADIUSProfileListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetRADIUSProfileListResponseResult())
    End Function
    
    Public Overloads Sub GetRADIUSProfileListAsync(ByVal vscName As String)
        Me.GetRADIUSProfileListAsync(vscName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Takes only vscName plus the optional userState, matching the single-parameter remote
    ''' operation.
    ''' </summary>
    Public Overloads Sub GetRADIUSProfileListAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetRADIUSProfileListOperationCompleted Is Nothing) Then
            Me.GetRADIUSProfileListOperationCompleted = AddressOf Me.OnGetRADIUSProfileListOperationCompleted
        End If
        Me.InvokeAsync("GetRADIUSProfileList", New Object() {vscName}, Me.GetRADIUSProfileListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRADIUSProfileListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRADIUSProfileListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The completion args receive the raw results so the list can be read back from index
            ' 0.
            RaiseEvent GetRADIUSProfileListCompleted(Me, New GetRADIUSProfileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A one-way update from the caller's view: the method returns nothing, and success is
    ''' signalled only by the absence of an exception.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRADIUSProfileServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRADIUSProfileServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal radiusName As String, ByVal serverId As ServerId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal serverAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal secret As String)
        ' The reply array from Invoke is discarded because the operation defines no return value
        ' or ByRef outputs.
        Me.Invoke("UpdateRADIUSProfileServer", New Object() {vscName, radiusName, serverId, serverAddr, secret})
    End Sub
    
    Public Function BeginUpdateRADIUSProfileServer(ByVal vscName As String, ByVal radiusName As String, ByVal serverId As ServerId, ByVal serverAddr As String, ByVal secret As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRADIUSProfileServer", New Object() {vscName, radiusName, serverId, serverAddr, secret}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Still needed even though nothing is returned, since EndInvoke is where a failed update
    ''' raises its exception.
    ''' </summary>
    Public Sub EndUpdateRADIUSProfileServer(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRADIUSProfileServerAsync(ByVal vscName As String, ByVal radiusName As String, ByVal serverId As ServerId, ByVal serverAddr As String, ByVal secret As String)
        Me.UpdateRADIUSProfileServerAsync(vscName, radiusName, serverId, serverAddr, secret, Nothing)
    End Sub
    
    ''' <summary>
    ''' Sends all five values, including serverId as an enum, to the service without local checks;
    ''' Nothing strings are allowed because the parameters are marked nullable.
    ''' </summary>
    Public Overloads Sub UpdateRADIUSProfileServerAsync(ByVal vscName As String, ByVal radiusName As String, ByVal serverId As ServerId, ByVal serverAddr As String, ByVal secret As String, ByVal userState As Object)
        If (Me.UpdateRADIUSProfileServerOperationCompleted Is Nothing) Then
            Me.UpdateRADIUSProfileServerOperationCompleted = AddressOf Me.OnUpdateRADIUSProfileServerOperationCompleted
        End If
        Me.InvokeAsync("UpdateRADIUSProfileServer", New Object() {vscName, radiusName, serverId, serverAddr, secret}, Me.UpdateRADIUSProfileServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRADIUSProfileServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRADIUSProfileServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses the plain AsyncCompletedEventArgs because there is no result to expose;
            ' handlers learn of failure only through its Error property.
            RaiseEvent UpdateRADIUSProfileServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' radiusName and serverId are ByRef: their current values are sent in the request and then
    ''' overwritten with the values the service returns, while the server address comes back as the
    ''' function result.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSProfileServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSProfileServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef radiusName As String, ByRef serverId As ServerId) As <System.Xml.Serialization.XmlElementAttribute("serverAddr", IsNullable:=true)> String
        ' Both ByRef values are copied into the argument array before the call, so the request
        ' carries what the caller passed in.
        Dim results() As Object = Me.Invoke("GetRADIUSProfileServer", New Object() {vscName, radiusName, serverId})
        ' Reply slots 1 and 2 hold the echoed radiusName and serverId in declaration order; slot 0
        ' is the address.
        radiusName = CType(results(1),String)
        serverId = CType(results(2),ServerId)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Here the two in/out values are taken ByVal, so the request still sends them, but the updated
    ''' values reach the caller only through EndGetRADIUSProfileServer.
    ''' </summary>
    Public Function BeginGetRADIUSProfileServer(ByVal vscName As String, ByVal radiusName As String, ByVal serverId As ServerId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRADIUSProfileServer", New Object() {vscName, radiusName, serverId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Writes the returned radiusName and serverId back through ByRef using the same slot layout as
    ''' the synchronous call.
    ''' </summary>
    Public Function EndGetRADIUSProfileServer(ByVal asyncResult As System.IAsyncResult, ByRef radiusName As String, ByRef serverId As ServerId) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        radiusName = CType(results(1),String)
        serverId = CType(results(2),ServerId)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetRADIUSProfileServerAsync(ByVal vscName As String, ByVal radiusName As String, ByVal serverId As ServerId)
        Me.GetRADIUSProfileServerAsync(vscName, radiusName, serverId, Nothing)
    End Sub
    
    ''' <summary>
    ''' The event-based form also sends the inputs ByVal; returned values travel inside the results
    ''' array given to the Completed event.
    ''' </summary>
    Public Overloads Sub GetRADIUSProfileServerAsync(ByVal vscName As String, ByVal radiusName As String, ByVal serverId As ServerId, ByVal userState As Object)
        If (Me.GetRADIUSProfileServerOperationCompleted Is Nothing) Then
            Me.GetRADIUSProfileServerOperationCompleted = AddressOf Me.OnGetRADIUSProfileServerOperationCompleted
        End If
        Me.InvokeAsync("GetRADIUSProfileServer", New Object() {vscName, radiusName, serverId}, Me.GetRADIUSProfileServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRADIUSProfileServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRADIUSProfileServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetRADIUSProfileServerCompleted(Me, New GetRADIUSProfileServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action string is split with &amp; only to keep the line short; the two literals are
    ''' joined at compile time into one constant, as attribute arguments require.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRADIUSServerAllowedAuthenticationMe"& _ 
        "thod", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRADIUSServerAllowedAuthenticationMethod(ByVal authenticationMethod As AuthenticationMethod, ByVal state As EnabledDisabled)
        ' Changes a server-wide setting rather than a profile: only the method and its enabled or
        ' disabled state are sent, with no vscName.
        Me.Invoke("UpdateRADIUSServerAllowedAuthenticationMethod", New Object() {authenticationMethod, state})
    End Sub
    
    Public Function BeginUpdateRADIUSServerAllowedAuthenticationMethod(ByVal authenticationMethod As AuthenticationMethod, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRADIUSServerAllowedAuthenticationMethod", New Object() {authenticationMethod, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Collects the outcome of the update; a fault raised by the service surfaces here as an
    ''' exception.
    ''' </summary>
    Public Sub EndUpdateRADIUSServerAllowedAuthenticationMethod(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRADIUSServerAllowedAuthenticationMethodAsync(ByVal authenticationMethod As AuthenticationMethod, ByVal state As EnabledDisabled)
        Me.UpdateRADIUSServerAllowedAuthenticationMethodAsync(authenticationMethod, state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy callback pattern as the other Async forms; each operation keeps its own delegate
    ''' field.
    ''' </summary>
    Public Overloads Sub UpdateRADIUSServerAllowedAuthenticationMethodAsync(ByVal authenticationMethod As AuthenticationMethod, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateRADIUSServerAllowedAuthenticationMethodOperationCompleted Is Nothing) Then
            Me.UpdateRADIUSServerAllowedAuthenticationMethodOperationCompleted = AddressOf Me.OnUpdateRADIUSServerAllowedAuthenticationMethodOperationCompleted
        End If
        Me.InvokeAsync("UpdateRADIUSServerAllowedAuthenticationMethod", New Object() {authenticationMethod, state}, Me.UpdateRADIUSServerAllowedAuthenticationMethodOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRADIUSServerAllowedAuthenticationMethodOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRADIUSServerAllowedAuthenticationMethodCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result data exists for this update, so only error, cancellation and user state
            ' are reported.
            RaiseEvent UpdateRADIUSServerAllowedAuthenticationMethodCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads back the state for a single authentication method; the reply element named "state" is
    ''' mapped to the EnabledDisabled enum.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSServerAllowedAuthenticationMeth"& _ 
        "od", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSServerAllowedAuthenticationMethod(ByVal authenticationMethod As AuthenticationMethod) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetRADIUSServerAllowedAuthenticationMethod", New Object() {authenticationMethod})
        ' The serializer has already turned the reply into an EnabledDisabled value, so the cast
        ' unboxes it; a value outside the enum would fail during deserialization, before this
        ' line.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetRADIUSServerAllowedAuthenticationMethod(ByVal authenticationMethod As AuthenticationMethod, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRADIUSServerAllowedAuthenticationMethod", New Object() {authenticationMethod}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same slot 0 unpacking as the blocking form, applied to the reply gathered by EndInvoke.
    ''' </summary>
    Public Function EndGetRADIUSServerAllowedAuthenticationMethod(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetRADIUSServerAllowedAuthenticationMethodAsync(ByVal authenticationMethod As AuthenticationMethod)
        Me.GetRADIUSServerAllowedAuthenticationMethodAsync(authenticationMethod, Nothing)
    End Sub
    
    ''' <summary>
    ''' Passes the method as the only request argument and userState through to the Completed event.
    ''' </summary>
    Public Overloads Sub GetRADIUSServerAllowedAuthenticationMethodAsync(ByVal authenticationMethod As AuthenticationMethod, ByVal userState As Object)
        If (Me.GetRADIUSServerAllowedAuthenticationMethodOperationCompleted Is Nothing) Then
            Me.GetRADIUSServerAllowedAuthenticationMethodOperationCompleted = AddressOf Me.OnGetRADIUSServerAllowedAuthenticationMethodOperationCompleted
        End If
        Me.InvokeAsync("GetRADIUSServerAllowedAuthenticationMethod", New Object() {authenticationMethod}, Me.GetRADIUSServerAllowedAuthenticationMethodOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRADIUSServerAllowedAuthenticationMethodOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRADIUSServerAllowedAuthenticationMethodCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Completed args get the full results array so the enum state can be read back
            ' from slot 0.
            RaiseEvent GetRADIUSServerAllowedAuthenticationMethodCompleted(Me, New GetRADIUSServerAllowedAuthenticationMethodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Another server-wide switch carrying a single EnabledDisabled value and no profile or
    ''' controller name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRADIUSServerProxyDetectSSIDFr"& _ 
        "omNASIdState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRADIUSServerProxyDetectSSIDFromNASIdState(ByVal state As EnabledDisabled)
        ' As with the other updates, the empty reply is ignored and failure shows up only as an
        ' exception.
        Me.Invoke("UpdateRADIUSServerProxyDetectSSIDFromNASIdState", New Object() {state})
    End Sub
    
    Public Function BeginUpdateRADIUSServerProxyDetectSSIDFromNASIdState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRADIUSServerProxyDetectSSIDFromNASIdState", New Object() {state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Pairs with BeginUpdateRADIUSServerProxyDetectSSIDFromNASIdState; without this call a failed
    ''' update would go unobserved.
    ''' </summary>
    Public Sub EndUpdateRADIUSServerProxyDetectSSIDFromNASIdState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRADIUSServerProxyDetectSSIDFromNASIdStateAsync(ByVal state As EnabledDisabled)
        Me.UpdateRADIUSServerProxyDetectSSIDFromNASIdStateAsync(state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Lazily sets up this operation's callback before starting the call, as in every other Async
    ''' method here.
    ''' </summary>
    Public Overloads Sub UpdateRADIUSServerProxyDetectSSIDFromNASIdStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateRADIUSServerProxyDetectSSIDFromNASIdStateOperationCompleted Is Nothing) Then
            Me.UpdateRADIUSServerProxyDetectSSIDFromNASIdStateOperationCompleted = AddressOf Me.OnUpdateRADIUSServerProxyDetectSSIDFromNASIdStateOperationCompleted
        End If
        Me.InvokeAsync("UpdateRADIUSServerProxyDetectSSIDFromNASIdState", New Object() {state}, Me.UpdateRADIUSServerProxyDetectSSIDFromNASIdStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports completion of the update with plain AsyncCompletedEventArgs when a handler is
    ''' attached.
    ''' </summary>
    Private Sub OnUpdateRADIUSServerProxyDetectSSIDFromNASIdStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRADIUSServerProxyDetectSSIDFromNASIdStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRADIUSServerProxyDetectSSIDFromNASIdStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A parameterless query; the reply's "state" element becomes the function's EnabledDisabled
    ''' result.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSServerProxyDetectSSIDFromNASIdS"& _ 
        "tate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSServerProxyDetectSSIDFromNASIdState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' New Object(-1) {} builds an array with zero elements, since -1 is the upper bound; the
        ' operation takes no arguments but Invoke still needs an array.
        Dim results() As Object = Me.Invoke("GetRADIUSServerProxyDetectSSIDFromNASIdState", New Object(-1) {})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Begins the parameterless query with the same empty argument array; only callback and
    ''' asyncState are supplied.
    ''' </summary>
    Public Function BeginGetRADIUSServerProxyDetectSSIDFromNASIdState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRADIUSServerProxyDetectSSIDFromNASIdState", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the enum from slot 0 of the completed reply.
    ''' </summary>
    Public Function EndGetRADIUSServerProxyDetectSSIDFromNASIdState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetRADIUSServerProxyDetectSSIDFromNASIdStateAsync()
        Me.GetRADIUSServerProxyDetectSSIDFromNASIdStateAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Has only the userState parameter because the remote operation has no inputs of its own.
    ''' </summary>
    Public Overloads Sub GetRADIUSServerProxyDetectSSIDFromNASIdStateAsync(ByVal userState As Object)
        If (Me.GetRADIUSServerProxyDetectSSIDFromNASIdStateOperationCompleted Is Nothing) Then
            Me.GetRADIUSServerProxyDetectSSIDFromNASIdStateOperationCompleted = AddressOf Me.OnGetRADIUSServerProxyDetectSSIDFromNASIdStateOperationCompleted
        End If
        ' Sends an empty argument array and the cached callback, so completion arrives as
        ' GetRADIUSServerProxyDetectSSIDFromNASIdStateCompleted.
        Me.InvokeAsync("GetRADIUSServerProxyDetectSSIDFromNASIdState", New Object(-1) {}, Me.GetRADIUSServerProxyDetectSSIDFromNASIdStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRADIUSServerProxyDetectSSIDFromNASIdStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRADIUSServerProxyDetectSSIDFromNASIdStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the results array so the handler can read the returned state, and passes on
            ' any error and the caller's userState unchanged.
            RaiseEvent GetRADIUSServerProxyDetectSSIDFromNASIdStateCompleted(Me, New GetRADIUSServerProxyDetectSSIDFromNASIdStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
