' Client proxy calls for a set of SOAP operations. One reads an inherited wireless IGMP snooping
' state, several reset radio, virtual SC, or associated-client counters on a device, and one
' disassociates a wireless client. Each operation is exposed three ways that all go through the
' SoapHttpClientProtocol base: a blocking call via Invoke, a Begin/End pair via BeginInvoke and
' EndInvoke, and an event-based Async overload via InvokeAsync. On first use, the Async path
' caches a completion delegate in a per-operation field and routes the finished call through a
' private handler that raises the matching Completed event. Each argument array is built in the
' declared parameter order, which must match the service's wrapped request.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' The action URI and both namespaces must match the service contract exactly. With Literal use
    ''' and Wrapped style, the request is one element named after the operation, holding level and
    ''' then entityName, and the response holds state followed by the two outputs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetWirelessIGMPSnoopingHelp" & _
        "ersInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only level and entityName are sent, so whatever the caller passes in fromLevel and
        ' parentName is ignored. Invoke blocks until the response arrives and throws on a SOAP
        ' fault or transport error, in which case neither ByRef argument is assigned.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritance", New Object() {level, entityName})
        ' Invoke puts the return value at index 0 and the ByRef outputs after it in declared
        ' order, so results is {state, fromLevel, parentName}. Reordering the ByRef parameters
        ' without changing these indices would mismatch the casts.
        fromLevel = CType(results(1), ControlledNetworkLevel)
        ' Because the element is marked nillable, a nil parentName in the response comes back as
        ' Nothing rather than an empty string.
        parentName = CType(results(2), String)
        ' The return value is taken from index 0 last, after both outputs are assigned, and
        ' unboxed to the enum deserialized from the state element.
        Return CType(results(0), EnabledDisabled)
    End Function

    ''' <summary>
    ''' Starts the same request without blocking. The callback runs when the response arrives, and
    ''' asyncState is handed back through the returned IAsyncResult. The outputs and any error are
    ''' only available through the matching End method.
    ''' </summary>
    Public Function BeginControlledNetworkGetWirelessIGMPSnoopingHelpersInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Blocks if the call started by the Begin method is still running, then unpacks results with
    ''' the same {state, fromLevel, parentName} layout as the synchronous method. A fault from the
    ''' call is thrown here, not from Begin.
    ''' </summary>
    Public Function EndControlledNetworkGetWirelessIGMPSnoopingHelpersInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1), ControlledNetworkLevel)
        parentName = CType(results(2), String)
        Return CType(results(0), EnabledDisabled)
    End Function

    ''' <summary>
    ''' Passes Nothing as userState, so overlapping calls made through this overload cannot be told
    ''' apart by their state object in the Completed event.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceAsync(level, entityName, Nothing)
    End Sub

    ''' <summary>
    ''' Returns at once and reports through the
    ''' ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceCompleted event. Unlike the
    ''' blocking form, the two outputs arrive in the event args, not through ByRef parameters.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The delegate is built only on the first call and kept in the field, so later calls reuse
        ' the same callback instead of allocating a new one each time.
        If (Me.ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so the handler below, and
        ' with it the event, runs on that context (for example a UI thread) when one exists.
        ' userState is the token the base class's CancelAsync uses to find this call.
        Me.InvokeAsync("ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion callback given to InvokeAsync. arg carries the base class's
    ''' InvokeCompletedEventArgs with the result array, error, cancel flag and user state.
    ''' </summary>
    Private Sub OnControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceOperationCompleted(ByVal arg As Object)
        ' Checks the event's backing delegate first, so no args object is built when nobody has
        ' subscribed. In that case the outcome of the call, including any error, is simply
        ' dropped.
        If (Not (Me.ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is the same {state, fromLevel, parentName} array that Invoke returns and is
            ' passed whole to the typed args. When Error is set or Cancelled is true, subscribers
            ' should not rely on it.
            RaiseEvent ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceCompleted(Me, New ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' This operation returns nothing, so the response carries no values back and every call form
    ''' below has no outputs to unpack.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkExecuteResetRadioC" & _
        "ounters", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkExecuteResetRadioCounters(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal macAddr As String, ByVal deviceId As DeviceId)
        ' Because macAddr is marked nillable, Nothing is sent as an explicit nil element rather
        ' than omitted. deviceId follows it in the request. The returned array is discarded, but a
        ' fault still throws here.
        Me.Invoke("ControlledNetworkExecuteResetRadioCounters", New Object() {macAddr, deviceId})
    End Sub

    ''' <summary>
    ''' Non-blocking start of the radio counter reset. The arguments go in the same macAddr,
    ''' deviceId order as the blocking call.
    ''' </summary>
    Public Function BeginControlledNetworkExecuteResetRadioCounters(ByVal macAddr As String, ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkExecuteResetRadioCounters", New Object() {macAddr, deviceId}, callback, asyncState)
    End Function

    ''' <summary>
    ''' EndInvoke is still required even though there is no result: it waits for completion and
    ''' rethrows any fault from the call.
    ''' </summary>
    Public Sub EndControlledNetworkExecuteResetRadioCounters(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Convenience overload that passes Nothing as the user state.
    ''' </summary>
    Public Overloads Sub ControlledNetworkExecuteResetRadioCountersAsync(ByVal macAddr As String, ByVal deviceId As DeviceId)
        Me.ControlledNetworkExecuteResetRadioCountersAsync(macAddr, deviceId, Nothing)
    End Sub

    ''' <summary>
    ''' Reports through ControlledNetworkExecuteResetRadioCountersCompleted instead of returning or
    ''' throwing, so the caller must check the event args for an error.
    ''' </summary>
    Public Overloads Sub ControlledNetworkExecuteResetRadioCountersAsync(ByVal macAddr As String, ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Lazily creates the cached completion delegate, as in the other Async methods of this
        ' class.
        If (Me.ControlledNetworkExecuteResetRadioCountersOperationCompleted Is Nothing) Then
            Me.ControlledNetworkExecuteResetRadioCountersOperationCompleted = AddressOf Me.OnControlledNetworkExecuteResetRadioCountersOperationCompleted
        End If
        ' Same argument order as the blocking call, so the serialized request is identical
        ' whichever form is used.
        Me.InvokeAsync("ControlledNetworkExecuteResetRadioCounters", New Object() {macAddr, deviceId}, Me.ControlledNetworkExecuteResetRadioCountersOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Runs on the context captured by InvokeAsync once the reset request finishes or fails.
    ''' </summary>
    Private Sub OnControlledNetworkExecuteResetRadioCountersOperationCompleted(ByVal arg As Object)
        ' Skips work when no handler is attached.
        If (Not (Me.ControlledNetworkExecuteResetRadioCountersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses the plain AsyncCompletedEventArgs because there is no result to carry, so
            ' subscribers see only the error, the cancel flag and their own user state.
            RaiseEvent ControlledNetworkExecuteResetRadioCountersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The request carries three elements in this order: the device MAC address, vscName and
    ''' deviceId.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkExecuteResetVirtual" & _
        "SCWirelessCounters", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkExecuteResetVirtualSCWirelessCounters(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal macAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal vscName As String, ByVal deviceId As DeviceId)
        ' Both strings are nillable, so passing Nothing for either sends a nil element rather than
        ' dropping it from the request.
        Me.Invoke("ControlledNetworkExecuteResetVirtualSCWirelessCounters", New Object() {macAddr, vscName, deviceId})
    End Sub

    Public Function BeginControlledNetworkExecuteResetVirtualSCWirelessCounters(ByVal macAddr As String, ByVal vscName As String, ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same three arguments in the same order as the blocking call, plus the standard callback
        ' and state.
        Return Me.BeginInvoke("ControlledNetworkExecuteResetVirtualSCWirelessCounters", New Object() {macAddr, vscName, deviceId}, callback, asyncState)
    End Function

    Public Sub EndControlledNetworkExecuteResetVirtualSCWirelessCounters(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the reset to finish and rethrows any fault. There is nothing to return.
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub ControlledNetworkExecuteResetVirtualSCWirelessCountersAsync(ByVal macAddr As String, ByVal vscName As String, ByVal deviceId As DeviceId)
        ' Forwards to the four-argument overload with no user state.
        Me.ControlledNetworkExecuteResetVirtualSCWirelessCountersAsync(macAddr, vscName, deviceId, Nothing)
    End Sub

    Public Overloads Sub ControlledNetworkExecuteResetVirtualSCWirelessCountersAsync(ByVal macAddr As String, ByVal vscName As String, ByVal deviceId As DeviceId, ByVal userState As Object)
        ' The same cached-delegate pattern, here for the virtual SC counter reset.
        If (Me.ControlledNetworkExecuteResetVirtualSCWirelessCountersOperationCompleted Is Nothing) Then
            ' Created once and reused on later Async calls.
            Me.ControlledNetworkExecuteResetVirtualSCWirelessCountersOperationCompleted = AddressOf Me.OnControlledNetworkExecuteResetVirtualSCWirelessCountersOperationCompleted
        End If
        ' Completion is reported through
        ' ControlledNetworkExecuteResetVirtualSCWirelessCountersCompleted rather than by a return
        ' value.
        Me.InvokeAsync("ControlledNetworkExecuteResetVirtualSCWirelessCounters", New Object() {macAddr, vscName, deviceId}, Me.ControlledNetworkExecuteResetVirtualSCWirelessCountersOperationCompleted, userState)
    End Sub

    Private Sub OnControlledNetworkExecuteResetVirtualSCWirelessCountersOperationCompleted(ByVal arg As Object)
        ' No subscriber means the outcome is discarded.
        If (Not (Me.ControlledNetworkExecuteResetVirtualSCWirelessCountersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the error, cancel flag and user state are forwarded, since the operation yields
            ' no data.
            RaiseEvent ControlledNetworkExecuteResetVirtualSCWirelessCountersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Targets one associated client: macAddr picks the device, deviceId comes next, and
    ''' stationMacAddress names the client. The order must match the service's element order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkExecuteResetWireless" & _
        "AssociatedClientCounters", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkExecuteResetWirelessAssociatedClientCounters(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal macAddr As String, ByVal deviceId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal stationMacAddress As String)
        ' Two MAC strings are sent, both nillable. Swapping macAddr and stationMacAddress would
        ' still compile but would target a different client.
        Me.Invoke("ControlledNetworkExecuteResetWirelessAssociatedClientCounters", New Object() {macAddr, deviceId, stationMacAddress})
    End Sub

    Public Function BeginControlledNetworkExecuteResetWirelessAssociatedClientCounters(ByVal macAddr As String, ByVal deviceId As DeviceId, ByVal stationMacAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array must keep the same macAddr, deviceId, stationMacAddress order as the
        ' blocking call.
        Return Me.BeginInvoke("ControlledNetworkExecuteResetWirelessAssociatedClientCounters", New Object() {macAddr, deviceId, stationMacAddress}, callback, asyncState)
    End Function

    Public Sub EndControlledNetworkExecuteResetWirelessAssociatedClientCounters(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the started call.
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub ControlledNetworkExecuteResetWirelessAssociatedClientCountersAsync(ByVal macAddr As String, ByVal deviceId As DeviceId, ByVal stationMacAddress As String)
        ' No user state is passed, so this call cannot be singled out by state for cancellation.
        Me.ControlledNetworkExecuteResetWirelessAssociatedClientCountersAsync(macAddr, deviceId, stationMacAddress, Nothing)
    End Sub

    Public Overloads Sub ControlledNetworkExecuteResetWirelessAssociatedClientCountersAsync(ByVal macAddr As String, ByVal deviceId As DeviceId, ByVal stationMacAddress As String, ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.ControlledNetworkExecuteResetWirelessAssociatedClientCountersOperationCompleted Is Nothing) Then
            Me.ControlledNetworkExecuteResetWirelessAssociatedClientCountersOperationCompleted = AddressOf Me.OnControlledNetworkExecuteResetWirelessAssociatedClientCountersOperationCompleted
        End If
        ' The event is raised from the handler below once the response is in.
        Me.InvokeAsync("ControlledNetworkExecuteResetWirelessAssociatedClientCounters", New Object() {macAddr, deviceId, stationMacAddress}, Me.ControlledNetworkExecuteResetWirelessAssociatedClientCountersOperationCompleted, userState)
    End Sub

    Private Sub OnControlledNetworkExecuteResetWirelessAssociatedClientCountersOperationCompleted(ByVal arg As Object)
        ' Event args are built only if someone listens.
        If (Not (Me.ControlledNetworkExecuteResetWirelessAssociatedClientCountersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result payload is forwarded, only the error, the cancel flag and the user state.
            RaiseEvent ControlledNetworkExecuteResetWirelessAssociatedClientCountersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Same three inputs in the same order as the client counter reset above. It differs only in
    ''' the action and operation name, which select the rate counters.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkExecuteResetWireless" & _
        "AssociatedClientRateCounters", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkExecuteResetWirelessAssociatedClientRateCounters(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal macAddr As String, ByVal deviceId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal stationMacAddress As String)
        ' Because only the operation name differs from the previous reset, copying one call into
        ' the other must change both this string and the action URI on the attribute.
        Me.Invoke("ControlledNetworkExecuteResetWirelessAssociatedClientRateCounters", New Object() {macAddr, deviceId, stationMacAddress})
    End Sub

    Public Function BeginControlledNetworkExecuteResetWirelessAssociatedClientRateCounters(ByVal macAddr As String, ByVal deviceId As DeviceId, ByVal stationMacAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form with the same argument layout.
        Return Me.BeginInvoke("ControlledNetworkExecuteResetWirelessAssociatedClientRateCounters", New Object() {macAddr, deviceId, stationMacAddress}, callback, asyncState)
    End Function

    Public Sub EndControlledNetworkExecuteResetWirelessAssociatedClientRateCounters(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call. Any error from the request surfaces here.
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersAsync(ByVal macAddr As String, ByVal deviceId As DeviceId, ByVal stationMacAddress As String)
        ' Convenience overload with Nothing as the user state.
        Me.ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersAsync(macAddr, deviceId, stationMacAddress, Nothing)
    End Sub

    Public Overloads Sub ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersAsync(ByVal macAddr As String, ByVal deviceId As DeviceId, ByVal stationMacAddress As String, ByVal userState As Object)
        ' Lazily sets up the cached completion callback for this operation.
        If (Me.ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersOperationCompleted Is Nothing) Then
            Me.ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersOperationCompleted = AddressOf Me.OnControlledNetworkExecuteResetWirelessAssociatedClientRateCountersOperationCompleted
        End If
        ' Reports through
        ' ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersCompleted.
        Me.InvokeAsync("ControlledNetworkExecuteResetWirelessAssociatedClientRateCounters", New Object() {macAddr, deviceId, stationMacAddress}, Me.ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersOperationCompleted, userState)
    End Sub

    Private Sub OnControlledNetworkExecuteResetWirelessAssociatedClientRateCountersOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when the event has no handlers.
        If (Not (Me.ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain completion args, because the operation has no result.
            RaiseEvent ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Unlike ControlledNetworkExecuteResetRadioCounters, this form sends no MAC address. deviceId
    ''' alone names the target.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteResetRadioCounters", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ExecuteResetRadioCounters(ByVal deviceId As DeviceId)
        ' The request holds a single deviceId element.
        Me.Invoke("ExecuteResetRadioCounters", New Object() {deviceId})
    End Sub

    Public Function BeginExecuteResetRadioCounters(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' One-argument array, matching the blocking call.
        Return Me.BeginInvoke("ExecuteResetRadioCounters", New Object() {deviceId}, callback, asyncState)
    End Function

    Public Sub EndExecuteResetRadioCounters(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub ExecuteResetRadioCountersAsync(ByVal deviceId As DeviceId)
        ' Forwards with no user state.
        Me.ExecuteResetRadioCountersAsync(deviceId, Nothing)
    End Sub

    Public Overloads Sub ExecuteResetRadioCountersAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Builds the completion delegate on first call only.
        If (Me.ExecuteResetRadioCountersOperationCompleted Is Nothing) Then
            Me.ExecuteResetRadioCountersOperationCompleted = AddressOf Me.OnExecuteResetRadioCountersOperationCompleted
        End If
        ' The outcome arrives through ExecuteResetRadioCountersCompleted.
        Me.InvokeAsync("ExecuteResetRadioCounters", New Object() {deviceId}, Me.ExecuteResetRadioCountersOperationCompleted, userState)
    End Sub

    Private Sub OnExecuteResetRadioCountersOperationCompleted(ByVal arg As Object)
        ' Args are built only when a handler is attached.
        If (Not (Me.ExecuteResetRadioCountersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the error, cancel flag and user state are passed on.
            RaiseEvent ExecuteResetRadioCountersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Unlike the ControlledNetwork variants, deviceId comes first and the client's macAddress
    ''' second. This order must match the service's request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteResetWirelessAssociatedClie" & _
        "ntCounters", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ExecuteResetWirelessAssociatedClientCounters(ByVal deviceId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal macAddress As String)
        ' macAddress is nillable, so Nothing is sent as a nil element.
        Me.Invoke("ExecuteResetWirelessAssociatedClientCounters", New Object() {deviceId, macAddress})
    End Sub

    Public Function BeginExecuteResetWirelessAssociatedClientCounters(ByVal deviceId As DeviceId, ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Keeps the deviceId, macAddress order of the blocking call.
        Return Me.BeginInvoke("ExecuteResetWirelessAssociatedClientCounters", New Object() {deviceId, macAddress}, callback, asyncState)
    End Function

    Public Sub EndExecuteResetWirelessAssociatedClientCounters(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows a fault if the reset failed.
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub ExecuteResetWirelessAssociatedClientCountersAsync(ByVal deviceId As DeviceId, ByVal macAddress As String)
        ' Passes Nothing as the user state.
        Me.ExecuteResetWirelessAssociatedClientCountersAsync(deviceId, macAddress, Nothing)
    End Sub

    Public Overloads Sub ExecuteResetWirelessAssociatedClientCountersAsync(ByVal deviceId As DeviceId, ByVal macAddress As String, ByVal userState As Object)
        ' Caches the completion delegate once.
        If (Me.ExecuteResetWirelessAssociatedClientCountersOperationCompleted Is Nothing) Then
            Me.ExecuteResetWirelessAssociatedClientCountersOperationCompleted = AddressOf Me.OnExecuteResetWirelessAssociatedClientCountersOperationCompleted
        End If
        ' Raises ExecuteResetWirelessAssociatedClientCountersCompleted when done.
        Me.InvokeAsync("ExecuteResetWirelessAssociatedClientCounters", New Object() {deviceId, macAddress}, Me.ExecuteResetWirelessAssociatedClientCountersOperationCompleted, userState)
    End Sub

    Private Sub OnExecuteResetWirelessAssociatedClientCountersOperationCompleted(ByVal arg As Object)
        ' Skips work with no subscribers.
        If (Not (Me.ExecuteResetWirelessAssociatedClientCountersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No data to return, only the completion status.
            RaiseEvent ExecuteResetWirelessAssociatedClientCountersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Same deviceId, macAddress layout as the client counter reset above, but it selects the rate
    ''' counters by action and operation name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteResetWirelessAssociatedClie" & _
        "ntRateCounters", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ExecuteResetWirelessAssociatedClientRateCounters(ByVal deviceId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal macAddress As String)
        ' The operation name here must agree with the action URI on the attribute.
        Me.Invoke("ExecuteResetWirelessAssociatedClientRateCounters", New Object() {deviceId, macAddress})
    End Sub

    Public Function BeginExecuteResetWirelessAssociatedClientRateCounters(ByVal deviceId As DeviceId, ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start with the same two arguments.
        Return Me.BeginInvoke("ExecuteResetWirelessAssociatedClientRateCounters", New Object() {deviceId, macAddress}, callback, asyncState)
    End Function

    Public Sub EndExecuteResetWirelessAssociatedClientRateCounters(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call and surfaces any fault.
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub ExecuteResetWirelessAssociatedClientRateCountersAsync(ByVal deviceId As DeviceId, ByVal macAddress As String)
        ' Forwards with no user state.
        Me.ExecuteResetWirelessAssociatedClientRateCountersAsync(deviceId, macAddress, Nothing)
    End Sub

    Public Overloads Sub ExecuteResetWirelessAssociatedClientRateCountersAsync(ByVal deviceId As DeviceId, ByVal macAddress As String, ByVal userState As Object)
        ' Lazily caches the completion callback.
        If (Me.ExecuteResetWirelessAssociatedClientRateCountersOperationCompleted Is Nothing) Then
            Me.ExecuteResetWirelessAssociatedClientRateCountersOperationCompleted = AddressOf Me.OnExecuteResetWirelessAssociatedClientRateCountersOperationCompleted
        End If
        ' The outcome is reported through
        ' ExecuteResetWirelessAssociatedClientRateCountersCompleted.
        Me.InvokeAsync("ExecuteResetWirelessAssociatedClientRateCounters", New Object() {deviceId, macAddress}, Me.ExecuteResetWirelessAssociatedClientRateCountersOperationCompleted, userState)
    End Sub

    Private Sub OnExecuteResetWirelessAssociatedClientRateCountersOperationCompleted(ByVal arg As Object)
        ' Event args are created only if handled.
        If (Not (Me.ExecuteResetWirelessAssociatedClientRateCountersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain completion args, because the reset returns no data.
            RaiseEvent ExecuteResetWirelessAssociatedClientRateCountersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes only the client's MAC address. No device identifier is part of this request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteWirelessDisassociateClient", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ExecuteWirelessDisassociateClient(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal macAddress As String)
        ' The nillable macAddress means Nothing still produces a request, carrying a nil element.
        Me.Invoke("ExecuteWirelessDisassociateClient", New Object() {macAddress})
    End Sub

    Public Function BeginExecuteWirelessDisassociateClient(ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Single-argument non-blocking form.
        Return Me.BeginInvoke("ExecuteWirelessDisassociateClient", New Object() {macAddress}, callback, asyncState)
    End Function

    Public Sub EndExecuteWirelessDisassociateClient(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the disassociation and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub ExecuteWirelessDisassociateClientAsync(ByVal macAddress As String)
        ' Forwards with Nothing as the user state.
        Me.ExecuteWirelessDisassociateClientAsync(macAddress, Nothing)
    End Sub

    Public Overloads Sub ExecuteWirelessDisassociateClientAsync(ByVal macAddress As String, ByVal userState As Object)
        ' First Async call creates and caches the completion delegate, which later calls reuse.
        If (Me.ExecuteWirelessDisassociateClientOperationCompleted Is Nothing) Then
            ' Points the cached delegate at this operation's completion handler, which is kept
            ' separately per operation.
            Me.ExecuteWirelessDisassociateClientOperationCompleted = AddressOf Me.OnExecuteWirelessDisassociateClientOperationCompleted
        End If
        ' Returns at once. Completion, including any error, is delivered on the captured context,
        ' not thrown to this caller.
        Me.InvokeAsync("ExecuteWirelessDisassociateClient", New Object() {macAddress}, Me.ExecuteWirelessDisassociateClientOperationCompleted, userState)
    End Sub

End Class
