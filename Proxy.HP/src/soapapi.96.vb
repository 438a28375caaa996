' Calls a remote SOAP service to read and change settings identified by a vscName, and the channel
' and mode of a device radio. Operations come in up to three styles, all on the base
' SoapHttpClientProtocol: a blocking call through Invoke, a Begin/End pair through BeginInvoke and
' EndInvoke, and an event-based Async call through InvokeAsync. Arguments go out as an Object
' array in the service's parameter order. Replies return as an Object array with the return value
' in slot 0 and any ByRef outputs after it. Each operation keeps one lazily created completion
' callback that routes InvokeAsync results to its Completed event.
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
    ''' Holds the delegate handed to InvokeAsync for this operation. It stays Nothing until the
    ''' first Async call creates it, and is then reused, so later calls don't build a new delegate
    ''' each time.
    ''' </summary>
    Private UpdateVirtualSCL3MobilityStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCL3MobilityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCL2FastAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCL3MobilityStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCL3MobilityOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Like the other callback fields, this one belongs to one operation only. It points at a
    ''' handler that raises one specific event, so sharing it between operations would report one
    ''' call's completion through another operation's event.
    ''' </summary>
    Private UpdateRadioChannelAndModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioChannelAndModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCRadioAssignationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCRadioAssignationOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCL3MobilityStateAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The check makes delegate creation happen once per proxy instance. The field is not
        ' locked, so two threads racing here can each assign a delegate; the result is the same
        ' either way, since both point at the same handler.
        If (Me.UpdateVirtualSCL3MobilityStateOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCL3MobilityStateOperationCompleted = AddressOf Me.OnUpdateVirtualSCL3MobilityStateOperationCompleted
        End If
        ' Only vscName and state are sent, in that order. userState is not serialized; the base
        ' class keeps it to identify this call and returns it as UserState in the Completed event.
        ' Passing a non-Nothing userState that a pending call is still using makes InvokeAsync
        ' throw, so concurrent calls need distinct state objects or Nothing.
        Me.InvokeAsync("UpdateVirtualSCL3MobilityState", New Object() {vscName, state}, Me.UpdateVirtualSCL3MobilityStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCL3MobilityStateOperationCompleted(ByVal arg As Object)
        ' UpdateVirtualSCL3MobilityStateCompletedEvent is the event's implicit backing delegate,
        ' which is Nothing while no handler is attached. When nobody listens, a finished call,
        ' even a failed one, is dropped without any report.
        If (Not (Me.UpdateVirtualSCL3MobilityStateCompletedEvent) Is Nothing) Then
            ' The base class posts an InvokeCompletedEventArgs as the callback argument, so this
            ' cast recovers its Error, Cancelled, UserState and Results.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no value, so only Error, Cancelled and UserState are forwarded. A
            ' handler must check Error itself, because a SOAP fault or transport failure arrives
            ' there instead of being thrown.
            RaiseEvent UpdateVirtualSCL3MobilityStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCL3Mobility", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCL3Mobility(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled, ByVal homeNetworkSelectionMethod As L3MobilityHNSMethod, ByVal homeNetworkSelectionFallbackMethod As L3MobilityHNSMethod)
        ' Blocks until the reply arrives. The four values are serialized in this order as children
        ' of the wrapped request element, and because of IsNullable a vscName of Nothing is sent
        ' as a nil element rather than omitted. A fault from the service surfaces here as a thrown
        ' SoapException, and the returned array is ignored since the operation has no outputs.
        Me.Invoke("UpdateVirtualSCL3Mobility", New Object() {vscName, state, homeNetworkSelectionMethod, homeNetworkSelectionFallbackMethod})
    End Sub
    
    Public Function BeginUpdateVirtualSCL3Mobility(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal homeNetworkSelectionMethod As L3MobilityHNSMethod, ByVal homeNetworkSelectionFallbackMethod As L3MobilityHNSMethod, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and returns at once. callback runs when the
        ' reply is in, and asyncState is exposed on the returned IAsyncResult. The caller must
        ' later pass that IAsyncResult to EndUpdateVirtualSCL3Mobility to learn whether the
        ' request failed.
        Return Me.BeginInvoke("UpdateVirtualSCL3Mobility", New Object() {vscName, state, homeNetworkSelectionMethod, homeNetworkSelectionFallbackMethod}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCL3Mobility(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the call if it is still running and rethrows any fault the request produced.
        ' The IAsyncResult must come from the matching Begin method of this proxy.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCL3MobilityAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal homeNetworkSelectionMethod As L3MobilityHNSMethod, ByVal homeNetworkSelectionFallbackMethod As L3MobilityHNSMethod)
        ' Passing Nothing as userState lets several of these calls run at once without clashing,
        ' but the Completed event then can't tell them apart by UserState.
        Me.UpdateVirtualSCL3MobilityAsync(vscName, state, homeNetworkSelectionMethod, homeNetworkSelectionFallbackMethod, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCL3MobilityAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal homeNetworkSelectionMethod As L3MobilityHNSMethod, ByVal homeNetworkSelectionFallbackMethod As L3MobilityHNSMethod, ByVal userState As Object)
        If (Me.UpdateVirtualSCL3MobilityOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCL3MobilityOperationCompleted = AddressOf Me.OnUpdateVirtualSCL3MobilityOperationCompleted
        End If
        ' Uses the same argument order as the blocking call. homeNetworkSelectionMethod and
        ' homeNetworkSelectionFallbackMethod share a type, so swapping them here would send each
        ' to the other's request element with no error.
        Me.InvokeAsync("UpdateVirtualSCL3Mobility", New Object() {vscName, state, homeNetworkSelectionMethod, homeNetworkSelectionFallbackMethod}, Me.UpdateVirtualSCL3MobilityOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCL3MobilityOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCL3MobilityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event is raised on the synchronization context that was current when InvokeAsync
            ' was called. A handler started from a UI thread can therefore touch controls
            ' directly.
            RaiseEvent UpdateVirtualSCL3MobilityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCL2FastAuthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCL2FastAuthentication(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The request carries only vscName. Invoke returns the deserialized reply elements as an
        ' Object array, which here holds just the state element in slot 0.
        Dim results() As Object = Me.Invoke("GetVirtualSCL2FastAuthentication", New Object() {vscName})
        ' The serializer has already turned the element into an EnabledDisabled value, so CType
        ' only unboxes it rather than parsing text.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetVirtualSCL2FastAuthentication(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVirtualSCL2FastAuthentication", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Function EndGetVirtualSCL2FastAuthentication(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke yields the same results layout as Invoke, so the unpacking mirrors the
        ' blocking version. A fault is thrown here, not from the Begin call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCL2FastAuthenticationAsync(ByVal vscName As String)
        ' Forwards with no userState, so the completion is reported with UserState Nothing.
        Me.GetVirtualSCL2FastAuthenticationAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCL2FastAuthenticationAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCL2FastAuthenticationOperationCompleted Is Nothing) Then
            Me.GetVirtualSCL2FastAuthenticationOperationCompleted = AddressOf Me.OnGetVirtualSCL2FastAuthenticationOperationCompleted
        End If
        Me.InvokeAsync("GetVirtualSCL2FastAuthentication", New Object() {vscName}, Me.GetVirtualSCL2FastAuthenticationOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCL2FastAuthenticationOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCL2FastAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this one passes invokeArgs.Results to a typed args class
            ' so the returned state reaches the handler. Error, Cancelled and UserState are
            ' forwarded as for the updates.
            RaiseEvent GetVirtualSCL2FastAuthenticationCompleted(Me, New GetVirtualSCL2FastAuthenticationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCL3MobilityState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCL3MobilityState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The operation name string must match the name of the method carrying the
        ' SoapDocumentMethod attribute, because the base class finds that method's serialization
        ' metadata by this name. Renaming one without the other breaks the call.
        Dim results() As Object = Me.Invoke("GetVirtualSCL3MobilityState", New Object() {vscName})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetVirtualSCL3MobilityState(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVirtualSCL3MobilityState", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Function EndGetVirtualSCL3MobilityState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCL3MobilityStateAsync(ByVal vscName As String)
        Me.GetVirtualSCL3MobilityStateAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCL3MobilityStateAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCL3MobilityStateOperationCompleted Is Nothing) Then
            Me.GetVirtualSCL3MobilityStateOperationCompleted = AddressOf Me.OnGetVirtualSCL3MobilityStateOperationCompleted
        End If
        Me.InvokeAsync("GetVirtualSCL3MobilityState", New Object() {vscName}, Me.GetVirtualSCL3MobilityStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCL3MobilityStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCL3MobilityStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetVirtualSCL3MobilityStateCompleted(Me, New GetVirtualSCL3MobilityStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCL3Mobility", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCL3Mobility(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef homeNetworkSelectionMethod As L3MobilityHNSMethod, ByRef homeNetworkSelectionFallbackMethod As L3MobilityHNSMethod) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The reply holds three elements: the state in slot 0 as the function result, then the
        ' primary and fallback home network selection methods in slots 1 and 2. The two outputs
        ' are ByRef, yet only vscName is sent, because they are outputs only.
        Dim results() As Object = Me.Invoke("GetVirtualSCL3Mobility", New Object() {vscName})
        ' Example: a reply listing state, method and fallback becomes {state, method, fallback}.
        ' Slot 1 goes to homeNetworkSelectionMethod and slot 2 to
        ' homeNetworkSelectionFallbackMethod, matching the order of the ByRef parameters.
        homeNetworkSelectionMethod = CType(results(1),L3MobilityHNSMethod)
        homeNetworkSelectionFallbackMethod = CType(results(2),L3MobilityHNSMethod)
        ' The outputs are assigned before returning, so one round trip gives the caller all three
        ' values.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetVirtualSCL3Mobility(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVirtualSCL3Mobility", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' The Begin call takes no output parameters, so the two ByRef values only become available
    ''' here, from the same slots the blocking method uses.
    ''' </summary>
    Public Function EndGetVirtualSCL3Mobility(ByVal asyncResult As System.IAsyncResult, ByRef homeNetworkSelectionMethod As L3MobilityHNSMethod, ByRef homeNetworkSelectionFallbackMethod As L3MobilityHNSMethod) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        homeNetworkSelectionMethod = CType(results(1),L3MobilityHNSMethod)
        homeNetworkSelectionFallbackMethod = CType(results(2),L3MobilityHNSMethod)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCL3MobilityAsync(ByVal vscName As String)
        Me.GetVirtualSCL3MobilityAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCL3MobilityAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCL3MobilityOperationCompleted Is Nothing) Then
            Me.GetVirtualSCL3MobilityOperationCompleted = AddressOf Me.OnGetVirtualSCL3MobilityOperationCompleted
        End If
        Me.InvokeAsync("GetVirtualSCL3Mobility", New Object() {vscName}, Me.GetVirtualSCL3MobilityOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCL3MobilityOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCL3MobilityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args receive the three-slot Results array. In this style, the values the
            ' blocking call returns through ByRef reach the handler only through that array.
            RaiseEvent GetVirtualSCL3MobilityCompleted(Me, New GetVirtualSCL3MobilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioChannelAndMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioChannelAndMode(ByVal deviceId As DeviceId, ByVal autoState As EnabledDisabled, ByVal channel As Integer, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType)
        ' channel is a plain Integer and no range is enforced on this side. The five values must
        ' stay in this order to match the request elements, and autoState is sent with every
        ' channel change.
        Me.Invoke("UpdateRadioChannelAndMode", New Object() {deviceId, autoState, channel, radioOperatingMode, radioPhyType})
    End Sub
    
    Public Function BeginUpdateRadioChannelAndMode(ByVal deviceId As DeviceId, ByVal autoState As EnabledDisabled, ByVal channel As Integer, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRadioChannelAndMode", New Object() {deviceId, autoState, channel, radioOperatingMode, radioPhyType}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateRadioChannelAndMode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioChannelAndModeAsync(ByVal deviceId As DeviceId, ByVal autoState As EnabledDisabled, ByVal channel As Integer, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType)
        Me.UpdateRadioChannelAndModeAsync(deviceId, autoState, channel, radioOperatingMode, radioPhyType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioChannelAndModeAsync(ByVal deviceId As DeviceId, ByVal autoState As EnabledDisabled, ByVal channel As Integer, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType, ByVal userState As Object)
        If (Me.UpdateRadioChannelAndModeOperationCompleted Is Nothing) Then
            Me.UpdateRadioChannelAndModeOperationCompleted = AddressOf Me.OnUpdateRadioChannelAndModeOperationCompleted
        End If
        ' The Object array loses the parameter types, so the compiler can't catch a misordered
        ' value here. Keep the slot order identical to the blocking call.
        Me.InvokeAsync("UpdateRadioChannelAndMode", New Object() {deviceId, autoState, channel, radioOperatingMode, radioPhyType}, Me.UpdateRadioChannelAndModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioChannelAndModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioChannelAndModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRadioChannelAndModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioChannelAndMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioChannelAndMode(ByRef deviceId As DeviceId, ByRef channel As Integer, ByRef radioOperatingMode As RadioOperatingMode, ByRef radioPhyType As RadioPhyType) As <System.Xml.Serialization.XmlElementAttribute("autoState")> EnabledDisabled
        ' deviceId is both input and output. It is the only value sent, and the reply's copy in
        ' slot 1 replaces the caller's variable, so the original reference is overwritten after
        ' the call.
        Dim results() As Object = Me.Invoke("GetRadioChannelAndMode", New Object() {deviceId})
        deviceId = CType(results(1),DeviceId)
        ' Example: a reply of autoState, the device, channel 6, then mode and phy type becomes
        ' {autoState, device, 6, mode, phyType}. Slot 2 unboxes to 6 for channel, and slots 3 and
        ' 4 fill radioOperatingMode and radioPhyType.
        channel = CType(results(2),Integer)
        radioOperatingMode = CType(results(3),RadioOperatingMode)
        radioPhyType = CType(results(4),RadioPhyType)
        ' autoState is the function result rather than a ByRef output, because the reply's first
        ' element, named autoState, is the return value.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Only the deviceId value is sent. Begin has no ByRef parameters, so the caller's variable is
    ''' not updated until EndGetRadioChannelAndMode is called with a deviceId argument.
    ''' </summary>
    Public Function BeginGetRadioChannelAndMode(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioChannelAndMode", New Object() {deviceId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' The deviceId passed here is overwritten with the reply's slot 1 copy, just as in the
    ''' blocking call, regardless of which variable was used for Begin.
    ''' </summary>
    Public Function EndGetRadioChannelAndMode(ByVal asyncResult As System.IAsyncResult, ByRef deviceId As DeviceId, ByRef channel As Integer, ByRef radioOperatingMode As RadioOperatingMode, ByRef radioPhyType As RadioPhyType) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        deviceId = CType(results(1),DeviceId)
        channel = CType(results(2),Integer)
        radioOperatingMode = CType(results(3),RadioOperatingMode)
        radioPhyType = CType(results(4),RadioPhyType)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioChannelAndModeAsync(ByVal deviceId As DeviceId)
        Me.GetRadioChannelAndModeAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioChannelAndModeAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioChannelAndModeOperationCompleted Is Nothing) Then
            Me.GetRadioChannelAndModeOperationCompleted = AddressOf Me.OnGetRadioChannelAndModeOperationCompleted
        End If
        ' deviceId is passed ByVal in this style, so the caller's reference is never replaced. The
        ' reply values reach GetRadioChannelAndModeCompleted through the callback assigned above.
        Me.InvokeAsync("GetRadioChannelAndMode", New Object() {deviceId}, Me.GetRadioChannelAndModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioChannelAndModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioChannelAndModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetRadioChannelAndModeCompleted(Me, New GetRadioChannelAndModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCRadioAssignation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCRadioAssignation(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal stateRadio1 As EnabledDisabled, ByVal stateRadio2 As EnabledDisabled, ByVal stateRadio3 As EnabledDisabled)
        ' Each radio's state is a separate element, sent in order stateRadio1, stateRadio2,
        ' stateRadio3. All three are sent on every call, so this call has no way to leave one
        ' radio's value out.
        Me.Invoke("UpdateVirtualSCRadioAssignation", New Object() {vscName, stateRadio1, stateRadio2, stateRadio3})
    End Sub
    
    Public Function BeginUpdateVirtualSCRadioAssignation(ByVal vscName As String, ByVal stateRadio1 As EnabledDisabled, ByVal stateRadio2 As EnabledDisabled, ByVal stateRadio3 As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateVirtualSCRadioAssignation", New Object() {vscName, stateRadio1, stateRadio2, stateRadio3}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCRadioAssignation(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCRadioAssignationAsync(ByVal vscName As String, ByVal stateRadio1 As EnabledDisabled, ByVal stateRadio2 As EnabledDisabled, ByVal stateRadio3 As EnabledDisabled)
        Me.UpdateVirtualSCRadioAssignationAsync(vscName, stateRadio1, stateRadio2, stateRadio3, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCRadioAssignationAsync(ByVal vscName As String, ByVal stateRadio1 As EnabledDisabled, ByVal stateRadio2 As EnabledDisabled, ByVal stateRadio3 As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateVirtualSCRadioAssignationOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCRadioAssignationOperationCompleted = AddressOf Me.OnUpdateVirtualSCRadioAssignationOperationCompleted
        End If
        ' userState here only comes back with the completion and is never sent to the service.
        Me.InvokeAsync("UpdateVirtualSCRadioAssignation", New Object() {vscName, stateRadio1, stateRadio2, stateRadio3}, Me.UpdateVirtualSCRadioAssignationOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCRadioAssignationOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCRadioAssignationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVirtualSCRadioAssignationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCRadioAssignation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCRadioAssignation(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef stateRadio2 As EnabledDisabled, ByRef stateRadio3 As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("stateRadio1")> EnabledDisabled
        ' The reply's first element, stateRadio1, becomes the return value, while stateRadio2 and
        ' stateRadio3 come back through ByRef parameters. The three radio states are thus split
        ' between the result and the outputs.
        Dim results() As Object = Me.Invoke("GetVirtualSCRadioAssignation", New Object() {vscName})
        stateRadio2 = CType(results(1),EnabledDisabled)
        ' Example: a reply holding the three radio states in order gives {radio1, radio2, radio3}.
        ' Slot 1 fills stateRadio2, slot 2 fills stateRadio3, and slot 0 is returned.
        stateRadio3 = CType(results(2),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetVirtualSCRadioAssignation(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVirtualSCRadioAssignation", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Function EndGetVirtualSCRadioAssignation(ByVal asyncResult As System.IAsyncResult, ByRef stateRadio2 As EnabledDisabled, ByRef stateRadio3 As EnabledDisabled) As EnabledDisabled
        ' Unpacks the same three slots as the blocking call. If EndInvoke throws, the ByRef
        ' outputs stay untouched, because the exception leaves before any assignment.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        stateRadio2 = CType(results(1),EnabledDisabled)
        stateRadio3 = CType(results(2),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCRadioAssignationAsync(ByVal vscName As String)
        ' With userState Nothing, reads for several vscName values can be pending at once.
        Me.GetVirtualSCRadioAssignationAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCRadioAssignationAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCRadioAssignationOperationCompleted Is Nothing) Then
            Me.GetVirtualSCRadioAssignationOperationCompleted = AddressOf Me.OnGetVirtualSCRadioAssignationOperationCompleted
        End If
        ' Only vscName is sent. The three radio states come back through the completion callback
        ' rather than through any parameter of this method.
        Me.InvokeAsync("GetVirtualSCRadioAssignation", New Object() {vscName}, Me.GetVirtualSCRadioAssignationOperationCompleted, userState)
    End Sub
    
End Class
