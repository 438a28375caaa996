' Client-side SOAP proxy methods that read a station profile's PSK key and set it asynchronously,
' and that read and set per-radio fast-roaming threshold, delta threshold, threshold count and
' minimum RSSI threshold for a DeviceId. Each remote operation is exposed up to three ways: a
' blocking call through Invoke, a Begin/End pair built on IAsyncResult, and event-based Async
' overloads. The Async overloads hand InvokeAsync a SendOrPostCallback that is created once and
' kept in a per-operation field. That callback reaches a private handler, which wraps the outcome
' in event args and raises the matching Completed event. An End method must get the IAsyncResult
' returned by its own Begin method. Getters with two outputs read the state from the first result
' slot and the integer from the second.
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
    Public Overloads Sub UpdateStationProfilePSKKeyAsync(ByVal profileName As String, ByVal key As String, ByVal userState As Object)
        ' The completion delegate is created on the first asynchronous call only and cached in
        ' this field, so every later call on the same client instance reuses one
        ' SendOrPostCallback instead of allocating a new one.
        If (Me.UpdateStationProfilePSKKeyOperationCompleted Is Nothing) Then
            ' AddressOf binds the private handler below; InvokeAsync posts it through the
            ' synchronization context captured when the call starts, so in a UI application the
            ' handler and the event it raises run on the starting thread.
            Me.UpdateStationProfilePSKKeyOperationCompleted = AddressOf Me.OnUpdateStationProfilePSKKeyOperationCompleted
        End If
        ' The argument array order, profileName then key, must match the wrapped request elements
        ' because the serializer maps them by position; userState comes back untouched in the
        ' event args so a caller can match completions to requests.
        Me.InvokeAsync("UpdateStationProfilePSKKey", New Object() {profileName, key}, Me.UpdateStationProfilePSKKeyOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the outcome of the asynchronous PSK key update; the operation returns no data, so
    ''' only error, cancellation and userState are forwarded.
    ''' </summary>
    Private Sub OnUpdateStationProfilePSKKeyOperationCompleted(ByVal arg As Object)
        ' The compiler-generated ...Event field backs the Completed event and is Nothing while no
        ' handler is attached; in that case the outcome, including any error, is silently dropped.
        If (Not (Me.UpdateStationProfilePSKKeyCompletedEvent) Is Nothing) Then
            ' InvokeAsync passes an InvokeCompletedEventArgs as the posted state, so the cast
            ' matches the only way this handler is registered here; any other argument type would
            ' throw InvalidCastException.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A SOAP fault or transport failure is not thrown on this path but carried in Error,
            ' so subscribers must check e.Error and e.Cancelled before treating the update as
            ' applied.
            RaiseEvent UpdateStationProfilePSKKeyCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetStationProfilePSKKey", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetStationProfilePSKKey(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String) As <System.Xml.Serialization.XmlElementAttribute("key", IsNullable:=true)> String
        ' Invoke blocks until the response arrives and returns the response parts as an object
        ' array; profileName is sent as a nillable element, so Nothing is transmitted as xsi:nil
        ' rather than omitted, and a server fault surfaces here as a SoapException.
        Dim results() As Object = Me.Invoke("GetStationProfilePSKKey", New Object() {profileName})
        ' The response has one part, the nillable "key" element, so results(0) is the key and a
        ' nil key comes back as Nothing rather than an empty string.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetStationProfilePSKKey(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking; the returned IAsyncResult must later be passed
        ' to EndGetStationProfilePSKKey to obtain the key or the failure.
        Return Me.BeginInvoke("GetStationProfilePSKKey", New Object() {profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetStationProfilePSKKey(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke waits if the request is still running, and it rethrows here any fault or
        ' transport error that occurred while the call ran in the background.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unpacked the same way as the blocking call: slot 0 holds the key.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetStationProfilePSKKeyAsync(ByVal profileName As String)
        ' Delegates with a Nothing userState, so concurrent completions of this operation cannot
        ' be told apart through e.UserState.
        Me.GetStationProfilePSKKeyAsync(profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetStationProfilePSKKeyAsync(ByVal profileName As String, ByVal userState As Object)
        ' Same lazy, once-per-instance creation of the completion callback as for the other
        ' operations.
        If (Me.GetStationProfilePSKKeyOperationCompleted Is Nothing) Then
            ' Points the cached callback at the handler that builds the typed result args for this
            ' getter.
            Me.GetStationProfilePSKKeyOperationCompleted = AddressOf Me.OnGetStationProfilePSKKeyOperationCompleted
        End If
        ' The key is not returned from this method; it arrives later through the
        ' GetStationProfilePSKKeyCompleted event args.
        Me.InvokeAsync("GetStationProfilePSKKey", New Object() {profileName}, Me.GetStationProfilePSKKeyOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the raw asynchronous outcome into typed event args for subscribers.
    ''' </summary>
    Private Sub OnGetStationProfilePSKKeyOperationCompleted(ByVal arg As Object)
        ' Without any subscriber the fetched key is discarded and nothing else observes the
        ' result.
        If (Not (Me.GetStationProfilePSKKeyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this passes invokeArgs.Results, the raw response array,
            ' to the typed args so a subscriber can read the key from them.
            RaiseEvent GetStationProfilePSKKeyCompleted(Me, New GetStationProfilePSKKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioFastRoamingThreshold", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioFastRoamingThreshold(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal threshold As Integer)
        ' The returned array is ignored because the operation has no outputs; deviceId, state and
        ' threshold are sent in that order, and threshold goes out as given with no range check on
        ' the client side.
        Me.Invoke("UpdateRadioFastRoamingThreshold", New Object() {deviceId, state, threshold})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioFastRoamingThreshold(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal threshold As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin only queues the request; success or failure is known only after the IAsyncResult
        ' is passed to EndUpdateRadioFastRoamingThreshold.
        Return Me.BeginInvoke("UpdateRadioFastRoamingThreshold", New Object() {deviceId, state, threshold}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioFastRoamingThreshold(ByVal asyncResult As System.IAsyncResult)
        ' Even with no result to read, EndInvoke must be called to surface any fault raised by the
        ' update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioFastRoamingThresholdAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal threshold As Integer)
        ' Convenience overload that forwards with a Nothing userState.
        Me.UpdateRadioFastRoamingThresholdAsync(deviceId, state, threshold, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioFastRoamingThresholdAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal threshold As Integer, ByVal userState As Object)
        ' Creates the completion callback on first use and keeps it for later calls.
        If (Me.UpdateRadioFastRoamingThresholdOperationCompleted Is Nothing) Then
            Me.UpdateRadioFastRoamingThresholdOperationCompleted = AddressOf Me.OnUpdateRadioFastRoamingThresholdOperationCompleted
        End If
        ' Same argument order as the blocking call; the outcome is reported only through
        ' UpdateRadioFastRoamingThresholdCompleted.
        Me.InvokeAsync("UpdateRadioFastRoamingThreshold", New Object() {deviceId, state, threshold}, Me.UpdateRadioFastRoamingThresholdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles completion of an update that returns no data, so a plain AsyncCompletedEventArgs is
    ''' enough.
    ''' </summary>
    Private Sub OnUpdateRadioFastRoamingThresholdOperationCompleted(ByVal arg As Object)
        ' A missing subscriber means a failed update goes unnoticed on this path.
        If (Not (Me.UpdateRadioFastRoamingThresholdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error is set when the server rejected the update, for example for a threshold it
            ' does not accept, so e.Error tells success from failure.
            RaiseEvent UpdateRadioFastRoamingThresholdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioFastRoamingThreshold", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioFastRoamingThreshold(ByVal deviceId As DeviceId, ByRef threshold As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The wrapped response carries two parts, state then threshold, and Invoke returns them in
        ' that order.
        Dim results() As Object = Me.Invoke("GetRadioFastRoamingThreshold", New Object() {deviceId})
        ' The second slot is copied into the ByRef parameter before the return; for a response
        ' carrying state S and threshold 20, results is {S, 20}, so threshold becomes 20 and S is
        ' returned.
        threshold = CType(results(1),Integer)
        ' The first slot, the "state" element, is the function result; the cast to EnabledDisabled
        ' relies on the serializer having already produced that enum type.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioFastRoamingThreshold(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form takes no ByRef threshold; the threshold comes back only through
        ' EndGetRadioFastRoamingThreshold.
        Return Me.BeginInvoke("GetRadioFastRoamingThreshold", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioFastRoamingThreshold(ByVal asyncResult As System.IAsyncResult, ByRef threshold As Integer) As EnabledDisabled
        ' Blocks until the response arrives if necessary, and rethrows a failure of the background
        ' request.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Fills the caller's threshold from slot 1, just as the blocking getter does.
        threshold = CType(results(1),Integer)
        ' Returns the state from slot 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioFastRoamingThresholdAsync(ByVal deviceId As DeviceId)
        ' Forwards with a Nothing userState.
        Me.GetRadioFastRoamingThresholdAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioFastRoamingThresholdAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Creates the cached completion callback on first use.
        If (Me.GetRadioFastRoamingThresholdOperationCompleted Is Nothing) Then
            Me.GetRadioFastRoamingThresholdOperationCompleted = AddressOf Me.OnGetRadioFastRoamingThresholdOperationCompleted
        End If
        ' Both outputs are delivered later through GetRadioFastRoamingThresholdCompleted rather
        ' than through ByRef parameters.
        Me.InvokeAsync("GetRadioFastRoamingThreshold", New Object() {deviceId}, Me.GetRadioFastRoamingThresholdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds typed args that expose both the state and the threshold from the raw response array.
    ''' </summary>
    Private Sub OnGetRadioFastRoamingThresholdOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when no handler is attached, so the fetched values are lost.
        If (Not (Me.GetRadioFastRoamingThresholdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is handed over, so the typed args can read slot 0 as the
            ' state and slot 1 as the threshold.
            RaiseEvent GetRadioFastRoamingThresholdCompleted(Me, New GetRadioFastRoamingThresholdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioFastRoamingDeltaThreshold", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioFastRoamingDeltaThreshold(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal deltaThreshold As Integer)
        ' Sends deviceId, state and deltaThreshold in request order and ignores the empty response
        ' array.
        Me.Invoke("UpdateRadioFastRoamingDeltaThreshold", New Object() {deviceId, state, deltaThreshold})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioFastRoamingDeltaThreshold(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal deltaThreshold As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Queues the delta threshold update; pair it with EndUpdateRadioFastRoamingDeltaThreshold.
        Return Me.BeginInvoke("UpdateRadioFastRoamingDeltaThreshold", New Object() {deviceId, state, deltaThreshold}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioFastRoamingDeltaThreshold(ByVal asyncResult As System.IAsyncResult)
        ' Called only to observe completion and rethrow any failure, since there is no output.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioFastRoamingDeltaThresholdAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal deltaThreshold As Integer)
        ' Forwards with a Nothing userState.
        Me.UpdateRadioFastRoamingDeltaThresholdAsync(deviceId, state, deltaThreshold, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioFastRoamingDeltaThresholdAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal deltaThreshold As Integer, ByVal userState As Object)
        ' Lazily creates the completion callback for this operation.
        If (Me.UpdateRadioFastRoamingDeltaThresholdOperationCompleted Is Nothing) Then
            Me.UpdateRadioFastRoamingDeltaThresholdOperationCompleted = AddressOf Me.OnUpdateRadioFastRoamingDeltaThresholdOperationCompleted
        End If
        ' The outcome is reported only through UpdateRadioFastRoamingDeltaThresholdCompleted.
        Me.InvokeAsync("UpdateRadioFastRoamingDeltaThreshold", New Object() {deviceId, state, deltaThreshold}, Me.UpdateRadioFastRoamingDeltaThresholdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles completion of an update with no outputs.
    ''' </summary>
    Private Sub OnUpdateRadioFastRoamingDeltaThresholdOperationCompleted(ByVal arg As Object)
        ' Skips raising the event when nobody subscribed, so errors are dropped.
        If (Not (Me.UpdateRadioFastRoamingDeltaThresholdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards error, cancellation and userState; there are no results to pass on.
            RaiseEvent UpdateRadioFastRoamingDeltaThresholdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioFastRoamingDeltaThreshold", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioFastRoamingDeltaThreshold(ByVal deviceId As DeviceId, ByRef deltaThreshold As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The response carries two parts, state then deltaThreshold.
        Dim results() As Object = Me.Invoke("GetRadioFastRoamingDeltaThreshold", New Object() {deviceId})
        ' Slot 1 goes to the ByRef deltaThreshold; a response with state S and delta 5 gives {S,
        ' 5}, so deltaThreshold becomes 5.
        deltaThreshold = CType(results(1),Integer)
        ' Slot 0 is returned as the enabled or disabled state.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioFastRoamingDeltaThreshold(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The delta value is returned only by the matching End call.
        Return Me.BeginInvoke("GetRadioFastRoamingDeltaThreshold", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioFastRoamingDeltaThreshold(ByVal asyncResult As System.IAsyncResult, ByRef deltaThreshold As Integer) As EnabledDisabled
        ' Waits for completion if needed and rethrows any background failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same slot order as the blocking getter: slot 1 is the delta threshold.
        deltaThreshold = CType(results(1),Integer)
        ' The state is returned from slot 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioFastRoamingDeltaThresholdAsync(ByVal deviceId As DeviceId)
        ' Forwards with a Nothing userState.
        Me.GetRadioFastRoamingDeltaThresholdAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioFastRoamingDeltaThresholdAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Creates the completion callback once per client instance.
        If (Me.GetRadioFastRoamingDeltaThresholdOperationCompleted Is Nothing) Then
            Me.GetRadioFastRoamingDeltaThresholdOperationCompleted = AddressOf Me.OnGetRadioFastRoamingDeltaThresholdOperationCompleted
        End If
        ' Results arrive through GetRadioFastRoamingDeltaThresholdCompleted.
        Me.InvokeAsync("GetRadioFastRoamingDeltaThreshold", New Object() {deviceId}, Me.GetRadioFastRoamingDeltaThresholdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the raw outcome in typed args that expose the state and the delta threshold.
    ''' </summary>
    Private Sub OnGetRadioFastRoamingDeltaThresholdOperationCompleted(ByVal arg As Object)
        ' No event is raised, and the values are discarded, when there is no subscriber.
        If (Not (Me.GetRadioFastRoamingDeltaThresholdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the full Results array so the typed args can read both slots.
            RaiseEvent GetRadioFastRoamingDeltaThresholdCompleted(Me, New GetRadioFastRoamingDeltaThresholdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioFastRoamingThresholdCount", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioFastRoamingThresholdCount(ByVal deviceId As DeviceId, ByVal count As Integer)
        ' Only deviceId and count are sent; this update carries no enabled or disabled state.
        Me.Invoke("UpdateRadioFastRoamingThresholdCount", New Object() {deviceId, count})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioFastRoamingThresholdCount(ByVal deviceId As DeviceId, ByVal count As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Queues the count update; the IAsyncResult must later go to
        ' EndUpdateRadioFastRoamingThresholdCount.
        Return Me.BeginInvoke("UpdateRadioFastRoamingThresholdCount", New Object() {deviceId, count}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioFastRoamingThresholdCount(ByVal asyncResult As System.IAsyncResult)
        ' Surfaces any failure of the count update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioFastRoamingThresholdCountAsync(ByVal deviceId As DeviceId, ByVal count As Integer)
        ' Forwards with a Nothing userState.
        Me.UpdateRadioFastRoamingThresholdCountAsync(deviceId, count, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioFastRoamingThresholdCountAsync(ByVal deviceId As DeviceId, ByVal count As Integer, ByVal userState As Object)
        ' Lazily creates and caches the completion callback.
        If (Me.UpdateRadioFastRoamingThresholdCountOperationCompleted Is Nothing) Then
            Me.UpdateRadioFastRoamingThresholdCountOperationCompleted = AddressOf Me.OnUpdateRadioFastRoamingThresholdCountOperationCompleted
        End If
        ' Completion is reported through UpdateRadioFastRoamingThresholdCountCompleted.
        Me.InvokeAsync("UpdateRadioFastRoamingThresholdCount", New Object() {deviceId, count}, Me.UpdateRadioFastRoamingThresholdCountOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles completion of the count update, which returns no data.
    ''' </summary>
    Private Sub OnUpdateRadioFastRoamingThresholdCountOperationCompleted(ByVal arg As Object)
        ' Without a subscriber the outcome is discarded.
        If (Not (Me.UpdateRadioFastRoamingThresholdCountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error tells whether the server accepted the count.
            RaiseEvent UpdateRadioFastRoamingThresholdCountCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioFastRoamingThresholdCoun"& _ 
        "t", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioFastRoamingThresholdCount(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("count")> Integer
        ' This getter's response has a single "count" part, so there is no ByRef output.
        Dim results() As Object = Me.Invoke("GetRadioFastRoamingThresholdCount", New Object() {deviceId})
        ' Slot 0 is the count; for a response with count 3, results is {3} and the function
        ' returns 3.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioFastRoamingThresholdCount(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The count is returned only by EndGetRadioFastRoamingThresholdCount.
        Return Me.BeginInvoke("GetRadioFastRoamingThresholdCount", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioFastRoamingThresholdCount(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Waits if needed and rethrows any background failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unpacks the single count from slot 0.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioFastRoamingThresholdCountAsync(ByVal deviceId As DeviceId)
        ' Forwards with a Nothing userState.
        Me.GetRadioFastRoamingThresholdCountAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioFastRoamingThresholdCountAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Creates the completion callback on first use.
        If (Me.GetRadioFastRoamingThresholdCountOperationCompleted Is Nothing) Then
            Me.GetRadioFastRoamingThresholdCountOperationCompleted = AddressOf Me.OnGetRadioFastRoamingThresholdCountOperationCompleted
        End If
        ' The count arrives through GetRadioFastRoamingThresholdCountCompleted.
        Me.InvokeAsync("GetRadioFastRoamingThresholdCount", New Object() {deviceId}, Me.GetRadioFastRoamingThresholdCountOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds typed args from which subscribers read the count.
    ''' </summary>
    Private Sub OnGetRadioFastRoamingThresholdCountOperationCompleted(ByVal arg As Object)
        ' No subscriber means the fetched count is lost.
        If (Not (Me.GetRadioFastRoamingThresholdCountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array; the count is in its first slot.
            RaiseEvent GetRadioFastRoamingThresholdCountCompleted(Me, New GetRadioFastRoamingThresholdCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioMinimumRSSIThreshold", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioMinimumRSSIThreshold(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal rssiThreshold As Integer)
        ' Sends deviceId, state and rssiThreshold in request order; rssiThreshold is an Integer,
        ' so negative values pass through unchanged and no range check happens on the client side.
        Me.Invoke("UpdateRadioMinimumRSSIThreshold", New Object() {deviceId, state, rssiThreshold})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioMinimumRSSIThreshold(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal rssiThreshold As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Queues the RSSI threshold update for a later EndUpdateRadioMinimumRSSIThreshold.
        Return Me.BeginInvoke("UpdateRadioMinimumRSSIThreshold", New Object() {deviceId, state, rssiThreshold}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioMinimumRSSIThreshold(ByVal asyncResult As System.IAsyncResult)
        ' Called only to observe completion and rethrow any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioMinimumRSSIThresholdAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal rssiThreshold As Integer)
        ' Forwards with a Nothing userState.
        Me.UpdateRadioMinimumRSSIThresholdAsync(deviceId, state, rssiThreshold, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioMinimumRSSIThresholdAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal rssiThreshold As Integer, ByVal userState As Object)
        ' Lazily creates the completion callback for the RSSI update.
        If (Me.UpdateRadioMinimumRSSIThresholdOperationCompleted Is Nothing) Then
            Me.UpdateRadioMinimumRSSIThresholdOperationCompleted = AddressOf Me.OnUpdateRadioMinimumRSSIThresholdOperationCompleted
        End If
        ' The outcome is reported only through UpdateRadioMinimumRSSIThresholdCompleted.
        Me.InvokeAsync("UpdateRadioMinimumRSSIThreshold", New Object() {deviceId, state, rssiThreshold}, Me.UpdateRadioMinimumRSSIThresholdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles completion of an update with no outputs.
    ''' </summary>
    Private Sub OnUpdateRadioMinimumRSSIThresholdOperationCompleted(ByVal arg As Object)
        ' Skips the event, and so any error, when nothing is subscribed.
        If (Not (Me.UpdateRadioMinimumRSSIThresholdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only error, cancellation and userState.
            RaiseEvent UpdateRadioMinimumRSSIThresholdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioMinimumRSSIThreshold", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioMinimumRSSIThreshold(ByVal deviceId As DeviceId, ByRef rssiThreshold As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The response carries two parts, state then rssiThreshold.
        Dim results() As Object = Me.Invoke("GetRadioMinimumRSSIThreshold", New Object() {deviceId})
        ' Slot 1 fills the ByRef rssiThreshold; for a response with state S and threshold -80,
        ' results is {S, -80}, so rssiThreshold becomes -80 and S is returned.
        rssiThreshold = CType(results(1),Integer)
        ' Slot 0 is returned as the state.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioMinimumRSSIThreshold(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The RSSI threshold comes back only through EndGetRadioMinimumRSSIThreshold.
        Return Me.BeginInvoke("GetRadioMinimumRSSIThreshold", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioMinimumRSSIThreshold(ByVal asyncResult As System.IAsyncResult, ByRef rssiThreshold As Integer) As EnabledDisabled
        ' Waits if needed and rethrows any failure from the background request.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same slot layout as the blocking getter: slot 1 is the threshold.
        rssiThreshold = CType(results(1),Integer)
        ' Slot 0 is returned as the state.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioMinimumRSSIThresholdAsync(ByVal deviceId As DeviceId)
        ' Forwards with a Nothing userState.
        Me.GetRadioMinimumRSSIThresholdAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioMinimumRSSIThresholdAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Creates the completion callback once per client instance.
        If (Me.GetRadioMinimumRSSIThresholdOperationCompleted Is Nothing) Then
            Me.GetRadioMinimumRSSIThresholdOperationCompleted = AddressOf Me.OnGetRadioMinimumRSSIThresholdOperationCompleted
        End If
        ' Both outputs arrive later through GetRadioMinimumRSSIThresholdCompleted.
        Me.InvokeAsync("GetRadioMinimumRSSIThreshold", New Object() {deviceId}, Me.GetRadioMinimumRSSIThresholdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the raw outcome in typed args that expose the state and the RSSI threshold.
    ''' </summary>
    Private Sub OnGetRadioMinimumRSSIThresholdOperationCompleted(ByVal arg As Object)
        ' Without a subscriber the fetched values are discarded.
        If (Not (Me.GetRadioMinimumRSSIThresholdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands over the full Results array, state in slot 0 and threshold in slot 1, for the
            ' typed args to unpack.
            RaiseEvent GetRadioMinimumRSSIThresholdCompleted(Me, New GetRadioMinimumRSSIThresholdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
