' Client-side SOAP proxy that sends virtual SC and radio configuration requests to a remote
' service, built on SoapHttpClientProtocol. Each operation can be called in up to four ways: a
' blocking method that calls Invoke and casts the first result, a Begin/End pair around
' BeginInvoke/EndInvoke, and event-based Async overloads around InvokeAsync. For the event-based
' style, a per-operation callback delegate is kept in a field, created on first use and reused.
' When a call finishes, the matching On...OperationCompleted handler turns the
' InvokeCompletedEventArgs into the operation's completed event. For each operation, the name
' string given to Invoke, the attributed method and the order of the parameter array must agree.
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
    ''' Completion callback for the event-based ExecuteWirelessDisassociateClient call. InvokeAsync
    ''' runs it after the exchange ends and passes the outcome as a plain Object.
    ''' </summary>
    Private Sub OnExecuteWirelessDisassociateClientOperationCompleted(ByVal arg As Object)
        ' In VB an event's handler list is held in a field named after the event with "Event"
        ' added. Testing that field skips building event args when nobody has subscribed, and in
        ' that case the outcome, including any error, is dropped.
        If (Not (Me.ExecuteWirelessDisassociateClientCompletedEvent) Is Nothing) Then
            ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this narrowing cast
            ' matches what arrives.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns nothing, so plain AsyncCompletedEventArgs carries only Error,
            ' Cancelled and UserState. A failed call still raises this event instead of throwing,
            ' so handlers must check Error.
            RaiseEvent ExecuteWirelessDisassociateClientCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The request is document/literal and wrapped: macAddress becomes a child element of a wrapper
    ''' named after the operation, in the request namespace. The first attribute argument is joined
    ''' from two string pieces and becomes the SOAPAction header. With IsNullable, a Nothing address
    ''' is sent as an xsi:nil element rather than left out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteControlledWirelessDisassoc"& _ 
        "iateClient", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteControlledWirelessDisassociateClient(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String)
        ' Invoke looks up this method's SOAP metadata by the name string, so the string must match
        ' the method name exactly. No result is read, but a SOAP fault or transport error still
        ' surfaces here as an exception.
        Me.Invoke("ExecuteControlledWirelessDisassociateClient", New Object() {macAddress})
    End Sub
    
    ''' <summary>
    ''' Starts the same request without blocking. The returned IAsyncResult must later be passed to
    ''' EndExecuteControlledWirelessDisassociateClient, and callback, if given, fires when the
    ''' response arrives.
    ''' </summary>
    Public Function BeginExecuteControlledWirelessDisassociateClient(ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExecuteControlledWirelessDisassociateClient", New Object() {macAddress}, callback, asyncState)
    End Function
    
    Public Sub EndExecuteControlledWirelessDisassociateClient(ByVal asyncResult As System.IAsyncResult)
        ' This must be called even though there is no result, because a fault or transport error
        ' from the request is thrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ExecuteControlledWirelessDisassociateClientAsync(ByVal macAddress As String)
        ' Passing Nothing as user state means the completed event cannot tell concurrent calls
        ' made through this overload apart.
        Me.ExecuteControlledWirelessDisassociateClientAsync(macAddress, Nothing)
    End Sub
    
    Public Overloads Sub ExecuteControlledWirelessDisassociateClientAsync(ByVal macAddress As String, ByVal userState As Object)
        ' The delegate is created once and kept in the field, so later calls reuse it instead of
        ' allocating a new one.
        If (Me.ExecuteControlledWirelessDisassociateClientOperationCompleted Is Nothing) Then
            Me.ExecuteControlledWirelessDisassociateClientOperationCompleted = AddressOf Me.OnExecuteControlledWirelessDisassociateClientOperationCompleted
        End If
        ' InvokeAsync uses userState to track the pending call and passes it on to the completed
        ' event. Two calls in flight at the same time therefore need distinct non-Nothing user
        ' states, or the second one is rejected.
        Me.InvokeAsync("ExecuteControlledWirelessDisassociateClient", New Object() {macAddress}, Me.ExecuteControlledWirelessDisassociateClientOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecuteControlledWirelessDisassociateClientOperationCompleted(ByVal arg As Object)
        ' The check skips the event when nobody has subscribed; the outcome of the call is then
        ' lost.
        If (Not (Me.ExecuteControlledWirelessDisassociateClientCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Errors reach the subscriber through the Error property, not as a thrown exception.
            RaiseEvent ExecuteControlledWirelessDisassociateClientCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' vscName is nullable and sent as xsi:nil when Nothing. deviceId has no IsNullable setting, so
    ''' it follows the serializer's default handling.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteResetVirtualSCWirelessCount"& _ 
        "ers", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteResetVirtualSCWirelessCounters(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal deviceId As DeviceId)
        ' The array order, vscName then deviceId, must match the parameter order for the wrapped
        ' request to serialize correctly.
        Me.Invoke("ExecuteResetVirtualSCWirelessCounters", New Object() {vscName, deviceId})
    End Sub
    
    Public Function BeginExecuteResetVirtualSCWirelessCounters(ByVal vscName As String, ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same request without blocking; the IAsyncResult must go to
        ' EndExecuteResetVirtualSCWirelessCounters to finish it.
        Return Me.BeginInvoke("ExecuteResetVirtualSCWirelessCounters", New Object() {vscName, deviceId}, callback, asyncState)
    End Function
    
    Public Sub EndExecuteResetVirtualSCWirelessCounters(ByVal asyncResult As System.IAsyncResult)
        ' Any fault from the reset request is thrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ExecuteResetVirtualSCWirelessCountersAsync(ByVal vscName As String, ByVal deviceId As DeviceId)
        Me.ExecuteResetVirtualSCWirelessCountersAsync(vscName, deviceId, Nothing)
    End Sub
    
    Public Overloads Sub ExecuteResetVirtualSCWirelessCountersAsync(ByVal vscName As String, ByVal deviceId As DeviceId, ByVal userState As Object)
        ' The callback is created lazily and then shared by every later call of this operation.
        If (Me.ExecuteResetVirtualSCWirelessCountersOperationCompleted Is Nothing) Then
            Me.ExecuteResetVirtualSCWirelessCountersOperationCompleted = AddressOf Me.OnExecuteResetVirtualSCWirelessCountersOperationCompleted
        End If
        ' The user state passed here both tags the pending call and comes back in the completed
        ' event.
        Me.InvokeAsync("ExecuteResetVirtualSCWirelessCounters", New Object() {vscName, deviceId}, Me.ExecuteResetVirtualSCWirelessCountersOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecuteResetVirtualSCWirelessCountersOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteResetVirtualSCWirelessCountersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result is carried, only Error, Cancelled and UserState.
            RaiseEvent ExecuteResetVirtualSCWirelessCountersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Both names are nullable and are sent in the order vscName, then ipQosProfileName.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddVirtualSCIPQosProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddVirtualSCIPQosProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipQosProfileName As String)
        ' The name string must match this method so that Invoke finds the attribute with the
        ' action and namespaces.
        Me.Invoke("AddVirtualSCIPQosProfile", New Object() {vscName, ipQosProfileName})
    End Sub
    
    Public Function BeginAddVirtualSCIPQosProfile(ByVal vscName As String, ByVal ipQosProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The IAsyncResult returned here is the only handle EndAddVirtualSCIPQosProfile accepts to
        ' finish the call.
        Return Me.BeginInvoke("AddVirtualSCIPQosProfile", New Object() {vscName, ipQosProfileName}, callback, asyncState)
    End Function
    
    Public Sub EndAddVirtualSCIPQosProfile(ByVal asyncResult As System.IAsyncResult)
        ' A server fault from the add request surfaces as an exception at this point.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub AddVirtualSCIPQosProfileAsync(ByVal vscName As String, ByVal ipQosProfileName As String)
        Me.AddVirtualSCIPQosProfileAsync(vscName, ipQosProfileName, Nothing)
    End Sub
    
    Public Overloads Sub AddVirtualSCIPQosProfileAsync(ByVal vscName As String, ByVal ipQosProfileName As String, ByVal userState As Object)
        ' The delegate is set once and reused afterwards.
        If (Me.AddVirtualSCIPQosProfileOperationCompleted Is Nothing) Then
            Me.AddVirtualSCIPQosProfileOperationCompleted = AddressOf Me.OnAddVirtualSCIPQosProfileOperationCompleted
        End If
        ' The argument order must mirror the synchronous AddVirtualSCIPQosProfile call.
        Me.InvokeAsync("AddVirtualSCIPQosProfile", New Object() {vscName, ipQosProfileName}, Me.AddVirtualSCIPQosProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddVirtualSCIPQosProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddVirtualSCIPQosProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Subscribers learn of a failure only through Error.
            RaiseEvent AddVirtualSCIPQosProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response array is read from a "result" element whose children are "item" elements. Each
    ''' item is deserialized into a GetVirtualSCIPQosProfilesResponseResult.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCIPQosProfiles", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCIPQosProfiles(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetVirtualSCIPQosProfilesResponseResult()
        ' Invoke returns the response parts as an object array, and index 0 holds the operation's
        ' return value.
        Dim results() As Object = Me.Invoke("GetVirtualSCIPQosProfiles", New Object() {vscName})
        ' The cast restores the typed array from the boxed result.
        Return CType(results(0),GetVirtualSCIPQosProfilesResponseResult())
    End Function
    
    Public Function BeginGetVirtualSCIPQosProfiles(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVirtualSCIPQosProfiles", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke throws if the call failed, so the cast below runs only on a successful response.
    ''' </summary>
    Public Function EndGetVirtualSCIPQosProfiles(ByVal asyncResult As System.IAsyncResult) As GetVirtualSCIPQosProfilesResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetVirtualSCIPQosProfilesResponseResult())
    End Function
    
    Public Overloads Sub GetVirtualSCIPQosProfilesAsync(ByVal vscName As String)
        Me.GetVirtualSCIPQosProfilesAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub GetVirtualSCIPQosProfilesAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created on the first event-based call and then reused.
        If (Me.GetVirtualSCIPQosProfilesOperationCompleted Is Nothing) Then
            Me.GetVirtualSCIPQosProfilesOperationCompleted = AddressOf Me.OnGetVirtualSCIPQosProfilesOperationCompleted
        End If
        ' Only vscName is sent; the user state goes to the completed event.
        Me.InvokeAsync("GetVirtualSCIPQosProfiles", New Object() {vscName}, Me.GetVirtualSCIPQosProfilesOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCIPQosProfilesOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCIPQosProfilesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, this passes invokeArgs.Results into the operation's own
            ' event-args type so the returned array can reach the handler.
            RaiseEvent GetVirtualSCIPQosProfilesCompleted(Me, New GetVirtualSCIPQosProfilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the same two nullable names as the add operation, in the same order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteVirtualSCIPQosProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteVirtualSCIPQosProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipQosProfileName As String)
        ' No reply value is read, but a fault still throws here.
        Me.Invoke("DeleteVirtualSCIPQosProfile", New Object() {vscName, ipQosProfileName})
    End Sub
    
    Public Function BeginDeleteVirtualSCIPQosProfile(ByVal vscName As String, ByVal ipQosProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Finish this call with EndDeleteVirtualSCIPQosProfile using the returned IAsyncResult.
        Return Me.BeginInvoke("DeleteVirtualSCIPQosProfile", New Object() {vscName, ipQosProfileName}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteVirtualSCIPQosProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteVirtualSCIPQosProfileAsync(ByVal vscName As String, ByVal ipQosProfileName As String)
        Me.DeleteVirtualSCIPQosProfileAsync(vscName, ipQosProfileName, Nothing)
    End Sub
    
    Public Overloads Sub DeleteVirtualSCIPQosProfileAsync(ByVal vscName As String, ByVal ipQosProfileName As String, ByVal userState As Object)
        ' The delegate is set on first use and reused by every later call.
        If (Me.DeleteVirtualSCIPQosProfileOperationCompleted Is Nothing) Then
            Me.DeleteVirtualSCIPQosProfileOperationCompleted = AddressOf Me.OnDeleteVirtualSCIPQosProfileOperationCompleted
        End If
        ' The arguments go in the same order as in the synchronous delete.
        Me.InvokeAsync("DeleteVirtualSCIPQosProfile", New Object() {vscName, ipQosProfileName}, Me.DeleteVirtualSCIPQosProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteVirtualSCIPQosProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteVirtualSCIPQosProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState reach the handler.
            RaiseEvent DeleteVirtualSCIPQosProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Only vscName is sent; no profile name is involved in this operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllVirtualSCIPQosProfiles", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllVirtualSCIPQosProfiles(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' The name string must match this method for Invoke to pick up its SOAP attribute.
        Me.Invoke("DeleteAllVirtualSCIPQosProfiles", New Object() {vscName})
    End Sub
    
    Public Function BeginDeleteAllVirtualSCIPQosProfiles(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Finish this call with EndDeleteAllVirtualSCIPQosProfiles using the returned
        ' IAsyncResult.
        Return Me.BeginInvoke("DeleteAllVirtualSCIPQosProfiles", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteAllVirtualSCIPQosProfiles(ByVal asyncResult As System.IAsyncResult)
        ' A fault from the delete-all request is thrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteAllVirtualSCIPQosProfilesAsync(ByVal vscName As String)
        Me.DeleteAllVirtualSCIPQosProfilesAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub DeleteAllVirtualSCIPQosProfilesAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created lazily and then kept.
        If (Me.DeleteAllVirtualSCIPQosProfilesOperationCompleted Is Nothing) Then
            Me.DeleteAllVirtualSCIPQosProfilesOperationCompleted = AddressOf Me.OnDeleteAllVirtualSCIPQosProfilesOperationCompleted
        End If
        ' A Nothing vscName is still sent, as an xsi:nil element.
        Me.InvokeAsync("DeleteAllVirtualSCIPQosProfiles", New Object() {vscName}, Me.DeleteAllVirtualSCIPQosProfilesOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllVirtualSCIPQosProfilesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllVirtualSCIPQosProfilesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result is carried, only Error, Cancelled and UserState.
            RaiseEvent DeleteAllVirtualSCIPQosProfilesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' state is an EnabledDisabled enum, which the XML serializer writes as the member's XML name
    ''' rather than its number.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCForceDataTunnelin"& _ 
        "gState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCForceDataTunnelingState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' The array order, vscName then state, follows the parameter order.
        Me.Invoke("UpdateVirtualSCForceDataTunnelingState", New Object() {vscName, state})
    End Sub
    
    Public Function BeginUpdateVirtualSCForceDataTunnelingState(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The returned IAsyncResult must be passed to EndUpdateVirtualSCForceDataTunnelingState.
        Return Me.BeginInvoke("UpdateVirtualSCForceDataTunnelingState", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCForceDataTunnelingState(ByVal asyncResult As System.IAsyncResult)
        ' Transport errors and faults from the update are raised here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCForceDataTunnelingStateAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        Me.UpdateVirtualSCForceDataTunnelingStateAsync(vscName, state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCForceDataTunnelingStateAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created on first use and reused afterwards.
        If (Me.UpdateVirtualSCForceDataTunnelingStateOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCForceDataTunnelingStateOperationCompleted = AddressOf Me.OnUpdateVirtualSCForceDataTunnelingStateOperationCompleted
        End If
        ' The user state tags this pending call and is returned in the completed event.
        Me.InvokeAsync("UpdateVirtualSCForceDataTunnelingState", New Object() {vscName, state}, Me.UpdateVirtualSCForceDataTunnelingStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCForceDataTunnelingStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCForceDataTunnelingStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers must inspect Error, because a failure raises this event instead of
            ' throwing.
            RaiseEvent UpdateVirtualSCForceDataTunnelingStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response value is read from a "state" element and deserialized into EnabledDisabled.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCForceDataTunnelingSta"& _ 
        "te", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCForceDataTunnelingState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Invoke returns the response parts, with the operation's return value at index 0.
        Dim results() As Object = Me.Invoke("GetVirtualSCForceDataTunnelingState", New Object() {vscName})
        ' The boxed enum is cast back to EnabledDisabled.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetVirtualSCForceDataTunnelingState(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVirtualSCForceDataTunnelingState", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke throws on failure before the cast, so a return value here means the call
    ''' succeeded.
    ''' </summary>
    Public Function EndGetVirtualSCForceDataTunnelingState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetVirtualSCForceDataTunnelingStateAsync(ByVal vscName As String)
        Me.GetVirtualSCForceDataTunnelingStateAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub GetVirtualSCForceDataTunnelingStateAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created once and reused by later calls.
        If (Me.GetVirtualSCForceDataTunnelingStateOperationCompleted Is Nothing) Then
            Me.GetVirtualSCForceDataTunnelingStateOperationCompleted = AddressOf Me.OnGetVirtualSCForceDataTunnelingStateOperationCompleted
        End If
        ' Only vscName travels with the request.
        Me.InvokeAsync("GetVirtualSCForceDataTunnelingState", New Object() {vscName}, Me.GetVirtualSCForceDataTunnelingStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCForceDataTunnelingStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCForceDataTunnelingStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' invokeArgs.Results is passed on so the handler can read the returned state.
            RaiseEvent GetVirtualSCForceDataTunnelingStateCompleted(Me, New GetVirtualSCForceDataTunnelingStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This operation is addressed by deviceId alone, with no vscName, and takes an EnabledDisabled
    ''' state.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioSpectralinkViewState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioSpectralinkViewState(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled)
        ' The array order, deviceId then state, must match the parameter order.
        Me.Invoke("UpdateRadioSpectralinkViewState", New Object() {deviceId, state})
    End Sub
    
    Public Function BeginUpdateRadioSpectralinkViewState(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Finish this call with EndUpdateRadioSpectralinkViewState.
        Return Me.BeginInvoke("UpdateRadioSpectralinkViewState", New Object() {deviceId, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateRadioSpectralinkViewState(ByVal asyncResult As System.IAsyncResult)
        ' A fault from the radio update surfaces here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRadioSpectralinkViewStateAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled)
        Me.UpdateRadioSpectralinkViewStateAsync(deviceId, state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateRadioSpectralinkViewStateAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created once and then reused.
        If (Me.UpdateRadioSpectralinkViewStateOperationCompleted Is Nothing) Then
            Me.UpdateRadioSpectralinkViewStateOperationCompleted = AddressOf Me.OnUpdateRadioSpectralinkViewStateOperationCompleted
        End If
        ' The user state identifies this pending call in the completed event.
        Me.InvokeAsync("UpdateRadioSpectralinkViewState", New Object() {deviceId, state}, Me.UpdateRadioSpectralinkViewStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioSpectralinkViewStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioSpectralinkViewStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are delivered to the handler.
            RaiseEvent UpdateRadioSpectralinkViewStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The result is read from a "state" element in the response.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioSpectralinkViewState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioSpectralinkViewState(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The returned state is at index 0 of the response parts.
        Dim results() As Object = Me.Invoke("GetRadioSpectralinkViewState", New Object() {deviceId})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Finish this call with EndGetRadioSpectralinkViewState to obtain the state.
    ''' </summary>
    Public Function BeginGetRadioSpectralinkViewState(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioSpectralinkViewState", New Object() {deviceId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke throws for a failed call, so the cast below runs only after a successful reply.
    ''' </summary>
    Public Function EndGetRadioSpectralinkViewState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetRadioSpectralinkViewStateAsync(ByVal deviceId As DeviceId)
        ' Passes Nothing as the user state, so callers cannot tell overlapping calls apart in the
        ' completion event.
        Me.GetRadioSpectralinkViewStateAsync(deviceId, Nothing)
    End Sub
    
End Class
