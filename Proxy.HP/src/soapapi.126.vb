' Exposes remote SOAP operations as methods of a SoapHttpClientProtocol client; they read or
' change controller-wide settings (the limit on concurrently authenticated stations, the
' access-controller state) and per-radio settings (guard interval, MIMO antenna mode, channel
' width, channel extension). Each operation comes in three calling styles that all go through the
' base class: a blocking call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke,
' and an event-based pair through InvokeAsync. In the event-based style, each operation creates
' its completion delegate on first use and keeps it in a field, and that handler raises the
' matching Completed event only when a subscriber is attached. Get operations unwrap element 0 of
' the returned object array into their typed result, while Update operations send their arguments
' and return nothing.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' The attribute sets the SOAPAction header and the request and response namespaces. Literal,
    ''' Wrapped style means the arguments are serialized as child elements of a wrapper element
    ''' named after the operation, and the reply's value is read from the element named in
    ''' XmlElementAttribute on the return type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetMaxConcurrentAuthentica"& _ 
        "tedStations", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetMaxConcurrentAuthenticatedStations() As <System.Xml.Serialization.XmlElementAttribute("maxConcurrentAuthenticatedStations")> Integer
        ' Invoke looks up this method's serialization metadata by the string name, so the string
        ' must equal the method name exactly. New Object(-1) {} has upper bound -1 and therefore
        ' zero elements, matching an operation with no inputs. The call blocks until the reply
        ' arrives and throws on a SOAP fault or transport error.
        Dim results() As Object = Me.Invoke("GetMaxConcurrentAuthenticatedStations", New Object(-1) {})
        ' Element 0 of the results array is the return value. CType of a Nothing element to
        ' Integer yields 0, so an empty reply value reads as a limit of 0 rather than failing.
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking and returns at once. The returned IAsyncResult must
    ''' later be passed to EndGetMaxConcurrentAuthenticatedStations to collect the value or the
    ''' error.
    ''' </summary>
    Public Function BeginGetMaxConcurrentAuthenticatedStations(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetMaxConcurrentAuthenticatedStations", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke waits if the request is still running, then rethrows any fault or transport error
    ''' that occurred while the request was in flight. It returns the same results array that Invoke
    ''' would, so the unwrapping matches the blocking version.
    ''' </summary>
    Public Function EndGetMaxConcurrentAuthenticatedStations(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState. Because the completion event then
    ''' carries Nothing, callers cannot tell two overlapping calls started this way apart.
    ''' </summary>
    Public Overloads Sub GetMaxConcurrentAuthenticatedStationsAsync()
        Me.GetMaxConcurrentAuthenticatedStationsAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is returned unchanged in the completion event's UserState, and it is the token the
    ''' base class's CancelAsync uses to pick which pending call to cancel.
    ''' </summary>
    Public Overloads Sub GetMaxConcurrentAuthenticatedStationsAsync(ByVal userState As Object)
        ' The delegate is created only on the first asynchronous call and then reused for every
        ' later call, so repeated calls do not allocate a new delegate each time.
        If (Me.GetMaxConcurrentAuthenticatedStationsOperationCompleted Is Nothing) Then
            Me.GetMaxConcurrentAuthenticatedStationsOperationCompleted = AddressOf Me.OnGetMaxConcurrentAuthenticatedStationsOperationCompleted
        End If
        ' InvokeAsync returns immediately. When the reply arrives, the base class posts the cached
        ' callback to the synchronization context captured at call time, so handlers run on the
        ' caller's UI thread where one exists.
        Me.InvokeAsync("GetMaxConcurrentAuthenticatedStations", New Object(-1) {}, Me.GetMaxConcurrentAuthenticatedStationsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' arg arrives typed as Object because SendOrPostCallback takes Object, but InvokeAsync always
    ''' supplies an InvokeCompletedEventArgs, which the cast below relies on.
    ''' </summary>
    Private Sub OnGetMaxConcurrentAuthenticatedStationsOperationCompleted(ByVal arg As Object)
        ' Tests the event's backing field. With no subscriber, nothing is raised and the result,
        ' any error and the cancellation flag are dropped without notice.
        If (Not (Me.GetMaxConcurrentAuthenticatedStationsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed event arguments wrap the raw Results array along with Error, Cancelled and
            ' UserState, so handlers must check Error before using the value.
            RaiseEvent GetMaxConcurrentAuthenticatedStationsCompleted(Me, New GetMaxConcurrentAuthenticatedStationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same SOAP binding rules as the Get operations, but the operation declares no return element,
    ''' because it only changes state on the remote side.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccessControllerState"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccessControllerState(ByVal accessControllerState As EnabledDisabled)
        ' The single enum argument travels as the only child of the wrapper element. The results
        ' array Invoke returns is discarded because there is no value to unwrap, but a fault still
        ' surfaces here as an exception.
        Me.Invoke("UpdateAccessControllerState", New Object() {accessControllerState})
    End Sub
    
    ''' <summary>
    ''' Asynchronous start of the state change. The argument array is built here, so the value sent
    ''' is the one passed at this moment.
    ''' </summary>
    Public Function BeginUpdateAccessControllerState(ByVal accessControllerState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateAccessControllerState", New Object() {accessControllerState}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Calling End still matters even though nothing is returned: it is the only place a fault or
    ''' transport error from the Begin call is rethrown.
    ''' </summary>
    Public Sub EndUpdateAccessControllerState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Delegates with Nothing as userState, so this call's completion cannot be singled out by
    ''' UserState or targeted by CancelAsync.
    ''' </summary>
    Public Overloads Sub UpdateAccessControllerStateAsync(ByVal accessControllerState As EnabledDisabled)
        Me.UpdateAccessControllerStateAsync(accessControllerState, Nothing)
    End Sub
    
    Public Overloads Sub UpdateAccessControllerStateAsync(ByVal accessControllerState As EnabledDisabled, ByVal userState As Object)
        ' Caches the completion delegate on first use, as the other asynchronous operations do
        ' with their own fields.
        If (Me.UpdateAccessControllerStateOperationCompleted Is Nothing) Then
            Me.UpdateAccessControllerStateOperationCompleted = AddressOf Me.OnUpdateAccessControllerStateOperationCompleted
        End If
        ' The argument array is passed positionally and must stay in the order of the method's
        ' parameters for serialization to line up.
        Me.InvokeAsync("UpdateAccessControllerState", New Object() {accessControllerState}, Me.UpdateAccessControllerStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateAccessControllerStateOperationCompleted(ByVal arg As Object)
        ' No subscriber means a failed update is never reported, since no exception is thrown from
        ' the event-based path.
        If (Not (Me.UpdateAccessControllerStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs is used because an update has no result, so only
            ' Error, Cancelled and UserState reach the handler.
            RaiseEvent UpdateAccessControllerStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads back the same state that UpdateAccessControllerState sets. The reply element is named
    ''' accessControllerState and deserialized into EnabledDisabled.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccessControllerState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccessControllerState() As <System.Xml.Serialization.XmlElementAttribute("accessControllerState")> EnabledDisabled
        ' Zero-length argument array again, because the read needs no input.
        Dim results() As Object = Me.Invoke("GetAccessControllerState", New Object(-1) {})
        ' CType turns the deserialized element into the enum. A Nothing element would convert to
        ' the enum's zero value instead of raising an error.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetAccessControllerState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetAccessControllerState", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unwraps the same way as the blocking Get, after EndInvoke has rethrown any error from the
    ''' Begin call.
    ''' </summary>
    Public Function EndGetAccessControllerState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetAccessControllerStateAsync()
        Me.GetAccessControllerStateAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' userState goes back out as UserState, so overlapping reads can be told apart in one handler.
    ''' </summary>
    Public Overloads Sub GetAccessControllerStateAsync(ByVal userState As Object)
        If (Me.GetAccessControllerStateOperationCompleted Is Nothing) Then
            Me.GetAccessControllerStateOperationCompleted = AddressOf Me.OnGetAccessControllerStateOperationCompleted
        End If
        ' The completion handler passed here is the cached delegate from the field, not a new one.
        Me.InvokeAsync("GetAccessControllerState", New Object(-1) {}, Me.GetAccessControllerStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAccessControllerStateOperationCompleted(ByVal arg As Object)
        ' Raises nothing when no handler is attached, so an unobserved read's result is simply
        ' lost.
        If (Not (Me.GetAccessControllerStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed whole to the typed event arguments rather than unwrapped here,
            ' leaving the extraction of element 0 to that class.
            RaiseEvent GetAccessControllerStateCompleted(Me, New GetAccessControllerStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' First per-radio operation: it takes a DeviceId to select the radio and a GuardInterval value
    ''' to apply to it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioGuardInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioGuardInterval(ByVal deviceId As DeviceId, ByVal mode As GuardInterval)
        ' deviceId comes first and mode second. Swapping them in the array would misalign them
        ' with the method's parameters during serialization.
        Me.Invoke("UpdateRadioGuardInterval", New Object() {deviceId, mode})
    End Sub
    
    ''' <summary>
    ''' Builds the same two-element array as the blocking call, so both paths send an identical
    ''' request body.
    ''' </summary>
    Public Function BeginUpdateRadioGuardInterval(ByVal deviceId As DeviceId, ByVal mode As GuardInterval, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRadioGuardInterval", New Object() {deviceId, mode}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must be called to observe whether the remote side rejected the new guard interval.
    ''' </summary>
    Public Sub EndUpdateRadioGuardInterval(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRadioGuardIntervalAsync(ByVal deviceId As DeviceId, ByVal mode As GuardInterval)
        ' Nothing userState, so this call cannot be cancelled by token.
        Me.UpdateRadioGuardIntervalAsync(deviceId, mode, Nothing)
    End Sub
    
    Public Overloads Sub UpdateRadioGuardIntervalAsync(ByVal deviceId As DeviceId, ByVal mode As GuardInterval, ByVal userState As Object)
        ' Lazy, one-time creation of this operation's own completion delegate, separate from every
        ' other operation's.
        If (Me.UpdateRadioGuardIntervalOperationCompleted Is Nothing) Then
            Me.UpdateRadioGuardIntervalOperationCompleted = AddressOf Me.OnUpdateRadioGuardIntervalOperationCompleted
        End If
        ' Same positional order, deviceId then mode, as in the blocking and Begin forms.
        Me.InvokeAsync("UpdateRadioGuardInterval", New Object() {deviceId, mode}, Me.UpdateRadioGuardIntervalOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioGuardIntervalOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioGuardIntervalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result payload, matching the other Update operations.
            RaiseEvent UpdateRadioGuardIntervalCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads one radio's guard interval. The reply value comes from the element named mode.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioGuardInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioGuardInterval(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("mode")> GuardInterval
        ' Only deviceId is sent, in a one-element array.
        Dim results() As Object = Me.Invoke("GetRadioGuardInterval", New Object() {deviceId})
        ' Element 0 is the deserialized GuardInterval. A Nothing element converts to the enum's
        ' zero value.
        Return CType(results(0),GuardInterval)
    End Function
    
    Public Function BeginGetRadioGuardInterval(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioGuardInterval", New Object() {deviceId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke rethrows any error, so the cast runs only when the reply succeeded.
    ''' </summary>
    Public Function EndGetRadioGuardInterval(ByVal asyncResult As System.IAsyncResult) As GuardInterval
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GuardInterval)
    End Function
    
    Public Overloads Sub GetRadioGuardIntervalAsync(ByVal deviceId As DeviceId)
        ' Shorthand with no userState.
        Me.GetRadioGuardIntervalAsync(deviceId, Nothing)
    End Sub
    
    Public Overloads Sub GetRadioGuardIntervalAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioGuardIntervalOperationCompleted Is Nothing) Then
            Me.GetRadioGuardIntervalOperationCompleted = AddressOf Me.OnGetRadioGuardIntervalOperationCompleted
        End If
        ' Returns immediately, and the result comes back through GetRadioGuardIntervalCompleted.
        Me.InvokeAsync("GetRadioGuardInterval", New Object() {deviceId}, Me.GetRadioGuardIntervalOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioGuardIntervalOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioGuardIntervalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Typed arguments carry the Results array for the handler to read the interval from.
            RaiseEvent GetRadioGuardIntervalCompleted(Me, New GetRadioGuardIntervalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets a radio's MIMO antenna mode. Its shape matches UpdateRadioGuardInterval: a radio
    ''' identifier followed by a mode enum.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioMIMOAntennaMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioMIMOAntennaMode(ByVal deviceId As DeviceId, ByVal mode As MIMOAntennaMode)
        ' The argument order, deviceId then mode, must match the parameter list for serialization.
        Me.Invoke("UpdateRadioMIMOAntennaMode", New Object() {deviceId, mode})
    End Sub
    
    Public Function BeginUpdateRadioMIMOAntennaMode(ByVal deviceId As DeviceId, ByVal mode As MIMOAntennaMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form sends the same two-element body as the blocking call.
        Return Me.BeginInvoke("UpdateRadioMIMOAntennaMode", New Object() {deviceId, mode}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateRadioMIMOAntennaMode(ByVal asyncResult As System.IAsyncResult)
        ' The only place an error from BeginUpdateRadioMIMOAntennaMode is surfaced.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRadioMIMOAntennaModeAsync(ByVal deviceId As DeviceId, ByVal mode As MIMOAntennaMode)
        Me.UpdateRadioMIMOAntennaModeAsync(deviceId, mode, Nothing)
    End Sub
    
    Public Overloads Sub UpdateRadioMIMOAntennaModeAsync(ByVal deviceId As DeviceId, ByVal mode As MIMOAntennaMode, ByVal userState As Object)
        If (Me.UpdateRadioMIMOAntennaModeOperationCompleted Is Nothing) Then
            ' The delegate is cached so that repeated asynchronous calls share one instance.
            Me.UpdateRadioMIMOAntennaModeOperationCompleted = AddressOf Me.OnUpdateRadioMIMOAntennaModeOperationCompleted
        End If
        ' The completion callback is posted to the caller's synchronization context when the reply
        ' arrives.
        Me.InvokeAsync("UpdateRadioMIMOAntennaMode", New Object() {deviceId, mode}, Me.UpdateRadioMIMOAntennaModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioMIMOAntennaModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioMIMOAntennaModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are reported, because the update returns
            ' nothing.
            RaiseEvent UpdateRadioMIMOAntennaModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads a radio's MIMO antenna mode. The reply element is named mode, the same element name
    ''' the guard-interval read uses.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioMIMOAntennaMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioMIMOAntennaMode(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("mode")> MIMOAntennaMode
        Dim results() As Object = Me.Invoke("GetRadioMIMOAntennaMode", New Object() {deviceId})
        ' A Nothing element becomes the enum's zero value rather than an error.
        Return CType(results(0),MIMOAntennaMode)
    End Function
    
    Public Function BeginGetRadioMIMOAntennaMode(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioMIMOAntennaMode", New Object() {deviceId}, callback, asyncState)
    End Function
    
    Public Function EndGetRadioMIMOAntennaMode(ByVal asyncResult As System.IAsyncResult) As MIMOAntennaMode
        ' The results array has the same layout as Invoke's, so element 0 is taken again.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),MIMOAntennaMode)
    End Function
    
    Public Overloads Sub GetRadioMIMOAntennaModeAsync(ByVal deviceId As DeviceId)
        Me.GetRadioMIMOAntennaModeAsync(deviceId, Nothing)
    End Sub
    
    Public Overloads Sub GetRadioMIMOAntennaModeAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Lazy one-time creation of this operation's delegate.
        If (Me.GetRadioMIMOAntennaModeOperationCompleted Is Nothing) Then
            Me.GetRadioMIMOAntennaModeOperationCompleted = AddressOf Me.OnGetRadioMIMOAntennaModeOperationCompleted
        End If
        Me.InvokeAsync("GetRadioMIMOAntennaMode", New Object() {deviceId}, Me.GetRadioMIMOAntennaModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioMIMOAntennaModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioMIMOAntennaModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Typed arguments wrap Results, so handlers read the mode from there after checking
            ' Error.
            RaiseEvent GetRadioMIMOAntennaModeCompleted(Me, New GetRadioMIMOAntennaModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets a radio's channel width. The parameter is named mode even though its type is
    ''' ChannelWidth, and it is sent under that name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioChannelWidth", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioChannelWidth(ByVal deviceId As DeviceId, ByVal mode As ChannelWidth)
        ' Two positional arguments, deviceId then mode, in signature order.
        Me.Invoke("UpdateRadioChannelWidth", New Object() {deviceId, mode})
    End Sub
    
    Public Function BeginUpdateRadioChannelWidth(ByVal deviceId As DeviceId, ByVal mode As ChannelWidth, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRadioChannelWidth", New Object() {deviceId, mode}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateRadioChannelWidth(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure from the Begin call. Skipping this leaves a failed width change
        ' unnoticed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRadioChannelWidthAsync(ByVal deviceId As DeviceId, ByVal mode As ChannelWidth)
        ' Delegates with Nothing as userState.
        Me.UpdateRadioChannelWidthAsync(deviceId, mode, Nothing)
    End Sub
    
    Public Overloads Sub UpdateRadioChannelWidthAsync(ByVal deviceId As DeviceId, ByVal mode As ChannelWidth, ByVal userState As Object)
        If (Me.UpdateRadioChannelWidthOperationCompleted Is Nothing) Then
            Me.UpdateRadioChannelWidthOperationCompleted = AddressOf Me.OnUpdateRadioChannelWidthOperationCompleted
        End If
        ' Non-blocking, and the outcome arrives through UpdateRadioChannelWidthCompleted.
        Me.InvokeAsync("UpdateRadioChannelWidth", New Object() {deviceId, mode}, Me.UpdateRadioChannelWidthOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioChannelWidthOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioChannelWidthCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain completion arguments with no result, as for the other updates.
            RaiseEvent UpdateRadioChannelWidthCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads a radio's channel width. Unlike the update's parameter name, the reply element is
    ''' named width.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioChannelWidth", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioChannelWidth(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("width")> ChannelWidth
        ' Sends only the radio identifier.
        Dim results() As Object = Me.Invoke("GetRadioChannelWidth", New Object() {deviceId})
        ' A Nothing element converts to the enum's zero value.
        Return CType(results(0),ChannelWidth)
    End Function
    
    Public Function BeginGetRadioChannelWidth(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioChannelWidth", New Object() {deviceId}, callback, asyncState)
    End Function
    
    Public Function EndGetRadioChannelWidth(ByVal asyncResult As System.IAsyncResult) As ChannelWidth
        ' Unwraps element 0 after EndInvoke has rethrown any error.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ChannelWidth)
    End Function
    
    Public Overloads Sub GetRadioChannelWidthAsync(ByVal deviceId As DeviceId)
        Me.GetRadioChannelWidthAsync(deviceId, Nothing)
    End Sub
    
    Public Overloads Sub GetRadioChannelWidthAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioChannelWidthOperationCompleted Is Nothing) Then
            Me.GetRadioChannelWidthOperationCompleted = AddressOf Me.OnGetRadioChannelWidthOperationCompleted
        End If
        ' The cached delegate routes the completion back through
        ' OnGetRadioChannelWidthOperationCompleted.
        Me.InvokeAsync("GetRadioChannelWidth", New Object() {deviceId}, Me.GetRadioChannelWidthOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioChannelWidthOperationCompleted(ByVal arg As Object)
        ' Without a subscriber, the width read's outcome is discarded.
        If (Not (Me.GetRadioChannelWidthCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetRadioChannelWidthCompleted(Me, New GetRadioChannelWidthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets a radio's channel extension. The second argument is named extension, and that name is
    ''' the element it is serialized under.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioChannelExtension", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioChannelExtension(ByVal deviceId As DeviceId, ByVal extension As ChannelExtension)
        ' Argument order is deviceId then extension, matching the signature.
        Me.Invoke("UpdateRadioChannelExtension", New Object() {deviceId, extension})
    End Sub
    
    Public Function BeginUpdateRadioChannelExtension(ByVal deviceId As DeviceId, ByVal extension As ChannelExtension, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element request body as the blocking form.
        Return Me.BeginInvoke("UpdateRadioChannelExtension", New Object() {deviceId, extension}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateRadioChannelExtension(ByVal asyncResult As System.IAsyncResult)
        ' Needed to learn whether the extension change failed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRadioChannelExtensionAsync(ByVal deviceId As DeviceId, ByVal extension As ChannelExtension)
        Me.UpdateRadioChannelExtensionAsync(deviceId, extension, Nothing)
    End Sub
    
    Public Overloads Sub UpdateRadioChannelExtensionAsync(ByVal deviceId As DeviceId, ByVal extension As ChannelExtension, ByVal userState As Object)
        If (Me.UpdateRadioChannelExtensionOperationCompleted Is Nothing) Then
            ' Lazily creates and caches this operation's completion delegate.
            Me.UpdateRadioChannelExtensionOperationCompleted = AddressOf Me.OnUpdateRadioChannelExtensionOperationCompleted
        End If
        ' Returns at once, and UpdateRadioChannelExtensionCompleted reports the outcome.
        Me.InvokeAsync("UpdateRadioChannelExtension", New Object() {deviceId, extension}, Me.UpdateRadioChannelExtensionOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioChannelExtensionOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioChannelExtensionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result, so only Error, Cancelled and UserState are passed on.
            RaiseEvent UpdateRadioChannelExtensionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads a radio's channel extension from the reply element named extension.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioChannelExtension", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioChannelExtension(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("extension")> ChannelExtension
        Dim results() As Object = Me.Invoke("GetRadioChannelExtension", New Object() {deviceId})
        ' A Nothing element yields the enum's zero value.
        Return CType(results(0),ChannelExtension)
    End Function
    
    Public Function BeginGetRadioChannelExtension(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read without blocking, sending only deviceId.
        Return Me.BeginInvoke("GetRadioChannelExtension", New Object() {deviceId}, callback, asyncState)
    End Function
    
    Public Function EndGetRadioChannelExtension(ByVal asyncResult As System.IAsyncResult) As ChannelExtension
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' EndInvoke rethrows errors before element 0 is cast.
        Return CType(results(0),ChannelExtension)
    End Function
    
    Public Overloads Sub GetRadioChannelExtensionAsync(ByVal deviceId As DeviceId)
        ' Forwards with Nothing as userState, so this call's completion carries no caller token
        ' and cannot be cancelled by token.
        Me.GetRadioChannelExtensionAsync(deviceId, Nothing)
    End Sub
    
End Class
