' Client-side proxy that calls remote SOAP operations over HTTP: reading and changing WDS link
' security and QoS, a radio's acknowledgement distance, and VLAN settings of a network profile.
' Most operations come in three shapes: a blocking call through Invoke, a Begin/End pair built on
' IAsyncResult, and an event-based …Async call. The event-based call routes completion through a
' cached SendOrPostCallback to a private On…Completed handler, which raises the matching
' …Completed event. Arguments travel as positional object arrays, and results come back as object
' arrays indexed return value first, then ByRef parameters. The only state the class holds is the
' per-operation callback delegates, created on first use and then reused.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Holds the completion delegate for the event-based GetWDSWepSecurity call. It stays Nothing
    ''' until the first GetWDSWepSecurityAsync call and is then reused, so repeated calls do not
    ''' build a new delegate each time. Each field below plays the same role for its own operation.
    ''' </summary>
    Private GetWDSWepSecurityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWDSPSKOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWDSPSKOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWDSQoSOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWDSQoSOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioAckDistanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioAckDistanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVLANOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVLANOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddVLANOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Starts the request and returns at once with an IAsyncResult, which must later be passed to
    ''' EndGetWDSWepSecurity. The base class uses the operation name string to find this class's
    ''' SOAP metadata for it, so the string must match the method name exactly.
    ''' </summary>
    Public Function BeginGetWDSWepSecurity(ByVal wdsName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWDSWepSecurity", New Object() {wdsName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the call started by BeginGetWDSWepSecurity finishes. EndInvoke rethrows any
    ''' SOAP fault or transport error here. The response carries a single value, so results(0) is
    ''' the whole answer; a nil element arrives as Nothing.
    ''' </summary>
    Public Function EndGetWDSWepSecurity(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState, so completion events from overlapping
    ''' calls made this way cannot be told apart by their UserState.
    ''' </summary>
    Public Overloads Sub GetWDSWepSecurityAsync(ByVal wdsName As String)
        Me.GetWDSWepSecurityAsync(wdsName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Creates the cached callback on first use only, then queues the call. InvokeAsync posts the
    ''' callback back through the synchronization context that was current when the call was made,
    ''' so handlers of a UI caller run on that caller's thread. The base class tracks outstanding
    ''' calls by userState, so concurrent calls should each use a distinct one.
    ''' </summary>
    Public Overloads Sub GetWDSWepSecurityAsync(ByVal wdsName As String, ByVal userState As Object)
        If (Me.GetWDSWepSecurityOperationCompleted Is Nothing) Then
            Me.GetWDSWepSecurityOperationCompleted = AddressOf Me.OnGetWDSWepSecurityOperationCompleted
        End If
        Me.InvokeAsync("GetWDSWepSecurity", New Object() {wdsName}, Me.GetWDSWepSecurityOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs once the asynchronous call ends, whether it succeeded, failed or was cancelled. When
    ''' nothing is subscribed to the event, the outcome, including any error, is dropped without
    ''' notice. Otherwise the whole Results array is passed to the typed event args together with
    ''' Error, Cancelled and UserState.
    ''' </summary>
    Private Sub OnGetWDSWepSecurityOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWDSWepSecurityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetWDSWepSecurityCompleted(Me, New GetWDSWepSecurityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Blocking update sent as document/literal wrapped: the parameters become child elements, in
    ''' signature order, of a wrapper element named after the operation. IsNullable:=true makes a
    ''' Nothing argument go out as an element marked nil rather than being left out. The response
    ''' carries no values, so Invoke's result is ignored.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWDSPSK", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWDSPSK(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wdsName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal psk As String)
        Me.Invoke("UpdateWDSPSK", New Object() {wdsName, psk})
    End Sub
    
    ''' <summary>
    ''' Begins the update without blocking. The argument array must list wdsName before psk to match
    ''' the signature the base class serializes from.
    ''' </summary>
    Public Function BeginUpdateWDSPSK(ByVal wdsName As String, ByVal psk As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateWDSPSK", New Object() {wdsName, psk}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must still be called even though nothing is returned, because this is where a fault or
    ''' transport error from the call surfaces.
    ''' </summary>
    Public Sub EndUpdateWDSPSK(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateWDSPSKAsync(ByVal wdsName As String, ByVal psk As String)
        Me.UpdateWDSPSKAsync(wdsName, psk, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy callback setup as the other event-based calls. Completion is reported with plain
    ''' AsyncCompletedEventArgs because an update returns no values.
    ''' </summary>
    Public Overloads Sub UpdateWDSPSKAsync(ByVal wdsName As String, ByVal psk As String, ByVal userState As Object)
        If (Me.UpdateWDSPSKOperationCompleted Is Nothing) Then
            Me.UpdateWDSPSKOperationCompleted = AddressOf Me.OnUpdateWDSPSKOperationCompleted
        End If
        Me.InvokeAsync("UpdateWDSPSK", New Object() {wdsName, psk}, Me.UpdateWDSPSKOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateWDSPSKCompleted only when there are subscribers. Callers learn of a failure by
    ''' checking Error on the event args, not by catching an exception.
    ''' </summary>
    Private Sub OnUpdateWDSPSKOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWDSPSKCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateWDSPSKCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Blocking read whose response element is named "psk" by the return-value attribute.
    ''' IsNullable on that element means a nil key in the response comes back as Nothing, not as an
    ''' exception.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWDSPSK", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWDSPSK(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wdsName As String) As <System.Xml.Serialization.XmlElementAttribute("psk", IsNullable:=true)> String
        Dim results() As Object = Me.Invoke("GetWDSPSK", New Object() {wdsName})
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetWDSPSK(ByVal wdsName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWDSPSK", New Object() {wdsName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes a BeginGetWDSPSK call. results(0) holds the psk element's value, converted with
    ''' CType.
    ''' </summary>
    Public Function EndGetWDSPSK(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetWDSPSKAsync(ByVal wdsName As String)
        Me.GetWDSPSKAsync(wdsName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the read under the shared lazily created callback. The result reaches subscribers
    ''' through GetWDSPSKCompletedEventArgs, not a return value.
    ''' </summary>
    Public Overloads Sub GetWDSPSKAsync(ByVal wdsName As String, ByVal userState As Object)
        If (Me.GetWDSPSKOperationCompleted Is Nothing) Then
            Me.GetWDSPSKOperationCompleted = AddressOf Me.OnGetWDSPSKOperationCompleted
        End If
        Me.InvokeAsync("GetWDSPSK", New Object() {wdsName}, Me.GetWDSPSKOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes the full Results array on, so the typed event args can expose the psk value that the
    ''' synchronous form would have returned.
    ''' </summary>
    Private Sub OnGetWDSPSKOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWDSPSKCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetWDSPSKCompleted(Me, New GetWDSPSKCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Blocking update of the link's traffic priority. Unlike wdsName, trafficPriority carries no
    ''' IsNullable marking, so it is serialized without a nil option.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWDSQoS", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWDSQoS(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wdsName As String, ByVal trafficPriority As TrafficPriority)
        Me.Invoke("UpdateWDSQoS", New Object() {wdsName, trafficPriority})
    End Sub
    
    ''' <summary>
    ''' The array order wdsName then trafficPriority has to match the parameter order of
    ''' UpdateWDSQoS, because the base class maps values to elements by position.
    ''' </summary>
    Public Function BeginUpdateWDSQoS(ByVal wdsName As String, ByVal trafficPriority As TrafficPriority, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateWDSQoS", New Object() {wdsName, trafficPriority}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateWDSQoS(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateWDSQoSAsync(ByVal wdsName As String, ByVal trafficPriority As TrafficPriority)
        Me.UpdateWDSQoSAsync(wdsName, trafficPriority, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the QoS update. Its completion, like that of the other updates, carries only error,
    ''' cancellation and user state.
    ''' </summary>
    Public Overloads Sub UpdateWDSQoSAsync(ByVal wdsName As String, ByVal trafficPriority As TrafficPriority, ByVal userState As Object)
        If (Me.UpdateWDSQoSOperationCompleted Is Nothing) Then
            Me.UpdateWDSQoSOperationCompleted = AddressOf Me.OnUpdateWDSQoSOperationCompleted
        End If
        Me.InvokeAsync("UpdateWDSQoS", New Object() {wdsName, trafficPriority}, Me.UpdateWDSQoSOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWDSQoSOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWDSQoSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateWDSQoSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Blocking read whose response element is named "trafficPriority". The boxed results(0) is
    ''' converted back to TrafficPriority with CType.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWDSQoS", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWDSQoS(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wdsName As String) As <System.Xml.Serialization.XmlElementAttribute("trafficPriority")> TrafficPriority
        Dim results() As Object = Me.Invoke("GetWDSQoS", New Object() {wdsName})
        Return CType(results(0),TrafficPriority)
    End Function
    
    Public Function BeginGetWDSQoS(ByVal wdsName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWDSQoS", New Object() {wdsName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the matching BeginGetWDSQoS call completes, then applies the same conversion as
    ''' GetWDSQoS to results(0).
    ''' </summary>
    Public Function EndGetWDSQoS(ByVal asyncResult As System.IAsyncResult) As TrafficPriority
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),TrafficPriority)
    End Function
    
    Public Overloads Sub GetWDSQoSAsync(ByVal wdsName As String)
        Me.GetWDSQoSAsync(wdsName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the QoS read. Subscribers read the priority from GetWDSQoSCompletedEventArgs, which
    ''' is built from the raw Results.
    ''' </summary>
    Public Overloads Sub GetWDSQoSAsync(ByVal wdsName As String, ByVal userState As Object)
        If (Me.GetWDSQoSOperationCompleted Is Nothing) Then
            Me.GetWDSQoSOperationCompleted = AddressOf Me.OnGetWDSQoSOperationCompleted
        End If
        Me.InvokeAsync("GetWDSQoS", New Object() {wdsName}, Me.GetWDSQoSOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWDSQoSOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWDSQoSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetWDSQoSCompleted(Me, New GetWDSQoSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Blocking update that addresses a radio by DeviceId rather than by WDS name. Neither
    ''' parameter has an XmlElement attribute, so both are serialized under their parameter names
    ''' with default settings.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioAckDistance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioAckDistance(ByVal deviceId As DeviceId, ByVal distance As AckDistance)
        Me.Invoke("UpdateRadioAckDistance", New Object() {deviceId, distance})
    End Sub
    
    ''' <summary>
    ''' Begins the distance update. The array order deviceId then distance follows the
    ''' UpdateRadioAckDistance signature.
    ''' </summary>
    Public Function BeginUpdateRadioAckDistance(ByVal deviceId As DeviceId, ByVal distance As AckDistance, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRadioAckDistance", New Object() {deviceId, distance}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateRadioAckDistance(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRadioAckDistanceAsync(ByVal deviceId As DeviceId, ByVal distance As AckDistance)
        Me.UpdateRadioAckDistanceAsync(deviceId, distance, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the distance update, reusing the cached callback once it exists.
    ''' </summary>
    Public Overloads Sub UpdateRadioAckDistanceAsync(ByVal deviceId As DeviceId, ByVal distance As AckDistance, ByVal userState As Object)
        If (Me.UpdateRadioAckDistanceOperationCompleted Is Nothing) Then
            Me.UpdateRadioAckDistanceOperationCompleted = AddressOf Me.OnUpdateRadioAckDistanceOperationCompleted
        End If
        Me.InvokeAsync("UpdateRadioAckDistance", New Object() {deviceId, distance}, Me.UpdateRadioAckDistanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioAckDistanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioAckDistanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRadioAckDistanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Blocking read whose single response element is named "distance". It is returned as an
    ''' AckDistance through CType on results(0).
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioAckDistance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioAckDistance(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("distance")> AckDistance
        Dim results() As Object = Me.Invoke("GetRadioAckDistance", New Object() {deviceId})
        Return CType(results(0),AckDistance)
    End Function
    
    Public Function BeginGetRadioAckDistance(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioAckDistance", New Object() {deviceId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Pairs with BeginGetRadioAckDistance. Calling it with an IAsyncResult from a different
    ''' operation would misread the results array.
    ''' </summary>
    Public Function EndGetRadioAckDistance(ByVal asyncResult As System.IAsyncResult) As AckDistance
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),AckDistance)
    End Function
    
    Public Overloads Sub GetRadioAckDistanceAsync(ByVal deviceId As DeviceId)
        Me.GetRadioAckDistanceAsync(deviceId, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the distance read. The value reaches subscribers through
    ''' GetRadioAckDistanceCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub GetRadioAckDistanceAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioAckDistanceOperationCompleted Is Nothing) Then
            Me.GetRadioAckDistanceOperationCompleted = AddressOf Me.OnGetRadioAckDistanceOperationCompleted
        End If
        Me.InvokeAsync("GetRadioAckDistance", New Object() {deviceId}, Me.GetRadioAckDistanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioAckDistanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioAckDistanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetRadioAckDistanceCompleted(Me, New GetRadioAckDistanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Blocking update of a network profile's VLAN addressing. The six values are sent
    ''' positionally, so the array must keep the signature's order. For example, swapping ipMask and
    ''' ipGateway in the array would send the gateway text inside the ipMask element without any
    ''' error.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVLAN", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVLAN(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal networkProfileName As String, ByVal assignationMode As IPAssignationMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipGateway As String, ByVal natState As EnabledDisabled)
        Me.Invoke("UpdateVLAN", New Object() {networkProfileName, assignationMode, ipAddress, ipMask, ipGateway, natState})
    End Sub
    
    ''' <summary>
    ''' Takes the same six values as UpdateVLAN, in the same order, followed by the callback and
    ''' state for the IAsyncResult pattern.
    ''' </summary>
    Public Function BeginUpdateVLAN(ByVal networkProfileName As String, ByVal assignationMode As IPAssignationMode, ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal natState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateVLAN", New Object() {networkProfileName, assignationMode, ipAddress, ipMask, ipGateway, natState}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVLAN(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateVLANAsync(ByVal networkProfileName As String, ByVal assignationMode As IPAssignationMode, ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal natState As EnabledDisabled)
        Me.UpdateVLANAsync(networkProfileName, assignationMode, ipAddress, ipMask, ipGateway, natState, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the VLAN update. The object array here must stay identical in order to the one in
    ''' UpdateVLAN and BeginUpdateVLAN.
    ''' </summary>
    Public Overloads Sub UpdateVLANAsync(ByVal networkProfileName As String, ByVal assignationMode As IPAssignationMode, ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal natState As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateVLANOperationCompleted Is Nothing) Then
            Me.UpdateVLANOperationCompleted = AddressOf Me.OnUpdateVLANOperationCompleted
        End If
        Me.InvokeAsync("UpdateVLAN", New Object() {networkProfileName, assignationMode, ipAddress, ipMask, ipGateway, natState}, Me.UpdateVLANOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVLANOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVLANCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVLANCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Only networkProfileName is sent. The ByRef parameters act as outputs: their incoming values
    ''' are ignored and overwritten from the response. The wrapped response holds seven values: the
    ''' return value, named portId, then the six ByRef parameters.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVLAN", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVLAN(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal networkProfileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef vlanId As String, ByRef assignationMode As IPAssignationMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ipMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ipGateway As String, ByRef natState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("portId")> PortId
        ' results is laid out as return value first, then each ByRef parameter in declaration
        ' order. For example, index 0 is portId, index 1 is vlanId and index 6 is natState.
        Dim results() As Object = Me.Invoke("GetVLAN", New Object() {networkProfileName})
        ' Output parameters are assigned before the return value, so every ByRef argument has been
        ' filled by the time the function returns.
        vlanId = CType(results(1),String)
        assignationMode = CType(results(2),IPAssignationMode)
        ipAddress = CType(results(3),String)
        ipMask = CType(results(4),String)
        ipGateway = CType(results(5),String)
        natState = CType(results(6),EnabledDisabled)
        ' The port identifier sits at index 0 because it is the function's return value, not an
        ' output parameter.
        Return CType(results(0),PortId)
    End Function
    
    ''' <summary>
    ''' Sends only the profile name. The six output values are collected later through the ByRef
    ''' parameters of EndGetVLAN.
    ''' </summary>
    Public Function BeginGetVLAN(ByVal networkProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVLAN", New Object() {networkProfileName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Repeats GetVLAN's index mapping exactly. If the response layout or the parameter order
    ''' changes, both methods must change together or values will land in the wrong variables.
    ''' </summary>
    Public Function EndGetVLAN(ByVal asyncResult As System.IAsyncResult, ByRef vlanId As String, ByRef assignationMode As IPAssignationMode, ByRef ipAddress As String, ByRef ipMask As String, ByRef ipGateway As String, ByRef natState As EnabledDisabled) As PortId
        Dim results() As Object = Me.EndInvoke(asyncResult)
        vlanId = CType(results(1),String)
        assignationMode = CType(results(2),IPAssignationMode)
        ipAddress = CType(results(3),String)
        ipMask = CType(results(4),String)
        ipGateway = CType(results(5),String)
        natState = CType(results(6),EnabledDisabled)
        Return CType(results(0),PortId)
    End Function
    
    Public Overloads Sub GetVLANAsync(ByVal networkProfileName As String)
        Me.GetVLANAsync(networkProfileName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the VLAN read. Because there are no ByRef outputs here, all seven response values
    ''' reach subscribers only through GetVLANCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub GetVLANAsync(ByVal networkProfileName As String, ByVal userState As Object)
        If (Me.GetVLANOperationCompleted Is Nothing) Then
            Me.GetVLANOperationCompleted = AddressOf Me.OnGetVLANOperationCompleted
        End If
        Me.InvokeAsync("GetVLAN", New Object() {networkProfileName}, Me.GetVLANOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Hands the complete seven-element Results array to GetVLANCompletedEventArgs. Any accessors
    ''' on that type depend on the index layout used in GetVLAN.
    ''' </summary>
    Private Sub OnGetVLANOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVLANCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetVLANCompleted(Me, New GetVLANCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Blocking creation of a VLAN for a profile. It takes the same values as UpdateVLAN plus
    ''' portId in second position, and portId has the same type that GetVLAN returns. The
    ''' seven-element array must follow this signature's order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddVLAN", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddVLAN(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal networkProfileName As String, ByVal portId As PortId, ByVal assignationMode As IPAssignationMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipGateway As String, ByVal natState As EnabledDisabled)
        Me.Invoke("AddVLAN", New Object() {networkProfileName, portId, assignationMode, ipAddress, ipMask, ipGateway, natState})
    End Sub
    
    ''' <summary>
    ''' Begins the add. portId stays second in the array, between networkProfileName and
    ''' assignationMode.
    ''' </summary>
    Public Function BeginAddVLAN(ByVal networkProfileName As String, ByVal portId As PortId, ByVal assignationMode As IPAssignationMode, ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal natState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddVLAN", New Object() {networkProfileName, portId, assignationMode, ipAddress, ipMask, ipGateway, natState}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Surfaces any fault from the add. There is no return value to read.
    ''' </summary>
    Public Sub EndAddVLAN(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub AddVLANAsync(ByVal networkProfileName As String, ByVal portId As PortId, ByVal assignationMode As IPAssignationMode, ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal natState As EnabledDisabled)
        Me.AddVLANAsync(networkProfileName, portId, assignationMode, ipAddress, ipMask, ipGateway, natState, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the add with the same seven positional values as AddVLAN, plus the caller's
    ''' userState.
    ''' </summary>
    Public Overloads Sub AddVLANAsync(ByVal networkProfileName As String, ByVal portId As PortId, ByVal assignationMode As IPAssignationMode, ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal natState As EnabledDisabled, ByVal userState As Object)
        If (Me.AddVLANOperationCompleted Is Nothing) Then
            Me.AddVLANOperationCompleted = AddressOf Me.OnAddVLANOperationCompleted
        End If
        Me.InvokeAsync("AddVLAN", New Object() {networkProfileName, portId, assignationMode, ipAddress, ipMask, ipGateway, natState}, Me.AddVLANOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports completion with plain AsyncCompletedEventArgs, and only when AddVLANCompleted has
    ''' subscribers.
    ''' </summary>
    Private Sub OnAddVLANOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddVLANCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddVLANCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
