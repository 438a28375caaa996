' Sends switch-port configuration requests to a SOAP service as document/literal calls over HTTP,
' using the request machinery inherited from SoapHttpClientProtocol, and ends with the blocking
' call that sends a MAC filter list name for a port. Each operation comes in up to four shapes,
' and all of them feed the same base-class call, keyed by the operation's method name. The shapes
' are a blocking call that returns once the server replies or throws on a fault, a Begin/End pair
' for the IAsyncResult pattern, and two ...Async overloads for the event-based pattern. The
' event-based path uses two pieces of per-operation state: a completion delegate field that is
' filled on first use, and a Completed event whose handlers receive the outcome. None of these
' operations returns data, so completion reports only the error, the cancellation flag and the
' caller's state object.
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
    Public Overloads Sub UpdateSwitchPortPowerForwardingAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' Passing Nothing as userState means the completion handler gets no caller token. A caller
        ' that starts several overlapping calls of this operation should use the overload that
        ' takes a token, so it can tell the results apart.
        Me.UpdateSwitchPortPowerForwardingAsync(portId, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortPowerForwardingAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The completion delegate is created only on the first event-based call and then reused,
        ' so every completion of this operation goes through the same handler.
        If (Me.UpdateSwitchPortPowerForwardingOperationCompleted Is Nothing) Then
            Me.UpdateSwitchPortPowerForwardingOperationCompleted = AddressOf Me.OnUpdateSwitchPortPowerForwardingOperationCompleted
        End If
        ' InvokeAsync returns at once; the base class serializes the array, sends it, and later
        ' calls the stored delegate with an InvokeCompletedEventArgs. The name string selects the
        ' SOAP metadata, so it must match a method of that name that carries the
        ' SoapDocumentMethod attribute.
        Me.InvokeAsync("UpdateSwitchPortPowerForwarding", New Object() {portId, state}, Me.UpdateSwitchPortPowerForwardingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the base class reports that the request has ended, whether it succeeded, failed
    ''' with a fault or transport error, or was cancelled. It is posted to the synchronization
    ''' context that was current when InvokeAsync started, so a call started on a UI thread
    ''' completes on that thread.
    ''' </summary>
    Private Sub OnUpdateSwitchPortPowerForwardingOperationCompleted(ByVal arg As Object)
        ' UpdateSwitchPortPowerForwardingCompletedEvent is the hidden delegate field Visual Basic
        ' creates for the UpdateSwitchPortPowerForwardingCompleted event. It is Nothing when no
        ' handler is attached, and in that case the outcome, including any error, is dropped with
        ' no trace.
        If (Not (Me.UpdateSwitchPortPowerForwardingCompletedEvent) Is Nothing) Then
            ' The cast holds because this method is wired as the InvokeAsync completion callback,
            ' which hands over InvokeCompletedEventArgs; any other argument type would throw
            ' InvalidCastException here.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The response carries no values, so invokeArgs.Results is ignored and a plain
            ' AsyncCompletedEventArgs is raised. A failed call still arrives here, so handlers
            ' must check Error before assuming the port was updated.
            RaiseEvent UpdateSwitchPortPowerForwardingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortPowerLimit", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateSwitchPortPowerLimit(ByVal portId As DeviceId, ByVal poePowerLimit As SwitchPortPoEPowerLimit)
        ' Blocks the calling thread until the response arrives. The array is serialized in order
        ' as the children of the wrapped request element, so its order must match this method's
        ' parameters: portId first, then poePowerLimit. A SOAP fault comes back as an exception
        ' thrown from Invoke.
        Me.Invoke("UpdateSwitchPortPowerLimit", New Object() {portId, poePowerLimit})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortPowerLimit(ByVal portId As DeviceId, ByVal poePowerLimit As SwitchPortPoEPowerLimit, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and returns the IAsyncResult. callback, if
        ' given, runs when the exchange ends, and asyncState is exposed as the result's
        ' AsyncState. Using the name UpdateSwitchPortPowerLimit reuses the attribute on the
        ' synchronous method, so this call needs none of its own.
        Return Me.BeginInvoke("UpdateSwitchPortPowerLimit", New Object() {portId, poePowerLimit}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortPowerLimit(ByVal asyncResult As System.IAsyncResult)
        ' Must be given the IAsyncResult from BeginUpdateSwitchPortPowerLimit. It waits if the
        ' call is still running and rethrows any error from the exchange, so leaving out this call
        ' hides failures.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortPowerLimitAsync(ByVal portId As DeviceId, ByVal poePowerLimit As SwitchPortPoEPowerLimit)
        Me.UpdateSwitchPortPowerLimitAsync(portId, poePowerLimit, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortPowerLimitAsync(ByVal portId As DeviceId, ByVal poePowerLimit As SwitchPortPoEPowerLimit, ByVal userState As Object)
        If (Me.UpdateSwitchPortPowerLimitOperationCompleted Is Nothing) Then
            ' AddressOf binds to this instance, so the completion handler raises the events of the
            ' same proxy that started the call.
            Me.UpdateSwitchPortPowerLimitOperationCompleted = AddressOf Me.OnUpdateSwitchPortPowerLimitOperationCompleted
        End If
        ' The delegate is passed as an argument on each call. userState is handed back unchanged
        ' in the completed arguments and is also the token that CancelAsync accepts.
        Me.InvokeAsync("UpdateSwitchPortPowerLimit", New Object() {portId, poePowerLimit}, Me.UpdateSwitchPortPowerLimitOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortPowerLimitOperationCompleted(ByVal arg As Object)
        ' A handler attached after the request was sent still receives the result, because the
        ' event field is read at completion time, not when the call started.
        If (Not (Me.UpdateSwitchPortPowerLimitCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSwitchPortPowerLimitCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortEgressVLANTag"& _ 
        "ging", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateSwitchPortEgressVLANTagging(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer)
        ' Three values go out in this order: portId, state, vlanId. vlanId is sent as given, with
        ' no range check on this side, so any Integer, zero or negative included, reaches the
        ' server.
        Me.Invoke("UpdateSwitchPortEgressVLANTagging", New Object() {portId, state, vlanId})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortEgressVLANTagging(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' callback may run on a thread other than the caller's; asyncState can carry whatever that
        ' callback needs to call EndUpdateSwitchPortEgressVLANTagging.
        Return Me.BeginInvoke("UpdateSwitchPortEgressVLANTagging", New Object() {portId, state, vlanId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortEgressVLANTagging(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortEgressVLANTaggingAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer)
        ' vlanId is boxed into the object array, so the server receives the value it had at call
        ' time even if the caller's variable changes later.
        Me.UpdateSwitchPortEgressVLANTaggingAsync(portId, state, vlanId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortEgressVLANTaggingAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer, ByVal userState As Object)
        If (Me.UpdateSwitchPortEgressVLANTaggingOperationCompleted Is Nothing) Then
            Me.UpdateSwitchPortEgressVLANTaggingOperationCompleted = AddressOf Me.OnUpdateSwitchPortEgressVLANTaggingOperationCompleted
        End If
        ' Each operation has its own delegate field and event, so tagging completions never raise
        ' another operation's Completed event, even when several different calls are in flight on
        ' the same proxy.
        Me.InvokeAsync("UpdateSwitchPortEgressVLANTagging", New Object() {portId, state, vlanId}, Me.UpdateSwitchPortEgressVLANTaggingOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortEgressVLANTaggingOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSwitchPortEgressVLANTaggingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' sender is this proxy instance, so one handler shared by several proxies can tell
            ' them apart by its sender argument.
            RaiseEvent UpdateSwitchPortEgressVLANTaggingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortQosLookupSche"& _ 
        "me", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateSwitchPortQosLookupScheme(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal lookupScheme As SwitchPortLookupScheme)
        ' The SOAP action and both namespaces come from the attribute on this method. The base
        ' class sends the action in the SOAPAction header, so it must match what the server
        ' expects for this operation.
        Me.Invoke("UpdateSwitchPortQosLookupScheme", New Object() {portId, state, lookupScheme})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortQosLookupScheme(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal lookupScheme As SwitchPortLookupScheme, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The same name string links this call to the synchronous method's attribute; renaming
        ' UpdateSwitchPortQosLookupScheme without updating these strings breaks every variant at
        ' run time, not at compile time.
        Return Me.BeginInvoke("UpdateSwitchPortQosLookupScheme", New Object() {portId, state, lookupScheme}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortQosLookupScheme(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke returns the response values as an array, which is discarded here because this
        ' operation has none.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortQosLookupSchemeAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal lookupScheme As SwitchPortLookupScheme)
        Me.UpdateSwitchPortQosLookupSchemeAsync(portId, state, lookupScheme, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortQosLookupSchemeAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal lookupScheme As SwitchPortLookupScheme, ByVal userState As Object)
        If (Me.UpdateSwitchPortQosLookupSchemeOperationCompleted Is Nothing) Then
            Me.UpdateSwitchPortQosLookupSchemeOperationCompleted = AddressOf Me.OnUpdateSwitchPortQosLookupSchemeOperationCompleted
        End If
        ' A second call of this operation may start before the first finishes. Both completions go
        ' through the same handler, so userState is the only way to match a result to its request.
        Me.InvokeAsync("UpdateSwitchPortQosLookupScheme", New Object() {portId, state, lookupScheme}, Me.UpdateSwitchPortQosLookupSchemeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortQosLookupSchemeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSwitchPortQosLookupSchemeCompletedEvent) Is Nothing) Then
            ' invokeArgs.Error holds the exception the synchronous path would have thrown, such as
            ' a SoapException for a server fault, so nothing is thrown on this path.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSwitchPortQosLookupSchemeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortQosDefaultPrio"& _ 
        "rity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateSwitchPortQosDefaultPriority(ByVal portId As DeviceId, ByVal level As IpQosPriority)
        ' Two values are sent, portId and level. In the wrapped style the element names come from
        ' the parameter names, so renaming portId or level changes the XML the server receives.
        Me.Invoke("UpdateSwitchPortQosDefaultPriority", New Object() {portId, level})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortQosDefaultPriority(ByVal portId As DeviceId, ByVal level As IpQosPriority, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns as soon as the request is started; errors do not appear here but only when
        ' EndUpdateSwitchPortQosDefaultPriority is called.
        Return Me.BeginInvoke("UpdateSwitchPortQosDefaultPriority", New Object() {portId, level}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortQosDefaultPriority(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortQosDefaultPriorityAsync(ByVal portId As DeviceId, ByVal level As IpQosPriority)
        Me.UpdateSwitchPortQosDefaultPriorityAsync(portId, level, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortQosDefaultPriorityAsync(ByVal portId As DeviceId, ByVal level As IpQosPriority, ByVal userState As Object)
        If (Me.UpdateSwitchPortQosDefaultPriorityOperationCompleted Is Nothing) Then
            Me.UpdateSwitchPortQosDefaultPriorityOperationCompleted = AddressOf Me.OnUpdateSwitchPortQosDefaultPriorityOperationCompleted
        End If
        ' A new object array is built for each call, so one pending request never shares argument
        ' storage with another.
        Me.InvokeAsync("UpdateSwitchPortQosDefaultPriority", New Object() {portId, level}, Me.UpdateSwitchPortQosDefaultPriorityOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortQosDefaultPriorityOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSwitchPortQosDefaultPriorityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers receive only the error, the cancellation flag and userState; the requested
            ' level is not echoed back, so a caller that needs it in the handler should pass it in
            ' userState.
            RaiseEvent UpdateSwitchPortQosDefaultPriorityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortDeviceAuthentic"& _ 
        "ationRADIUSServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateSwitchPortDeviceAuthenticationRADIUSServer(ByVal portId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal radiusProfile As String)
        ' radiusProfile carries XmlElement with IsNullable true, so passing Nothing sends an
        ' element marked xsi:nil instead of leaving it out. This lets the server tell an explicit
        ' null apart from a missing value.
        Me.Invoke("UpdateSwitchPortDeviceAuthenticationRADIUSServer", New Object() {portId, radiusProfile})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortDeviceAuthenticationRADIUSServer(ByVal portId As DeviceId, ByVal radiusProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This parameter has no attribute of its own, but the call is looked up by the synchronous
        ' method's name, so it is serialized with that method's metadata and Nothing is again sent
        ' as nil.
        Return Me.BeginInvoke("UpdateSwitchPortDeviceAuthenticationRADIUSServer", New Object() {portId, radiusProfile}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortDeviceAuthenticationRADIUSServer(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortDeviceAuthenticationRADIUSServerAsync(ByVal portId As DeviceId, ByVal radiusProfile As String)
        Me.UpdateSwitchPortDeviceAuthenticationRADIUSServerAsync(portId, radiusProfile, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortDeviceAuthenticationRADIUSServerAsync(ByVal portId As DeviceId, ByVal radiusProfile As String, ByVal userState As Object)
        If (Me.UpdateSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted Is Nothing) Then
            Me.UpdateSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted = AddressOf Me.OnUpdateSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted
        End If
        Me.InvokeAsync("UpdateSwitchPortDeviceAuthenticationRADIUSServer", New Object() {portId, radiusProfile}, Me.UpdateSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSwitchPortDeviceAuthenticationRADIUSServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSwitchPortDeviceAuthenticationRADIUSServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortDynamicVLANAs"& _ 
        "signmentState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateSwitchPortDynamicVLANAssignmentState(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' The Url, Timeout and Credentials inherited from SoapHttpClientProtocol apply to this
        ' call; a timeout surfaces as a WebException rather than a SOAP fault.
        Me.Invoke("UpdateSwitchPortDynamicVLANAssignmentState", New Object() {portId, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortDynamicVLANAssignmentState(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' If callback is Nothing, the caller must poll IsCompleted or wait on AsyncWaitHandle
        ' before calling EndUpdateSwitchPortDynamicVLANAssignmentState, or simply call End and
        ' block.
        Return Me.BeginInvoke("UpdateSwitchPortDynamicVLANAssignmentState", New Object() {portId, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortDynamicVLANAssignmentState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortDynamicVLANAssignmentStateAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        Me.UpdateSwitchPortDynamicVLANAssignmentStateAsync(portId, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortDynamicVLANAssignmentStateAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateSwitchPortDynamicVLANAssignmentStateOperationCompleted Is Nothing) Then
            Me.UpdateSwitchPortDynamicVLANAssignmentStateOperationCompleted = AddressOf Me.OnUpdateSwitchPortDynamicVLANAssignmentStateOperationCompleted
        End If
        ' Sends the same port id and state as the synchronous call; only the way the outcome is
        ' delivered differs.
        Me.InvokeAsync("UpdateSwitchPortDynamicVLANAssignmentState", New Object() {portId, state}, Me.UpdateSwitchPortDynamicVLANAssignmentStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortDynamicVLANAssignmentStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSwitchPortDynamicVLANAssignmentStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSwitchPortDynamicVLANAssignmentStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortQuarantineVLA"& _ 
        "N", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateSwitchPortQuarantineVLAN(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer)
        ' vlanId is sent whatever the value of state, so what a VLAN sent with a disabled state
        ' means is up to the server.
        Me.Invoke("UpdateSwitchPortQuarantineVLAN", New Object() {portId, state, vlanId})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortQuarantineVLAN(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSwitchPortQuarantineVLAN", New Object() {portId, state, vlanId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortQuarantineVLAN(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortQuarantineVLANAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer)
        Me.UpdateSwitchPortQuarantineVLANAsync(portId, state, vlanId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortQuarantineVLANAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer, ByVal userState As Object)
        If (Me.UpdateSwitchPortQuarantineVLANOperationCompleted Is Nothing) Then
            Me.UpdateSwitchPortQuarantineVLANOperationCompleted = AddressOf Me.OnUpdateSwitchPortQuarantineVLANOperationCompleted
        End If
        ' The order in this array must match the parameters of UpdateSwitchPortQuarantineVLAN,
        ' because the base class maps the values by position onto that method's parameter list.
        Me.InvokeAsync("UpdateSwitchPortQuarantineVLAN", New Object() {portId, state, vlanId}, Me.UpdateSwitchPortQuarantineVLANOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortQuarantineVLANOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSwitchPortQuarantineVLANCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised once per finished request; for a request cancelled through CancelAsync with
            ' its userState, Cancelled carries the flag the base class set.
            RaiseEvent UpdateSwitchPortQuarantineVLANCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPort8021XState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateSwitchPort8021XState(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' Invoke finds the metadata by this exact string, digits included, so the same spelling
        ' must appear in all four variants of this operation.
        Me.Invoke("UpdateSwitchPort8021XState", New Object() {portId, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPort8021XState(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSwitchPort8021XState", New Object() {portId, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPort8021XState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPort8021XStateAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        Me.UpdateSwitchPort8021XStateAsync(portId, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPort8021XStateAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The field is checked and set with no lock, so two threads starting this operation at
        ' once on a new proxy may each assign it. Both assign the same handler, so completions
        ' still reach one method.
        If (Me.UpdateSwitchPort8021XStateOperationCompleted Is Nothing) Then
            Me.UpdateSwitchPort8021XStateOperationCompleted = AddressOf Me.OnUpdateSwitchPort8021XStateOperationCompleted
        End If
        Me.InvokeAsync("UpdateSwitchPort8021XState", New Object() {portId, state}, Me.UpdateSwitchPort8021XStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPort8021XStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSwitchPort8021XStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSwitchPort8021XStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortMACFilterStat"& _ 
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateSwitchPortMACFilterState(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' Exceptions from Invoke propagate straight to the caller; nothing here retries or wraps
        ' them.
        Me.Invoke("UpdateSwitchPortMACFilterState", New Object() {portId, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSwitchPortMACFilterState(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The returned IAsyncResult must later be passed to EndUpdateSwitchPortMACFilterState on
        ' this same proxy instance.
        Return Me.BeginInvoke("UpdateSwitchPortMACFilterState", New Object() {portId, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSwitchPortMACFilterState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortMACFilterStateAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        Me.UpdateSwitchPortMACFilterStateAsync(portId, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSwitchPortMACFilterStateAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateSwitchPortMACFilterStateOperationCompleted Is Nothing) Then
            Me.UpdateSwitchPortMACFilterStateOperationCompleted = AddressOf Me.OnUpdateSwitchPortMACFilterStateOperationCompleted
        End If
        ' userState passes through untouched and is never read by this class, so any object,
        ' including Nothing, is accepted.
        Me.InvokeAsync("UpdateSwitchPortMACFilterState", New Object() {portId, state}, Me.UpdateSwitchPortMACFilterStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortMACFilterStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSwitchPortMACFilterStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers run on the captured synchronization context, so a slow handler delays other
            ' work posted to that context, such as a UI thread's message loop.
            RaiseEvent UpdateSwitchPortMACFilterStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddSwitchPortMACFilterList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub AddSwitchPortMACFilterList(ByVal portId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macListName As String)
        ' Sends portId and the list name, which is sent as nil when Nothing, as with the RADIUS
        ' profile. Like the other calls here it returns no data, so success is known only because
        ' no exception was thrown.
        Me.Invoke("AddSwitchPortMACFilterList", New Object() {portId, macListName})
    End Sub
    
End Class
