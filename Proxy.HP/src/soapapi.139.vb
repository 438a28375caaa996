' Client-side operations that send switch-port settings to a SOAP service as document/literal
' wrapped requests. The settings covered are MAC filter lists, RADIUS MAC authentication, VSC use,
' VLAN mode, ingress and egress rate limiting, and controlled-network inheritance. Operations are
' offered as a blocking method over Invoke, a Begin/End pair over BeginInvoke and EndInvoke, and
' an event-based Async pair over InvokeAsync, all inherited from SoapHttpClientProtocol. On the
' event path, each operation lazily stores one completion delegate in a field, and that delegate
' converts the framework's InvokeCompletedEventArgs into an AsyncCompletedEventArgs raised through
' the operation's Completed event. None of the shown operations return data, so success shows only
' as the absence of an exception or a null Error.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Function BeginAddSwitchPortMACFilterList(ByVal portId As DeviceId, ByVal macListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The string must name a method of this class that carries the SOAP method attribute,
        ' because the framework reads the action, namespaces and element names from it. The array
        ' order {portId, macListName} must match that method's parameter order. The returned
        ' IAsyncResult is what EndAddSwitchPortMACFilterList expects.
        Return Me.BeginInvoke("AddSwitchPortMACFilterList", New Object() {portId, macListName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddSwitchPortMACFilterList(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits if the response has not arrived yet. Transport errors and SOAP faults
        ' are rethrown here, on the thread that calls End, not on the one that called Begin.
        ' Nothing is returned because the operation has no result.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSwitchPortMACFilterListAsync(ByVal portId As DeviceId, ByVal macListName As String)
        ' Passes Nothing as userState, so the Completed event reports UserState as Nothing.
        ' Callers that need to tell concurrent calls apart, or cancel one, must use the
        ' three-argument overload.
        Me.AddSwitchPortMACFilterListAsync(portId, macListName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSwitchPortMACFilterListAsync(ByVal portId As DeviceId, ByVal macListName As String, ByVal userState As Object)
        ' The delegate is created on the first Async call and kept in the field, so later calls on
        ' the same client reuse it instead of binding a new one each time.
        If (Me.AddSwitchPortMACFilterListOperationCompleted Is Nothing) Then
            Me.AddSwitchPortMACFilterListOperationCompleted = AddressOf Me.OnAddSwitchPortMACFilterListOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so the completion method
        ' below runs on that context, for example a UI thread, after the reply or error arrives.
        ' userState is handed back unchanged in the event arguments and is also the key
        ' CancelAsync uses to find this call.
        Me.InvokeAsync("AddSwitchPortMACFilterList", New Object() {portId, macListName}, Me.AddSwitchPortMACFilterListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' arg arrives as Object because it is delivered through a SendOrPostCallback; the framework
    ''' always passes an InvokeCompletedEventArgs here.
    ''' </summary>
    Private Sub OnAddSwitchPortMACFilterListOperationCompleted(ByVal arg As Object)
        ' With no handler attached the method does nothing, so a failure of an Async call made
        ' without subscribers goes unreported.
        If (Not (Me.AddSwitchPortMACFilterListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The response carries no values, so only Error, Cancelled and UserState are
            ' forwarded. A handler should check Error and Cancelled before treating the list as
            ' added.
            RaiseEvent AddSwitchPortMACFilterListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteSwitchPortMACFilterList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteSwitchPortMACFilterList(ByVal portId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macListName As String)
        ' Blocks the calling thread until the service replies; a SOAP fault surfaces as a
        ' SoapException thrown from Invoke. Because macListName is marked IsNullable, passing
        ' Nothing sends an element flagged xsi:nil="true" rather than leaving it out.
        Me.Invoke("DeleteSwitchPortMACFilterList", New Object() {portId, macListName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteSwitchPortMACFilterList(ByVal portId As DeviceId, ByVal macListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Reuses the synchronous DeleteSwitchPortMACFilterList above as the source of the SOAP
        ' action and element names, so the argument array must keep the same two entries in the
        ' same order.
        Return Me.BeginInvoke("DeleteSwitchPortMACFilterList", New Object() {portId, macListName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteSwitchPortMACFilterList(ByVal asyncResult As System.IAsyncResult)
        ' Must be given the IAsyncResult from BeginDeleteSwitchPortMACFilterList; any fault from
        ' the delete is thrown at this point.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSwitchPortMACFilterListAsync(ByVal portId As DeviceId, ByVal macListName As String)
        ' Shortcut that starts the delete with no user state; completion is reported only through
        ' DeleteSwitchPortMACFilterListCompleted.
        Me.DeleteSwitchPortMACFilterListAsync(portId, macListName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSwitchPortMACFilterListAsync(ByVal portId As DeviceId, ByVal macListName As String, ByVal userState As Object)
        If (Me.DeleteSwitchPortMACFilterListOperationCompleted Is Nothing) Then
            ' Bound once per client instance and reused by every later
            ' DeleteSwitchPortMACFilterListAsync call.
            Me.DeleteSwitchPortMACFilterListOperationCompleted = AddressOf Me.OnDeleteSwitchPortMACFilterListOperationCompleted
        End If
        ' Returns immediately; the request runs in the background and the result comes back
        ' through the stored delegate on the caller's captured context.
        Me.InvokeAsync("DeleteSwitchPortMACFilterList", New Object() {portId, macListName}, Me.DeleteSwitchPortMACFilterListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the framework completion data into the public event for the single-list delete.
    ''' </summary>
    Private Sub OnDeleteSwitchPortMACFilterListOperationCompleted(ByVal arg As Object)
        ' An unsubscribed event means the outcome, including any Error, is discarded.
        If (Not (Me.DeleteSwitchPortMACFilterListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The sender is this client, so one handler can serve several client instances and
            ' tell them apart by sender or UserState.
            RaiseEvent DeleteSwitchPortMACFilterListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllSwitchPortMACFilterLists", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllSwitchPortMACFilterLists(ByVal portId As DeviceId)
        ' Sends only the port identifier. With wrapped literal style the request body is one
        ' DeleteAllSwitchPortMACFilterLists element in the request namespace, holding a single
        ' portId child. The service, not this code, decides what happens when the port has no
        ' lists.
        Me.Invoke("DeleteAllSwitchPortMACFilterLists", New Object() {portId})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllSwitchPortMACFilterLists(ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array has one entry, matching the single parameter of the synchronous
        ' DeleteAllSwitchPortMACFilterLists.
        Return Me.BeginInvoke("DeleteAllSwitchPortMACFilterLists", New Object() {portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllSwitchPortMACFilterLists(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the bulk delete; returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllSwitchPortMACFilterListsAsync(ByVal portId As DeviceId)
        ' Forwards with a Nothing user state to the overload that actually starts the call.
        Me.DeleteAllSwitchPortMACFilterListsAsync(portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllSwitchPortMACFilterListsAsync(ByVal portId As DeviceId, ByVal userState As Object)
        ' The field stays set after the first use, so the check only matters on the first Async
        ' call for this operation.
        If (Me.DeleteAllSwitchPortMACFilterListsOperationCompleted Is Nothing) Then
            Me.DeleteAllSwitchPortMACFilterListsOperationCompleted = AddressOf Me.OnDeleteAllSwitchPortMACFilterListsOperationCompleted
        End If
        ' userState should differ between calls that are outstanding at the same time, because the
        ' framework tracks pending calls by it.
        Me.InvokeAsync("DeleteAllSwitchPortMACFilterLists", New Object() {portId}, Me.DeleteAllSwitchPortMACFilterListsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs on the captured context when the bulk delete finishes, fails or is cancelled.
    ''' </summary>
    Private Sub OnDeleteAllSwitchPortMACFilterListsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllSwitchPortMACFilterListsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Cancelled is true when the call was stopped through CancelAsync with the same
            ' userState; Error then carries no service fault.
            RaiseEvent DeleteAllSwitchPortMACFilterListsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortRADIUSMACAuthenticationS" & _ 
        "tate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSwitchPortRADIUSMACAuthenticationState(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' The attribute's action string is split across two literals joined with &, and the joined
        ' text ends in UpdateSwitchPortRADIUSMACAuthenticationState. state is an EnabledDisabled
        ' enum, which XmlSerializer writes as its XML text name, not its numeric value.
        Me.Invoke("UpdateSwitchPortRADIUSMACAuthenticationState", New Object() {portId, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortRADIUSMACAuthenticationState(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-entry array as the synchronous call: port first, then state.
        Return Me.BeginInvoke("UpdateSwitchPortRADIUSMACAuthenticationState", New Object() {portId, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortRADIUSMACAuthenticationState(ByVal asyncResult As System.IAsyncResult)
        ' Waits for and completes the RADIUS MAC authentication update, rethrowing any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortRADIUSMACAuthenticationStateAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' No user state is attached, so several concurrent calls through this overload cannot be
        ' told apart in the Completed event.
        Me.UpdateSwitchPortRADIUSMACAuthenticationStateAsync(portId, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortRADIUSMACAuthenticationStateAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateSwitchPortRADIUSMACAuthenticationStateOperationCompleted Is Nothing) Then
            ' Lazily binds the completion method; the same delegate serves all calls for this
            ' operation on this client.
            Me.UpdateSwitchPortRADIUSMACAuthenticationStateOperationCompleted = AddressOf Me.OnUpdateSwitchPortRADIUSMACAuthenticationStateOperationCompleted
        End If
        ' Starts the update in the background with the port and the new state in declared order.
        Me.InvokeAsync("UpdateSwitchPortRADIUSMACAuthenticationState", New Object() {portId, state}, Me.UpdateSwitchPortRADIUSMACAuthenticationStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortRADIUSMACAuthenticationStateOperationCompleted(ByVal arg As Object)
        ' Without subscribers the completion, including any Error, is ignored.
        If (Not (Me.UpdateSwitchPortRADIUSMACAuthenticationStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only status information is forwarded, since the service returns no payload for this
            ' update.
            RaiseEvent UpdateSwitchPortRADIUSMACAuthenticationStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortUseVSCState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSwitchPortUseVSCState(ByVal portId As DeviceId, ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscUniqueID As String)
        ' Sends three values in order: port, state, and vscUniqueID. vscUniqueID is marked
        ' IsNullable, so Nothing is sent as an explicit nil element. Whether a nil id is accepted
        ' with either state is up to the service.
        Me.Invoke("UpdateSwitchPortUseVSCState", New Object() {portId, state, vscUniqueID})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortUseVSCState(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vscUniqueID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array must stay in the order port, state, vscUniqueID to line up with the
        ' synchronous method's parameters.
        Return Me.BeginInvoke("UpdateSwitchPortUseVSCState", New Object() {portId, state, vscUniqueID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortUseVSCState(ByVal asyncResult As System.IAsyncResult)
        ' Completes the VSC update and surfaces any fault thrown by the service.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortUseVSCStateAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vscUniqueID As String)
        ' Passes Nothing as the fourth argument, which becomes the user state, not the VSC id.
        Me.UpdateSwitchPortUseVSCStateAsync(portId, state, vscUniqueID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortUseVSCStateAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vscUniqueID As String, ByVal userState As Object)
        If (Me.UpdateSwitchPortUseVSCStateOperationCompleted Is Nothing) Then
            ' Created on first use and kept for later VSC updates on this client.
            Me.UpdateSwitchPortUseVSCStateOperationCompleted = AddressOf Me.OnUpdateSwitchPortUseVSCStateOperationCompleted
        End If
        ' The three operation arguments and the user state are passed separately; only the array
        ' goes into the SOAP body.
        Me.InvokeAsync("UpdateSwitchPortUseVSCState", New Object() {portId, state, vscUniqueID}, Me.UpdateSwitchPortUseVSCStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortUseVSCStateOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when the event has no handlers.
        If (Not (Me.UpdateSwitchPortUseVSCStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The handler receives only error, cancellation and user state, so it must keep its
            ' own record of which VSC id was requested.
            RaiseEvent UpdateSwitchPortUseVSCStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortVLANMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSwitchPortVLANMode(ByVal portId As DeviceId, ByVal mode As SwitchPortVlanMode)
        ' mode is a SwitchPortVlanMode value serialized by name, so the request sends its XML
        ' text, not its number.
        Me.Invoke("UpdateSwitchPortVLANMode", New Object() {portId, mode})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortVLANMode(ByVal portId As DeviceId, ByVal mode As SwitchPortVlanMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Two-entry array, port then mode, matching the synchronous UpdateSwitchPortVLANMode.
        Return Me.BeginInvoke("UpdateSwitchPortVLANMode", New Object() {portId, mode}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortVLANMode(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the VLAN mode update; an exception here means the change did not complete.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortVLANModeAsync(ByVal portId As DeviceId, ByVal mode As SwitchPortVlanMode)
        ' Shortcut with no user state for the event-based VLAN mode update.
        Me.UpdateSwitchPortVLANModeAsync(portId, mode, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortVLANModeAsync(ByVal portId As DeviceId, ByVal mode As SwitchPortVlanMode, ByVal userState As Object)
        If (Me.UpdateSwitchPortVLANModeOperationCompleted Is Nothing) Then
            ' Reused for every later UpdateSwitchPortVLANModeAsync call on this client.
            Me.UpdateSwitchPortVLANModeOperationCompleted = AddressOf Me.OnUpdateSwitchPortVLANModeOperationCompleted
        End If
        ' Returns at once; the outcome arrives through UpdateSwitchPortVLANModeCompleted.
        Me.InvokeAsync("UpdateSwitchPortVLANMode", New Object() {portId, mode}, Me.UpdateSwitchPortVLANModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortVLANModeOperationCompleted(ByVal arg As Object)
        ' Skips event creation when nobody listens.
        If (Not (Me.UpdateSwitchPortVLANModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the status fields only; the new mode is not echoed back.
            RaiseEvent UpdateSwitchPortVLANModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortEgressRateLimiting", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSwitchPortEgressRateLimiting(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate)
        ' Sends the port, whether egress limiting is on, and a SwitchPortRate value in that order.
        ' The rate is sent even when state turns limiting off, and the service decides what it
        ' means then.
        Me.Invoke("UpdateSwitchPortEgressRateLimiting", New Object() {portId, state, rate})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortEgressRateLimiting(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Argument order must match the synchronous egress method: port, state, rate.
        Return Me.BeginInvoke("UpdateSwitchPortEgressRateLimiting", New Object() {portId, state, rate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortEgressRateLimiting(ByVal asyncResult As System.IAsyncResult)
        ' Any fault from the egress update is rethrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortEgressRateLimitingAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate)
        ' Forwards to the four-argument overload with a Nothing user state.
        Me.UpdateSwitchPortEgressRateLimitingAsync(portId, state, rate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortEgressRateLimitingAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate, ByVal userState As Object)
        If (Me.UpdateSwitchPortEgressRateLimitingOperationCompleted Is Nothing) Then
            ' One delegate per client, bound on the first egress Async call.
            Me.UpdateSwitchPortEgressRateLimitingOperationCompleted = AddressOf Me.OnUpdateSwitchPortEgressRateLimitingOperationCompleted
        End If
        ' Starts the egress update in the background on the caller's synchronization context.
        Me.InvokeAsync("UpdateSwitchPortEgressRateLimiting", New Object() {portId, state, rate}, Me.UpdateSwitchPortEgressRateLimitingOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortEgressRateLimitingOperationCompleted(ByVal arg As Object)
        ' With no handler attached the result is dropped.
        If (Not (Me.UpdateSwitchPortEgressRateLimitingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers see only Error, Cancelled and UserState.
            RaiseEvent UpdateSwitchPortEgressRateLimitingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortIngressRateLimiting", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSwitchPortIngressRateLimiting(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate)
        ' Same shape as the egress call, but it targets the ingress operation; the method name
        ' string and the SOAP action decide which direction the service changes.
        Me.Invoke("UpdateSwitchPortIngressRateLimiting", New Object() {portId, state, rate})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortIngressRateLimiting(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array order is port, state, rate, as in the synchronous ingress method.
        Return Me.BeginInvoke("UpdateSwitchPortIngressRateLimiting", New Object() {portId, state, rate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortIngressRateLimiting(ByVal asyncResult As System.IAsyncResult)
        ' Completes the ingress update and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortIngressRateLimitingAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate)
        ' Starts the ingress update with no user state.
        Me.UpdateSwitchPortIngressRateLimitingAsync(portId, state, rate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortIngressRateLimitingAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal rate As SwitchPortRate, ByVal userState As Object)
        If (Me.UpdateSwitchPortIngressRateLimitingOperationCompleted Is Nothing) Then
            ' Bound once and reused for later ingress Async calls.
            Me.UpdateSwitchPortIngressRateLimitingOperationCompleted = AddressOf Me.OnUpdateSwitchPortIngressRateLimitingOperationCompleted
        End If
        ' Runs in the background; the completion delegate is invoked on the captured context.
        Me.InvokeAsync("UpdateSwitchPortIngressRateLimiting", New Object() {portId, state, rate}, Me.UpdateSwitchPortIngressRateLimitingOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortIngressRateLimitingOperationCompleted(ByVal arg As Object)
        ' Does nothing when the Completed event has no subscribers.
        If (Not (Me.UpdateSwitchPortIngressRateLimitingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only status is reported, since the ingress update returns no data.
            RaiseEvent UpdateSwitchPortIngressRateLimitingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortIngressRateLimitingTr" & _ 
        "afficType", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSwitchPortIngressRateLimitingTrafficType(ByVal portId As DeviceId, ByVal trafficType As SwitchPortRateLimitingTrafficType)
        ' The action string is split across two literals that join to end in
        ' UpdateSwitchPortIngressRateLimitingTrafficType. trafficType is an enum, serialized by
        ' XmlSerializer as its text name.
        Me.Invoke("UpdateSwitchPortIngressRateLimitingTrafficType", New Object() {portId, trafficType})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortIngressRateLimitingTrafficType(ByVal portId As DeviceId, ByVal trafficType As SwitchPortRateLimitingTrafficType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Two-entry array matching the synchronous traffic-type method: port, then traffic type.
        Return Me.BeginInvoke("UpdateSwitchPortIngressRateLimitingTrafficType", New Object() {portId, trafficType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortIngressRateLimitingTrafficType(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the traffic-type update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortIngressRateLimitingTrafficTypeAsync(ByVal portId As DeviceId, ByVal trafficType As SwitchPortRateLimitingTrafficType)
        ' Shortcut with a Nothing user state.
        Me.UpdateSwitchPortIngressRateLimitingTrafficTypeAsync(portId, trafficType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortIngressRateLimitingTrafficTypeAsync(ByVal portId As DeviceId, ByVal trafficType As SwitchPortRateLimitingTrafficType, ByVal userState As Object)
        If (Me.UpdateSwitchPortIngressRateLimitingTrafficTypeOperationCompleted Is Nothing) Then
            ' Lazily binds the completion method for this operation.
            Me.UpdateSwitchPortIngressRateLimitingTrafficTypeOperationCompleted = AddressOf Me.OnUpdateSwitchPortIngressRateLimitingTrafficTypeOperationCompleted
        End If
        ' The traffic-type change is requested in the background; nothing is returned to the
        ' caller directly.
        Me.InvokeAsync("UpdateSwitchPortIngressRateLimitingTrafficType", New Object() {portId, trafficType}, Me.UpdateSwitchPortIngressRateLimitingTrafficTypeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortIngressRateLimitingTrafficTypeOperationCompleted(ByVal arg As Object)
        ' Skips raising the event when no handler is attached.
        If (Not (Me.UpdateSwitchPortIngressRateLimitingTrafficTypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports completion with no payload.
            RaiseEvent UpdateSwitchPortIngressRateLimitingTrafficTypeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortIn" & _ 
        "heritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Unlike the other calls here, this one is keyed by a ControlledNetworkLevel and an entity
        ' name instead of a port id. entityName is marked IsNullable, so Nothing is sent as an
        ' explicit nil element, which lets the service tell a missing name from an empty one. The
        ' joined action string ends in ControlledNetworkUpdateSwitchPortInheritance.
        Me.Invoke("ControlledNetworkUpdateSwitchPortInheritance", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSwitchPortInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array order is level, entityName, state, matching the synchronous method.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSwitchPortInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the inheritance update and rethrows any service fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Passes Nothing as user state; the fourth argument is not part of the SOAP request.
        Me.ControlledNetworkUpdateSwitchPortInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateSwitchPortInheritanceOperationCompleted Is Nothing) Then
            ' Created on the first inheritance Async call and kept for reuse.
            Me.ControlledNetworkUpdateSwitchPortInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortInheritanceOperationCompleted
        End If
        ' Only the three-entry array is serialized into the request body; userState stays on the
        ' client side.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateSwitchPortInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortInheritanceOperationCompleted(ByVal arg As Object)
        ' Nothing is reported when the event has no handlers.
        If (Not (Me.ControlledNetworkUpdateSwitchPortInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The handler gets the error, cancellation flag and user state, but not the level or
            ' entity name, so it must rely on UserState to know which entity the call concerned.
            RaiseEvent ControlledNetworkUpdateSwitchPortInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
