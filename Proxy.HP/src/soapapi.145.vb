' Exposes a set of remote SOAP operations on a client proxy, each in three calling styles built on
' the inherited SoapHttpClientProtocol plumbing: a blocking call through Invoke, a Begin/End pair
' through BeginInvoke and EndInvoke, and an event-based call through InvokeAsync. All three styles
' of an operation pass the same operation name string and the same ordered argument array. That
' name is how the base class finds the attributed blocking method, so its attributes decide how
' requests and replies are serialized for every style. Replies arrive as an object array whose
' slot 0 holds the return value and whose later slots hold ByRef outputs, and each caller casts
' them to the declared types. The event style keeps one completion delegate per operation in a
' field created on first use, and a matching handler turns the raw completion data into that
' operation's Completed event.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Document/literal wrapped binding: level, entityName and portId are written as child elements
    ''' of a single wrapper element named after the operation, and the first attribute string is
    ''' sent as the SOAPAction. Because IsNullable is true, a Nothing entityName goes out as an
    ''' element marked xsi:nil instead of being left out. The Begin and Async variants reach this
    ''' metadata only through the name string "ControlledNetworkGetSwitchPortIngressRateLimiting",
    ''' so renaming this method without changing that string breaks all of them.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortIng"& _ 
        "ressRateLimiting", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortIngressRateLimiting(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByRef rate As SwitchPortRate) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Array slot i is paired with parameter i of this method, so the order level, entityName,
        ' portId must match the signature. Only these three values are sent; rate is filled from
        ' the reply.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortIngressRateLimiting", New Object() {level, entityName, portId})
        ' Reply slot 0 is the function result, read from the element named state, and slot 1 is
        ' the ByRef output, so a reply arrives as {state, rate}. If the call fails, Invoke throws
        ' before this line and rate keeps whatever the caller passed in.
        rate = CType(results(1),SwitchPortRate)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking and returns a handle. That handle must later be
    ''' passed to EndControlledNetworkGetSwitchPortIngressRateLimiting, while callback and
    ''' asyncState travel with it for the caller's own use.
    ''' </summary>
    Public Function BeginControlledNetworkGetSwitchPortIngressRateLimiting(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortIngressRateLimiting", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the request started by the matching Begin call and rethrows any failure from it.
    ''' It then unpacks the reply with the same layout as the blocking call: slot 1 into rate and
    ''' slot 0 as the result.
    ''' </summary>
    Public Function EndControlledNetworkGetSwitchPortIngressRateLimiting(ByVal asyncResult As System.IAsyncResult, ByRef rate As SwitchPortRate) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        rate = CType(results(1),SwitchPortRate)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Starts the event-based call with no user state, so the result can be observed only through
    ''' the ControlledNetworkGetSwitchPortIngressRateLimitingCompleted event.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetSwitchPortIngressRateLimitingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        Me.ControlledNetworkGetSwitchPortIngressRateLimitingAsync(level, entityName, portId, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetSwitchPortIngressRateLimitingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        ' The completion delegate is built once and kept in this field, so later calls reuse it
        ' instead of allocating a new delegate each time.
        If (Me.ControlledNetworkGetSwitchPortIngressRateLimitingOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortIngressRateLimitingOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortIngressRateLimitingOperationCompleted
        End If
        ' InvokeAsync returns at once. When the reply or an error arrives, it calls the stored
        ' delegate, normally on the synchronization context that was current at this point, and
        ' carries userState through so a handler can tell overlapping calls apart.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortIngressRateLimiting", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortIngressRateLimitingOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortIngressRateLimitingOperationCompleted(ByVal arg As Object)
        ' The field tested is the hidden backing delegate of the Completed event, so the event
        ' arguments are built only when at least one handler is attached. With no handler, the
        ' finished call is dropped without notice.
        If (Not (Me.ControlledNetworkGetSwitchPortIngressRateLimitingCompletedEvent) Is Nothing) Then
            ' arg comes from InvokeAsync. Its Results hold the same slot layout as the blocking
            ' call, and on failure or cancellation Error or Cancelled is set instead.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array, holding both state and rate, is handed to the typed
            ' arguments rather than cast here, together with the error, cancel flag and user
            ' state.
            RaiseEvent ControlledNetworkGetSwitchPortIngressRateLimitingCompleted(Me, New ControlledNetworkGetSwitchPortIngressRateLimitingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends four values in the order level, entityName, portId, trafficType inside the wrapper
    ''' element. As a Sub, it expects a reply that carries no return value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortIn"& _ 
        "gressRateLimitingTrafficType", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficType(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal trafficType As SwitchPortRateLimitingTrafficType)
        ' The reply carries no data, so the array Invoke returns is ignored. A server fault still
        ' surfaces as an exception thrown from this call.
        Me.Invoke("ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficType", New Object() {level, entityName, portId, trafficType})
    End Sub
    
    Public Function BeginControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficType(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal trafficType As SwitchPortRateLimitingTrafficType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' trafficType sits fourth, matching its place in the blocking method. Moving it in this
        ' array would pair the value with the wrong parameter during serialization.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficType", New Object() {level, entityName, portId, trafficType}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficType(ByVal asyncResult As System.IAsyncResult)
        ' Used only to wait for completion and to rethrow any failure, because this operation has
        ' no result to unpack.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal trafficType As SwitchPortRateLimitingTrafficType)
        ' Passes Nothing as the user state, so overlapping calls made through this overload cannot
        ' be told apart in the Completed event.
        Me.ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeAsync(level, entityName, portId, trafficType, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal trafficType As SwitchPortRateLimitingTrafficType, ByVal userState As Object)
        ' The delegate is stored on first use, just as for the other operations, and each
        ' operation keeps its own field so that completions are routed to the right event.
        If (Me.ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeOperationCompleted
        End If
        ' Sends the same four-value array as the blocking call, and completion is reported through
        ' the stored delegate.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficType", New Object() {level, entityName, portId, trafficType}, Me.ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeOperationCompleted(ByVal arg As Object)
        ' With no handler attached to the hidden event delegate, nothing is raised and any error
        ' from the call goes unseen.
        If (Not (Me.ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No reply data exists, so the plain AsyncCompletedEventArgs are enough. Only Error,
            ' Cancelled and UserState are passed on, and Results is dropped.
            RaiseEvent ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends level, entityName and portId. The reply element named trafficType, as set on the
    ''' return type, becomes the function's result.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortIngr"& _ 
        "essRateLimitingTrafficType", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortIngressRateLimitingTrafficType(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("trafficType")> SwitchPortRateLimitingTrafficType
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortIngressRateLimitingTrafficType", New Object() {level, entityName, portId})
        ' This operation has no ByRef outputs, so slot 0 is the only slot read.
        Return CType(results(0),SwitchPortRateLimitingTrafficType)
    End Function
    
    Public Function BeginControlledNetworkGetSwitchPortIngressRateLimitingTrafficType(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same three-value argument array as the blocking call, so the request on the
        ' wire is identical and only the waiting is deferred.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortIngressRateLimitingTrafficType", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    Public Function EndControlledNetworkGetSwitchPortIngressRateLimitingTrafficType(ByVal asyncResult As System.IAsyncResult) As SwitchPortRateLimitingTrafficType
        ' Any failure from the request started by the matching Begin call is rethrown here before
        ' slot 0 is cast.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),SwitchPortRateLimitingTrafficType)
    End Function
    
    Public Overloads Sub ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        Me.ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeAsync(level, entityName, portId, Nothing)
    End Sub
    
    ''' <summary>
    ''' The user state given here comes back unchanged in the Completed event arguments.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        If (Me.ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeOperationCompleted
        End If
        ' The delegate field checked just above is passed as the completion callback, so the
        ' handler below runs when the reply arrives.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortIngressRateLimitingTrafficType", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeCompletedEvent) Is Nothing) Then
            ' Results is read from the completion data and passed on whole, even though only slot
            ' 0 carries a value for this operation.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeCompleted(Me, New ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no arguments. The attributes on the return type read the reply as a result element
    ''' holding one item element per entry, and each entry is deserialized into a
    ''' GetWebContentFilesResponseResult.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWebContentFiles", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWebContentFiles() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetWebContentFilesResponseResult()
        ' New Object(-1) {} is a zero-length array, because VB gives the upper bound rather than
        ' the length. An empty wrapper element is still sent.
        Dim results() As Object = Me.Invoke("GetWebContentFiles", New Object(-1) {})
        ' The cast converts the reference to the array as a whole. The entries are not copied, so
        ' the caller receives the deserialized array itself.
        Return CType(results(0),GetWebContentFilesResponseResult())
    End Function
    
    Public Function BeginGetWebContentFiles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Passes the same empty argument array as the blocking call, so the Begin and blocking
        ' styles send identical requests.
        Return Me.BeginInvoke("GetWebContentFiles", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWebContentFiles(ByVal asyncResult As System.IAsyncResult) As GetWebContentFilesResponseResult()
        ' Slot 0 is cast to the same array type as in the blocking call, after EndInvoke has
        ' rethrown any failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetWebContentFilesResponseResult())
    End Function
    
    Public Overloads Sub GetWebContentFilesAsync()
        Me.GetWebContentFilesAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetWebContentFilesAsync(ByVal userState As Object)
        ' The delegate is created on the first asynchronous call and kept for reuse on later
        ' calls.
        If (Me.GetWebContentFilesOperationCompleted Is Nothing) Then
            Me.GetWebContentFilesOperationCompleted = AddressOf Me.OnGetWebContentFilesOperationCompleted
        End If
        ' Sends an empty argument array. The reply array reaches the handler below through the
        ' stored delegate.
        Me.InvokeAsync("GetWebContentFiles", New Object(-1) {}, Me.GetWebContentFilesOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWebContentFilesOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWebContentFilesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed whole to the typed arguments, so the array in slot 0 is not cast
            ' in this handler.
            RaiseEvent GetWebContentFilesCompleted(Me, New GetWebContentFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A parameterless command with no reply data, so each of its three styles sends the same empty
    ''' request and returns nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteResetWebContentFiles", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteResetWebContentFiles()
        ' A server fault is raised as an exception from Invoke. A normal reply leaves nothing to
        ' read, so the result is discarded.
        Me.Invoke("ExecuteResetWebContentFiles", New Object(-1) {})
    End Sub
    
    Public Function BeginExecuteResetWebContentFiles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExecuteResetWebContentFiles", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndExecuteResetWebContentFiles(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any failure from the matching Begin call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ExecuteResetWebContentFilesAsync()
        Me.ExecuteResetWebContentFilesAsync(Nothing)
    End Sub
    
    Public Overloads Sub ExecuteResetWebContentFilesAsync(ByVal userState As Object)
        If (Me.ExecuteResetWebContentFilesOperationCompleted Is Nothing) Then
            Me.ExecuteResetWebContentFilesOperationCompleted = AddressOf Me.OnExecuteResetWebContentFilesOperationCompleted
        End If
        ' Completion is routed through the stored delegate to the handler below, which raises
        ' ExecuteResetWebContentFilesCompleted.
        Me.InvokeAsync("ExecuteResetWebContentFiles", New Object(-1) {}, Me.ExecuteResetWebContentFilesOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecuteResetWebContentFilesOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteResetWebContentFilesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs are raised, since there is no result to carry.
            RaiseEvent ExecuteResetWebContentFilesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the single EnabledDisabled value as the state element. The XML serializer writes enum
    ''' values as text, not as their numbers.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateIperfServerState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateIperfServerState(ByVal state As EnabledDisabled)
        ' A one-element argument array: slot 0 is paired with the state parameter.
        Me.Invoke("UpdateIperfServerState", New Object() {state})
    End Sub
    
    Public Function BeginUpdateIperfServerState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The same one-element array as the blocking call, plus the callback and caller state for
        ' the IAsyncResult.
        Return Me.BeginInvoke("UpdateIperfServerState", New Object() {state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateIperfServerState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateIperfServerStateAsync(ByVal state As EnabledDisabled)
        ' Forwards with Nothing as the user state, so this call cannot be singled out among other
        ' pending calls by its state.
        Me.UpdateIperfServerStateAsync(state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateIperfServerStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateIperfServerStateOperationCompleted Is Nothing) Then
            Me.UpdateIperfServerStateOperationCompleted = AddressOf Me.OnUpdateIperfServerStateOperationCompleted
        End If
        ' InvokeAsync reports through the stored delegate, which the check above guarantees is set
        ' before this call.
        Me.InvokeAsync("UpdateIperfServerState", New Object() {state}, Me.UpdateIperfServerStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateIperfServerStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateIperfServerStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancel flag and user state are forwarded, because the update returns no
            ' data.
            RaiseEvent UpdateIperfServerStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no arguments. The reply element named state becomes the returned EnabledDisabled
    ''' value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIperfServerState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIperfServerState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetIperfServerState", New Object(-1) {})
        ' Slot 0 is cast straight to the enum. The cast runs only after Invoke has returned
        ' without throwing.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetIperfServerState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIperfServerState", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetIperfServerState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Reads slot 0 with the same cast as the blocking call.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetIperfServerStateAsync()
        Me.GetIperfServerStateAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetIperfServerStateAsync(ByVal userState As Object)
        If (Me.GetIperfServerStateOperationCompleted Is Nothing) Then
            Me.GetIperfServerStateOperationCompleted = AddressOf Me.OnGetIperfServerStateOperationCompleted
        End If
        ' An empty argument array is sent, just as in the blocking and Begin styles.
        Me.InvokeAsync("GetIperfServerState", New Object(-1) {}, Me.GetIperfServerStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIperfServerStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIperfServerStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed arguments receive Results, whose slot 0 holds the state read from the
            ' reply.
            RaiseEvent GetIperfServerStateCompleted(Me, New GetIperfServerStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' macAddress comes before state in the signature and in every argument array below. Because
    ''' IsNullable is true, a Nothing macAddress goes out as a nil element rather than being
    ''' omitted.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateIperfServerS"& _ 
        "tate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateIperfServerState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, ByVal state As EnabledDisabled)
        ' The array order {macAddress, state} must match the parameter order, or each value would
        ' be serialized under the other's element.
        Me.Invoke("ControlledNetworkUpdateIperfServerState", New Object() {macAddress, state})
    End Sub
    
    Public Function BeginControlledNetworkUpdateIperfServerState(ByVal macAddress As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same two-value array as the blocking call, so both styles build the same
        ' request.
        Return Me.BeginInvoke("ControlledNetworkUpdateIperfServerState", New Object() {macAddress, state}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkUpdateIperfServerState(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any failure. There is no reply data to unpack.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateIperfServerStateAsync(ByVal macAddress As String, ByVal state As EnabledDisabled)
        Me.ControlledNetworkUpdateIperfServerStateAsync(macAddress, state, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateIperfServerStateAsync(ByVal macAddress As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The delegate is stored once per client instance and reused by every later call of this
        ' operation.
        If (Me.ControlledNetworkUpdateIperfServerStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateIperfServerStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateIperfServerStateOperationCompleted
        End If
        ' The two values are sent in the same order as in the blocking call, and the stored
        ' delegate fires when the reply arrives.
        Me.InvokeAsync("ControlledNetworkUpdateIperfServerState", New Object() {macAddress, state}, Me.ControlledNetworkUpdateIperfServerStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateIperfServerStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateIperfServerStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised with plain AsyncCompletedEventArgs, since this update returns nothing.
            RaiseEvent ControlledNetworkUpdateIperfServerStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends only macAddress, which may be Nothing and is then sent as a nil element. The reply
    ''' element named state becomes the result.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetIperfServerSta"& _ 
        "te", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetIperfServerState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' A one-element argument array holding macAddress.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetIperfServerState", New Object() {macAddress})
        ' Slot 0 holds the returned state. A failure throws inside Invoke before this cast runs.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginControlledNetworkGetIperfServerState(ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetIperfServerState", New Object() {macAddress}, callback, asyncState)
    End Function
    
    Public Function EndControlledNetworkGetIperfServerState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Casts slot 0 exactly as the blocking call does, after EndInvoke has rethrown any
        ' failure.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub ControlledNetworkGetIperfServerStateAsync(ByVal macAddress As String)
        Me.ControlledNetworkGetIperfServerStateAsync(macAddress, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetIperfServerStateAsync(ByVal macAddress As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetIperfServerStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetIperfServerStateOperationCompleted = AddressOf Me.OnControlledNetworkGetIperfServerStateOperationCompleted
        End If
        ' InvokeAsync carries userState through to the completion handler. The macAddress argument
        ' goes out in the same one-element array as in the blocking call.
        Me.InvokeAsync("ControlledNetworkGetIperfServerState", New Object() {macAddress}, Me.ControlledNetworkGetIperfServerStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetIperfServerStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetIperfServerStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, holding the state in slot 0, is handed to the typed event arguments.
            RaiseEvent ControlledNetworkGetIperfServerStateCompleted(Me, New ControlledNetworkGetIperfServerStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no arguments and reads the reply as a result element with one item element per entry,
    ''' the same shape as GetWebContentFiles but with GetDiscoveredSCDevicesResponseResult entries.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDiscoveredSCDevices", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDiscoveredSCDevices() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetDiscoveredSCDevicesResponseResult()
        Dim results() As Object = Me.Invoke("GetDiscoveredSCDevices", New Object(-1) {})
        ' The whole deserialized array in slot 0 is returned by reference cast, not copied.
        Return CType(results(0),GetDiscoveredSCDevicesResponseResult())
    End Function
    
    Public Function BeginGetDiscoveredSCDevices(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetDiscoveredSCDevices", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetDiscoveredSCDevices(ByVal asyncResult As System.IAsyncResult) As GetDiscoveredSCDevicesResponseResult()
        ' Unpacks slot 0 with the same array cast as the blocking call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetDiscoveredSCDevicesResponseResult())
    End Function
    
    Public Overloads Sub GetDiscoveredSCDevicesAsync()
        ' Starts the call with no user state, leaving the Completed event as the only way to
        ' receive the array.
        Me.GetDiscoveredSCDevicesAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetDiscoveredSCDevicesAsync(ByVal userState As Object)
        If (Me.GetDiscoveredSCDevicesOperationCompleted Is Nothing) Then
            ' The delegate is created on first use and reused afterwards, like the fields of the
            ' other operations.
            Me.GetDiscoveredSCDevicesOperationCompleted = AddressOf Me.OnGetDiscoveredSCDevicesOperationCompleted
        End If
        ' Sends the empty argument array. Completion is reported through the stored delegate with
        ' userState carried along.
        Me.InvokeAsync("GetDiscoveredSCDevices", New Object(-1) {}, Me.GetDiscoveredSCDevicesOperationCompleted, userState)
    End Sub
    
End Class
