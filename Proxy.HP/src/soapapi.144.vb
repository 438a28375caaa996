' Client-side SOAP calls that read and change per-switch-port settings on a controlled network:
' 802.1X state, RADIUS MAC authentication, VSC use, and egress and ingress rate limiting. An
' operation can be reached in up to three ways, and all of them pass the same operation string to
' the base class. The first is a blocking method that calls Invoke. The second is a Begin/End pair
' built on BeginInvoke and EndInvoke. The third is an XxxAsync method that calls InvokeAsync and
' later raises an XxxCompleted event through a private OnXxxOperationCompleted handler. The
' private SendOrPostCallback fields are the only state shared between calls: each one is filled on
' the first XxxAsync call for its operation and reused after that.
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
    ''' Cached completion delegate for the 802.1X-state read. It stays Nothing until
    ''' ControlledNetworkGetSwitchPort8021XStateAsync first runs, and from then on one delegate
    ''' instance serves every later call.
    ''' </summary>
    Private ControlledNetworkGetSwitchPort8021XStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Filled lazily by ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateAsync in the
    ''' same way as the field above.
    ''' </summary>
    Private ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The remaining callback fields follow the same rule: each is Nothing until its own XxxAsync
    ''' method assigns it on first use.
    ''' </summary>
    Private ControlledNetworkUpdateSwitchPortUseVSCStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortUseVSCStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortEgressRateLimitingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortEgressRateLimitingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortIngressRateLimitingOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Starts the 802.1X-state read without blocking the caller. The method returns at once, and
    ''' the outcome comes back later through ControlledNetworkGetSwitchPort8021XStateCompleted,
    ''' raised on the synchronization context that was current when this method ran.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetSwitchPort8021XStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        ' The delegate is created only on the first call and reused afterward, so later calls do
        ' not allocate a new one.
        If (Me.ControlledNetworkGetSwitchPort8021XStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPort8021XStateOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPort8021XStateOperationCompleted
        End If
        ' The object array is sent as the operation's parameters in the order level, entityName,
        ' portId. The base class pairs these values with the parameters of the method named by the
        ' operation string by position, so the array order must match that signature.
        Me.InvokeAsync("ControlledNetworkGetSwitchPort8021XState", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPort8021XStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when InvokeAsync finishes. arg is the InvokeCompletedEventArgs built by the base class,
    ''' and it holds the result array, any error, the cancel flag and the userState given at the
    ''' start.
    ''' </summary>
    Private Sub OnControlledNetworkGetSwitchPort8021XStateOperationCompleted(ByVal arg As Object)
        ' ControlledNetworkGetSwitchPort8021XStateCompletedEvent is the hidden backing field that
        ' Visual Basic creates for the event. When no handler is attached it is Nothing, and the
        ' outcome, including any error, is dropped without notice.
        If (Not (Me.ControlledNetworkGetSwitchPort8021XStateCompletedEvent) Is Nothing) Then
            ' The cast is needed because a SendOrPostCallback delegate only passes its argument as
            ' Object.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is handed to the typed event args so that a handler can read the decoded
            ' value without indexing the raw array itself.
            RaiseEvent ControlledNetworkGetSwitchPort8021XStateCompleted(Me, New ControlledNetworkGetSwitchPort8021XStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Document/literal with wrapped parameters: the request body is one element named after the
    ''' operation in the API namespace, with one child element per parameter, and the first string
    ''' is the SOAPAction value. IsNullable on entityName makes a Nothing name go out as an element
    ''' marked nil instead of being left out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortRADIUS" & _ 
        "MACAuthenticationState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' Blocking call with no reply payload; the array Invoke returns is ignored. A server fault
        ' surfaces as an exception thrown from Invoke, so nothing after this line runs when the
        ' update fails.
        Me.Invoke("ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationState", New Object() {level, entityName, portId, state})
    End Sub
    
    ''' <summary>
    ''' Starts the same request without blocking. The returned IAsyncResult must later be handed to
    ''' the matching End method, and callback fires once the reply is ready.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationState", New Object() {level, entityName, portId, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the request started by the matching Begin method ends, and rethrows any error
    ''' that request met. Call it once for each Begin call.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState, so handlers of the completion event
    ''' cannot tell calls made through it apart.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        Me.ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateAsync(level, entityName, portId, state, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState travels unchanged to the completion event's UserState, which lets a caller match
    ''' replies to requests when several are in flight. The same value can be passed to CancelAsync
    ''' to stop that call.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateOperationCompleted
        End If
        ' Sends the four parameters in signature order: level, entityName, portId, then state.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationState", New Object() {level, entityName, portId, state}, Me.ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the update. Like the other handlers, it is a no-op when nothing is
    ''' subscribed to the event.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns nothing, so plain AsyncCompletedEventArgs is enough. Only Error,
            ' Cancelled and UserState are passed on, and invokeArgs.Results is not used.
            RaiseEvent ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same binding as the update above. The XmlElementAttribute on the return type makes the
    ''' result come from a response child element named state.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortRADIUS" & _ 
        "MACAuthenticationState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortRADIUSMACAuthenticationState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only three values are sent. The reply array's first slot holds the decoded state.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortRADIUSMACAuthenticationState", New Object() {level, entityName, portId})
        ' With Option Strict Off, this CType converts from Object at run time. If the slot held
        ' something that cannot become EnabledDisabled, an InvalidCastException is thrown here.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' No state parameter here, because the read only takes the identifying values; the result is
    ''' collected by the End method.
    ''' </summary>
    Public Function BeginControlledNetworkGetSwitchPortRADIUSMACAuthenticationState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortRADIUSMACAuthenticationState", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    Public Function EndControlledNetworkGetSwitchPortRADIUSMACAuthenticationState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke rethrows a failed call's exception, so the cast below runs only for a
        ' successful reply.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Overload without userState, which forwards Nothing.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        Me.ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateAsync(level, entityName, portId, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        If (Me.ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateOperationCompleted
        End If
        ' The three request values go out in the same order as in the blocking form.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortRADIUSMACAuthenticationState", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args keep the whole result array, and the state value sits at index 0 of
            ' it.
            RaiseEvent ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateCompleted(Me, New ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes five parameters. vscName is marked nullable like entityName, so a Nothing name is sent
    ''' as nil rather than omitted.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortUseV" & _ 
        "SCState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortUseVSCState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' vscName is last in the array, matching its position in the signature. Reordering either
        ' the signature or the array would make the server receive values under the wrong element
        ' names.
        Me.Invoke("ControlledNetworkUpdateSwitchPortUseVSCState", New Object() {level, entityName, portId, state, vscName})
    End Sub
    
    ''' <summary>
    ''' The Begin form carries the same five values plus the usual callback and asyncState, which
    ''' are not sent to the server.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateSwitchPortUseVSCState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortUseVSCState", New Object() {level, entityName, portId, state, vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Pairs with the Begin call above and rethrows any fault from the server.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateSwitchPortUseVSCState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortUseVSCStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vscName As String)
        ' Forwards to the full overload with Nothing as userState.
        Me.ControlledNetworkUpdateSwitchPortUseVSCStateAsync(level, entityName, portId, state, vscName, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortUseVSCStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vscName As String, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateSwitchPortUseVSCStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortUseVSCStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortUseVSCStateOperationCompleted
        End If
        ' The same five-element array as the blocking call, in the same order.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortUseVSCState", New Object() {level, entityName, portId, state, vscName}, Me.ControlledNetworkUpdateSwitchPortUseVSCStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortUseVSCStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortUseVSCStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result is reported, only the error, the cancel flag and the caller's userState.
            RaiseEvent ControlledNetworkUpdateSwitchPortUseVSCStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' vscUniqueID is ByRef and is filled from the reply, not sent: the request carries only level,
    ''' entityName and portId.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortUseV" & _ 
        "SCState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortUseVSCState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef vscUniqueID As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Example: a reply holding state and then vscUniqueID yields results = {state, id}. Index
        ' 0 feeds the return value and index 1 the ByRef argument.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortUseVSCState", New Object() {level, entityName, portId})
        ' Assigned before the return, so the caller's variable is set whenever the call succeeds.
        ' When results(1) is Nothing, the caller gets Nothing.
        vscUniqueID = CType(results(1),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' The Begin form has no vscUniqueID parameter, because that value only exists once the reply
    ''' has arrived; the End method delivers it.
    ''' </summary>
    Public Function BeginControlledNetworkGetSwitchPortUseVSCState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortUseVSCState", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the reply the same way as the blocking form: index 1 goes into vscUniqueID and index
    ''' 0 is returned.
    ''' </summary>
    Public Function EndControlledNetworkGetSwitchPortUseVSCState(ByVal asyncResult As System.IAsyncResult, ByRef vscUniqueID As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        vscUniqueID = CType(results(1),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub ControlledNetworkGetSwitchPortUseVSCStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Passes Nothing as userState; replies from calls made this way cannot be told apart by
        ' UserState.
        Me.ControlledNetworkGetSwitchPortUseVSCStateAsync(level, entityName, portId, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetSwitchPortUseVSCStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        If (Me.ControlledNetworkGetSwitchPortUseVSCStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortUseVSCStateOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortUseVSCStateOperationCompleted
        End If
        ' The request again holds only the three identifying values. Both reply values come back
        ' through the completion event.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortUseVSCState", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortUseVSCStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortUseVSCStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortUseVSCStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers receive state and vscUniqueID inside the result array of the typed args,
            ' not as separate arguments here.
            RaiseEvent ControlledNetworkGetSwitchPortUseVSCStateCompleted(Me, New ControlledNetworkGetSwitchPortUseVSCStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' rate is a SwitchPortRate value serialized together with the other parameters. Unlike
    ''' entityName, it carries no IsNullable setting.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortEgr" & _ 
        "essRateLimiting", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortEgressRateLimiting(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate)
        ' Sends level, entityName, portId, state and rate in signature order; no reply value is
        ' read.
        Me.Invoke("ControlledNetworkUpdateSwitchPortEgressRateLimiting", New Object() {level, entityName, portId, state, rate})
    End Sub
    
    ''' <summary>
    ''' Non-blocking start of the egress update, to be finished with the matching End method.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateSwitchPortEgressRateLimiting(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortEgressRateLimiting", New Object() {level, entityName, portId, state, rate}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkUpdateSwitchPortEgressRateLimiting(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the egress update to end and rethrows any exception it raised.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortEgressRateLimitingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkUpdateSwitchPortEgressRateLimitingAsync(level, entityName, portId, state, rate, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortEgressRateLimitingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateSwitchPortEgressRateLimitingOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortEgressRateLimitingOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortEgressRateLimitingOperationCompleted
        End If
        ' The same five-element array as the blocking egress update.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortEgressRateLimiting", New Object() {level, entityName, portId, state, rate}, Me.ControlledNetworkUpdateSwitchPortEgressRateLimitingOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortEgressRateLimitingOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortEgressRateLimitingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only the error, the cancel flag and the userState, because the update has no
            ' result.
            RaiseEvent ControlledNetworkUpdateSwitchPortEgressRateLimitingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the enabled state and hands the rate back through the ByRef rate argument. The value
    ''' rate holds on entry is not sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortEgress" & _ 
        "RateLimiting", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortEgressRateLimiting(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByRef rate As SwitchPortRate) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only the three identifying values are sent. The reply array has state at index 0 and
        ' rate at index 1.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortEgressRateLimiting", New Object() {level, entityName, portId})
        ' Example: a reply of {Enabled, someRate} sets the caller's rate to someRate here and then
        ' returns Enabled. A slot that cannot convert to SwitchPortRate throws
        ' InvalidCastException.
        rate = CType(results(1),SwitchPortRate)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginControlledNetworkGetSwitchPortEgressRateLimiting(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The rate is not a Begin parameter; it is collected by the End method after the reply
        ' arrives.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortEgressRateLimiting", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    Public Function EndControlledNetworkGetSwitchPortEgressRateLimiting(ByVal asyncResult As System.IAsyncResult, ByRef rate As SwitchPortRate) As EnabledDisabled
        ' EndInvoke rethrows any failure first, so rate is left unchanged when the call failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same slot layout as the blocking form: index 1 holds the rate and index 0 the state.
        rate = CType(results(1),SwitchPortRate)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub ControlledNetworkGetSwitchPortEgressRateLimitingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkGetSwitchPortEgressRateLimitingAsync(level, entityName, portId, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetSwitchPortEgressRateLimitingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        ' Fills the egress-read callback field on first use, then reuses it.
        If (Me.ControlledNetworkGetSwitchPortEgressRateLimitingOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortEgressRateLimitingOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortEgressRateLimitingOperationCompleted
        End If
        ' The same three request values as the blocking egress read.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortEgressRateLimiting", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortEgressRateLimitingOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortEgressRateLimitingOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortEgressRateLimitingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args carry the result array, with state at index 0 and rate at index 1.
            RaiseEvent ControlledNetworkGetSwitchPortEgressRateLimitingCompleted(Me, New ControlledNetworkGetSwitchPortEgressRateLimitingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same binding and parameter list as the egress update, but a different operation string and
    ''' SOAPAction, so the server applies the rate to the other direction.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortIngr" & _ 
        "essRateLimiting", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortIngressRateLimiting(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate)
        ' Sends the five values in signature order. The server's reply carries no value to read.
        Me.Invoke("ControlledNetworkUpdateSwitchPortIngressRateLimiting", New Object() {level, entityName, portId, state, rate})
    End Sub
    
    Public Function BeginControlledNetworkUpdateSwitchPortIngressRateLimiting(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the ingress update, ended by the matching End method.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortIngressRateLimiting", New Object() {level, entityName, portId, state, rate}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkUpdateSwitchPortIngressRateLimiting(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the ingress update and returns nothing on success.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortIngressRateLimitingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkUpdateSwitchPortIngressRateLimitingAsync(level, entityName, portId, state, rate, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortIngressRateLimitingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate, ByVal userState As Object)
        ' Creates the ingress-update callback once and reuses it for every later call.
        If (Me.ControlledNetworkUpdateSwitchPortIngressRateLimitingOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortIngressRateLimitingOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortIngressRateLimitingOperationCompleted
        End If
        ' The same five-element array as the blocking ingress update.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortIngressRateLimiting", New Object() {level, entityName, portId, state, rate}, Me.ControlledNetworkUpdateSwitchPortIngressRateLimitingOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortIngressRateLimitingOperationCompleted(ByVal arg As Object)
        ' As in every handler here, a missing subscriber means the completion and any error are
        ' silently discarded.
        If (Not (Me.ControlledNetworkUpdateSwitchPortIngressRateLimitingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the error, the cancel flag and the caller's userState are reported, since the
            ' update returns no data.
            RaiseEvent ControlledNetworkUpdateSwitchPortIngressRateLimitingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
