' Reads and changes radio settings of a remote device through SOAP calls: antenna gain, AP
' distance, channel with its auto state, disabled channels and beacon interval. The class builds
' on the inherited SoapHttpClientProtocol. Operations come in up to three styles: a blocking
' method over Invoke, a Begin/End pair over BeginInvoke and EndInvoke, and an event-based pair of
' Async overloads. The event style caches one completion callback per operation on first use, and
' that callback raises the matching Completed event. Responses arrive as an object array holding
' the return value first, then any values written back to ByRef parameters.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioAntennaGainAsync(ByVal deviceId As DeviceId, ByVal gain As Integer, ByVal userState As Object)
        ' The callback field starts empty and is filled only on the first asynchronous call. Later
        ' calls reuse the same delegate, so there is no new allocation per request.
        If (Me.UpdateRadioAntennaGainOperationCompleted Is Nothing) Then
            ' The delegate points at the private handler below. InvokeAsync posts the handler back
            ' through the caller's synchronization context, so in a UI app the event is raised on
            ' the UI thread.
            Me.UpdateRadioAntennaGainOperationCompleted = AddressOf Me.OnUpdateRadioAntennaGainOperationCompleted
        End If
        ' The argument order deviceId, gain must match the order of the wrapped request elements.
        ' userState is returned in the completion args and is also the key that CancelAsync
        ' matches when cancelling this call.
        Me.InvokeAsync("UpdateRadioAntennaGain", New Object() {deviceId, gain}, Me.UpdateRadioAntennaGainOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the InvokeCompletedEventArgs that the base class passes as a plain Object. It
    ''' repackages them for subscribers of UpdateRadioAntennaGainCompleted.
    ''' </summary>
    Private Sub OnUpdateRadioAntennaGainOperationCompleted(ByVal arg As Object)
        ' UpdateRadioAntennaGainCompletedEvent is the hidden backing field Visual Basic creates
        ' for the event. When it is Nothing, no handler is attached, and the finished request's
        ' outcome is dropped without any notice.
        If (Not (Me.UpdateRadioAntennaGainCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no value, so the plain AsyncCompletedEventArgs is enough. It
            ' carries only the error, the cancelled flag and the caller's userState. A SOAP fault
            ' shows up in Error rather than being thrown.
            RaiseEvent UpdateRadioAntennaGainCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioAntennaGain", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioAntennaGain(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("gain")> Integer
        ' Invoke blocks until the response is parsed. A SOAP fault or a transport failure is
        ' thrown here as an exception, not returned in the array.
        Dim results() As Object = Me.Invoke("GetRadioAntennaGain", New Object() {deviceId})
        ' Element 0 is the value of the response element named "gain". The serializer has already
        ' made it an Integer, so CType only unboxes it.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioAntennaGain(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The IAsyncResult it returns must be passed to
        ' EndGetRadioAntennaGain to collect the gain or any exception.
        Return Me.BeginInvoke("GetRadioAntennaGain", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioAntennaGain(ByVal asyncResult As System.IAsyncResult) As Integer
        ' EndInvoke waits if the call has not finished yet, and rethrows any fault that happened
        ' during the call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioAntennaGainAsync(ByVal deviceId As DeviceId)
        ' Passing Nothing as userState gives completion args with no state to tell calls apart.
        ' CancelAsync then cannot single out this request by its state.
        Me.GetRadioAntennaGainAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioAntennaGainAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' The callback is created lazily, in the same way as in the other Async methods of this
        ' class.
        If (Me.GetRadioAntennaGainOperationCompleted Is Nothing) Then
            Me.GetRadioAntennaGainOperationCompleted = AddressOf Me.OnGetRadioAntennaGainOperationCompleted
        End If
        ' The request carries only deviceId. The gain comes back inside the completion event args,
        ' not through this call.
        Me.InvokeAsync("GetRadioAntennaGain", New Object() {deviceId}, Me.GetRadioAntennaGainOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the base-class completion notice into GetRadioAntennaGainCompleted. It wraps the
    ''' raw Results array so that handlers can read the gain.
    ''' </summary>
    Private Sub OnGetRadioAntennaGainOperationCompleted(ByVal arg As Object)
        ' The handler runs only when at least one subscriber is attached. Otherwise the results
        ' array is dropped.
        If (Not (Me.GetRadioAntennaGainCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is handed over whole. The custom args type decides how element 0 is exposed,
            ' next to Error, Cancelled and UserState.
            RaiseEvent GetRadioAntennaGainCompleted(Me, New GetRadioAntennaGainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioAPDistance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioAPDistance(ByVal deviceId As DeviceId, ByVal distance As APDistance)
        ' The returned array is ignored because the operation is declared with no response values.
        ' A failure still surfaces as an exception from Invoke.
        Me.Invoke("UpdateRadioAPDistance", New Object() {deviceId, distance})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioAPDistance(ByVal deviceId As DeviceId, ByVal distance As APDistance, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Both deviceId and the APDistance value are serialized into the request when the call
        ' starts. Only the IAsyncResult is kept for the matching End call.
        Return Me.BeginInvoke("UpdateRadioAPDistance", New Object() {deviceId, distance}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioAPDistance(ByVal asyncResult As System.IAsyncResult)
        ' This call is needed even though nothing is returned. It is the only place where an
        ' asynchronous fault from the Begin call is rethrown.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioAPDistanceAsync(ByVal deviceId As DeviceId, ByVal distance As APDistance)
        ' Forwards to the overload with a state argument, passing Nothing as userState.
        Me.UpdateRadioAPDistanceAsync(deviceId, distance, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioAPDistanceAsync(ByVal deviceId As DeviceId, ByVal distance As APDistance, ByVal userState As Object)
        ' Uses the cached-callback check so that every later UpdateRadioAPDistanceAsync call
        ' shares one delegate.
        If (Me.UpdateRadioAPDistanceOperationCompleted Is Nothing) Then
            Me.UpdateRadioAPDistanceOperationCompleted = AddressOf Me.OnUpdateRadioAPDistanceOperationCompleted
        End If
        ' The parameter order in this array must stay deviceId, distance. The wrapped request
        ' lists its child elements in this order.
        Me.InvokeAsync("UpdateRadioAPDistance", New Object() {deviceId, distance}, Me.UpdateRadioAPDistanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioAPDistanceOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, the completion is ignored, including any error it carries.
        If (Not (Me.UpdateRadioAPDistanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Errors and cancellation go to handlers through the args. Nothing is thrown to the
            ' code that called UpdateRadioAPDistanceAsync.
            RaiseEvent UpdateRadioAPDistanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioAPDistance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioAPDistance(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("distance")> APDistance
        ' The wrapped response holds one "distance" element, which the serializer reads into an
        ' APDistance.
        Dim results() As Object = Me.Invoke("GetRadioAPDistance", New Object() {deviceId})
        ' CType on element 0 gives back the typed APDistance. A response of a different shape
        ' would fail this cast at run time.
        Return CType(results(0),APDistance)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioAPDistance(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of GetRadioAPDistance. Pair it with EndGetRadioAPDistance, using the
        ' same IAsyncResult.
        Return Me.BeginInvoke("GetRadioAPDistance", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioAPDistance(ByVal asyncResult As System.IAsyncResult) As APDistance
        ' Blocks until the call ends if it has not ended yet. It returns the same array layout as
        ' Invoke, with the return value at index 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),APDistance)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioAPDistanceAsync(ByVal deviceId As DeviceId)
        ' Convenience overload that calls the state-taking version with Nothing as userState.
        Me.GetRadioAPDistanceAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioAPDistanceAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' The callback field is set once here and reused by later calls.
        If (Me.GetRadioAPDistanceOperationCompleted Is Nothing) Then
            Me.GetRadioAPDistanceOperationCompleted = AddressOf Me.OnGetRadioAPDistanceOperationCompleted
        End If
        ' The result comes back only through GetRadioAPDistanceCompleted. The method itself
        ' returns as soon as the request is queued.
        Me.InvokeAsync("GetRadioAPDistance", New Object() {deviceId}, Me.GetRadioAPDistanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioAPDistanceOperationCompleted(ByVal arg As Object)
        ' This checks whether a handler is attached before doing any work.
        If (Not (Me.GetRadioAPDistanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The custom args receive the raw Results array, so element 0 is still the APDistance
            ' that a handler reads.
            RaiseEvent GetRadioAPDistanceCompleted(Me, New GetRadioAPDistanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioChannel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioChannel(ByVal deviceId As DeviceId, ByVal autoState As EnabledDisabled, ByVal channel As Integer)
        ' The three values are sent in the order deviceId, autoState, channel. Reordering this
        ' array would put values under the wrong request elements.
        Me.Invoke("UpdateRadioChannel", New Object() {deviceId, autoState, channel})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioChannel(ByVal deviceId As DeviceId, ByVal autoState As EnabledDisabled, ByVal channel As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same request as UpdateRadioChannel, but non-blocking. The caller must finish it with
        ' EndUpdateRadioChannel.
        Return Me.BeginInvoke("UpdateRadioChannel", New Object() {deviceId, autoState, channel}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioChannel(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any SOAP fault or transport error from the asynchronous update. It has no
        ' return value to hand back.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioChannelAsync(ByVal deviceId As DeviceId, ByVal autoState As EnabledDisabled, ByVal channel As Integer)
        ' Passes Nothing for userState, so handlers cannot tell this call apart from other calls
        ' by its state.
        Me.UpdateRadioChannelAsync(deviceId, autoState, channel, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioChannelAsync(ByVal deviceId As DeviceId, ByVal autoState As EnabledDisabled, ByVal channel As Integer, ByVal userState As Object)
        ' The callback field is created only on the first call and then reused.
        If (Me.UpdateRadioChannelOperationCompleted Is Nothing) Then
            Me.UpdateRadioChannelOperationCompleted = AddressOf Me.OnUpdateRadioChannelOperationCompleted
        End If
        ' All three setting values go into one request. Completion is reported only through
        ' UpdateRadioChannelCompleted.
        Me.InvokeAsync("UpdateRadioChannel", New Object() {deviceId, autoState, channel}, Me.UpdateRadioChannelOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioChannelOperationCompleted(ByVal arg As Object)
        ' When no subscriber is attached, the outcome of the update is discarded.
        If (Not (Me.UpdateRadioChannelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no value, so the event carries only the error, the cancelled flag
            ' and userState.
            RaiseEvent UpdateRadioChannelCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioChannel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioChannel(ByRef deviceId As DeviceId, ByRef channel As Integer) As <System.Xml.Serialization.XmlElementAttribute("autoState")> EnabledDisabled
        ' Only deviceId is sent. The response holds three values: autoState, then the echoed
        ' deviceId, then channel.
        Dim results() As Object = Me.Invoke("GetRadioChannel", New Object() {deviceId})
        ' results(1) is the deviceId returned by the service. Because the parameter is ByRef, the
        ' caller's variable is overwritten with it.
        deviceId = CType(results(1),DeviceId)
        ' results(2) fills the ByRef channel. For example, if the response holds channel 6,
        ' results is {autoState, deviceId, 6} and channel becomes 6.
        channel = CType(results(2),Integer)
        ' The function's return value is autoState from index 0, not the channel number.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioChannel(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Here deviceId is taken ByVal. The echoed deviceId and the channel are collected only by
        ' EndGetRadioChannel.
        Return Me.BeginInvoke("GetRadioChannel", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioChannel(ByVal asyncResult As System.IAsyncResult, ByRef deviceId As DeviceId, ByRef channel As Integer) As EnabledDisabled
        ' The array layout is the same as in the blocking call: index 0 is autoState, index 1 is
        ' deviceId, index 2 is channel.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This writes over the caller's deviceId variable with the value from the response.
        deviceId = CType(results(1),DeviceId)
        ' The channel is unboxed from index 2 into the ByRef argument.
        channel = CType(results(2),Integer)
        ' As in the blocking call, the return value is autoState, not the channel.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioChannelAsync(ByVal deviceId As DeviceId)
        ' Calls the state-taking overload with no user state.
        Me.GetRadioChannelAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioChannelAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' The callback delegate is cached on the first call and reused on later ones.
        If (Me.GetRadioChannelOperationCompleted Is Nothing) Then
            Me.GetRadioChannelOperationCompleted = AddressOf Me.OnGetRadioChannelOperationCompleted
        End If
        ' Only deviceId is sent. The autoState, deviceId and channel values come back inside the
        ' completion args.
        Me.InvokeAsync("GetRadioChannel", New Object() {deviceId}, Me.GetRadioChannelOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioChannelOperationCompleted(ByVal arg As Object)
        ' With no GetRadioChannelCompleted subscriber, the three returned values are dropped.
        If (Not (Me.GetRadioChannelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full three-element Results array goes to the custom args type, which is
            ' responsible for exposing each value.
            RaiseEvent GetRadioChannelCompleted(Me, New GetRadioChannelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddRadioDisabledChannel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddRadioDisabledChannel(ByVal deviceId As DeviceId, ByVal channel As Integer)
        ' Sends one channel number to add for the device. The empty response is ignored, but
        ' faults are still thrown.
        Me.Invoke("AddRadioDisabledChannel", New Object() {deviceId, channel})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddRadioDisabledChannel(ByVal deviceId As DeviceId, ByVal channel As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the add request without blocking. Finish it with EndAddRadioDisabledChannel.
        Return Me.BeginInvoke("AddRadioDisabledChannel", New Object() {deviceId, channel}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddRadioDisabledChannel(ByVal asyncResult As System.IAsyncResult)
        ' Completes the asynchronous add. Any error from the call is thrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddRadioDisabledChannelAsync(ByVal deviceId As DeviceId, ByVal channel As Integer)
        ' Forwards with Nothing as userState.
        Me.AddRadioDisabledChannelAsync(deviceId, channel, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddRadioDisabledChannelAsync(ByVal deviceId As DeviceId, ByVal channel As Integer, ByVal userState As Object)
        ' The AddRadioDisabledChannel callback is set only once, then shared by later calls.
        If (Me.AddRadioDisabledChannelOperationCompleted Is Nothing) Then
            Me.AddRadioDisabledChannelOperationCompleted = AddressOf Me.OnAddRadioDisabledChannelOperationCompleted
        End If
        ' deviceId comes before channel, matching the wrapped request's element order.
        Me.InvokeAsync("AddRadioDisabledChannel", New Object() {deviceId, channel}, Me.AddRadioDisabledChannelOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddRadioDisabledChannelOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, the add finishes with no notice, even if it failed.
        If (Not (Me.AddRadioDisabledChannelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the outcome is reported: error, cancelled flag and userState.
            RaiseEvent AddRadioDisabledChannelCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteRadioDisabledChannel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteRadioDisabledChannel(ByVal deviceId As DeviceId, ByVal channel As Integer)
        ' Mirrors AddRadioDisabledChannel with the same argument shape, but calls the delete
        ' operation.
        Me.Invoke("DeleteRadioDisabledChannel", New Object() {deviceId, channel})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteRadioDisabledChannel(ByVal deviceId As DeviceId, ByVal channel As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form of the delete request. It must be paired with
        ' EndDeleteRadioDisabledChannel.
        Return Me.BeginInvoke("DeleteRadioDisabledChannel", New Object() {deviceId, channel}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteRadioDisabledChannel(ByVal asyncResult As System.IAsyncResult)
        ' Throws any fault that the delete request produced.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteRadioDisabledChannelAsync(ByVal deviceId As DeviceId, ByVal channel As Integer)
        ' Forwards with Nothing as userState.
        Me.DeleteRadioDisabledChannelAsync(deviceId, channel, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteRadioDisabledChannelAsync(ByVal deviceId As DeviceId, ByVal channel As Integer, ByVal userState As Object)
        ' Creates the cached delete callback on first use.
        If (Me.DeleteRadioDisabledChannelOperationCompleted Is Nothing) Then
            Me.DeleteRadioDisabledChannelOperationCompleted = AddressOf Me.OnDeleteRadioDisabledChannelOperationCompleted
        End If
        ' The outcome is reported only through DeleteRadioDisabledChannelCompleted.
        Me.InvokeAsync("DeleteRadioDisabledChannel", New Object() {deviceId, channel}, Me.DeleteRadioDisabledChannelOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteRadioDisabledChannelOperationCompleted(ByVal arg As Object)
        ' Skips raising the event when no handler is attached.
        If (Not (Me.DeleteRadioDisabledChannelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain completion args, because the delete operation returns no value.
            RaiseEvent DeleteRadioDisabledChannelCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioDisabledChannels", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioDisabledChannels(ByRef deviceId As DeviceId) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetRadioDisabledChannelsResponseResult()
        ' The response carries a "result" array made of "item" elements, plus the echoed deviceId
        ' at index 1.
        Dim results() As Object = Me.Invoke("GetRadioDisabledChannels", New Object() {deviceId})
        ' The ByRef deviceId is replaced with the value sent back by the service.
        deviceId = CType(results(1),DeviceId)
        ' Element 0 is already an array of GetRadioDisabledChannelsResponseResult, so CType only
        ' changes its static type.
        Return CType(results(0),GetRadioDisabledChannelsResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioDisabledChannels(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Here deviceId is ByVal. The echoed copy is read in EndGetRadioDisabledChannels.
        Return Me.BeginInvoke("GetRadioDisabledChannels", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioDisabledChannels(ByVal asyncResult As System.IAsyncResult, ByRef deviceId As DeviceId) As GetRadioDisabledChannelsResponseResult()
        ' The layout is the same as in the blocking call: the item array at index 0 and deviceId
        ' at index 1.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This overwrites the caller's deviceId with the one from the response.
        deviceId = CType(results(1),DeviceId)
        ' Returns the item array read from the response's "result" element.
        Return CType(results(0),GetRadioDisabledChannelsResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioDisabledChannelsAsync(ByVal deviceId As DeviceId)
        ' Forwards with no user state.
        Me.GetRadioDisabledChannelsAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioDisabledChannelsAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' The callback field is filled once and reused by later calls.
        If (Me.GetRadioDisabledChannelsOperationCompleted Is Nothing) Then
            Me.GetRadioDisabledChannelsOperationCompleted = AddressOf Me.OnGetRadioDisabledChannelsOperationCompleted
        End If
        ' Only deviceId is sent. The list of disabled channels arrives in the completion args.
        Me.InvokeAsync("GetRadioDisabledChannels", New Object() {deviceId}, Me.GetRadioDisabledChannelsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioDisabledChannelsOperationCompleted(ByVal arg As Object)
        ' No subscriber means the returned channel list is dropped.
        If (Not (Me.GetRadioDisabledChannelsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array, holding the item array and deviceId, goes to the custom args
            ' type.
            RaiseEvent GetRadioDisabledChannelsCompleted(Me, New GetRadioDisabledChannelsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioBeaconInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioBeaconInterval(ByVal deviceId As DeviceId, ByVal interval As Integer)
        ' Sends the beacon interval as a plain Integer. No range is checked here; the service
        ' decides what it accepts.
        Me.Invoke("UpdateRadioBeaconInterval", New Object() {deviceId, interval})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioBeaconInterval(ByVal deviceId As DeviceId, ByVal interval As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form of the interval update, to be finished with
        ' EndUpdateRadioBeaconInterval.
        Return Me.BeginInvoke("UpdateRadioBeaconInterval", New Object() {deviceId, interval}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioBeaconInterval(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any error from the asynchronous update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioBeaconIntervalAsync(ByVal deviceId As DeviceId, ByVal interval As Integer)
        ' Forwards with Nothing as userState.
        Me.UpdateRadioBeaconIntervalAsync(deviceId, interval, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioBeaconIntervalAsync(ByVal deviceId As DeviceId, ByVal interval As Integer, ByVal userState As Object)
        ' The interval-update callback is cached on its first use.
        If (Me.UpdateRadioBeaconIntervalOperationCompleted Is Nothing) Then
            Me.UpdateRadioBeaconIntervalOperationCompleted = AddressOf Me.OnUpdateRadioBeaconIntervalOperationCompleted
        End If
        ' The arguments go in the order deviceId, interval, matching the request elements.
        Me.InvokeAsync("UpdateRadioBeaconInterval", New Object() {deviceId, interval}, Me.UpdateRadioBeaconIntervalOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioBeaconIntervalOperationCompleted(ByVal arg As Object)
        ' The outcome is dropped when no handler is attached.
        If (Not (Me.UpdateRadioBeaconIntervalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No value comes back, so the event carries only the outcome fields.
            RaiseEvent UpdateRadioBeaconIntervalCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioBeaconInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioBeaconInterval(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("interval")> Integer
        ' The wrapped response has a single "interval" element.
        Dim results() As Object = Me.Invoke("GetRadioBeaconInterval", New Object() {deviceId})
        ' Unboxes the interval from index 0.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioBeaconInterval(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read without blocking. Collect the result with EndGetRadioBeaconInterval.
        Return Me.BeginInvoke("GetRadioBeaconInterval", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioBeaconInterval(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Waits for completion if needed and throws any fault from the call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 0 holds the interval, in the same layout as the blocking call.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioBeaconIntervalAsync(ByVal deviceId As DeviceId)
        ' Forwards with no user state.
        Me.GetRadioBeaconIntervalAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioBeaconIntervalAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' The callback field is set once, then reused.
        If (Me.GetRadioBeaconIntervalOperationCompleted Is Nothing) Then
            Me.GetRadioBeaconIntervalOperationCompleted = AddressOf Me.OnGetRadioBeaconIntervalOperationCompleted
        End If
        ' The interval is delivered later through GetRadioBeaconIntervalCompleted.
        Me.InvokeAsync("GetRadioBeaconInterval", New Object() {deviceId}, Me.GetRadioBeaconIntervalOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioBeaconIntervalOperationCompleted(ByVal arg As Object)
        ' The event is raised only when something has subscribed to it.
        If (Not (Me.GetRadioBeaconIntervalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array is wrapped so that handlers can read the interval from element 0.
            RaiseEvent GetRadioBeaconIntervalCompleted(Me, New GetRadioBeaconIntervalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
End Class
