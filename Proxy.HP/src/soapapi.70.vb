' Exposes a remote SOAP service for device and IPsec management as client calls: server state,
' wireless associated clients, authenticated users, and IPsec policies and peer info. Each
' operation comes in three forms: a blocking call, a Begin/End pair, and an event-based Async
' call. All three forms pass the operation name and an object array of arguments to the
' SoapHttpClientProtocol base class. The base class serializes the request using the
' SoapDocumentMethod attribute on the blocking method with that name. It returns the reply as an
' object array holding the return value first and then any ByRef outputs in declaration order.
' Each Async form keeps one SendOrPostCallback field per operation, created on first use, which
' turns the base class's InvokeCompletedEventArgs into that operation's Completed event.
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
    ''' Completion delegate shared by both UpdateSOAPServerStateAsync overloads, because the short
    ''' overload forwards to the long one. It stays Nothing until the first async call assigns it
    ''' and is then reused, so later calls allocate no new delegate.
    ''' </summary>
    Private UpdateSOAPServerStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazy pattern as the field above, for GetWirelessAssociatedClient. The delegate it holds
    ''' is the one that copies the reply's Results array into the typed event args.
    ''' </summary>
    Private GetWirelessAssociatedClientOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAuthenticatedUsersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSelectedAuthenticatedUsersOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Used only by the async path of AddIPSECPolicy. The blocking and Begin/End forms never touch
    ''' it.
    ''' </summary>
    Private AddIPSECPolicyOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateIPSECPolicyOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIPSECPolicyOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteIPSECPolicyOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Assigned on the first UpdateIPSECPeerInfoAsync call and reused for every later one, like the
    ''' other completion fields.
    ''' </summary>
    Private UpdateIPSECPeerInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSOAPServerState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSOAPServerState(ByVal state As EnabledDisabled)
        ' Invoke finds the mapping for this name through the attribute above and wraps the
        ' argument in an element named after the operation in the request namespace. It then
        ' blocks until the reply arrives. A SOAP fault from the service is thrown here as a
        ' SoapException, and the empty reply is discarded.
        Me.Invoke("UpdateSOAPServerState", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSOAPServerState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' BeginInvoke returns at once. The request uses the attribute mapping of the blocking
        ' method with the same name, which is why this method needs no attribute of its own.
        ' asyncState rides along unchanged in the returned IAsyncResult for the callback to read.
        Return Me.BeginInvoke("UpdateSOAPServerState", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSOAPServerState(ByVal asyncResult As System.IAsyncResult)
        ' Must be given the IAsyncResult from BeginUpdateSOAPServerState. It blocks if the call is
        ' still running and rethrows any failure from the call, so it should be called even though
        ' nothing is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSOAPServerStateAsync(ByVal state As EnabledDisabled)
        ' Forwarding with a Nothing user state means this call cannot be picked out later for
        ' CancelAsync, nor told apart from other calls in the Completed event.
        Me.UpdateSOAPServerStateAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSOAPServerStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' One-time creation of the completion delegate. Every later call reuses the stored
        ' instance.
        If (Me.UpdateSOAPServerStateOperationCompleted Is Nothing) Then
            Me.UpdateSOAPServerStateOperationCompleted = AddressOf Me.OnUpdateSOAPServerStateOperationCompleted
        End If
        ' InvokeAsync starts the request and later posts the completion delegate through the
        ' synchronization context captured at this call. When called from a UI thread, the event
        ' therefore fires back on that thread.
        Me.InvokeAsync("UpdateSOAPServerState", New Object() {state}, Me.UpdateSOAPServerStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSOAPServerStateOperationCompleted(ByVal arg As Object)
        ' Tests the event's implicit backing field. With no subscribers the outcome, including any
        ' error, is dropped without notice.
        If (Not (Me.UpdateSOAPServerStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns nothing, so plain AsyncCompletedEventArgs carries only the
            ' error, the cancellation flag and the user state.
            RaiseEvent UpdateSOAPServerStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessAssociatedClient", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWirelessAssociatedClient(ByRef deviceId As DeviceId) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetWirelessAssociatedClientResponseResult()
        ' deviceId is ByRef because the service echoes it back. The reply array holds the result
        ' list in slot 0 and the returned deviceId in slot 1.
        Dim results() As Object = Me.Invoke("GetWirelessAssociatedClient", New Object() {deviceId})
        ' Overwrites the caller's variable with the value from the reply, so afterwards the caller
        ' holds what the service returned, not what was sent.
        deviceId = CType(results(1),DeviceId)
        ' The XmlArray and XmlArrayItem attributes on the return type mean the list arrives as a
        ' result element wrapping item elements, which are deserialized into this array.
        Return CType(results(0),GetWirelessAssociatedClientResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetWirelessAssociatedClient(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' deviceId is sent by value here; the echoed value is only available from
        ' EndGetWirelessAssociatedClient's ByRef parameter.
        Return Me.BeginInvoke("GetWirelessAssociatedClient", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWirelessAssociatedClient(ByVal asyncResult As System.IAsyncResult, ByRef deviceId As DeviceId) As GetWirelessAssociatedClientResponseResult()
        ' Same slot layout as the blocking call: slot 0 is the result array and slot 1 the
        ' returned deviceId. EndInvoke rethrows a failed call before either slot is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        deviceId = CType(results(1),DeviceId)
        Return CType(results(0),GetWirelessAssociatedClientResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWirelessAssociatedClientAsync(ByVal deviceId As DeviceId)
        Me.GetWirelessAssociatedClientAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWirelessAssociatedClientAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetWirelessAssociatedClientOperationCompleted Is Nothing) Then
            Me.GetWirelessAssociatedClientOperationCompleted = AddressOf Me.OnGetWirelessAssociatedClientOperationCompleted
        End If
        Me.InvokeAsync("GetWirelessAssociatedClient", New Object() {deviceId}, Me.GetWirelessAssociatedClientOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWirelessAssociatedClientOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWirelessAssociatedClientCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands on the whole Results array, so the typed event args can reach both the list in
            ' slot 0 and the echoed deviceId in slot 1.
            RaiseEvent GetWirelessAssociatedClientCompleted(Me, New GetWirelessAssociatedClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAuthenticatedUsers", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAuthenticatedUsers() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetAuthenticatedUsersResponseResult()
        ' New Object(-1) {} is an empty argument array, since this operation takes no parameters.
        ' The reply still arrives as an array whose slot 0 is the user list.
        Dim results() As Object = Me.Invoke("GetAuthenticatedUsers", New Object(-1) {})
        Return CType(results(0),GetAuthenticatedUsersResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetAuthenticatedUsers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same empty argument array; the list is read back only through
        ' EndGetAuthenticatedUsers.
        Return Me.BeginInvoke("GetAuthenticatedUsers", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAuthenticatedUsers(ByVal asyncResult As System.IAsyncResult) As GetAuthenticatedUsersResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetAuthenticatedUsersResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAuthenticatedUsersAsync()
        Me.GetAuthenticatedUsersAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAuthenticatedUsersAsync(ByVal userState As Object)
        If (Me.GetAuthenticatedUsersOperationCompleted Is Nothing) Then
            Me.GetAuthenticatedUsersOperationCompleted = AddressOf Me.OnGetAuthenticatedUsersOperationCompleted
        End If
        ' Also passes an empty argument array and reuses the lazily created completion delegate.
        Me.InvokeAsync("GetAuthenticatedUsers", New Object(-1) {}, Me.GetAuthenticatedUsersOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAuthenticatedUsersOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAuthenticatedUsersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' This operation returns a result, so Results goes into the typed event args instead
            ' of AsyncCompletedEventArgs.
            RaiseEvent GetAuthenticatedUsersCompleted(Me, New GetAuthenticatedUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSelectedAuthenticatedUsers", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSelectedAuthenticatedUsers(ByVal filterType As AuthenticatedUserFilterType, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal filterVal As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetSelectedAuthenticatedUsersResponseResult()
        ' Arguments are matched to the parameters by position, so the array order must follow the
        ' parameter list. filterVal is marked IsNullable, so Nothing is sent as an element flagged
        ' xsi:nil instead of being left out.
        Dim results() As Object = Me.Invoke("GetSelectedAuthenticatedUsers", New Object() {filterType, filterVal})
        Return CType(results(0),GetSelectedAuthenticatedUsersResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetSelectedAuthenticatedUsers(ByVal filterType As AuthenticatedUserFilterType, ByVal filterVal As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This signature has no IsNullable attribute on filterVal, yet it shares the blocking
        ' method's serialization, so Nothing is handled the same way.
        Return Me.BeginInvoke("GetSelectedAuthenticatedUsers", New Object() {filterType, filterVal}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSelectedAuthenticatedUsers(ByVal asyncResult As System.IAsyncResult) As GetSelectedAuthenticatedUsersResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetSelectedAuthenticatedUsersResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSelectedAuthenticatedUsersAsync(ByVal filterType As AuthenticatedUserFilterType, ByVal filterVal As String)
        Me.GetSelectedAuthenticatedUsersAsync(filterType, filterVal, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSelectedAuthenticatedUsersAsync(ByVal filterType As AuthenticatedUserFilterType, ByVal filterVal As String, ByVal userState As Object)
        If (Me.GetSelectedAuthenticatedUsersOperationCompleted Is Nothing) Then
            Me.GetSelectedAuthenticatedUsersOperationCompleted = AddressOf Me.OnGetSelectedAuthenticatedUsersOperationCompleted
        End If
        Me.InvokeAsync("GetSelectedAuthenticatedUsers", New Object() {filterType, filterVal}, Me.GetSelectedAuthenticatedUsersOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSelectedAuthenticatedUsersOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSelectedAuthenticatedUsersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetSelectedAuthenticatedUsersCompleted(Me, New GetSelectedAuthenticatedUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddIPSECPolicy", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddIPSECPolicy(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal phase1Mode As Phase1Mode, ByVal mode As IPSECMode, ByVal portId As PortId, ByVal encryption As SecurityEncryption, ByVal perfectForwardSecrecyState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal peerIPAddress As String)
        ' Seven arguments are serialized by position against this method's parameter list, so
        ' reordering the array or the parameters without the other breaks the request. name and
        ' peerIPAddress are sent as nil elements when Nothing.
        Me.Invoke("AddIPSECPolicy", New Object() {name, phase1Mode, mode, portId, encryption, perfectForwardSecrecyState, peerIPAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddIPSECPolicy(ByVal name As String, ByVal phase1Mode As Phase1Mode, ByVal mode As IPSECMode, ByVal portId As PortId, ByVal encryption As SecurityEncryption, ByVal perfectForwardSecrecyState As EnabledDisabled, ByVal peerIPAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array must match the order used in AddIPSECPolicy, since that method's parameters
        ' define how each slot is serialized.
        Return Me.BeginInvoke("AddIPSECPolicy", New Object() {name, phase1Mode, mode, portId, encryption, perfectForwardSecrecyState, peerIPAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddIPSECPolicy(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the add call. Because nothing is returned, this is the only way
        ' a Begin caller learns that the add failed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddIPSECPolicyAsync(ByVal name As String, ByVal phase1Mode As Phase1Mode, ByVal mode As IPSECMode, ByVal portId As PortId, ByVal encryption As SecurityEncryption, ByVal perfectForwardSecrecyState As EnabledDisabled, ByVal peerIPAddress As String)
        Me.AddIPSECPolicyAsync(name, phase1Mode, mode, portId, encryption, perfectForwardSecrecyState, peerIPAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddIPSECPolicyAsync(ByVal name As String, ByVal phase1Mode As Phase1Mode, ByVal mode As IPSECMode, ByVal portId As PortId, ByVal encryption As SecurityEncryption, ByVal perfectForwardSecrecyState As EnabledDisabled, ByVal peerIPAddress As String, ByVal userState As Object)
        If (Me.AddIPSECPolicyOperationCompleted Is Nothing) Then
            Me.AddIPSECPolicyOperationCompleted = AddressOf Me.OnAddIPSECPolicyOperationCompleted
        End If
        ' Same seven-slot order as the blocking call. The user state passed here is the key for
        ' CancelAsync and comes back in the Completed event.
        Me.InvokeAsync("AddIPSECPolicy", New Object() {name, phase1Mode, mode, portId, encryption, perfectForwardSecrecyState, peerIPAddress}, Me.AddIPSECPolicyOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddIPSECPolicyOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddIPSECPolicyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddIPSECPolicyCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateIPSECPolicy", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateIPSECPolicy(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal state As EnabledDisabled, ByVal phase1Mode As Phase1Mode, ByVal mode As IPSECMode, ByVal portId As PortId, ByVal encryption As SecurityEncryption, ByVal perfectForwardSecrecyState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal peerIPAddress As String)
        ' Eight arguments, with state inserted second between name and phase1Mode. That is the
        ' only difference in shape from AddIPSECPolicy, so slots must not be copied across the two
        ' without shifting them.
        Me.Invoke("UpdateIPSECPolicy", New Object() {name, state, phase1Mode, mode, portId, encryption, perfectForwardSecrecyState, peerIPAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateIPSECPolicy(ByVal name As String, ByVal state As EnabledDisabled, ByVal phase1Mode As Phase1Mode, ByVal mode As IPSECMode, ByVal portId As PortId, ByVal encryption As SecurityEncryption, ByVal perfectForwardSecrecyState As EnabledDisabled, ByVal peerIPAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Keeps the eight-slot order of UpdateIPSECPolicy; a value placed in the wrong slot would
        ' be serialized as the wrong element.
        Return Me.BeginInvoke("UpdateIPSECPolicy", New Object() {name, state, phase1Mode, mode, portId, encryption, perfectForwardSecrecyState, peerIPAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateIPSECPolicy(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateIPSECPolicyAsync(ByVal name As String, ByVal state As EnabledDisabled, ByVal phase1Mode As Phase1Mode, ByVal mode As IPSECMode, ByVal portId As PortId, ByVal encryption As SecurityEncryption, ByVal perfectForwardSecrecyState As EnabledDisabled, ByVal peerIPAddress As String)
        Me.UpdateIPSECPolicyAsync(name, state, phase1Mode, mode, portId, encryption, perfectForwardSecrecyState, peerIPAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateIPSECPolicyAsync(ByVal name As String, ByVal state As EnabledDisabled, ByVal phase1Mode As Phase1Mode, ByVal mode As IPSECMode, ByVal portId As PortId, ByVal encryption As SecurityEncryption, ByVal perfectForwardSecrecyState As EnabledDisabled, ByVal peerIPAddress As String, ByVal userState As Object)
        If (Me.UpdateIPSECPolicyOperationCompleted Is Nothing) Then
            Me.UpdateIPSECPolicyOperationCompleted = AddressOf Me.OnUpdateIPSECPolicyOperationCompleted
        End If
        ' The async form carries the same eight slots, followed by the shared completion delegate
        ' and the caller's user state.
        Me.InvokeAsync("UpdateIPSECPolicy", New Object() {name, state, phase1Mode, mode, portId, encryption, perfectForwardSecrecyState, peerIPAddress}, Me.UpdateIPSECPolicyOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateIPSECPolicyOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateIPSECPolicyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A failed update surfaces only as the Error property here, and only if a handler is
            ' attached.
            RaiseEvent UpdateIPSECPolicyCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIPSECPolicy", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIPSECPolicy(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef name As String, ByRef phase1Mode As Phase1Mode, ByRef mode As IPSECMode, ByRef portId As PortId, ByRef encryption As SecurityEncryption, ByRef perfectForwardSecrecyState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef peerIPAddress As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only name is sent. The other ByRef parameters are pure outputs: their incoming values
        ' are ignored and all of them are overwritten below once the call succeeds.
        Dim results() As Object = Me.Invoke("GetIPSECPolicy", New Object() {name})
        ' The reply array is ordered as return value, then ByRef parameters in declaration order:
        ' slot 1 name, 2 phase1Mode, 3 mode, 4 portId, 5 encryption, 6 perfectForwardSecrecyState,
        ' 7 peerIPAddress. For example, in an eight-value reply, results(4) becomes portId.
        name = CType(results(1),String)
        phase1Mode = CType(results(2),Phase1Mode)
        mode = CType(results(3),IPSECMode)
        portId = CType(results(4),PortId)
        encryption = CType(results(5),SecurityEncryption)
        perfectForwardSecrecyState = CType(results(6),EnabledDisabled)
        peerIPAddress = CType(results(7),String)
        ' Slot 0 is the policy's enabled state, read from the reply element named state as set by
        ' the attribute on the return type.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetIPSECPolicy(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only name is needed to start the call; every policy field comes back through
        ' EndGetIPSECPolicy's ByRef parameters.
        Return Me.BeginInvoke("GetIPSECPolicy", New Object() {name}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetIPSECPolicy(ByVal asyncResult As System.IAsyncResult, ByRef name As String, ByRef phase1Mode As Phase1Mode, ByRef mode As IPSECMode, ByRef portId As PortId, ByRef encryption As SecurityEncryption, ByRef perfectForwardSecrecyState As EnabledDisabled, ByRef peerIPAddress As String) As EnabledDisabled
        ' Uses the same slot layout as GetIPSECPolicy, so a change to either mapping has to be
        ' made in both.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        name = CType(results(1),String)
        phase1Mode = CType(results(2),Phase1Mode)
        mode = CType(results(3),IPSECMode)
        portId = CType(results(4),PortId)
        encryption = CType(results(5),SecurityEncryption)
        perfectForwardSecrecyState = CType(results(6),EnabledDisabled)
        peerIPAddress = CType(results(7),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetIPSECPolicyAsync(ByVal name As String)
        Me.GetIPSECPolicyAsync(name, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetIPSECPolicyAsync(ByVal name As String, ByVal userState As Object)
        If (Me.GetIPSECPolicyOperationCompleted Is Nothing) Then
            Me.GetIPSECPolicyOperationCompleted = AddressOf Me.OnGetIPSECPolicyOperationCompleted
        End If
        ' Starts the lookup with just the name; the policy fields arrive later inside the event
        ' args built from Results.
        Me.InvokeAsync("GetIPSECPolicy", New Object() {name}, Me.GetIPSECPolicyOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIPSECPolicyOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIPSECPolicyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands on the full Results array, so the event args can expose the state in slot 0
            ' and all seven policy fields after it.
            RaiseEvent GetIPSECPolicyCompleted(Me, New GetIPSECPolicyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteIPSECPolicy", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteIPSECPolicy(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String)
        ' name is the only key sent for deletion. When it is Nothing, it goes out as a nil
        ' element.
        Me.Invoke("DeleteIPSECPolicy", New Object() {name})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteIPSECPolicy(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIPSECPolicy", New Object() {name}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteIPSECPolicy(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the delete call, so the outcome of a Begin call is known only
        ' once this returns.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteIPSECPolicyAsync(ByVal name As String)
        Me.DeleteIPSECPolicyAsync(name, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteIPSECPolicyAsync(ByVal name As String, ByVal userState As Object)
        If (Me.DeleteIPSECPolicyOperationCompleted Is Nothing) Then
            Me.DeleteIPSECPolicyOperationCompleted = AddressOf Me.OnDeleteIPSECPolicyOperationCompleted
        End If
        ' A Nothing user state is allowed. It only means this call cannot be cancelled or
        ' identified individually later.
        Me.InvokeAsync("DeleteIPSECPolicy", New Object() {name}, Me.DeleteIPSECPolicyOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteIPSECPolicyOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteIPSECPolicyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Deletion returns nothing, so only the error, the cancellation flag and the user
            ' state are reported.
            RaiseEvent DeleteIPSECPolicyCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateIPSECPeerInfo", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateIPSECPeerInfo(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal peerIPAddress As String, ByVal peerIdType As PeerIdType, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal peerId As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dnsIPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal domainName As String)
        ' Six arguments in parameter order. Every string is IsNullable, so each one left Nothing
        ' is sent as a nil element, while peerIdType, an enum value, is always sent.
        Me.Invoke("UpdateIPSECPeerInfo", New Object() {name, peerIPAddress, peerIdType, peerId, dnsIPAddress, domainName})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateIPSECPeerInfo(ByVal name As String, ByVal peerIPAddress As String, ByVal peerIdType As PeerIdType, ByVal peerId As String, ByVal dnsIPAddress As String, ByVal domainName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Keeps the six-slot order of UpdateIPSECPeerInfo, which defines the element each slot is
        ' serialized as.
        Return Me.BeginInvoke("UpdateIPSECPeerInfo", New Object() {name, peerIPAddress, peerIdType, peerId, dnsIPAddress, domainName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateIPSECPeerInfo(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the peer update and returns nothing otherwise.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateIPSECPeerInfoAsync(ByVal name As String, ByVal peerIPAddress As String, ByVal peerIdType As PeerIdType, ByVal peerId As String, ByVal dnsIPAddress As String, ByVal domainName As String)
        ' Forwards with a Nothing user state, so both overloads share one completion delegate.
        Me.UpdateIPSECPeerInfoAsync(name, peerIPAddress, peerIdType, peerId, dnsIPAddress, domainName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateIPSECPeerInfoAsync(ByVal name As String, ByVal peerIPAddress As String, ByVal peerIdType As PeerIdType, ByVal peerId As String, ByVal dnsIPAddress As String, ByVal domainName As String, ByVal userState As Object)
        If (Me.UpdateIPSECPeerInfoOperationCompleted Is Nothing) Then
            Me.UpdateIPSECPeerInfoOperationCompleted = AddressOf Me.OnUpdateIPSECPeerInfoOperationCompleted
        End If
        ' Starts the call with the shared completion delegate assigned just above on first use, in
        ' the same six-slot order as the blocking form.
        Me.InvokeAsync("UpdateIPSECPeerInfo", New Object() {name, peerIPAddress, peerIdType, peerId, dnsIPAddress, domainName}, Me.UpdateIPSECPeerInfoOperationCompleted, userState)
    End Sub
    
End Class
