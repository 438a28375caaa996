' Client-side SOAP proxy members of soapapi that read and switch per-port LLDP agent settings
' (transmit, receive, basic TLVs, port description, system name), plus the event-based form of a
' mesh LLDP state update. Most operations come in three shapes that all end in the
' SoapHttpClientProtocol base: a blocking call through Invoke, a Begin/End pair over
' BeginInvoke/EndInvoke, and XxxAsync overloads that go through InvokeAsync and raise an
' XxxCompleted event. The string passed to each Invoke call names the attributed method whose SOAP
' action and namespaces the base class uses, and the object array must list arguments in that
' method's parameter order. Each event-based operation keeps one completion delegate field,
' created on first use and then shared by every later call on the same proxy instance.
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
    ''' Starts the mesh-state update without blocking; userState is passed through untouched and
    ''' comes back in the completion args, so a caller running several calls can tell them apart.
    ''' </summary>
    Public Overloads Sub UpdateLLDPOverLocalMeshStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate only once per proxy instance; the check takes no lock,
        ' so two threads making their first call together may both assign it, but both write a
        ' delegate to the same handler.
        If (Me.UpdateLLDPOverLocalMeshStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPOverLocalMeshStateOperationCompleted = AddressOf Me.OnUpdateLLDPOverLocalMeshStateOperationCompleted
        End If
        ' The operation name must match the attributed synchronous method of that name, because
        ' the base class reads the action and namespaces from it; the method returns at once and
        ' the outcome arrives later through the cached delegate.
        Me.InvokeAsync("UpdateLLDPOverLocalMeshState", New Object() {state}, Me.UpdateLLDPOverLocalMeshStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Called by the base class when the mesh update finishes, with arg holding its
    ''' InvokeCompletedEventArgs. An update has no return value, so only Error, Cancelled and
    ''' UserState are copied into a plain AsyncCompletedEventArgs.
    ''' </summary>
    Private Sub OnUpdateLLDPOverLocalMeshStateOperationCompleted(ByVal arg As Object)
        ' Tests VB's hidden backing field of the event; with no handler attached the outcome,
        ' including any server error, is dropped without notice.
        If (Not (Me.UpdateLLDPOverLocalMeshStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPOverLocalMeshStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Document/literal, wrapped: the request body is one element named after the operation in the
    ''' API namespace, holding one child per parameter, and the first string is sent as the SOAP
    ''' action.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPAgentTxState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPAgentTxState(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' Blocks until the server replies; a SOAP fault or transport failure is thrown from here,
        ' so returning normally is the only sign that the update succeeded. The array order,
        ' interface then state, must follow the parameter list.
        Me.Invoke("UpdateLLDPAgentTxState", New Object() {[interface], state})
    End Sub
    
    ''' <summary>
    ''' Begin half of the callback pattern: callback runs when the reply arrives and asyncState is
    ''' readable from the returned IAsyncResult, which must later be passed to
    ''' EndUpdateLLDPAgentTxState.
    ''' </summary>
    Public Function BeginUpdateLLDPAgentTxState(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLLDPAgentTxState", New Object() {[interface], state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPAgentTxState(ByVal asyncResult As System.IAsyncResult)
        ' Waits if the call is still running and rethrows any fault from it; without this call a
        ' failed update goes unseen.
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Shorthand that passes Nothing as userState, so the completion event carries no caller token.
    ''' </summary>
    Public Overloads Sub UpdateLLDPAgentTxStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        Me.UpdateLLDPAgentTxStateAsync([interface], state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLLDPAgentTxStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Same create-once delegate as the other event-based operations, here bound to the
        ' transmit-state handler.
        If (Me.UpdateLLDPAgentTxStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPAgentTxStateOperationCompleted = AddressOf Me.OnUpdateLLDPAgentTxStateOperationCompleted
        End If
        ' Sends interface and state in the same order as the blocking form; nothing is thrown here
        ' on a server failure, which is reported only through the completion event.
        Me.InvokeAsync("UpdateLLDPAgentTxState", New Object() {[interface], state}, Me.UpdateLLDPAgentTxStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's completion data into the public event; as an update returns nothing,
    ''' no Results are forwarded.
    ''' </summary>
    Private Sub OnUpdateLLDPAgentTxStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPAgentTxStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error is Nothing on success; a handler should check Error and Cancelled before
            ' treating the update as applied.
            RaiseEvent UpdateLLDPAgentTxStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response wrapper holds a single child named "state", which the XmlElementAttribute on
    ''' the return type maps back to the enum.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPAgentTxState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLLDPAgentTxState(ByVal [interface] As PortId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Invoke returns the deserialized output values in order; this operation has one, so
        ' results holds a single element.
        Dim results() As Object = Me.Invoke("GetLLDPAgentTxState", New Object() {[interface]})
        ' Unboxes the first output value to EnabledDisabled; a fault never reaches here because
        ' Invoke throws first.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Sends only the interface; the transmit state comes back later through
    ''' EndGetLLDPAgentTxState.
    ''' </summary>
    Public Function BeginGetLLDPAgentTxState(ByVal [interface] As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLLDPAgentTxState", New Object() {[interface]}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes a call begun with BeginGetLLDPAgentTxState, rethrowing any failure before the same
    ''' first-element unboxing as the blocking form.
    ''' </summary>
    Public Function EndGetLLDPAgentTxState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState to the full overload.
    ''' </summary>
    Public Overloads Sub GetLLDPAgentTxStateAsync(ByVal [interface] As PortId)
        Me.GetLLDPAgentTxStateAsync([interface], Nothing)
    End Sub
    
    Public Overloads Sub GetLLDPAgentTxStateAsync(ByVal [interface] As PortId, ByVal userState As Object)
        If (Me.GetLLDPAgentTxStateOperationCompleted Is Nothing) Then
            Me.GetLLDPAgentTxStateOperationCompleted = AddressOf Me.OnGetLLDPAgentTxStateOperationCompleted
        End If
        ' Query form of the event-based path; the state is not returned here but delivered in
        ' GetLLDPAgentTxStateCompleted.
        Me.InvokeAsync("GetLLDPAgentTxState", New Object() {[interface]}, Me.GetLLDPAgentTxStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the update handlers, this one passes the raw Results array to
    ''' GetLLDPAgentTxStateCompletedEventArgs, together with the error and cancel flags, so the
    ''' handler can read the returned state.
    ''' </summary>
    Private Sub OnGetLLDPAgentTxStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLLDPAgentTxStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLLDPAgentTxStateCompleted(Me, New GetLLDPAgentTxStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same wrapped document/literal binding as the transmit update, with its own action for the
    ''' receive setting.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPAgentRxState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPAgentRxState(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' Blocking receive-state update; failures surface as exceptions from Invoke, and argument
        ' order matches the parameters.
        Me.Invoke("UpdateLLDPAgentRxState", New Object() {[interface], state})
    End Sub
    
    ''' <summary>
    ''' Pair this with EndUpdateLLDPAgentRxState using the returned IAsyncResult; the callback may
    ''' run on a worker thread.
    ''' </summary>
    Public Function BeginUpdateLLDPAgentRxState(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLLDPAgentRxState", New Object() {[interface], state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPAgentRxState(ByVal asyncResult As System.IAsyncResult)
        ' Completes the receive update and rethrows any error from the request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPAgentRxStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' Overload with no caller token; completion args will carry a Nothing UserState.
        Me.UpdateLLDPAgentRxStateAsync([interface], state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLLDPAgentRxStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Lazily creates the receive-update completion delegate, kept for every later call on this
        ' instance.
        If (Me.UpdateLLDPAgentRxStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPAgentRxStateOperationCompleted = AddressOf Me.OnUpdateLLDPAgentRxStateOperationCompleted
        End If
        ' Queues the receive update; results and errors come back only through
        ' UpdateLLDPAgentRxStateCompleted.
        Me.InvokeAsync("UpdateLLDPAgentRxState", New Object() {[interface], state}, Me.UpdateLLDPAgentRxStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Maps completion data to AsyncCompletedEventArgs, and nothing reaches callers when no handler
    ''' is attached.
    ''' </summary>
    Private Sub OnUpdateLLDPAgentRxStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPAgentRxStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPAgentRxStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Response element "state" carries the current receive setting for the given interface.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPAgentRxState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLLDPAgentRxState(ByVal [interface] As PortId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' One input, the interface, and one output value expected in the returned array.
        Dim results() As Object = Me.Invoke("GetLLDPAgentRxState", New Object() {[interface]})
        ' Unboxes the single output to the enum.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetLLDPAgentRxState(ByVal [interface] As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous receive-state query; collect the value with EndGetLLDPAgentRxState.
        Return Me.BeginInvoke("GetLLDPAgentRxState", New Object() {[interface]}, callback, asyncState)
    End Function
    
    Public Function EndGetLLDPAgentRxState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke rethrows any fault, so the unboxing below only runs on success.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetLLDPAgentRxStateAsync(ByVal [interface] As PortId)
        ' Delegates to the userState overload with Nothing.
        Me.GetLLDPAgentRxStateAsync([interface], Nothing)
    End Sub
    
    Public Overloads Sub GetLLDPAgentRxStateAsync(ByVal [interface] As PortId, ByVal userState As Object)
        ' Creates the receive-query completion delegate on first use only.
        If (Me.GetLLDPAgentRxStateOperationCompleted Is Nothing) Then
            Me.GetLLDPAgentRxStateOperationCompleted = AddressOf Me.OnGetLLDPAgentRxStateOperationCompleted
        End If
        ' The returned state is delivered in GetLLDPAgentRxStateCompleted, not by this method.
        Me.InvokeAsync("GetLLDPAgentRxState", New Object() {[interface]}, Me.GetLLDPAgentRxStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLLDPAgentRxStateOperationCompleted(ByVal arg As Object)
        ' No subscribers means the queried state is discarded.
        If (Not (Me.GetLLDPAgentRxStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array goes into the typed args so the handler can read the receive
            ' state.
            RaiseEvent GetLLDPAgentRxStateCompleted(Me, New GetLLDPAgentRxStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Binding for switching the basic TLV set on a port, in the same namespace as the other
    ''' operations.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPAgentBasicTLVsState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPAgentBasicTLVsState(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' Blocking update; interface then state, as declared.
        Me.Invoke("UpdateLLDPAgentBasicTLVsState", New Object() {[interface], state})
    End Sub
    
    Public Function BeginUpdateLLDPAgentBasicTLVsState(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the basic-TLV update; keep the IAsyncResult for the End call.
        Return Me.BeginInvoke("UpdateLLDPAgentBasicTLVsState", New Object() {[interface], state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPAgentBasicTLVsState(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the basic-TLV update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPAgentBasicTLVsStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' No caller token passed.
        Me.UpdateLLDPAgentBasicTLVsStateAsync([interface], state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLLDPAgentBasicTLVsStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Create-once completion delegate for the basic-TLV update.
        If (Me.UpdateLLDPAgentBasicTLVsStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPAgentBasicTLVsStateOperationCompleted = AddressOf Me.OnUpdateLLDPAgentBasicTLVsStateOperationCompleted
        End If
        ' Non-blocking basic-TLV update, reported through UpdateLLDPAgentBasicTLVsStateCompleted.
        Me.InvokeAsync("UpdateLLDPAgentBasicTLVsState", New Object() {[interface], state}, Me.UpdateLLDPAgentBasicTLVsStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLLDPAgentBasicTLVsStateOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the outcome of the basic-TLV update is not observed.
        If (Not (Me.UpdateLLDPAgentBasicTLVsStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPAgentBasicTLVsStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPAgentBasicTLVsState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLLDPAgentBasicTLVsState(ByVal [interface] As PortId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Reads the basic-TLV setting for the interface; the array holds one output value.
        Dim results() As Object = Me.Invoke("GetLLDPAgentBasicTLVsState", New Object() {[interface]})
        ' Unboxes the returned state.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetLLDPAgentBasicTLVsState(ByVal [interface] As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous basic-TLV query started with the interface only.
        Return Me.BeginInvoke("GetLLDPAgentBasicTLVsState", New Object() {[interface]}, callback, asyncState)
    End Function
    
    Public Function EndGetLLDPAgentBasicTLVsState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Any fault is rethrown by EndInvoke before the value is unboxed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetLLDPAgentBasicTLVsStateAsync(ByVal [interface] As PortId)
        ' Forwards with a Nothing userState.
        Me.GetLLDPAgentBasicTLVsStateAsync([interface], Nothing)
    End Sub
    
    Public Overloads Sub GetLLDPAgentBasicTLVsStateAsync(ByVal [interface] As PortId, ByVal userState As Object)
        ' Lazily created delegate, shared by all basic-TLV queries on this instance.
        If (Me.GetLLDPAgentBasicTLVsStateOperationCompleted Is Nothing) Then
            Me.GetLLDPAgentBasicTLVsStateOperationCompleted = AddressOf Me.OnGetLLDPAgentBasicTLVsStateOperationCompleted
        End If
        ' The value arrives later in GetLLDPAgentBasicTLVsStateCompleted.
        Me.InvokeAsync("GetLLDPAgentBasicTLVsState", New Object() {[interface]}, Me.GetLLDPAgentBasicTLVsStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLLDPAgentBasicTLVsStateOperationCompleted(ByVal arg As Object)
        ' Checks for subscribers before building args.
        If (Not (Me.GetLLDPAgentBasicTLVsStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raw Results are handed to the typed args for the handler.
            RaiseEvent GetLLDPAgentBasicTLVsStateCompleted(Me, New GetLLDPAgentBasicTLVsStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The two literals are joined at compile time into one action string ending in
    ''' UpdateLLDPAgentPortDescriptionState; the split only keeps the line short and must not alter
    ''' the text.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPAgentPortDescriptionStat"& _ 
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPAgentPortDescriptionState(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' Blocking port-description update; exceptions report failure.
        Me.Invoke("UpdateLLDPAgentPortDescriptionState", New Object() {[interface], state})
    End Sub
    
    Public Function BeginUpdateLLDPAgentPortDescriptionState(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; finish with EndUpdateLLDPAgentPortDescriptionState.
        Return Me.BeginInvoke("UpdateLLDPAgentPortDescriptionState", New Object() {[interface], state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPAgentPortDescriptionState(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault of the port-description update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPAgentPortDescriptionStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' Passes Nothing as userState.
        Me.UpdateLLDPAgentPortDescriptionStateAsync([interface], state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLLDPAgentPortDescriptionStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creates the port-description completion delegate only on the first call.
        If (Me.UpdateLLDPAgentPortDescriptionStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPAgentPortDescriptionStateOperationCompleted = AddressOf Me.OnUpdateLLDPAgentPortDescriptionStateOperationCompleted
        End If
        ' Queues the update; the outcome comes only through the completion event.
        Me.InvokeAsync("UpdateLLDPAgentPortDescriptionState", New Object() {[interface], state}, Me.UpdateLLDPAgentPortDescriptionStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLLDPAgentPortDescriptionStateOperationCompleted(ByVal arg As Object)
        ' With no handler, the outcome is dropped.
        If (Not (Me.UpdateLLDPAgentPortDescriptionStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPAgentPortDescriptionStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPAgentPortDescriptionState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLLDPAgentPortDescriptionState(ByVal [interface] As PortId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Single output value holding the port-description setting.
        Dim results() As Object = Me.Invoke("GetLLDPAgentPortDescriptionState", New Object() {[interface]})
        ' Unboxes the returned state.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetLLDPAgentPortDescriptionState(ByVal [interface] As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous port-description query.
        Return Me.BeginInvoke("GetLLDPAgentPortDescriptionState", New Object() {[interface]}, callback, asyncState)
    End Function
    
    Public Function EndGetLLDPAgentPortDescriptionState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke rethrows any failure before the value is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetLLDPAgentPortDescriptionStateAsync(ByVal [interface] As PortId)
        ' Forwards with no caller token.
        Me.GetLLDPAgentPortDescriptionStateAsync([interface], Nothing)
    End Sub
    
    Public Overloads Sub GetLLDPAgentPortDescriptionStateAsync(ByVal [interface] As PortId, ByVal userState As Object)
        ' Create-once delegate for port-description queries.
        If (Me.GetLLDPAgentPortDescriptionStateOperationCompleted Is Nothing) Then
            Me.GetLLDPAgentPortDescriptionStateOperationCompleted = AddressOf Me.OnGetLLDPAgentPortDescriptionStateOperationCompleted
        End If
        ' The value is delivered via GetLLDPAgentPortDescriptionStateCompleted.
        Me.InvokeAsync("GetLLDPAgentPortDescriptionState", New Object() {[interface]}, Me.GetLLDPAgentPortDescriptionStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLLDPAgentPortDescriptionStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLLDPAgentPortDescriptionStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are passed to the typed args so the handler can read the setting.
            RaiseEvent GetLLDPAgentPortDescriptionStateCompleted(Me, New GetLLDPAgentPortDescriptionStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Binding for the system-name setting on a port, in the same API namespace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPAgentSystemNameState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPAgentSystemNameState(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' Blocking update of the system-name setting; failures throw.
        Me.Invoke("UpdateLLDPAgentSystemNameState", New Object() {[interface], state})
    End Sub
    
    Public Function BeginUpdateLLDPAgentSystemNameState(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; keep the IAsyncResult for EndUpdateLLDPAgentSystemNameState.
        Return Me.BeginInvoke("UpdateLLDPAgentSystemNameState", New Object() {[interface], state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPAgentSystemNameState(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the system-name update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPAgentSystemNameStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' Calls the full overload with a Nothing userState.
        Me.UpdateLLDPAgentSystemNameStateAsync([interface], state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLLDPAgentSystemNameStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Lazily created system-name update delegate.
        If (Me.UpdateLLDPAgentSystemNameStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPAgentSystemNameStateOperationCompleted = AddressOf Me.OnUpdateLLDPAgentSystemNameStateOperationCompleted
        End If
        ' Non-blocking update, reported only via UpdateLLDPAgentSystemNameStateCompleted.
        Me.InvokeAsync("UpdateLLDPAgentSystemNameState", New Object() {[interface], state}, Me.UpdateLLDPAgentSystemNameStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLLDPAgentSystemNameStateOperationCompleted(ByVal arg As Object)
        ' No handler means the outcome goes unseen.
        If (Not (Me.UpdateLLDPAgentSystemNameStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPAgentSystemNameStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPAgentSystemNameState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLLDPAgentSystemNameState(ByVal [interface] As PortId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Reads the system-name setting; one output value is expected.
        Dim results() As Object = Me.Invoke("GetLLDPAgentSystemNameState", New Object() {[interface]})
        ' Unboxes it to EnabledDisabled.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetLLDPAgentSystemNameState(ByVal [interface] As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the system-name query.
        Return Me.BeginInvoke("GetLLDPAgentSystemNameState", New Object() {[interface]}, callback, asyncState)
    End Function
    
    Public Function EndGetLLDPAgentSystemNameState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Rethrows any failure before unboxing.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetLLDPAgentSystemNameStateAsync(ByVal [interface] As PortId)
        ' Forwards with Nothing as userState, so the completion event for the system-name query
        ' carries no caller token.
        Me.GetLLDPAgentSystemNameStateAsync([interface], Nothing)
    End Sub
    
End Class
