' Client calls to a remote SOAP management service that switch ports, LLDP-MED features, the IGMP
' proxy and user tracking on or off, rename ports, and read the IGMP proxy and user tracking
' settings back. Operations appear in three shapes, and all of them pass an operation name and an
' argument array to the base SoapHttpClientProtocol: a blocking call through Invoke, a Begin/End
' pair through BeginInvoke and EndInvoke, and an event form through InvokeAsync. The event form
' finishes in a private On...OperationCompleted handler, which raises a public Completed event.
' Only the synchronous method carries the SOAP attribute, and the base class finds it by the name
' string, so the other forms must use the same name and the same argument order. Read operations
' return an array that holds the state first and then the out values in parameter order.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Returns at once while the request runs in the background. The IAsyncResult must later go to
    ''' EndUpdateLLDPMEDNetworkPolicyState, and any failure surfaces there. [interface] is bracketed
    ''' only because Interface is a VB keyword; the parameter is still named interface.
    ''' </summary>
    Public Function BeginUpdateLLDPMEDNetworkPolicyState(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The order {interface, state} must match the parameter order of the synchronous method
        ' that the base class finds by this name, because values are matched to message parts by
        ' position.
        Return Me.BeginInvoke("UpdateLLDPMEDNetworkPolicyState", New Object() {[interface], state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' There is no return value, so this call only matters for observing failure: EndInvoke
    ''' rethrows a server fault or a transport error raised during the request.
    ''' </summary>
    Public Sub EndUpdateLLDPMEDNetworkPolicyState(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits if the request has not finished yet, so calling End straight after Begin
        ' turns the pair into a blocking call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState, so the completion event carries a null UserState and the
    ''' handler cannot tell calls started this way apart.
    ''' </summary>
    Public Overloads Sub UpdateLLDPMEDNetworkPolicyStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        Me.UpdateLLDPMEDNetworkPolicyStateAsync([interface], state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Returns at once. When the call finishes, the Completed event is raised through the
    ''' synchronization context captured at the start, such as the UI thread of a forms app.
    ''' userState comes back in the event args and is the key that CancelAsync uses.
    ''' </summary>
    Public Overloads Sub UpdateLLDPMEDNetworkPolicyStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The completion delegate is built on first use and then reused for every later call, so
        ' each client keeps one delegate instance per operation.
        If (Me.UpdateLLDPMEDNetworkPolicyStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPMEDNetworkPolicyStateOperationCompleted = AddressOf Me.OnUpdateLLDPMEDNetworkPolicyStateOperationCompleted
        End If
        ' InvokeAsync calls the stored delegate with an InvokeCompletedEventArgs once the
        ' response, a fault or a cancellation is known.
        Me.InvokeAsync("UpdateLLDPMEDNetworkPolicyState", New Object() {[interface], state}, Me.UpdateLLDPMEDNetworkPolicyStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the base-class callback into the public event. arg is the InvokeCompletedEventArgs
    ''' that InvokeAsync supplies, which is why it is cast with CType and not tested first.
    ''' </summary>
    Private Sub OnUpdateLLDPMEDNetworkPolicyStateOperationCompleted(ByVal arg As Object)
        ' UpdateLLDPMEDNetworkPolicyStateCompletedEvent is the hidden backing delegate VB creates
        ' for the event. Nothing means no handler is attached, and in that case no event args are
        ' built and nothing is raised.
        If (Not (Me.UpdateLLDPMEDNetworkPolicyStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are passed on, since the operation returns no
            ' data. Nothing is thrown on this path, so handlers must check Error themselves.
            RaiseEvent UpdateLLDPMEDNetworkPolicyStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action URI and namespaces define the SOAP envelope for this operation. Literal with
    ''' Wrapped means both parameters become child elements of one wrapper element named after the
    ''' operation, written as plain schema-typed XML. The Begin and Async forms below reuse this
    ''' metadata by name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPMEDLocationState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPMEDLocationState(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' Blocks the calling thread until the reply arrives, within the base class Timeout. A
        ' server fault is thrown here as a SoapException and a transport failure as a
        ' WebException.
        Me.Invoke("UpdateLLDPMEDLocationState", New Object() {[interface], state})
    End Sub
    
    ''' <summary>
    ''' The SOAP action and namespaces for this call come from the attribute on
    ''' UpdateLLDPMEDLocationState, which the base class finds through the name string.
    ''' </summary>
    Public Function BeginUpdateLLDPMEDLocationState(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLLDPMEDLocationState", New Object() {[interface], state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult that BeginUpdateLLDPMEDLocationState returned. A fault sent by
    ''' the server is rethrown here, not when the callback starts.
    ''' </summary>
    Public Sub EndUpdateLLDPMEDLocationState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPMEDLocationStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        Me.UpdateLLDPMEDLocationStateAsync([interface], state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Give each call in flight its own userState when calls may need to be cancelled one by one or
    ''' matched up in the handler.
    ''' </summary>
    Public Overloads Sub UpdateLLDPMEDLocationStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateLLDPMEDLocationStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPMEDLocationStateOperationCompleted = AddressOf Me.OnUpdateLLDPMEDLocationStateOperationCompleted
        End If
        Me.InvokeAsync("UpdateLLDPMEDLocationState", New Object() {[interface], state}, Me.UpdateLLDPMEDLocationStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLLDPMEDLocationStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPMEDLocationStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event is raised even when the call failed or was cancelled. Error is set on
            ' failure, and Cancelled is True after CancelAsync with this call's userState.
            RaiseEvent UpdateLLDPMEDLocationStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The settings match the other operations except the action URI, which tells the server that
    ''' this request is the PoE state operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPMEDPoEState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPMEDPoEState(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' The array Invoke returns holds no values for this operation, so it is discarded.
        Me.Invoke("UpdateLLDPMEDPoEState", New Object() {[interface], state})
    End Sub
    
    Public Function BeginUpdateLLDPMEDPoEState(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLLDPMEDPoEState", New Object() {[interface], state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPMEDPoEState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPMEDPoEStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        Me.UpdateLLDPMEDPoEStateAsync([interface], state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same flow as the other event forms: the lazy delegate leads to InvokeAsync, then to
    ''' OnUpdateLLDPMEDPoEStateOperationCompleted, and finally to UpdateLLDPMEDPoEStateCompleted.
    ''' </summary>
    Public Overloads Sub UpdateLLDPMEDPoEStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateLLDPMEDPoEStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPMEDPoEStateOperationCompleted = AddressOf Me.OnUpdateLLDPMEDPoEStateOperationCompleted
        End If
        Me.InvokeAsync("UpdateLLDPMEDPoEState", New Object() {[interface], state}, Me.UpdateLLDPMEDPoEStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLLDPMEDPoEStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPMEDPoEStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPMEDPoEStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' IsNullable on the two strings makes a Nothing value travel as an element marked xsi:nil
    ''' instead of being left out, so the server sees an explicit null rather than a missing
    ''' element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateIGMPProxy", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateIGMPProxy(ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal upstreamInterface As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal downstreamInterface As String)
        ' The order state, upstreamInterface, downstreamInterface matches the parameters above and
        ' becomes the child element order inside the wrapper.
        Me.Invoke("UpdateIGMPProxy", New Object() {state, upstreamInterface, downstreamInterface})
    End Sub
    
    ''' <summary>
    ''' This form has no XmlElement attributes of its own, but the nil handling still applies,
    ''' because serialization uses the metadata of the synchronous method with the same name.
    ''' </summary>
    Public Function BeginUpdateIGMPProxy(ByVal state As EnabledDisabled, ByVal upstreamInterface As String, ByVal downstreamInterface As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateIGMPProxy", New Object() {state, upstreamInterface, downstreamInterface}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateIGMPProxy(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateIGMPProxyAsync(ByVal state As EnabledDisabled, ByVal upstreamInterface As String, ByVal downstreamInterface As String)
        Me.UpdateIGMPProxyAsync(state, upstreamInterface, downstreamInterface, Nothing)
    End Sub
    
    ''' <summary>
    ''' Only state and the two interface names go out. The reply carries no data, so the event uses
    ''' plain AsyncCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub UpdateIGMPProxyAsync(ByVal state As EnabledDisabled, ByVal upstreamInterface As String, ByVal downstreamInterface As String, ByVal userState As Object)
        If (Me.UpdateIGMPProxyOperationCompleted Is Nothing) Then
            Me.UpdateIGMPProxyOperationCompleted = AddressOf Me.OnUpdateIGMPProxyOperationCompleted
        End If
        Me.InvokeAsync("UpdateIGMPProxy", New Object() {state, upstreamInterface, downstreamInterface}, Me.UpdateIGMPProxyOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateIGMPProxyOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateIGMPProxyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateIGMPProxyCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return value is written as the element state. The response wrapper holds state,
    ''' upstreamInterface and downstreamInterface, and the two strings reach the caller through the
    ''' ByRef parameters.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIGMPProxy", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIGMPProxy(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef upstreamInterface As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef downstreamInterface As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' New Object(-1) {} has an upper bound of -1, so it has zero elements, because the request
        ' has no parameters. The reply array lists the return value first and then the ByRef
        ' values in parameter order.
        Dim results() As Object = Me.Invoke("GetIGMPProxy", New Object(-1) {})
        ' For a reply of state Enabled, upstream "up1" and no downstream, results is {Enabled,
        ' "up1", Nothing}, so upstreamInterface becomes "up1" and downstreamInterface becomes
        ' Nothing.
        upstreamInterface = CType(results(1),String)
        downstreamInterface = CType(results(2),String)
        ' The out values are set before the return. If the call faults, Invoke throws first and
        ' neither ByRef argument is changed.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetIGMPProxy(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIGMPProxy", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the same array layout as GetIGMPProxy, so both must change together if the reply
    ''' shape changes.
    ''' </summary>
    Public Function EndGetIGMPProxy(ByVal asyncResult As System.IAsyncResult, ByRef upstreamInterface As String, ByRef downstreamInterface As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        upstreamInterface = CType(results(1),String)
        downstreamInterface = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetIGMPProxyAsync()
        Me.GetIGMPProxyAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' No ByRef values come back on this path. The handler reads state and both interface names
    ''' from the GetIGMPProxyCompleted event args.
    ''' </summary>
    Public Overloads Sub GetIGMPProxyAsync(ByVal userState As Object)
        If (Me.GetIGMPProxyOperationCompleted Is Nothing) Then
            Me.GetIGMPProxyOperationCompleted = AddressOf Me.OnGetIGMPProxyOperationCompleted
        End If
        Me.InvokeAsync("GetIGMPProxy", New Object(-1) {}, Me.GetIGMPProxyOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIGMPProxyOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIGMPProxyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes invokeArgs.Results, the same index-ordered array, into
            ' GetIGMPProxyCompletedEventArgs, so index 0 is the state and indexes 1 and 2 are the
            ' interface names.
            RaiseEvent GetIGMPProxyCompleted(Me, New GetIGMPProxyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' udpPort is an Integer, so it is always sent and carries 0 when the caller leaves it at its
    ''' default; only serverAddr and filter can go out as nil. The client passes the port number
    ''' through unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserTrackingSettings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateUserTrackingSettings(ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal serverAddr As String, ByVal udpPort As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal filter As String)
        Me.Invoke("UpdateUserTrackingSettings", New Object() {state, serverAddr, udpPort, filter})
    End Sub
    
    Public Function BeginUpdateUserTrackingSettings(ByVal state As EnabledDisabled, ByVal serverAddr As String, ByVal udpPort As Integer, ByVal filter As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateUserTrackingSettings", New Object() {state, serverAddr, udpPort, filter}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateUserTrackingSettings(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateUserTrackingSettingsAsync(ByVal state As EnabledDisabled, ByVal serverAddr As String, ByVal udpPort As Integer, ByVal filter As String)
        Me.UpdateUserTrackingSettingsAsync(state, serverAddr, udpPort, filter, Nothing)
    End Sub
    
    Public Overloads Sub UpdateUserTrackingSettingsAsync(ByVal state As EnabledDisabled, ByVal serverAddr As String, ByVal udpPort As Integer, ByVal filter As String, ByVal userState As Object)
        If (Me.UpdateUserTrackingSettingsOperationCompleted Is Nothing) Then
            Me.UpdateUserTrackingSettingsOperationCompleted = AddressOf Me.OnUpdateUserTrackingSettingsOperationCompleted
        End If
        ' The four values are sent in the order state, serverAddr, udpPort, filter, the same order
        ' as in the synchronous call.
        Me.InvokeAsync("UpdateUserTrackingSettings", New Object() {state, serverAddr, udpPort, filter}, Me.UpdateUserTrackingSettingsOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateUserTrackingSettingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateUserTrackingSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateUserTrackingSettingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserTrackingSettings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserTrackingSettings(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef serverAddr As String, ByRef udpPort As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef filter As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' For a reply of state Disabled, address "srv", port 9000 and no filter, results is
        ' {Disabled, "srv", 9000, Nothing}. The method sets serverAddr to "srv", udpPort to 9000
        ' and filter to Nothing, then returns Disabled.
        Dim results() As Object = Me.Invoke("GetUserTrackingSettings", New Object(-1) {})
        serverAddr = CType(results(1),String)
        ' CType unboxes the deserialized integer. It sits at index 2 because the out values keep
        ' their parameter order after serverAddr.
        udpPort = CType(results(2),Integer)
        filter = CType(results(3),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetUserTrackingSettings(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUserTrackingSettings", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Uses the same indexes 0 to 3 as GetUserTrackingSettings, and the array comes from EndInvoke,
    ''' which rethrows any failure before anything is unpacked.
    ''' </summary>
    Public Function EndGetUserTrackingSettings(ByVal asyncResult As System.IAsyncResult, ByRef serverAddr As String, ByRef udpPort As Integer, ByRef filter As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        serverAddr = CType(results(1),String)
        udpPort = CType(results(2),Integer)
        filter = CType(results(3),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetUserTrackingSettingsAsync()
        Me.GetUserTrackingSettingsAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetUserTrackingSettingsAsync(ByVal userState As Object)
        If (Me.GetUserTrackingSettingsOperationCompleted Is Nothing) Then
            Me.GetUserTrackingSettingsOperationCompleted = AddressOf Me.OnGetUserTrackingSettingsOperationCompleted
        End If
        Me.InvokeAsync("GetUserTrackingSettings", New Object(-1) {}, Me.GetUserTrackingSettingsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUserTrackingSettingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserTrackingSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' GetUserTrackingSettingsCompletedEventArgs receives the whole Results array, so its
            ' four values keep the indexes 0 to 3 used above.
            RaiseEvent GetUserTrackingSettingsCompleted(Me, New GetUserTrackingSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Here portId is a DeviceId, unlike the PortId type that [interface] uses in the LLDP-MED
    ''' operations. VB names ignore case, so inside these methods portId refers to the parameter and
    ''' not to the PortId type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSwitchPortState(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        Me.Invoke("UpdateSwitchPortState", New Object() {portId, state})
    End Sub
    
    Public Function BeginUpdateSwitchPortState(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSwitchPortState", New Object() {portId, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSwitchPortState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSwitchPortStateAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        Me.UpdateSwitchPortStateAsync(portId, state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSwitchPortStateAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateSwitchPortStateOperationCompleted Is Nothing) Then
            Me.UpdateSwitchPortStateOperationCompleted = AddressOf Me.OnUpdateSwitchPortStateOperationCompleted
        End If
        ' The port identifier and state go out in that order. The completion event then reports
        ' only success, failure or cancellation.
        Me.InvokeAsync("UpdateSwitchPortState", New Object() {portId, state}, Me.UpdateSwitchPortStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSwitchPortStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSwitchPortStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Only name is nullable, so a Nothing name is sent as an explicit nil element, while portId is
    ''' always written.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSwitchPortName(ByVal portId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String)
        Me.Invoke("UpdateSwitchPortName", New Object() {portId, name})
    End Sub
    
    Public Function BeginUpdateSwitchPortName(ByVal portId As DeviceId, ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSwitchPortName", New Object() {portId, name}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSwitchPortName(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSwitchPortNameAsync(ByVal portId As DeviceId, ByVal name As String)
        Me.UpdateSwitchPortNameAsync(portId, name, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSwitchPortNameAsync(ByVal portId As DeviceId, ByVal name As String, ByVal userState As Object)
        If (Me.UpdateSwitchPortNameOperationCompleted Is Nothing) Then
            Me.UpdateSwitchPortNameOperationCompleted = AddressOf Me.OnUpdateSwitchPortNameOperationCompleted
        End If
        ' The name string is sent as given; this client does not trim or check its length.
        Me.InvokeAsync("UpdateSwitchPortName", New Object() {portId, name}, Me.UpdateSwitchPortNameOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortNameOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSwitchPortNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSwitchPortNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The shape is the same as UpdateSwitchPortState, a DeviceId and an EnabledDisabled value with
    ''' no reply data, and only the action URI and operation name differ.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortFlowControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSwitchPortFlowControl(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        Me.Invoke("UpdateSwitchPortFlowControl", New Object() {portId, state})
    End Sub
    
    Public Function BeginUpdateSwitchPortFlowControl(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSwitchPortFlowControl", New Object() {portId, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSwitchPortFlowControl(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSwitchPortFlowControlAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        Me.UpdateSwitchPortFlowControlAsync(portId, state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSwitchPortFlowControlAsync(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateSwitchPortFlowControlOperationCompleted Is Nothing) Then
            Me.UpdateSwitchPortFlowControlOperationCompleted = AddressOf Me.OnUpdateSwitchPortFlowControlOperationCompleted
        End If
        Me.InvokeAsync("UpdateSwitchPortFlowControl", New Object() {portId, state}, Me.UpdateSwitchPortFlowControlOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSwitchPortFlowControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSwitchPortFlowControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSwitchPortFlowControlCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes a DeviceId and an EnabledDisabled value and returns nothing. The Begin and End methods
    ''' below reach this metadata through the name UpdateSwitchPortPowerForwarding.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSwitchPortPowerForwarding", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSwitchPortPowerForwarding(ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        Me.Invoke("UpdateSwitchPortPowerForwarding", New Object() {portId, state})
    End Sub
    
    Public Function BeginUpdateSwitchPortPowerForwarding(ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSwitchPortPowerForwarding", New Object() {portId, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Call this even though nothing is returned, because it is the only place a failure of the
    ''' power forwarding request is rethrown on the Begin/End path.
    ''' </summary>
    Public Sub EndUpdateSwitchPortPowerForwarding(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
End Class
