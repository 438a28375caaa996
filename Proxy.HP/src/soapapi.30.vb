' Client-side proxy calls that read and change a device's Ethernet port settings over SOAP: static
' address, NAT, DHCP client id, the alternate IP list and the discovery protocol. Each remote
' operation is exposed in three styles, and all of them go through the SoapHttpClientProtocol
' base. The blocking method uses Invoke, the Begin/End pair uses BeginInvoke and EndInvoke, and
' the Async method uses InvokeAsync, whose completion runs a private On...OperationCompleted
' handler that raises the matching Completed event. Replies come back as an object array: slot 0
' is the main result, and later slots fill the ByRef parameters in declaration order. The only
' state kept between calls is one lazily created SendOrPostCallback per operation on each proxy
' instance.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Completion delegate for the event-based GetEthernetStaticAddr call. It stays Nothing until
    ''' the first GetEthernetStaticAddrAsync creates it, and later calls on this instance reuse it.
    ''' The other OperationCompleted fields below follow the same rule for their own operations.
    ''' </summary>
    Private GetEthernetStaticAddrOperationCompleted As System.Threading.SendOrPostCallback

    Private UpdateEthernetNATOperationCompleted As System.Threading.SendOrPostCallback

    Private GetEthernetNATOperationCompleted As System.Threading.SendOrPostCallback

    Private UpdateEthernetDHCPClientIdOperationCompleted As System.Threading.SendOrPostCallback

    Private GetEthernetDHCPClientIdOperationCompleted As System.Threading.SendOrPostCallback

    Private AddEthernetAlternateIPOperationCompleted As System.Threading.SendOrPostCallback

    Private DeleteEthernetAlternateIPOperationCompleted As System.Threading.SendOrPostCallback

    Private GetEthernetAlternateIPOperationCompleted As System.Threading.SendOrPostCallback

    Private UpdateEthernetDiscoveryProtocolOperationCompleted As System.Threading.SendOrPostCallback

    Private GetEthernetDiscoveryProtocolOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Document/literal wrapped binding: the request element is named after the operation and holds
    ''' ethName, and the response holds ipAddress followed by ipMask. IsNullable:=True makes a
    ''' Nothing string go out as an xsi:nil element instead of being left out, and lets a nil
    ''' element come back as Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetEthernetStaticAddr", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetEthernetStaticAddr(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal ethName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByRef ipMask As String) As <System.Xml.Serialization.XmlElementAttribute("ipAddress", IsNullable:=True)> String
        ' Only ethName is sent. ipMask is ByRef just to carry a second output, so whatever the
        ' caller passes in is ignored and overwritten. Invoke blocks until the reply arrives and
        ' throws on a transport error or SOAP fault, in which case ipMask keeps its previous
        ' value.
        Dim results() As Object = Me.Invoke("GetEthernetStaticAddr", New Object() {ethName})
        ' For a reply holding ipAddress A and ipMask M, results is {A, M}, so ipMask becomes M and
        ' A is returned.
        ipMask = CType(results(1), String)
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Starts the same request without blocking. The callback runs when the reply arrives, and
    ''' asyncState is handed back through the IAsyncResult. Pass that IAsyncResult to
    ''' EndGetEthernetStaticAddr to obtain the values or the exception.
    ''' </summary>
    Public Function BeginGetEthernetStaticAddr(ByVal ethName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetEthernetStaticAddr", New Object() {ethName}, callback, asyncState)
    End Function

    ''' <summary>
    ''' EndInvoke waits if the call is still running and rethrows here any error from the call. Slot
    ''' unpacking matches the blocking method: slot 1 fills ipMask and slot 0 is returned.
    ''' </summary>
    Public Function EndGetEthernetStaticAddr(ByVal asyncResult As System.IAsyncResult, ByRef ipMask As String) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ipMask = CType(results(1), String)
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Convenience overload that passes Nothing as userState, so the completion event cannot tell
    ''' this call apart from others started the same way.
    ''' </summary>
    Public Overloads Sub GetEthernetStaticAddrAsync(ByVal ethName As String)
        Me.GetEthernetStaticAddrAsync(ethName, Nothing)
    End Sub

    ''' <summary>
    ''' InvokeAsync captures the caller's synchronization context, so GetEthernetStaticAddrCompleted
    ''' is raised on that context, for example the UI thread of a Windows Forms app. A non-null
    ''' userState must be unique among calls still outstanding on this proxy, and CancelAsync uses
    ''' it to pick the call to cancel.
    ''' </summary>
    Public Overloads Sub GetEthernetStaticAddrAsync(ByVal ethName As String, ByVal userState As Object)
        ' The delegate is created only on first use, so every later call reuses the same instance.
        If (Me.GetEthernetStaticAddrOperationCompleted Is Nothing) Then
            Me.GetEthernetStaticAddrOperationCompleted = AddressOf Me.OnGetEthernetStaticAddrOperationCompleted
        End If
        Me.InvokeAsync("GetEthernetStaticAddr", New Object() {ethName}, Me.GetEthernetStaticAddrOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Runs once for each finished GetEthernetStaticAddrAsync call. Its arg is the
    ''' InvokeCompletedEventArgs built by the base class.
    ''' </summary>
    Private Sub OnGetEthernetStaticAddrOperationCompleted(ByVal arg As Object)
        ' GetEthernetStaticAddrCompletedEvent is the backing field Visual Basic generates for the
        ' GetEthernetStaticAddrCompleted event. It is Nothing while no handler is attached, and in
        ' that case the result and any error of the call are dropped without notice.
        If (Not (Me.GetEthernetStaticAddrCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the raw results array to GetEthernetStaticAddrCompletedEventArgs, together
            ' with the error, the cancel flag and userState. The slots are in the same order as in
            ' the blocking call.
            RaiseEvent GetEthernetStaticAddrCompleted(Me, New GetEthernetStaticAddrCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends, for one port, the NAT state, the port-range state and the range size. The object
    ''' array in every variant below must list these in the same order as this parameter list.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateEthernetNAT", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateEthernetNAT(ByVal portId As PortId, ByVal natState As EnabledDisabled, ByVal natPortRangeState As EnabledDisabled, ByVal natPortRangeSize As Integer)
        ' The reply carries no values, so the returned array is discarded. Success is shown only
        ' by the absence of an exception.
        Me.Invoke("UpdateEthernetNAT", New Object() {portId, natState, natPortRangeState, natPortRangeSize})
    End Sub

    ''' <summary>
    ''' Sends the same four values in the same order, followed by the callback and state for the
    ''' Begin/End pattern.
    ''' </summary>
    Public Function BeginUpdateEthernetNAT(ByVal portId As PortId, ByVal natState As EnabledDisabled, ByVal natPortRangeState As EnabledDisabled, ByVal natPortRangeSize As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateEthernetNAT", New Object() {portId, natState, natPortRangeState, natPortRangeSize}, callback, asyncState)
    End Function

    ''' <summary>
    ''' There is no return value, but this must still be called to finish the operation and to
    ''' surface any error from the server or the transport.
    ''' </summary>
    Public Sub EndUpdateEthernetNAT(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub UpdateEthernetNATAsync(ByVal portId As PortId, ByVal natState As EnabledDisabled, ByVal natPortRangeState As EnabledDisabled, ByVal natPortRangeSize As Integer)
        Me.UpdateEthernetNATAsync(portId, natState, natPortRangeState, natPortRangeSize, Nothing)
    End Sub

    ''' <summary>
    ''' Same flow as GetEthernetStaticAddrAsync: create the delegate lazily, then call InvokeAsync
    ''' with the four values.
    ''' </summary>
    Public Overloads Sub UpdateEthernetNATAsync(ByVal portId As PortId, ByVal natState As EnabledDisabled, ByVal natPortRangeState As EnabledDisabled, ByVal natPortRangeSize As Integer, ByVal userState As Object)
        If (Me.UpdateEthernetNATOperationCompleted Is Nothing) Then
            Me.UpdateEthernetNATOperationCompleted = AddressOf Me.OnUpdateEthernetNATOperationCompleted
        End If
        Me.InvokeAsync("UpdateEthernetNAT", New Object() {portId, natState, natPortRangeState, natPortRangeSize}, Me.UpdateEthernetNATOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateEthernetNATOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateEthernetNATCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no results, so a plain AsyncCompletedEventArgs is enough. Handlers
            ' check Error and Cancelled to learn the outcome.
            RaiseEvent UpdateEthernetNATCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Only portId is sent. natState is the return value under the element name natState, and the
    ''' two ByRef parameters are outputs only.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetEthernetNAT", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetEthernetNAT(ByVal portId As PortId, ByRef natPortRangeState As EnabledDisabled, ByRef natPortRangeSize As Integer) As <System.Xml.Serialization.XmlElementAttribute("natState")> EnabledDisabled
        ' For a reply with natState S, natPortRangeState R and natPortRangeSize 64, results is {S,
        ' R, 64}. Slot 0 is returned, and slots 1 and 2 fill the ByRef parameters in that order.
        Dim results() As Object = Me.Invoke("GetEthernetNAT", New Object() {portId})
        natPortRangeState = CType(results(1), EnabledDisabled)
        ' The deserializer has already produced an Integer, so CType here only unboxes it.
        natPortRangeSize = CType(results(2), Integer)
        Return CType(results(0), EnabledDisabled)
    End Function

    ''' <summary>
    ''' Begin half of the pair: only portId is sent, and EndGetEthernetNAT collects all three
    ''' outputs.
    ''' </summary>
    Public Function BeginGetEthernetNAT(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetEthernetNAT", New Object() {portId}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for and unpacks the reply exactly as GetEthernetNAT does, rethrowing any error from
    ''' the call.
    ''' </summary>
    Public Function EndGetEthernetNAT(ByVal asyncResult As System.IAsyncResult, ByRef natPortRangeState As EnabledDisabled, ByRef natPortRangeSize As Integer) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        natPortRangeState = CType(results(1), EnabledDisabled)
        natPortRangeSize = CType(results(2), Integer)
        Return CType(results(0), EnabledDisabled)
    End Function

    ''' <summary>
    ''' Overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetEthernetNATAsync(ByVal portId As PortId)
        Me.GetEthernetNATAsync(portId, Nothing)
    End Sub

    ''' <summary>
    ''' Only portId goes into the request, and the three outputs arrive through
    ''' GetEthernetNATCompleted.
    ''' </summary>
    Public Overloads Sub GetEthernetNATAsync(ByVal portId As PortId, ByVal userState As Object)
        If (Me.GetEthernetNATOperationCompleted Is Nothing) Then
            Me.GetEthernetNATOperationCompleted = AddressOf Me.OnGetEthernetNATOperationCompleted
        End If
        Me.InvokeAsync("GetEthernetNAT", New Object() {portId}, Me.GetEthernetNATOperationCompleted, userState)
    End Sub

    Private Sub OnGetEthernetNATOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetEthernetNATCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' GetEthernetNATCompletedEventArgs receives all three result slots, in the same order
            ' as in the blocking call.
            RaiseEvent GetEthernetNATCompleted(Me, New GetEthernetNATCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sets the DHCP client id for one port. Because of IsNullable:=True, a Nothing clientId is
    ''' sent as an xsi:nil element rather than omitted.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateEthernetDHCPClientId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateEthernetDHCPClientId(ByVal portId As PortId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal clientId As String)
        ' There are no output values, and errors surface as exceptions from Invoke.
        Me.Invoke("UpdateEthernetDHCPClientId", New Object() {portId, clientId})
    End Sub

    ''' <summary>
    ''' The call completes only when EndUpdateEthernetDHCPClientId is given the returned
    ''' IAsyncResult.
    ''' </summary>
    Public Function BeginUpdateEthernetDHCPClientId(ByVal portId As PortId, ByVal clientId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateEthernetDHCPClientId", New Object() {portId, clientId}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Rethrows any error from the update, since there is nothing else to return.
    ''' </summary>
    Public Sub EndUpdateEthernetDHCPClientId(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub UpdateEthernetDHCPClientIdAsync(ByVal portId As PortId, ByVal clientId As String)
        Me.UpdateEthernetDHCPClientIdAsync(portId, clientId, Nothing)
    End Sub

    ''' <summary>
    ''' Same flow as the other Async methods: the delegate is cached on first use, then the port and
    ''' client id are queued through InvokeAsync.
    ''' </summary>
    Public Overloads Sub UpdateEthernetDHCPClientIdAsync(ByVal portId As PortId, ByVal clientId As String, ByVal userState As Object)
        If (Me.UpdateEthernetDHCPClientIdOperationCompleted Is Nothing) Then
            Me.UpdateEthernetDHCPClientIdOperationCompleted = AddressOf Me.OnUpdateEthernetDHCPClientIdOperationCompleted
        End If
        Me.InvokeAsync("UpdateEthernetDHCPClientId", New Object() {portId, clientId}, Me.UpdateEthernetDHCPClientIdOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateEthernetDHCPClientIdOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateEthernetDHCPClientIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' With no results to deliver, this plain AsyncCompletedEventArgs is the only place an
            ' error from the asynchronous update is reported.
            RaiseEvent UpdateEthernetDHCPClientIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Reads the DHCP client id back. The clientId response element may be nil, in which case
    ''' Nothing is returned.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetEthernetDHCPClientId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetEthernetDHCPClientId(ByVal portId As PortId) As <System.Xml.Serialization.XmlElementAttribute("clientId", IsNullable:=True)> String
        Dim results() As Object = Me.Invoke("GetEthernetDHCPClientId", New Object() {portId})
        ' This operation has a single output: slot 0 holds it, and there are no ByRef parameters
        ' to fill.
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Begin half of the pair: only portId is sent.
    ''' </summary>
    Public Function BeginGetEthernetDHCPClientId(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetEthernetDHCPClientId", New Object() {portId}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Reads slot 0 just as the blocking method does, after EndInvoke has rethrown any error.
    ''' </summary>
    Public Function EndGetEthernetDHCPClientId(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetEthernetDHCPClientIdAsync(ByVal portId As PortId)
        Me.GetEthernetDHCPClientIdAsync(portId, Nothing)
    End Sub

    ''' <summary>
    ''' The client id arrives in slot 0 of the completion results.
    ''' </summary>
    Public Overloads Sub GetEthernetDHCPClientIdAsync(ByVal portId As PortId, ByVal userState As Object)
        If (Me.GetEthernetDHCPClientIdOperationCompleted Is Nothing) Then
            Me.GetEthernetDHCPClientIdOperationCompleted = AddressOf Me.OnGetEthernetDHCPClientIdOperationCompleted
        End If
        Me.InvokeAsync("GetEthernetDHCPClientId", New Object() {portId}, Me.GetEthernetDHCPClientIdOperationCompleted, userState)
    End Sub

    Private Sub OnGetEthernetDHCPClientIdOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetEthernetDHCPClientIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw results are passed on, and slot 0 holds the client id.
            RaiseEvent GetEthernetDHCPClientIdCompleted(Me, New GetEthernetDHCPClientIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Adds one address to the port's alternate IP list. The proxy does not check ipAddress itself,
    ''' so any rejection comes back as an exception from Invoke.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddEthernetAlternateIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub AddEthernetAlternateIP(ByVal portId As PortId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal ipAddress As String)
        ' Nothing is returned; success is shown only by the absence of an exception.
        Me.Invoke("AddEthernetAlternateIP", New Object() {portId, ipAddress})
    End Sub

    ''' <summary>
    ''' Begin half: the port and address are sent in the same order as in the blocking call.
    ''' </summary>
    Public Function BeginAddEthernetAlternateIP(ByVal portId As PortId, ByVal ipAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddEthernetAlternateIP", New Object() {portId, ipAddress}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Must be called to finish the add and to surface its error.
    ''' </summary>
    Public Sub EndAddEthernetAlternateIP(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub AddEthernetAlternateIPAsync(ByVal portId As PortId, ByVal ipAddress As String)
        Me.AddEthernetAlternateIPAsync(portId, ipAddress, Nothing)
    End Sub

    ''' <summary>
    ''' Same lazy-delegate flow. Each add is a separate request, so adding several addresses means
    ''' one call per address.
    ''' </summary>
    Public Overloads Sub AddEthernetAlternateIPAsync(ByVal portId As PortId, ByVal ipAddress As String, ByVal userState As Object)
        If (Me.AddEthernetAlternateIPOperationCompleted Is Nothing) Then
            Me.AddEthernetAlternateIPOperationCompleted = AddressOf Me.OnAddEthernetAlternateIPOperationCompleted
        End If
        Me.InvokeAsync("AddEthernetAlternateIP", New Object() {portId, ipAddress}, Me.AddEthernetAlternateIPOperationCompleted, userState)
    End Sub

    Private Sub OnAddEthernetAlternateIPOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddEthernetAlternateIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results exist, so only the error, the cancel flag and userState reach the
            ' handler.
            RaiseEvent AddEthernetAlternateIPCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Removes one address from the port's alternate IP list. As with the add, ipAddress is not
    ''' checked here, and any rejection surfaces as an exception.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteEthernetAlternateIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub DeleteEthernetAlternateIP(ByVal portId As PortId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal ipAddress As String)
        ' The returned array is empty and is ignored.
        Me.Invoke("DeleteEthernetAlternateIP", New Object() {portId, ipAddress})
    End Sub

    ''' <summary>
    ''' Begin half: the port and address are sent in the same order as in the blocking call.
    ''' </summary>
    Public Function BeginDeleteEthernetAlternateIP(ByVal portId As PortId, ByVal ipAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteEthernetAlternateIP", New Object() {portId, ipAddress}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Must be called to finish the delete and to surface its error.
    ''' </summary>
    Public Sub EndDeleteEthernetAlternateIP(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub DeleteEthernetAlternateIPAsync(ByVal portId As PortId, ByVal ipAddress As String)
        Me.DeleteEthernetAlternateIPAsync(portId, ipAddress, Nothing)
    End Sub

    ''' <summary>
    ''' Same flow as AddEthernetAlternateIPAsync, with its own cached delegate.
    ''' </summary>
    Public Overloads Sub DeleteEthernetAlternateIPAsync(ByVal portId As PortId, ByVal ipAddress As String, ByVal userState As Object)
        If (Me.DeleteEthernetAlternateIPOperationCompleted Is Nothing) Then
            Me.DeleteEthernetAlternateIPOperationCompleted = AddressOf Me.OnDeleteEthernetAlternateIPOperationCompleted
        End If
        Me.InvokeAsync("DeleteEthernetAlternateIP", New Object() {portId, ipAddress}, Me.DeleteEthernetAlternateIPOperationCompleted, userState)
    End Sub

    Private Sub OnDeleteEthernetAlternateIPOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteEthernetAlternateIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs, because a delete returns no values.
            RaiseEvent DeleteEthernetAlternateIPCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The result is an XML array: the result element holds repeated item elements, and each one is
    ''' deserialized into one GetEthernetAlternateIPResponseResult.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetEthernetAlternateIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetEthernetAlternateIP(ByVal portId As PortId) As <System.Xml.Serialization.XmlArrayItemAttribute("item"), _
        System.Xml.Serialization.XmlArrayAttribute("result")> GetEthernetAlternateIPResponseResult()
        Dim results() As Object = Me.Invoke("GetEthernetAlternateIP", New Object() {portId})
        ' Slot 0 holds the whole array of entries, and there are no other outputs.
        Return CType(results(0), GetEthernetAlternateIPResponseResult())
    End Function

    ''' <summary>
    ''' Begin half: only portId is sent.
    ''' </summary>
    Public Function BeginGetEthernetAlternateIP(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetEthernetAlternateIP", New Object() {portId}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Casts slot 0 to the entry array, after EndInvoke has rethrown any error.
    ''' </summary>
    Public Function EndGetEthernetAlternateIP(ByVal asyncResult As System.IAsyncResult) As GetEthernetAlternateIPResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), GetEthernetAlternateIPResponseResult())
    End Function

    ''' <summary>
    ''' Overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetEthernetAlternateIPAsync(ByVal portId As PortId)
        Me.GetEthernetAlternateIPAsync(portId, Nothing)
    End Sub

    ''' <summary>
    ''' The array of entries arrives through GetEthernetAlternateIPCompleted.
    ''' </summary>
    Public Overloads Sub GetEthernetAlternateIPAsync(ByVal portId As PortId, ByVal userState As Object)
        If (Me.GetEthernetAlternateIPOperationCompleted Is Nothing) Then
            Me.GetEthernetAlternateIPOperationCompleted = AddressOf Me.OnGetEthernetAlternateIPOperationCompleted
        End If
        Me.InvokeAsync("GetEthernetAlternateIP", New Object() {portId}, Me.GetEthernetAlternateIPOperationCompleted, userState)
    End Sub

    Private Sub OnGetEthernetAlternateIPOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetEthernetAlternateIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw results array, whose slot 0 is the entry array, goes to the typed event
            ' args.
            RaiseEvent GetEthernetAlternateIPCompleted(Me, New GetEthernetAlternateIPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sets the discovery protocol state and the device id together. Both are sent with portId on
    ''' every call, and a Nothing deviceId goes out as an xsi:nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateEthernetDiscoveryProtocol", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateEthernetDiscoveryProtocol(ByVal portId As PortId, ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal deviceId As String)
        ' The reply has no values, so only an exception signals failure.
        Me.Invoke("UpdateEthernetDiscoveryProtocol", New Object() {portId, state, deviceId})
    End Sub

    ''' <summary>
    ''' Begin half: the three values are sent in the same order as in the blocking call.
    ''' </summary>
    Public Function BeginUpdateEthernetDiscoveryProtocol(ByVal portId As PortId, ByVal state As EnabledDisabled, ByVal deviceId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateEthernetDiscoveryProtocol", New Object() {portId, state, deviceId}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Must be called to finish the update and to surface its error.
    ''' </summary>
    Public Sub EndUpdateEthernetDiscoveryProtocol(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub UpdateEthernetDiscoveryProtocolAsync(ByVal portId As PortId, ByVal state As EnabledDisabled, ByVal deviceId As String)
        Me.UpdateEthernetDiscoveryProtocolAsync(portId, state, deviceId, Nothing)
    End Sub

    ''' <summary>
    ''' Same lazy-delegate flow as the other Async methods.
    ''' </summary>
    Public Overloads Sub UpdateEthernetDiscoveryProtocolAsync(ByVal portId As PortId, ByVal state As EnabledDisabled, ByVal deviceId As String, ByVal userState As Object)
        If (Me.UpdateEthernetDiscoveryProtocolOperationCompleted Is Nothing) Then
            Me.UpdateEthernetDiscoveryProtocolOperationCompleted = AddressOf Me.OnUpdateEthernetDiscoveryProtocolOperationCompleted
        End If
        Me.InvokeAsync("UpdateEthernetDiscoveryProtocol", New Object() {portId, state, deviceId}, Me.UpdateEthernetDiscoveryProtocolOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateEthernetDiscoveryProtocolOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateEthernetDiscoveryProtocolCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs, because the update returns nothing.
            RaiseEvent UpdateEthernetDiscoveryProtocolCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Returns the state under the element name state and fills deviceId from the reply. deviceId
    ''' is an output only, and its incoming value is not sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetEthernetDiscoveryProtocol", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetEthernetDiscoveryProtocol(ByVal portId As PortId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByRef deviceId As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only portId goes into the request.
        Dim results() As Object = Me.Invoke("GetEthernetDiscoveryProtocol", New Object() {portId})
        ' For a reply holding state S and deviceId D, results is {S, D}, so deviceId becomes D.
        deviceId = CType(results(1), String)
        ' The state is returned from slot 0.
        Return CType(results(0), EnabledDisabled)
    End Function

    ''' <summary>
    ''' Begin half: only portId is sent, and EndGetEthernetDiscoveryProtocol collects both outputs.
    ''' </summary>
    Public Function BeginGetEthernetDiscoveryProtocol(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetEthernetDiscoveryProtocol", New Object() {portId}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Unpacks the reply the same way as the blocking method: slot 1 fills deviceId and slot 0 is
    ''' returned.
    ''' </summary>
    Public Function EndGetEthernetDiscoveryProtocol(ByVal asyncResult As System.IAsyncResult, ByRef deviceId As String) As EnabledDisabled
        ' Rethrows here any error raised during the asynchronous call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        deviceId = CType(results(1), String)
        Return CType(results(0), EnabledDisabled)
    End Function

    ''' <summary>
    ''' Overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetEthernetDiscoveryProtocolAsync(ByVal portId As PortId)
        Me.GetEthernetDiscoveryProtocolAsync(portId, Nothing)
    End Sub

    ''' <summary>
    ''' Starts the read through the base class's event-based machinery.
    ''' </summary>
    Public Overloads Sub GetEthernetDiscoveryProtocolAsync(ByVal portId As PortId, ByVal userState As Object)
        If (Me.GetEthernetDiscoveryProtocolOperationCompleted Is Nothing) Then
            ' Created once per instance, like the other completion delegates.
            Me.GetEthernetDiscoveryProtocolOperationCompleted = AddressOf Me.OnGetEthernetDiscoveryProtocolOperationCompleted
        End If
        ' Only portId is sent, and the state and deviceId arrive later in the completion results.
        Me.InvokeAsync("GetEthernetDiscoveryProtocol", New Object() {portId}, Me.GetEthernetDiscoveryProtocolOperationCompleted, userState)
    End Sub

End Class
