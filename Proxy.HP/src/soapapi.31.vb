' Client-side stubs for a set of SOAP operations that read and change network settings on a remote
' service: wireless IGMP snooping helpers, RIP per interface, the Ethernet IP assignment mode per
' port, and bridge and VLAN bridge spanning tree. Each operation comes in up to three calling
' styles, and all of them go through the SoapHttpClientProtocol base: a blocking call through
' Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and an event-based XxxAsync method
' through InvokeAsync. In the event style, the XxxAsync overload stores a delegate to a private
' OnXxxOperationCompleted handler in a per-operation field the first time it runs, and the base
' class calls that handler when the reply arrives. The handler then raises the public XxxCompleted
' event, but only if it has subscribers. Replies come back as an object array: the first slot
' holds the return value and later slots hold the ByRef outputs in declaration order.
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
    ''' InvokeAsync calls this when GetEthernetDiscoveryProtocol finishes. The call arrives through
    ''' a SendOrPostCallback, on the synchronization context captured when the call started, so
    ''' subscribers of the public event also run there.
    ''' </summary>
    Private Sub OnGetEthernetDiscoveryProtocolOperationCompleted(ByVal arg As Object)
        ' When the event's backing delegate is Nothing, no one has subscribed, and the reply is
        ' dropped, including any error it carries.
        If (Not (Me.GetEthernetDiscoveryProtocolCompletedEvent) Is Nothing) Then
            ' The SendOrPostCallback signature only passes Object, so the argument has to be cast
            ' back. An argument of any other type would make CType throw InvalidCastException
            ' here.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array goes to the typed args so they can expose the decoded reply.
            ' Subscribers should check Error and Cancelled before they trust it.
            RaiseEvent GetEthernetDiscoveryProtocolCompleted(Me, New GetEthernetDiscoveryProtocolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The action URI is split with &amp; only to shorten the line. The joined string must match
    ''' the service's SOAPAction exactly, so edit both halves together. Literal use with the Wrapped
    ''' style sends the arguments as plain XML elements inside a single element named after the
    ''' operation, in the request namespace given here.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWirelessIGMPSnoopingHelpersSta" & _
        "te", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateWirelessIGMPSnoopingHelpersState(ByVal state As EnabledDisabled)
        ' Invoke finds this method's SOAP attributes by the name it is given, so the string must
        ' stay equal to the method name. Invoke blocks until the reply arrives and throws on a
        ' SOAP fault or a transport failure. An update has no outputs, so the returned array is
        ' ignored.
        Me.Invoke("UpdateWirelessIGMPSnoopingHelpersState", New Object() {state})
    End Sub

    ''' <summary>
    ''' Sends the same request without blocking. When a callback is given, it runs once the reply is
    ''' in, and asyncState comes back to the caller through the IAsyncResult.
    ''' </summary>
    Public Function BeginUpdateWirelessIGMPSnoopingHelpersState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateWirelessIGMPSnoopingHelpersState", New Object() {state}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Must receive the IAsyncResult from the matching Begin call. It waits if the request is still
    ''' running and rethrows any failure from that request.
    ''' </summary>
    Public Sub EndUpdateWirelessIGMPSnoopingHelpersState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Passes Nothing as userState, so the completed event cannot tell apart several calls made
    ''' through this overload.
    ''' </summary>
    Public Overloads Sub UpdateWirelessIGMPSnoopingHelpersStateAsync(ByVal state As EnabledDisabled)
        Me.UpdateWirelessIGMPSnoopingHelpersStateAsync(state, Nothing)
    End Sub

    ''' <summary>
    ''' Returns at once and reports through UpdateWirelessIGMPSnoopingHelpersStateCompleted.
    ''' InvokeAsync expects each pending call to have its own userState and throws if a state
    ''' already in flight is reused.
    ''' </summary>
    Public Overloads Sub UpdateWirelessIGMPSnoopingHelpersStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created once and cached in this field. Later calls pass the same
        ' instance instead of allocating a new one each time.
        If (Me.UpdateWirelessIGMPSnoopingHelpersStateOperationCompleted Is Nothing) Then
            Me.UpdateWirelessIGMPSnoopingHelpersStateOperationCompleted = AddressOf Me.OnUpdateWirelessIGMPSnoopingHelpersStateOperationCompleted
        End If
        ' The arguments array uses the same order as the blocking call. Failures are not thrown
        ' here; they arrive later in the completion arguments' Error.
        Me.InvokeAsync("UpdateWirelessIGMPSnoopingHelpersState", New Object() {state}, Me.UpdateWirelessIGMPSnoopingHelpersStateOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' An update returns nothing, so the plain AsyncCompletedEventArgs carries only the error, the
    ''' cancel flag and the caller's state.
    ''' </summary>
    Private Sub OnUpdateWirelessIGMPSnoopingHelpersStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWirelessIGMPSnoopingHelpersStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateWirelessIGMPSnoopingHelpersStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The action string is split mid-word, so keep the two halves together when renaming the
    ''' operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessIGMPSnoopingHelpersStat" & _
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetWirelessIGMPSnoopingHelpersState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' New Object(-1) {} is a zero-length array. The operation takes no inputs, but Invoke
        ' still needs an array to serialize.
        Dim results() As Object = Me.Invoke("GetWirelessIGMPSnoopingHelpersState", New Object(-1) {})
        ' Slot 0 holds the return value, read from the response element named state by the
        ' attribute on the return type. CType unboxes it to EnabledDisabled.
        Return CType(results(0), EnabledDisabled)
    End Function

    ''' <summary>
    ''' The empty array is built inline here as well, because BeginInvoke builds the same message
    ''' that Invoke does.
    ''' </summary>
    Public Function BeginGetWirelessIGMPSnoopingHelpersState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWirelessIGMPSnoopingHelpersState", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Unpacks the reply exactly as the blocking Get does, and rethrows any fault raised while the
    ''' request was running.
    ''' </summary>
    Public Function EndGetWirelessIGMPSnoopingHelpersState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Overloads Sub GetWirelessIGMPSnoopingHelpersStateAsync()
        Me.GetWirelessIGMPSnoopingHelpersStateAsync(Nothing)
    End Sub

    ''' <summary>
    ''' Completion is reported through GetWirelessIGMPSnoopingHelpersStateCompleted, and the value
    ''' is read from the event arguments rather than returned.
    ''' </summary>
    Public Overloads Sub GetWirelessIGMPSnoopingHelpersStateAsync(ByVal userState As Object)
        If (Me.GetWirelessIGMPSnoopingHelpersStateOperationCompleted Is Nothing) Then
            Me.GetWirelessIGMPSnoopingHelpersStateOperationCompleted = AddressOf Me.OnGetWirelessIGMPSnoopingHelpersStateOperationCompleted
        End If
        Me.InvokeAsync("GetWirelessIGMPSnoopingHelpersState", New Object(-1) {}, Me.GetWirelessIGMPSnoopingHelpersStateOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Unlike the update handlers, this one needs the typed args class because a value has to reach
    ''' the subscriber.
    ''' </summary>
    Private Sub OnGetWirelessIGMPSnoopingHelpersStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWirelessIGMPSnoopingHelpersStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetWirelessIGMPSnoopingHelpersStateCompleted(Me, New GetWirelessIGMPSnoopingHelpersStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' interfaceName is marked IsNullable, so passing Nothing sends an element marked xsi:nil
    ''' instead of leaving the element out. The enum arguments are value types and are always sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateRIP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal interfaceName As String, ByVal state As EnabledDisabled, ByVal mode As RIPMode)
        ' The array must follow the parameter order, because the serializer pairs each value with
        ' the parameter in the same position.
        Me.Invoke("UpdateRIP", New Object() {interfaceName, state, mode})
    End Sub

    Public Function BeginUpdateRIP(ByVal interfaceName As String, ByVal state As EnabledDisabled, ByVal mode As RIPMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRIP", New Object() {interfaceName, state, mode}, callback, asyncState)
    End Function

    Public Sub EndUpdateRIP(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Forwards with Nothing as userState to the overload below, which does the actual call.
    ''' </summary>
    Public Overloads Sub UpdateRIPAsync(ByVal interfaceName As String, ByVal state As EnabledDisabled, ByVal mode As RIPMode)
        Me.UpdateRIPAsync(interfaceName, state, mode, Nothing)
    End Sub

    ''' <summary>
    ''' The three settings travel in a single request, so the service receives them together rather
    ''' than as separate changes.
    ''' </summary>
    Public Overloads Sub UpdateRIPAsync(ByVal interfaceName As String, ByVal state As EnabledDisabled, ByVal mode As RIPMode, ByVal userState As Object)
        If (Me.UpdateRIPOperationCompleted Is Nothing) Then
            Me.UpdateRIPOperationCompleted = AddressOf Me.OnUpdateRIPOperationCompleted
        End If
        Me.InvokeAsync("UpdateRIP", New Object() {interfaceName, state, mode}, Me.UpdateRIPOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Reports only success or failure, since UpdateRIP returns no data.
    ''' </summary>
    Private Sub OnUpdateRIPOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRIPCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Returns the state as the function value and the mode through the ByRef parameter. The
    ''' response must carry both elements for the two casts below to succeed.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetRIP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal interfaceName As String, ByRef mode As RIPMode) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only interfaceName goes into the request. mode is an output only, so it has no place in
        ' the argument array.
        Dim results() As Object = Me.Invoke("GetRIP", New Object() {interfaceName})
        ' If the reply decodes to {state, mode}, then results(0) is the state and results(1) is
        ' the mode, because the ByRef outputs follow the return value in declaration order.
        mode = CType(results(1), RIPMode)
        Return CType(results(0), EnabledDisabled)
    End Function

    ''' <summary>
    ''' The asynchronous pair splits GetRIP's inputs and outputs: Begin takes only interfaceName,
    ''' and End hands back mode through ByRef.
    ''' </summary>
    Public Function BeginGetRIP(ByVal interfaceName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRIP", New Object() {interfaceName}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Unpacks the same two slots as GetRIP, with mode filled from slot 1 before the state is
    ''' returned.
    ''' </summary>
    Public Function EndGetRIP(ByVal asyncResult As System.IAsyncResult, ByRef mode As RIPMode) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        mode = CType(results(1), RIPMode)
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Overloads Sub GetRIPAsync(ByVal interfaceName As String)
        Me.GetRIPAsync(interfaceName, Nothing)
    End Sub

    Public Overloads Sub GetRIPAsync(ByVal interfaceName As String, ByVal userState As Object)
        If (Me.GetRIPOperationCompleted Is Nothing) Then
            Me.GetRIPOperationCompleted = AddressOf Me.OnGetRIPOperationCompleted
        End If
        ' Only interfaceName is sent. Both outputs reach subscribers through
        ' GetRIPCompletedEventArgs.
        Me.InvokeAsync("GetRIP", New Object() {interfaceName}, Me.GetRIPOperationCompleted, userState)
    End Sub

    Private Sub OnGetRIPOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is passed on, so one args object can expose both the state
            ' and the mode.
            RaiseEvent GetRIPCompleted(Me, New GetRIPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The port is chosen by a PortId value rather than a name string, so no IsNullable attribute
    ''' applies to it. Both arguments are serialized through their own types' XML mapping.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateEthernetIPAssignationMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateEthernetIPAssignationMode(ByVal portId As PortId, ByVal assignationMode As IPAssignationMode)
        ' portId and assignationMode are sent in declaration order, which matches the element
        ' order of the wrapped request.
        Me.Invoke("UpdateEthernetIPAssignationMode", New Object() {portId, assignationMode})
    End Sub

    Public Function BeginUpdateEthernetIPAssignationMode(ByVal portId As PortId, ByVal assignationMode As IPAssignationMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateEthernetIPAssignationMode", New Object() {portId, assignationMode}, callback, asyncState)
    End Function

    Public Sub EndUpdateEthernetIPAssignationMode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateEthernetIPAssignationModeAsync(ByVal portId As PortId, ByVal assignationMode As IPAssignationMode)
        Me.UpdateEthernetIPAssignationModeAsync(portId, assignationMode, Nothing)
    End Sub

    ''' <summary>
    ''' As with the other updates, a failed request shows up in the completed event's Error, not as
    ''' an exception from this method.
    ''' </summary>
    Public Overloads Sub UpdateEthernetIPAssignationModeAsync(ByVal portId As PortId, ByVal assignationMode As IPAssignationMode, ByVal userState As Object)
        If (Me.UpdateEthernetIPAssignationModeOperationCompleted Is Nothing) Then
            Me.UpdateEthernetIPAssignationModeOperationCompleted = AddressOf Me.OnUpdateEthernetIPAssignationModeOperationCompleted
        End If
        Me.InvokeAsync("UpdateEthernetIPAssignationMode", New Object() {portId, assignationMode}, Me.UpdateEthernetIPAssignationModeOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateEthernetIPAssignationModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateEthernetIPAssignationModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateEthernetIPAssignationModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The return value comes from a response element named assignationMode, set by the attribute
    ''' on the return type, and not from one named after the method.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetEthernetIPAssignationMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetEthernetIPAssignationMode(ByVal portId As PortId) As <System.Xml.Serialization.XmlElementAttribute("assignationMode")> IPAssignationMode
        ' The port identifier is the single input, and the reply has no ByRef outputs, so only
        ' slot 0 is read.
        Dim results() As Object = Me.Invoke("GetEthernetIPAssignationMode", New Object() {portId})
        Return CType(results(0), IPAssignationMode)
    End Function

    Public Function BeginGetEthernetIPAssignationMode(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetEthernetIPAssignationMode", New Object() {portId}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Must be paired with BeginGetEthernetIPAssignationMode. Calling it with the IAsyncResult of a
    ''' different operation would unpack the wrong reply shape.
    ''' </summary>
    Public Function EndGetEthernetIPAssignationMode(ByVal asyncResult As System.IAsyncResult) As IPAssignationMode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), IPAssignationMode)
    End Function

    Public Overloads Sub GetEthernetIPAssignationModeAsync(ByVal portId As PortId)
        Me.GetEthernetIPAssignationModeAsync(portId, Nothing)
    End Sub

    ''' <summary>
    ''' The delegate field is set once. Later calls reuse it with a new userState each time.
    ''' </summary>
    Public Overloads Sub GetEthernetIPAssignationModeAsync(ByVal portId As PortId, ByVal userState As Object)
        If (Me.GetEthernetIPAssignationModeOperationCompleted Is Nothing) Then
            Me.GetEthernetIPAssignationModeOperationCompleted = AddressOf Me.OnGetEthernetIPAssignationModeOperationCompleted
        End If
        Me.InvokeAsync("GetEthernetIPAssignationMode", New Object() {portId}, Me.GetEthernetIPAssignationModeOperationCompleted, userState)
    End Sub

    Private Sub OnGetEthernetIPAssignationModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetEthernetIPAssignationModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args read the mode out of Results, in the same place the blocking call
            ' reads it.
            RaiseEvent GetEthernetIPAssignationModeCompleted(Me, New GetEthernetIPAssignationModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' bridgeName may be Nothing and is then sent as nil. priority is an Integer and is always
    ''' sent, so 0 is transmitted as a real value and does not mean "not set".
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateBridgeSpanningTreeProtocol", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateBridgeSpanningTreeProtocol(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal bridgeName As String, ByVal state As EnabledDisabled, ByVal priority As Integer)
        ' The three inputs go out in one wrapped request, in parameter order.
        Me.Invoke("UpdateBridgeSpanningTreeProtocol", New Object() {bridgeName, state, priority})
    End Sub

    Public Function BeginUpdateBridgeSpanningTreeProtocol(ByVal bridgeName As String, ByVal state As EnabledDisabled, ByVal priority As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateBridgeSpanningTreeProtocol", New Object() {bridgeName, state, priority}, callback, asyncState)
    End Function

    Public Sub EndUpdateBridgeSpanningTreeProtocol(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateBridgeSpanningTreeProtocolAsync(ByVal bridgeName As String, ByVal state As EnabledDisabled, ByVal priority As Integer)
        Me.UpdateBridgeSpanningTreeProtocolAsync(bridgeName, state, priority, Nothing)
    End Sub

    ''' <summary>
    ''' Event-style update. The request carries the bridge name, the state and the priority, and the
    ''' result arrives in UpdateBridgeSpanningTreeProtocolCompleted.
    ''' </summary>
    Public Overloads Sub UpdateBridgeSpanningTreeProtocolAsync(ByVal bridgeName As String, ByVal state As EnabledDisabled, ByVal priority As Integer, ByVal userState As Object)
        If (Me.UpdateBridgeSpanningTreeProtocolOperationCompleted Is Nothing) Then
            Me.UpdateBridgeSpanningTreeProtocolOperationCompleted = AddressOf Me.OnUpdateBridgeSpanningTreeProtocolOperationCompleted
        End If
        Me.InvokeAsync("UpdateBridgeSpanningTreeProtocol", New Object() {bridgeName, state, priority}, Me.UpdateBridgeSpanningTreeProtocolOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateBridgeSpanningTreeProtocolOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateBridgeSpanningTreeProtocolCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateBridgeSpanningTreeProtocolCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Returns the state as the function value and the priority through ByRef, the same shape as
    ''' GetRIP but with an Integer output.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetBridgeSpanningTreeProtocol", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetBridgeSpanningTreeProtocol(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal bridgeName As String, ByRef priority As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetBridgeSpanningTreeProtocol", New Object() {bridgeName})
        ' If the reply decodes to {Enabled, 5}, then priority becomes 5 from slot 1 and the
        ' function returns Enabled from slot 0. CType unboxes the Integer that the serializer
        ' produced.
        priority = CType(results(1), Integer)
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Function BeginGetBridgeSpanningTreeProtocol(ByVal bridgeName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetBridgeSpanningTreeProtocol", New Object() {bridgeName}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Unpacks the same two slots as the blocking call.
    ''' </summary>
    Public Function EndGetBridgeSpanningTreeProtocol(ByVal asyncResult As System.IAsyncResult, ByRef priority As Integer) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        priority = CType(results(1), Integer)
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Overloads Sub GetBridgeSpanningTreeProtocolAsync(ByVal bridgeName As String)
        Me.GetBridgeSpanningTreeProtocolAsync(bridgeName, Nothing)
    End Sub

    Public Overloads Sub GetBridgeSpanningTreeProtocolAsync(ByVal bridgeName As String, ByVal userState As Object)
        If (Me.GetBridgeSpanningTreeProtocolOperationCompleted Is Nothing) Then
            Me.GetBridgeSpanningTreeProtocolOperationCompleted = AddressOf Me.OnGetBridgeSpanningTreeProtocolOperationCompleted
        End If
        ' Only bridgeName is sent. The priority comes back inside
        ' GetBridgeSpanningTreeProtocolCompletedEventArgs.
        Me.InvokeAsync("GetBridgeSpanningTreeProtocol", New Object() {bridgeName}, Me.GetBridgeSpanningTreeProtocolOperationCompleted, userState)
    End Sub

    Private Sub OnGetBridgeSpanningTreeProtocolOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetBridgeSpanningTreeProtocolCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args receive the raw Results, so subscribers reach both the state and the
            ' priority through them.
            RaiseEvent GetBridgeSpanningTreeProtocolCompleted(Me, New GetBridgeSpanningTreeProtocolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' This variant has no priority argument: the request carries only the bridge name and the
    ''' state. The action URI is split mid-word like the others.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVLANBridgeSpanningTreeProtoco" & _
        "l", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateVLANBridgeSpanningTreeProtocol(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal bridgeName As String, ByVal state As EnabledDisabled)
        ' Two inputs in parameter order. There is no reply value to unpack.
        Me.Invoke("UpdateVLANBridgeSpanningTreeProtocol", New Object() {bridgeName, state})
    End Sub

    Public Function BeginUpdateVLANBridgeSpanningTreeProtocol(ByVal bridgeName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateVLANBridgeSpanningTreeProtocol", New Object() {bridgeName, state}, callback, asyncState)
    End Function

    Public Sub EndUpdateVLANBridgeSpanningTreeProtocol(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateVLANBridgeSpanningTreeProtocolAsync(ByVal bridgeName As String, ByVal state As EnabledDisabled)
        Me.UpdateVLANBridgeSpanningTreeProtocolAsync(bridgeName, state, Nothing)
    End Sub

    ''' <summary>
    ''' Reports through UpdateVLANBridgeSpanningTreeProtocolCompleted with only the error, cancel
    ''' and state information.
    ''' </summary>
    Public Overloads Sub UpdateVLANBridgeSpanningTreeProtocolAsync(ByVal bridgeName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateVLANBridgeSpanningTreeProtocolOperationCompleted Is Nothing) Then
            Me.UpdateVLANBridgeSpanningTreeProtocolOperationCompleted = AddressOf Me.OnUpdateVLANBridgeSpanningTreeProtocolOperationCompleted
        End If
        Me.InvokeAsync("UpdateVLANBridgeSpanningTreeProtocol", New Object() {bridgeName, state}, Me.UpdateVLANBridgeSpanningTreeProtocolOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateVLANBridgeSpanningTreeProtocolOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVLANBridgeSpanningTreeProtocolCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses plain AsyncCompletedEventArgs because the operation returns no data.
            RaiseEvent UpdateVLANBridgeSpanningTreeProtocolCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' This is a separate service operation with its own action URI, not an overload of the one
    ''' above, so choosing between the two decides which message is sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVLANBridgeSpanningTreeProtoco" & _
        "lWithPriority", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateVLANBridgeSpanningTreeProtocolWithPriority(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal bridgeName As String, ByVal state As EnabledDisabled, ByVal priority As Integer)
        ' Sends bridgeName, state and priority in that order, inside the wrapped request element.
        Me.Invoke("UpdateVLANBridgeSpanningTreeProtocolWithPriority", New Object() {bridgeName, state, priority})
    End Sub

    ''' <summary>
    ''' Non-blocking start of the same request. The outcome and any fault come back through the
    ''' matching End method.
    ''' </summary>
    Public Function BeginUpdateVLANBridgeSpanningTreeProtocolWithPriority(ByVal bridgeName As String, ByVal state As EnabledDisabled, ByVal priority As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateVLANBridgeSpanningTreeProtocolWithPriority", New Object() {bridgeName, state, priority}, callback, asyncState)
    End Function

    ''' <summary>
    ''' The returned array is discarded because the operation has no outputs. Faults still surface
    ''' here as exceptions.
    ''' </summary>
    Public Sub EndUpdateVLANBridgeSpanningTreeProtocolWithPriority(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Passes Nothing as userState, so the completion cannot be matched to a specific call by its
    ''' state.
    ''' </summary>
    Public Overloads Sub UpdateVLANBridgeSpanningTreeProtocolWithPriorityAsync(ByVal bridgeName As String, ByVal state As EnabledDisabled, ByVal priority As Integer)
        Me.UpdateVLANBridgeSpanningTreeProtocolWithPriorityAsync(bridgeName, state, priority, Nothing)
    End Sub

End Class
