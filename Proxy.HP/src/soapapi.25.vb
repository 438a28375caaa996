' Wraps radio-configuration SOAP operations (auto-channel time of day, transmit power control, RTS
' threshold, multicast transmit rate, antenna selection and antenna gain) as client calls on a
' SoapHttpClientProtocol proxy. An operation is offered three ways: a blocking method that calls
' Invoke, a Begin/End pair built on BeginInvoke and EndInvoke, and an Async method that calls
' InvokeAsync and later raises a Completed event. The per-operation state here is a cached
' SendOrPostCallback field. It is created on the first Async call and reused afterwards, and it
' routes the base class's completion to a private handler that turns InvokeCompletedEventArgs into
' the public event arguments. For Get operations the reply arrives as an object array: slot 0
' holds the return value, and later slots fill the ByRef parameters in declaration order.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion delegates, one per asynchronous operation. Each stays Nothing until its Async
    ''' method first runs, then points at the matching On...OperationCompleted handler so repeated
    ''' calls reuse one delegate instead of allocating a new one each time.
    ''' </summary>
    Private GetRadioAutoChannelTimeOfDayOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioPowerControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioPowerControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioRTSThresholdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioRTSThresholdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioMultiCastTxRateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioMultiCastTxRateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioAntennaSelectionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioAntennaSelectionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Runs when the base class finishes an asynchronous UpdateRadioAutoChannelTimeOfDay call. The
    ''' update returns no data, so only the error, the cancellation flag and the caller's state are
    ''' forwarded in a plain AsyncCompletedEventArgs.
    ''' </summary>
    Private Sub OnUpdateRadioAutoChannelTimeOfDayOperationCompleted(ByVal arg As Object)
        ' UpdateRadioAutoChannelTimeOfDayCompletedEvent is the backing delegate Visual Basic
        ' creates for the event. Testing it for Nothing skips building event arguments when nobody
        ' has subscribed, which also means a failed call with no subscribers is dropped without
        ' any exception surfacing.
        If (Not (Me.UpdateRadioAutoChannelTimeOfDayCompletedEvent) Is Nothing) Then
            ' The base class passes its completion data as Object, so it is cast back to
            ' InvokeCompletedEventArgs to read Error, Cancelled and UserState.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRadioAutoChannelTimeOfDayCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The first string is sent as the SOAPAction header. Literal use with Wrapped style puts the
    ''' parameters as child elements of one element named after the operation in the request
    ''' namespace, and the reply is read the same way from the response namespace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioAutoChannelTimeOf" & _ 
        "Day", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioAutoChannelTimeOfDay(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("timeOfDay", IsNullable:=true)> String
        ' Invoke finds this method's serialization metadata by the name string, so the string must
        ' equal the method's own name, and renaming one without the other breaks the call. The
        ' array must list arguments in parameter order because they are serialized positionally.
        Dim results() As Object = Me.Invoke("GetRadioAutoChannelTimeOfDay", New Object() {deviceId})
        ' The single reply element, named timeOfDay and nillable, lands in slot 0. A nil element
        ' comes back as Nothing, and CType of Nothing to String stays Nothing rather than
        ' throwing.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking. The returned IAsyncResult must later be handed to
    ''' EndGetRadioAutoChannelTimeOfDay, which is where the result or a SOAP fault is retrieved.
    ''' </summary>
    Public Function BeginGetRadioAutoChannelTimeOfDay(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioAutoChannelTimeOfDay", New Object() {deviceId}, callback, asyncState)
    End Function
    
    Public Function EndGetRadioAutoChannelTimeOfDay(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke waits if the call is still running and rethrows any exception the request
        ' raised, so faults surface here rather than in the Begin call or the callback.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Starts the event-based call with Nothing as the caller state, so the Completed event reports
    ''' UserState as Nothing.
    ''' </summary>
    Public Overloads Sub GetRadioAutoChannelTimeOfDayAsync(ByVal deviceId As DeviceId)
        Me.GetRadioAutoChannelTimeOfDayAsync(deviceId, Nothing)
    End Sub
    
    Public Overloads Sub GetRadioAutoChannelTimeOfDayAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Creates the completion delegate once and stores it in the field. Later calls skip this
        ' and pass the same instance to InvokeAsync.
        If (Me.GetRadioAutoChannelTimeOfDayOperationCompleted Is Nothing) Then
            Me.GetRadioAutoChannelTimeOfDayOperationCompleted = AddressOf Me.OnGetRadioAutoChannelTimeOfDayOperationCompleted
        End If
        ' InvokeAsync returns at once. When the exchange ends, the base class posts the cached
        ' delegate through the synchronization context current at this call, so the handler and
        ' the event run there, for example on the UI thread when started from a form.
        Me.InvokeAsync("GetRadioAutoChannelTimeOfDay", New Object() {deviceId}, Me.GetRadioAutoChannelTimeOfDayOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioAutoChannelTimeOfDayOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioAutoChannelTimeOfDayCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this one hands on the Results array so the typed event
            ' arguments can expose the returned time-of-day string.
            RaiseEvent GetRadioAutoChannelTimeOfDayCompleted(Me, New GetRadioAutoChannelTimeOfDayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Four parameters are serialized as child elements in this order. powerDBm is a nillable
    ''' string, so passing Nothing sends an element flagged as nil instead of leaving it out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioPowerControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioPowerControl(ByVal deviceId As DeviceId, ByVal powerControlMode As PowerControlMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal powerDBm As String, ByVal radioInterval As RadioInterval)
        ' The service returns no values, so the array Invoke hands back is ignored. A SOAP fault
        ' still arrives as an exception thrown from this line.
        Me.Invoke("UpdateRadioPowerControl", New Object() {deviceId, powerControlMode, powerDBm, radioInterval})
    End Sub
    
    Public Function BeginUpdateRadioPowerControl(ByVal deviceId As DeviceId, ByVal powerControlMode As PowerControlMode, ByVal powerDBm As String, ByVal radioInterval As RadioInterval, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same argument array as the blocking form. The order must stay deviceId,
        ' powerControlMode, powerDBm, radioInterval to match the serialized element order.
        Return Me.BeginInvoke("UpdateRadioPowerControl", New Object() {deviceId, powerControlMode, powerDBm, radioInterval}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateRadioPowerControl(ByVal asyncResult As System.IAsyncResult)
        ' Called only to wait for completion and rethrow a fault; there is no result to read.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRadioPowerControlAsync(ByVal deviceId As DeviceId, ByVal powerControlMode As PowerControlMode, ByVal powerDBm As String, ByVal radioInterval As RadioInterval)
        Me.UpdateRadioPowerControlAsync(deviceId, powerControlMode, powerDBm, radioInterval, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is passed through untouched and returns in the Completed event, which is how a
    ''' caller tells concurrent calls apart.
    ''' </summary>
    Public Overloads Sub UpdateRadioPowerControlAsync(ByVal deviceId As DeviceId, ByVal powerControlMode As PowerControlMode, ByVal powerDBm As String, ByVal radioInterval As RadioInterval, ByVal userState As Object)
        If (Me.UpdateRadioPowerControlOperationCompleted Is Nothing) Then
            Me.UpdateRadioPowerControlOperationCompleted = AddressOf Me.OnUpdateRadioPowerControlOperationCompleted
        End If
        Me.InvokeAsync("UpdateRadioPowerControl", New Object() {deviceId, powerControlMode, powerDBm, radioInterval}, Me.UpdateRadioPowerControlOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioPowerControlOperationCompleted(ByVal arg As Object)
        ' Applies the same subscriber check as the other handlers: with no subscribers the
        ' outcome, including any error, is discarded.
        If (Not (Me.UpdateRadioPowerControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRadioPowerControlCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The reply carries three values. The powerControlMode element becomes the function result,
    ''' and powerDBm and radioInterval come back through the ByRef parameters.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioPowerControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioPowerControl(ByVal deviceId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef powerDBm As String, ByRef radioInterval As RadioInterval) As <System.Xml.Serialization.XmlElementAttribute("powerControlMode")> PowerControlMode
        ' Only deviceId is sent. The incoming values of the ByRef parameters are never read or
        ' transmitted, so they act purely as outputs.
        Dim results() As Object = Me.Invoke("GetRadioPowerControl", New Object() {deviceId})
        ' Reply slots hold the return value first, then the ByRef parameters in order. A reply of
        ' mode, "20", interval sets powerDBm to "20" from slot 1 and radioInterval from slot 2,
        ' and returns the mode from slot 0.
        powerDBm = CType(results(1),String)
        radioInterval = CType(results(2),RadioInterval)
        Return CType(results(0),PowerControlMode)
    End Function
    
    Public Function BeginGetRadioPowerControl(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioPowerControl", New Object() {deviceId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Mirrors the blocking method's slot mapping. The ByRef arguments are filled only when this
    ''' End call returns, not when BeginGetRadioPowerControl starts.
    ''' </summary>
    Public Function EndGetRadioPowerControl(ByVal asyncResult As System.IAsyncResult, ByRef powerDBm As String, ByRef radioInterval As RadioInterval) As PowerControlMode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        powerDBm = CType(results(1),String)
        radioInterval = CType(results(2),RadioInterval)
        Return CType(results(0),PowerControlMode)
    End Function
    
    Public Overloads Sub GetRadioPowerControlAsync(ByVal deviceId As DeviceId)
        Me.GetRadioPowerControlAsync(deviceId, Nothing)
    End Sub
    
    Public Overloads Sub GetRadioPowerControlAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Applies the same lazy, once-only delegate setup as the other Async methods; the field is
        ' shared by every GetRadioPowerControlAsync call on this instance.
        If (Me.GetRadioPowerControlOperationCompleted Is Nothing) Then
            Me.GetRadioPowerControlOperationCompleted = AddressOf Me.OnGetRadioPowerControlOperationCompleted
        End If
        Me.InvokeAsync("GetRadioPowerControl", New Object() {deviceId}, Me.GetRadioPowerControlOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioPowerControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioPowerControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the three-slot Results array on whole, in the same order the blocking method
            ' reads: mode, powerDBm, radioInterval.
            RaiseEvent GetRadioPowerControlCompleted(Me, New GetRadioPowerControlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends an EnabledDisabled state and a byte count. The Integer is serialized as given; nothing
    ''' here checks its range, so any limit is left to the service.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioRTSThreshold", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioRTSThreshold(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal bytes As Integer)
        Me.Invoke("UpdateRadioRTSThreshold", New Object() {deviceId, state, bytes})
    End Sub
    
    Public Function BeginUpdateRadioRTSThreshold(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal bytes As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRadioRTSThreshold", New Object() {deviceId, state, bytes}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateRadioRTSThreshold(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRadioRTSThresholdAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal bytes As Integer)
        Me.UpdateRadioRTSThresholdAsync(deviceId, state, bytes, Nothing)
    End Sub
    
    Public Overloads Sub UpdateRadioRTSThresholdAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal bytes As Integer, ByVal userState As Object)
        If (Me.UpdateRadioRTSThresholdOperationCompleted Is Nothing) Then
            Me.UpdateRadioRTSThresholdOperationCompleted = AddressOf Me.OnUpdateRadioRTSThresholdOperationCompleted
        End If
        ' Sends the same three-element argument array as the blocking and Begin forms, so all
        ' three paths produce identical requests.
        Me.InvokeAsync("UpdateRadioRTSThreshold", New Object() {deviceId, state, bytes}, Me.UpdateRadioRTSThresholdOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioRTSThresholdOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioRTSThresholdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRadioRTSThresholdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioRTSThreshold", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioRTSThreshold(ByVal deviceId As DeviceId, ByRef bytes As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The state element is the function result in slot 0, and the byte count sits in slot 1
        ' for the ByRef bytes parameter.
        Dim results() As Object = Me.Invoke("GetRadioRTSThreshold", New Object() {deviceId})
        ' CType unboxes the reply value to Integer. Whatever the caller passed in bytes is
        ' overwritten and was never sent.
        bytes = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetRadioRTSThreshold(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioRTSThreshold", New Object() {deviceId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Uses the same mapping as the blocking call: bytes from slot 1, the returned EnabledDisabled
    ''' from slot 0.
    ''' </summary>
    Public Function EndGetRadioRTSThreshold(ByVal asyncResult As System.IAsyncResult, ByRef bytes As Integer) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        bytes = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetRadioRTSThresholdAsync(ByVal deviceId As DeviceId)
        Me.GetRadioRTSThresholdAsync(deviceId, Nothing)
    End Sub
    
    Public Overloads Sub GetRadioRTSThresholdAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioRTSThresholdOperationCompleted Is Nothing) Then
            Me.GetRadioRTSThresholdOperationCompleted = AddressOf Me.OnGetRadioRTSThresholdOperationCompleted
        End If
        Me.InvokeAsync("GetRadioRTSThreshold", New Object() {deviceId}, Me.GetRadioRTSThresholdOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioRTSThresholdOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioRTSThresholdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the two-slot Results array on so the typed event arguments can hand back both
            ' the state and the byte count.
            RaiseEvent GetRadioRTSThresholdCompleted(Me, New GetRadioRTSThresholdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Besides the device, the update takes one RadioSpeed value and returns nothing, so its
    ''' completion handler below uses plain AsyncCompletedEventArgs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioMultiCastTxRate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioMultiCastTxRate(ByVal deviceId As DeviceId, ByVal speed As RadioSpeed)
        Me.Invoke("UpdateRadioMultiCastTxRate", New Object() {deviceId, speed})
    End Sub
    
    Public Function BeginUpdateRadioMultiCastTxRate(ByVal deviceId As DeviceId, ByVal speed As RadioSpeed, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRadioMultiCastTxRate", New Object() {deviceId, speed}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateRadioMultiCastTxRate(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRadioMultiCastTxRateAsync(ByVal deviceId As DeviceId, ByVal speed As RadioSpeed)
        Me.UpdateRadioMultiCastTxRateAsync(deviceId, speed, Nothing)
    End Sub
    
    Public Overloads Sub UpdateRadioMultiCastTxRateAsync(ByVal deviceId As DeviceId, ByVal speed As RadioSpeed, ByVal userState As Object)
        If (Me.UpdateRadioMultiCastTxRateOperationCompleted Is Nothing) Then
            Me.UpdateRadioMultiCastTxRateOperationCompleted = AddressOf Me.OnUpdateRadioMultiCastTxRateOperationCompleted
        End If
        Me.InvokeAsync("UpdateRadioMultiCastTxRate", New Object() {deviceId, speed}, Me.UpdateRadioMultiCastTxRateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioMultiCastTxRateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioMultiCastTxRateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRadioMultiCastTxRateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioMultiCastTxRate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioMultiCastTxRate(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("speed")> RadioSpeed
        ' The reply element is named speed; it comes back in slot 0 and is cast to RadioSpeed in
        ' both the blocking and End forms.
        Dim results() As Object = Me.Invoke("GetRadioMultiCastTxRate", New Object() {deviceId})
        Return CType(results(0),RadioSpeed)
    End Function
    
    ''' <summary>
    ''' Begin forms never carry ByRef outputs; for Get calls the values only appear once the
    ''' matching End method reads the results array.
    ''' </summary>
    Public Function BeginGetRadioMultiCastTxRate(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioMultiCastTxRate", New Object() {deviceId}, callback, asyncState)
    End Function
    
    Public Function EndGetRadioMultiCastTxRate(ByVal asyncResult As System.IAsyncResult) As RadioSpeed
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RadioSpeed)
    End Function
    
    Public Overloads Sub GetRadioMultiCastTxRateAsync(ByVal deviceId As DeviceId)
        Me.GetRadioMultiCastTxRateAsync(deviceId, Nothing)
    End Sub
    
    Public Overloads Sub GetRadioMultiCastTxRateAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioMultiCastTxRateOperationCompleted Is Nothing) Then
            Me.GetRadioMultiCastTxRateOperationCompleted = AddressOf Me.OnGetRadioMultiCastTxRateOperationCompleted
        End If
        Me.InvokeAsync("GetRadioMultiCastTxRate", New Object() {deviceId}, Me.GetRadioMultiCastTxRateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioMultiCastTxRateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioMultiCastTxRateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetRadioMultiCastTxRateCompleted(Me, New GetRadioMultiCastTxRateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the antenna choice as one element after deviceId. As with the other updates, the
    ''' blocking, Begin/End and Async forms build the same two-element argument array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioAntennaSelection", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioAntennaSelection(ByVal deviceId As DeviceId, ByVal antenna As AntennaSelection)
        Me.Invoke("UpdateRadioAntennaSelection", New Object() {deviceId, antenna})
    End Sub
    
    Public Function BeginUpdateRadioAntennaSelection(ByVal deviceId As DeviceId, ByVal antenna As AntennaSelection, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRadioAntennaSelection", New Object() {deviceId, antenna}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Any fault from the update is rethrown here, so callers using the Begin form must still call
    ''' this to learn whether the change was applied.
    ''' </summary>
    Public Sub EndUpdateRadioAntennaSelection(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRadioAntennaSelectionAsync(ByVal deviceId As DeviceId, ByVal antenna As AntennaSelection)
        Me.UpdateRadioAntennaSelectionAsync(deviceId, antenna, Nothing)
    End Sub
    
    Public Overloads Sub UpdateRadioAntennaSelectionAsync(ByVal deviceId As DeviceId, ByVal antenna As AntennaSelection, ByVal userState As Object)
        If (Me.UpdateRadioAntennaSelectionOperationCompleted Is Nothing) Then
            Me.UpdateRadioAntennaSelectionOperationCompleted = AddressOf Me.OnUpdateRadioAntennaSelectionOperationCompleted
        End If
        Me.InvokeAsync("UpdateRadioAntennaSelection", New Object() {deviceId, antenna}, Me.UpdateRadioAntennaSelectionOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioAntennaSelectionOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioAntennaSelectionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRadioAntennaSelectionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The reply is a single element named antenna, read from slot 0 of the results array by both
    ''' the blocking and End forms.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioAntennaSelection", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioAntennaSelection(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("antenna")> AntennaSelection
        Dim results() As Object = Me.Invoke("GetRadioAntennaSelection", New Object() {deviceId})
        Return CType(results(0),AntennaSelection)
    End Function
    
    Public Function BeginGetRadioAntennaSelection(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioAntennaSelection", New Object() {deviceId}, callback, asyncState)
    End Function
    
    Public Function EndGetRadioAntennaSelection(ByVal asyncResult As System.IAsyncResult) As AntennaSelection
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),AntennaSelection)
    End Function
    
    Public Overloads Sub GetRadioAntennaSelectionAsync(ByVal deviceId As DeviceId)
        Me.GetRadioAntennaSelectionAsync(deviceId, Nothing)
    End Sub
    
    Public Overloads Sub GetRadioAntennaSelectionAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' The delegate is created only on the first asynchronous antenna query; after that, every
        ' call reuses the stored instance.
        If (Me.GetRadioAntennaSelectionOperationCompleted Is Nothing) Then
            Me.GetRadioAntennaSelectionOperationCompleted = AddressOf Me.OnGetRadioAntennaSelectionOperationCompleted
        End If
        Me.InvokeAsync("GetRadioAntennaSelection", New Object() {deviceId}, Me.GetRadioAntennaSelectionOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioAntennaSelectionOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioAntennaSelectionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands Results to the typed event arguments so subscribers can read the selected
            ' antenna without touching the raw array.
            RaiseEvent GetRadioAntennaSelectionCompleted(Me, New GetRadioAntennaSelectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the gain as a plain Integer. Nothing here validates its range, so out-of-range values
    ''' are left for the service to reject.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioAntennaGain", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioAntennaGain(ByVal deviceId As DeviceId, ByVal gain As Integer)
        Me.Invoke("UpdateRadioAntennaGain", New Object() {deviceId, gain})
    End Sub
    
    Public Function BeginUpdateRadioAntennaGain(ByVal deviceId As DeviceId, ByVal gain As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the gain update without blocking; the call must be finished with
        ' EndUpdateRadioAntennaGain to observe a fault.
        Return Me.BeginInvoke("UpdateRadioAntennaGain", New Object() {deviceId, gain}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateRadioAntennaGain(ByVal asyncResult As System.IAsyncResult)
        ' There is no reply value, so this only waits for the call to end and rethrows any error
        ' it raised.
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Starts the event-based gain update with no caller state by forwarding to the overload that
    ''' also takes userState, passing Nothing.
    ''' </summary>
    Public Overloads Sub UpdateRadioAntennaGainAsync(ByVal deviceId As DeviceId, ByVal gain As Integer)
        Me.UpdateRadioAntennaGainAsync(deviceId, gain, Nothing)
    End Sub
    
End Class
