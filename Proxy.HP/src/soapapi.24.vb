' Sends SOAP requests that read or change a device radio's on/off state, its operating mode with
' PHY type, its automatic-channel interval and its automatic-channel time of day, as part of the
' soapapi client class built on SoapHttpClientProtocol. Each operation has three calling styles
' that share one wire format: a blocking call through Invoke, a Begin/End pair for the
' IAsyncResult pattern, and an ...Async method that reports back through a ...Completed event. In
' every style the arguments are packed into an Object array in the order the service expects. The
' reply comes back as an Object array whose first slot is the return value. The Async style
' creates one callback delegate per operation on first use, caches it in a field and reuses it,
' and the matching On...OperationCompleted handler turns the framework's completion data into the
' event's arguments.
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
    Public Event GetLocalMeshProfilePolicyManagerCompleted As GetLocalMeshProfilePolicyManagerCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdatePresentLocalWelcomePageCompleted As UpdatePresentLocalWelcomePageCompletedEventHandler
    
    '''<remarks/>
    Public Event GetPresentLocalWelcomePageCompleted As GetPresentLocalWelcomePageCompletedEventHandler
    
    '''<remarks/>
    Public Event InstallLicenseCompleted As InstallLicenseCompletedEventHandler
    
    '''<remarks/>
    Public Event ActivateLicenseCompleted As ActivateLicenseCompletedEventHandler
    
    '''<remarks/>
    Public Event DeactivateLicenseCompleted As DeactivateLicenseCompletedEventHandler
    
    '''<remarks/>
    Public Event RemoveLicenseCompleted As RemoveLicenseCompletedEventHandler
    
    '''<remarks/>
    Public Event GetLicenseListCompleted As GetLicenseListCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateLanPortIEEE8021XCompleted As UpdateLanPortIEEE8021XCompletedEventHandler
    
    '''<remarks/>
    Public Event GetLanPortIEEE8021XCompleted As GetLanPortIEEE8021XCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateVlanPort2Completed As UpdateVlanPort2CompletedEventHandler
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateRadioState(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled)
        ' Invoke finds this method's SOAP attribute through the name string, so the string must
        ' match the method name exactly. The array order (device, then state) becomes the order of
        ' child elements in the wrapped request. A SOAP fault from the service surfaces here as an
        ' exception rather than as a return value.
        Me.Invoke("UpdateRadioState", New Object() {deviceId, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioState(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns at once; the caller must later pass the same IAsyncResult to
        ' EndUpdateRadioState, from the callback or after waiting, to finish the call and see any
        ' fault.
        Return Me.BeginInvoke("UpdateRadioState", New Object() {deviceId, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioState(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke blocks until the reply arrives if it has not yet, and rethrows any error from
        ' sending or reading the response; the empty result is discarded because the update
        ' returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioStateAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled)
        ' Passing Nothing as userState means the completion event carries no token to tell this
        ' call apart from other outstanding ones.
        Me.UpdateRadioStateAsync(deviceId, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioStateAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created on first use and kept in the field, so later calls reuse one
        ' instance instead of allocating a new one each time.
        If (Me.UpdateRadioStateOperationCompleted Is Nothing) Then
            Me.UpdateRadioStateOperationCompleted = AddressOf Me.OnUpdateRadioStateOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so the completion callback,
        ' and the event it raises, runs there, for example on the UI thread of a forms
        ' application; userState comes back in the event arguments and can also be given to
        ' CancelAsync to cancel this call.
        Me.InvokeAsync("UpdateRadioState", New Object() {deviceId, state}, Me.UpdateRadioStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioStateOperationCompleted(ByVal arg As Object)
        ' UpdateRadioStateCompletedEvent is the hidden backing field that Visual Basic creates for
        ' the event; checking it skips building event arguments when no handler is attached.
        If (Not (Me.UpdateRadioStateCompletedEvent) Is Nothing) Then
            ' The framework passes the completion data typed as Object, so the cast restores
            ' access to Error, Cancelled, UserState and Results.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Because the update has no reply values, plain AsyncCompletedEventArgs is enough;
            ' failures are not thrown here, so a handler must check Error and Cancelled itself.
            RaiseEvent UpdateRadioStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetRadioState(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only the device identifier is sent; the reply element read back is the one named by the
        ' return attribute.
        Dim results() As Object = Me.Invoke("GetRadioState", New Object() {deviceId})
        ' results(0) holds the deserialized state element; CType converts it to EnabledDisabled
        ' and throws if the slot holds an unrelated type.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioState(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same request as GetRadioState, but the value is read later by
        ' EndGetRadioState.
        Return Me.BeginInvoke("GetRadioState", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Blocks if the reply is still pending; the array has the same layout as in the blocking
        ' call, so slot 0 again holds the state.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioStateAsync(ByVal deviceId As DeviceId)
        Me.GetRadioStateAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioStateAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Same lazy, reused callback as the update operations, but kept in a field of its own so
        ' each operation routes to its own handler.
        If (Me.GetRadioStateOperationCompleted Is Nothing) Then
            Me.GetRadioStateOperationCompleted = AddressOf Me.OnGetRadioStateOperationCompleted
        End If
        Me.InvokeAsync("GetRadioState", New Object() {deviceId}, Me.GetRadioStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is handed to GetRadioStateCompletedEventArgs rather than
            ' unpacked here, and it is passed as is even when Error is set or Cancelled is true.
            RaiseEvent GetRadioStateCompleted(Me, New GetRadioStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateRadioMode(ByVal deviceId As DeviceId, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType)
        ' The array position, not the variable name, decides which parameter element each value
        ' fills, so device, operating mode and PHY type must stay in this order.
        Me.Invoke("UpdateRadioMode", New Object() {deviceId, radioOperatingMode, radioPhyType})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioMode(ByVal deviceId As DeviceId, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Carries the same three values in the same order as UpdateRadioMode; only the point where
        ' the reply is collected differs.
        Return Me.BeginInvoke("UpdateRadioMode", New Object() {deviceId, radioOperatingMode, radioPhyType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioMode(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the call started by BeginUpdateRadioMode and rethrows any fault; nothing is
        ' returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioModeAsync(ByVal deviceId As DeviceId, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType)
        Me.UpdateRadioModeAsync(deviceId, radioOperatingMode, radioPhyType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioModeAsync(ByVal deviceId As DeviceId, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType, ByVal userState As Object)
        If (Me.UpdateRadioModeOperationCompleted Is Nothing) Then
            Me.UpdateRadioModeOperationCompleted = AddressOf Me.OnUpdateRadioModeOperationCompleted
        End If
        ' Uses the same argument order as the blocking call; completion is routed through the
        ' cached delegate to OnUpdateRadioModeOperationCompleted.
        Me.InvokeAsync("UpdateRadioMode", New Object() {deviceId, radioOperatingMode, radioPhyType}, Me.UpdateRadioModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only success, error or cancellation is reported, since the update returns no values.
            RaiseEvent UpdateRadioModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetRadioMode(ByVal deviceId As DeviceId, ByRef radioPhyType As RadioPhyType) As <System.Xml.Serialization.XmlElementAttribute("radioOperatingMode")> RadioOperatingMode
        ' Only the device identifier is sent; the reply carries two values, which is why
        ' radioPhyType is a ByRef parameter rather than an input.
        Dim results() As Object = Me.Invoke("GetRadioMode", New Object() {deviceId})
        ' Out values follow the return value in the results array, so a reply with an operating
        ' mode and then a PHY type gives results(0) = mode and results(1) = PHY type. The ByRef
        ' argument is written before the return, so it is always set when the function returns
        ' normally.
        radioPhyType = CType(results(1),RadioPhyType)
        Return CType(results(0),RadioOperatingMode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioMode(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' There is no PHY type parameter here because nothing is sent for it; the PHY type is
        ' delivered only by EndGetRadioMode.
        Return Me.BeginInvoke("GetRadioMode", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioMode(ByVal asyncResult As System.IAsyncResult, ByRef radioPhyType As RadioPhyType) As RadioOperatingMode
        ' Must receive the IAsyncResult from BeginGetRadioMode; the same two-slot layout as the
        ' blocking call applies.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        radioPhyType = CType(results(1),RadioPhyType)
        Return CType(results(0),RadioOperatingMode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioModeAsync(ByVal deviceId As DeviceId)
        Me.GetRadioModeAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioModeAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioModeOperationCompleted Is Nothing) Then
            Me.GetRadioModeOperationCompleted = AddressOf Me.OnGetRadioModeOperationCompleted
        End If
        ' The event-based form cannot return the PHY type through a ByRef argument, so both values
        ' travel in the completion event's Results.
        Me.InvokeAsync("GetRadioMode", New Object() {deviceId}, Me.GetRadioModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' GetRadioModeCompletedEventArgs receives the full array, so both the operating mode
            ' in slot 0 and the PHY type in slot 1 reach it.
            RaiseEvent GetRadioModeCompleted(Me, New GetRadioModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioAutoChannelInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateRadioAutoChannelInterval(ByVal deviceId As DeviceId, ByVal radioInterval As RadioInterval)
        ' The interval is sent as the second wrapped element, after the device identifier.
        Me.Invoke("UpdateRadioAutoChannelInterval", New Object() {deviceId, radioInterval})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioAutoChannelInterval(ByVal deviceId As DeviceId, ByVal radioInterval As RadioInterval, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same two values as the blocking call; the caller finishes it with
        ' EndUpdateRadioAutoChannelInterval.
        Return Me.BeginInvoke("UpdateRadioAutoChannelInterval", New Object() {deviceId, radioInterval}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioAutoChannelInterval(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioAutoChannelIntervalAsync(ByVal deviceId As DeviceId, ByVal radioInterval As RadioInterval)
        Me.UpdateRadioAutoChannelIntervalAsync(deviceId, radioInterval, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioAutoChannelIntervalAsync(ByVal deviceId As DeviceId, ByVal radioInterval As RadioInterval, ByVal userState As Object)
        If (Me.UpdateRadioAutoChannelIntervalOperationCompleted Is Nothing) Then
            Me.UpdateRadioAutoChannelIntervalOperationCompleted = AddressOf Me.OnUpdateRadioAutoChannelIntervalOperationCompleted
        End If
        ' Completion is routed through the cached delegate to
        ' OnUpdateRadioAutoChannelIntervalOperationCompleted on the captured context.
        Me.InvokeAsync("UpdateRadioAutoChannelInterval", New Object() {deviceId, radioInterval}, Me.UpdateRadioAutoChannelIntervalOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioAutoChannelIntervalOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioAutoChannelIntervalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancellation and the caller's token, because the update produces
            ' no reply values.
            RaiseEvent UpdateRadioAutoChannelIntervalCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioAutoChannelInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetRadioAutoChannelInterval(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("radioInterval")> RadioInterval
        ' The reply element is named radioInterval by the return attribute; after deserialization
        ' it sits in slot 0.
        Dim results() As Object = Me.Invoke("GetRadioAutoChannelInterval", New Object() {deviceId})
        Return CType(results(0),RadioInterval)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioAutoChannelInterval(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioAutoChannelInterval", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioAutoChannelInterval(ByVal asyncResult As System.IAsyncResult) As RadioInterval
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same single-slot layout as GetRadioAutoChannelInterval, read once EndInvoke has the
        ' reply.
        Return CType(results(0),RadioInterval)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioAutoChannelIntervalAsync(ByVal deviceId As DeviceId)
        Me.GetRadioAutoChannelIntervalAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioAutoChannelIntervalAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioAutoChannelIntervalOperationCompleted Is Nothing) Then
            Me.GetRadioAutoChannelIntervalOperationCompleted = AddressOf Me.OnGetRadioAutoChannelIntervalOperationCompleted
        End If
        ' Only the device identifier is sent; the interval reaches the caller through the
        ' completion event.
        Me.InvokeAsync("GetRadioAutoChannelInterval", New Object() {deviceId}, Me.GetRadioAutoChannelIntervalOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioAutoChannelIntervalOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioAutoChannelIntervalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array to GetRadioAutoChannelIntervalCompletedEventArgs, along
            ' with error, cancellation and token.
            RaiseEvent GetRadioAutoChannelIntervalCompleted(Me, New GetRadioAutoChannelIntervalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioAutoChannelTimeOf" & _
        "Day", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateRadioAutoChannelTimeOfDay(ByVal deviceId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal timeOfDay As String)
        ' Because timeOfDay is marked IsNullable, passing Nothing sends the element flagged with
        ' xsi:nil="true" instead of leaving it out of the request; any other string is sent as
        ' element text without being checked or reformatted here.
        Me.Invoke("UpdateRadioAutoChannelTimeOfDay", New Object() {deviceId, timeOfDay})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioAutoChannelTimeOfDay(ByVal deviceId As DeviceId, ByVal timeOfDay As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This signature has no IsNullable attribute on timeOfDay, but serialization follows the
        ' attributes of the UpdateRadioAutoChannelTimeOfDay method found by name, so Nothing is
        ' encoded the same way.
        Return Me.BeginInvoke("UpdateRadioAutoChannelTimeOfDay", New Object() {deviceId, timeOfDay}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioAutoChannelTimeOfDay(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the call started by BeginUpdateRadioAutoChannelTimeOfDay, rethrowing any fault;
        ' nothing is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioAutoChannelTimeOfDayAsync(ByVal deviceId As DeviceId, ByVal timeOfDay As String)
        Me.UpdateRadioAutoChannelTimeOfDayAsync(deviceId, timeOfDay, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioAutoChannelTimeOfDayAsync(ByVal deviceId As DeviceId, ByVal timeOfDay As String, ByVal userState As Object)
        If (Me.UpdateRadioAutoChannelTimeOfDayOperationCompleted Is Nothing) Then
            Me.UpdateRadioAutoChannelTimeOfDayOperationCompleted = AddressOf Me.OnUpdateRadioAutoChannelTimeOfDayOperationCompleted
        End If
        ' The operation name again selects the UpdateRadioAutoChannelTimeOfDay parameter mapping,
        ' so a Nothing timeOfDay goes out as a nil element here as well.
        Me.InvokeAsync("UpdateRadioAutoChannelTimeOfDay", New Object() {deviceId, timeOfDay}, Me.UpdateRadioAutoChannelTimeOfDayOperationCompleted, userState)
    End Sub
    
End Class
