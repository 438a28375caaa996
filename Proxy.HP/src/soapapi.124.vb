' Client-side proxy methods that call a SOAP web service to read and change settings of devices,
' virtual service controllers, sensors and services, with each operation offered in three forms
' that share one wire call. A synchronous method packs its arguments into an object array and
' calls the base Invoke, which blocks and returns the response parts as an object array that is
' cast back to typed values. Begin/End pairs do the same through BeginInvoke and EndInvoke with an
' IAsyncResult. Event-based ...Async methods cache one callback delegate per operation in a field
' and pass it to InvokeAsync; that callback raises the operation's Completed event only if
' handlers are attached.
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
    ''' Event-based form of GetRadioSpectralinkViewState: it returns at once, and the outcome
    ''' arrives later through the GetRadioSpectralinkViewStateCompleted event, carrying userState
    ''' back unchanged. A non-Nothing userState is the key that CancelAsync uses to cancel this one
    ''' call, and the base class rejects a userState that is already held by a pending call, so
    ''' concurrent calls need distinct state objects.
    ''' </summary>
    Public Overloads Sub GetRadioSpectralinkViewStateAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' The delegate is created on first use and then reused for every later call, so all
        ' pending calls of this operation share one completion routine.
        If (Me.GetRadioSpectralinkViewStateOperationCompleted Is Nothing) Then
            Me.GetRadioSpectralinkViewStateOperationCompleted = AddressOf Me.OnGetRadioSpectralinkViewStateOperationCompleted
        End If
        ' The string must match the name of the method that carries the SoapDocumentMethod
        ' attribute, because the base class looks up the serialization metadata by that name; the
        ' array holds the request parts in the same order as that method's parameters.
        Me.InvokeAsync("GetRadioSpectralinkViewState", New Object() {deviceId}, Me.GetRadioSpectralinkViewStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion routine run by the base class when the asynchronous call ends, whether it
    ''' succeeded, failed or was cancelled; arg is the InvokeCompletedEventArgs built by the base
    ''' class.
    ''' </summary>
    Private Sub OnGetRadioSpectralinkViewStateOperationCompleted(ByVal arg As Object)
        ' The event's hidden backing field is Nothing when no handler is subscribed; in that case
        ' the result and any error are dropped silently.
        If (Not (Me.GetRadioSpectralinkViewStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error and Cancelled are passed through untouched, so a failed call still
            ' raises the event, with Error set instead of a usable result.
            RaiseEvent GetRadioSpectralinkViewStateCompleted(Me, New GetRadioSpectralinkViewStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Document/literal with wrapped parameters: each argument becomes a child element, named after
    ''' its parameter, inside a wrapper element named after the operation in the request namespace;
    ''' the first string is the SOAPAction header value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioStationDetectionSt"& _ 
        "ate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioStationDetectionState(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled)
        ' No return value is read: the result array is discarded, and a SOAP fault from the server
        ' surfaces as an exception thrown by Invoke.
        Me.Invoke("UpdateRadioStationDetectionState", New Object() {deviceId, state})
    End Sub
    
    ''' <summary>
    ''' Starts the same request without blocking; callback, if given, receives the returned
    ''' IAsyncResult, and asyncState is exposed on it as AsyncState.
    ''' </summary>
    Public Function BeginUpdateRadioStationDetectionState(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRadioStationDetectionState", New Object() {deviceId, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must be given the IAsyncResult from the matching Begin call; it waits for the call to finish
    ''' and rethrows any failure, so skipping it hides errors.
    ''' </summary>
    Public Sub EndUpdateRadioStationDetectionState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState, so a call started this way cannot be
    ''' cancelled on its own through CancelAsync.
    ''' </summary>
    Public Overloads Sub UpdateRadioStationDetectionStateAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled)
        Me.UpdateRadioStationDetectionStateAsync(deviceId, state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy-delegate and InvokeAsync pattern as the other ...Async methods; the request parts
    ''' are the device id followed by the requested state.
    ''' </summary>
    Public Overloads Sub UpdateRadioStationDetectionStateAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateRadioStationDetectionStateOperationCompleted Is Nothing) Then
            Me.UpdateRadioStationDetectionStateOperationCompleted = AddressOf Me.OnUpdateRadioStationDetectionStateOperationCompleted
        End If
        Me.InvokeAsync("UpdateRadioStationDetectionState", New Object() {deviceId, state}, Me.UpdateRadioStationDetectionStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Update operations return no data, so the plain AsyncCompletedEventArgs is used and only the
    ''' error, cancel flag and user state reach handlers.
    ''' </summary>
    Private Sub OnUpdateRadioStationDetectionStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioStationDetectionStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRadioStationDetectionStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Request wrapper holds just the device id; the response carries a single element named state,
    ''' per the attribute on the return type below.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioStationDetectionState"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioStationDetectionState(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' For a wrapped response, results(0) is the return value and any further entries are out
        ' parameters; this operation has only the return value.
        Dim results() As Object = Me.Invoke("GetRadioStationDetectionState", New Object() {deviceId})
        ' The element is deserialized as EnabledDisabled already, so CType here only unboxes it.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Begin/End pair for reading the detection state; the deviceId is fixed into the request when
    ''' Begin is called.
    ''' </summary>
    Public Function BeginGetRadioStationDetectionState(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioStationDetectionState", New Object() {deviceId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same unboxing of results(0) as the synchronous form; EndInvoke throws before this line if
    ''' the call failed.
    ''' </summary>
    Public Function EndGetRadioStationDetectionState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so this call cannot be singled out for cancellation.
    ''' </summary>
    Public Overloads Sub GetRadioStationDetectionStateAsync(ByVal deviceId As DeviceId)
        Me.GetRadioStationDetectionStateAsync(deviceId, Nothing)
    End Sub
    
    ''' <summary>
    ''' The result reaches handlers through GetRadioStationDetectionStateCompletedEventArgs, built
    ''' from the raw result array in the completion routine below.
    ''' </summary>
    Public Overloads Sub GetRadioStationDetectionStateAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioStationDetectionStateOperationCompleted Is Nothing) Then
            Me.GetRadioStationDetectionStateOperationCompleted = AddressOf Me.OnGetRadioStationDetectionStateOperationCompleted
        End If
        Me.InvokeAsync("GetRadioStationDetectionState", New Object() {deviceId}, Me.GetRadioStationDetectionStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the update operations, this passes invokeArgs.Results on, so the typed event args can
    ''' expose the returned state.
    ''' </summary>
    Private Sub OnGetRadioStationDetectionStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioStationDetectionStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetRadioStationDetectionStateCompleted(Me, New GetRadioStationDetectionStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' IsNullable:=true on vscName means a Nothing name is still sent as an element marked nil
    ''' rather than left out of the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCDisplay8021xSess"& _ 
        "ionPage", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCDisplay8021xSessionPage(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Request parts are the name and the state, in that order, matching the parameter order of
        ' this method.
        Me.Invoke("UpdateVirtualSCDisplay8021xSessionPage", New Object() {vscName, state})
    End Sub
    
    Public Function BeginUpdateVirtualSCDisplay8021xSessionPage(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateVirtualSCDisplay8021xSessionPage", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCDisplay8021xSessionPage(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCDisplay8021xSessionPageAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        Me.UpdateVirtualSCDisplay8021xSessionPageAsync(vscName, state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCDisplay8021xSessionPageAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateVirtualSCDisplay8021xSessionPageOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCDisplay8021xSessionPageOperationCompleted = AddressOf Me.OnUpdateVirtualSCDisplay8021xSessionPageOperationCompleted
        End If
        Me.InvokeAsync("UpdateVirtualSCDisplay8021xSessionPage", New Object() {vscName, state}, Me.UpdateVirtualSCDisplay8021xSessionPageOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCDisplay8021xSessionPageOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCDisplay8021xSessionPageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVirtualSCDisplay8021xSessionPageCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Read counterpart of the session-page setting: takes only the name and returns the state from
    ''' the response element named state.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCDisplay8021xSession"& _ 
        "Page", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCDisplay8021xSessionPage(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' results(0) holds the deserialized state; a Nothing vscName is still sent, as a nil
        ' element, because of the IsNullable setting.
        Dim results() As Object = Me.Invoke("GetVirtualSCDisplay8021xSessionPage", New Object() {vscName})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetVirtualSCDisplay8021xSessionPage(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVirtualSCDisplay8021xSessionPage", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke rethrows any failure of the pending call before the state is unboxed from
    ''' results(0).
    ''' </summary>
    Public Function EndGetVirtualSCDisplay8021xSessionPage(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetVirtualSCDisplay8021xSessionPageAsync(ByVal vscName As String)
        Me.GetVirtualSCDisplay8021xSessionPageAsync(vscName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Results are delivered via GetVirtualSCDisplay8021xSessionPageCompletedEventArgs in the
    ''' completion routine below.
    ''' </summary>
    Public Overloads Sub GetVirtualSCDisplay8021xSessionPageAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCDisplay8021xSessionPageOperationCompleted Is Nothing) Then
            Me.GetVirtualSCDisplay8021xSessionPageOperationCompleted = AddressOf Me.OnGetVirtualSCDisplay8021xSessionPageOperationCompleted
        End If
        Me.InvokeAsync("GetVirtualSCDisplay8021xSessionPage", New Object() {vscName}, Me.GetVirtualSCDisplay8021xSessionPageOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCDisplay8021xSessionPageOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCDisplay8021xSessionPageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetVirtualSCDisplay8021xSessionPageCompleted(Me, New GetVirtualSCDisplay8021xSessionPageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Four request elements in this order: discovery mode, server address, server id and the
    ''' detector flag; the address may be Nothing and is then sent as a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSensor", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSensor(ByVal discoveryMode As SensorDiscoveryMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal serverIPAddress As String, ByVal serverID As Integer, ByVal networkDetector As EnabledDisabled)
        ' The array order must stay in line with the parameter order above, since the base class
        ' pairs each array entry with the parameter at the same position.
        Me.Invoke("UpdateSensor", New Object() {discoveryMode, serverIPAddress, serverID, networkDetector})
    End Sub
    
    ''' <summary>
    ''' Begin form carries the same four values plus callback and asyncState; EndUpdateSensor must
    ''' be called with its result to see failures.
    ''' </summary>
    Public Function BeginUpdateSensor(ByVal discoveryMode As SensorDiscoveryMode, ByVal serverIPAddress As String, ByVal serverID As Integer, ByVal networkDetector As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSensor", New Object() {discoveryMode, serverIPAddress, serverID, networkDetector}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSensor(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState, so this call cannot be cancelled individually.
    ''' </summary>
    Public Overloads Sub UpdateSensorAsync(ByVal discoveryMode As SensorDiscoveryMode, ByVal serverIPAddress As String, ByVal serverID As Integer, ByVal networkDetector As EnabledDisabled)
        Me.UpdateSensorAsync(discoveryMode, serverIPAddress, serverID, networkDetector, Nothing)
    End Sub
    
    ''' <summary>
    ''' Shares one cached completion delegate with every other UpdateSensorAsync call on this
    ''' instance.
    ''' </summary>
    Public Overloads Sub UpdateSensorAsync(ByVal discoveryMode As SensorDiscoveryMode, ByVal serverIPAddress As String, ByVal serverID As Integer, ByVal networkDetector As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateSensorOperationCompleted Is Nothing) Then
            Me.UpdateSensorOperationCompleted = AddressOf Me.OnUpdateSensorOperationCompleted
        End If
        Me.InvokeAsync("UpdateSensor", New Object() {discoveryMode, serverIPAddress, serverID, networkDetector}, Me.UpdateSensorOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' No data comes back from UpdateSensor, so only error, cancellation and user state reach
    ''' handlers.
    ''' </summary>
    Private Sub OnUpdateSensorOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSensorCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSensorCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no request data; the response has four parts, returned as the discovery mode plus
    ''' three ByRef out parameters filled in from the response.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSensor", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSensor(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef serverIPAddress As String, ByRef serverID As Integer, ByRef networkDetector As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("discoveryMode")> SensorDiscoveryMode
        ' New Object(-1) {} is an empty array, so the request wrapper has no children.
        Dim results() As Object = Me.Invoke("GetSensor", New Object(-1) {})
        ' The result array puts the return value first and then each ByRef parameter in
        ' declaration order: index 1 is the address, 2 the id, 3 the detector flag; a response
        ' with all four elements yields a four-entry array.
        serverIPAddress = CType(results(1),String)
        serverID = CType(results(2),Integer)
        networkDetector = CType(results(3),EnabledDisabled)
        ' The return value is read last, but it sits at index 0 as the first response part.
        Return CType(results(0),SensorDiscoveryMode)
    End Function
    
    ''' <summary>
    ''' No request arguments are needed, so only callback and asyncState are passed along with the
    ''' empty parameter array.
    ''' </summary>
    Public Function BeginGetSensor(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSensor", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Mirrors GetSensor: it fills the same three ByRef values from indexes 1 to 3 of the array and
    ''' returns index 0.
    ''' </summary>
    Public Function EndGetSensor(ByVal asyncResult As System.IAsyncResult, ByRef serverIPAddress As String, ByRef serverID As Integer, ByRef networkDetector As EnabledDisabled) As SensorDiscoveryMode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index order must match GetSensor's ByRef parameters, because both read the same response
        ' layout.
        serverIPAddress = CType(results(1),String)
        serverID = CType(results(2),Integer)
        networkDetector = CType(results(3),EnabledDisabled)
        Return CType(results(0),SensorDiscoveryMode)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so this call cannot be singled out for CancelAsync.
    ''' </summary>
    Public Overloads Sub GetSensorAsync()
        Me.GetSensorAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' The raw four-entry result array is handed to GetSensorCompletedEventArgs in the completion
    ''' routine rather than split up here.
    ''' </summary>
    Public Overloads Sub GetSensorAsync(ByVal userState As Object)
        If (Me.GetSensorOperationCompleted Is Nothing) Then
            Me.GetSensorOperationCompleted = AddressOf Me.OnGetSensorOperationCompleted
        End If
        Me.InvokeAsync("GetSensor", New Object(-1) {}, Me.GetSensorOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs whether the call succeeded or failed; handlers must check Error before using the
    ''' results.
    ''' </summary>
    Private Sub OnGetSensorOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSensorCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are passed whole, so the event args see the same layout: return value at
            ' index 0, then the three out values.
            RaiseEvent GetSensorCompleted(Me, New GetSensorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets four service controls in one request: three ServiceAction values and one
    ''' EnabledDisabled flag, sent in parameter order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteUpdateServices", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteUpdateServices(ByVal wirelessServicesState As ServiceAction, ByVal licenseServicesState As ServiceAction, ByVal implicitLicenseState As EnabledDisabled, ByVal switchPortsState As ServiceAction)
        ' Order in the array decides which element each value fills; swapping two ServiceAction
        ' arguments here would apply them to the wrong service.
        Me.Invoke("ExecuteUpdateServices", New Object() {wirelessServicesState, licenseServicesState, implicitLicenseState, switchPortsState})
    End Sub
    
    ''' <summary>
    ''' Non-blocking form; EndExecuteUpdateServices must be called with its result to observe a
    ''' fault.
    ''' </summary>
    Public Function BeginExecuteUpdateServices(ByVal wirelessServicesState As ServiceAction, ByVal licenseServicesState As ServiceAction, ByVal implicitLicenseState As EnabledDisabled, ByVal switchPortsState As ServiceAction, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExecuteUpdateServices", New Object() {wirelessServicesState, licenseServicesState, implicitLicenseState, switchPortsState}, callback, asyncState)
    End Function
    
    Public Sub EndExecuteUpdateServices(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState, so this call cannot be cancelled on its own.
    ''' </summary>
    Public Overloads Sub ExecuteUpdateServicesAsync(ByVal wirelessServicesState As ServiceAction, ByVal licenseServicesState As ServiceAction, ByVal implicitLicenseState As EnabledDisabled, ByVal switchPortsState As ServiceAction)
        Me.ExecuteUpdateServicesAsync(wirelessServicesState, licenseServicesState, implicitLicenseState, switchPortsState, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same four values in the same order as the synchronous form, plus the userState used to match
    ''' and cancel the call.
    ''' </summary>
    Public Overloads Sub ExecuteUpdateServicesAsync(ByVal wirelessServicesState As ServiceAction, ByVal licenseServicesState As ServiceAction, ByVal implicitLicenseState As EnabledDisabled, ByVal switchPortsState As ServiceAction, ByVal userState As Object)
        If (Me.ExecuteUpdateServicesOperationCompleted Is Nothing) Then
            Me.ExecuteUpdateServicesOperationCompleted = AddressOf Me.OnExecuteUpdateServicesOperationCompleted
        End If
        Me.InvokeAsync("ExecuteUpdateServices", New Object() {wirelessServicesState, licenseServicesState, implicitLicenseState, switchPortsState}, Me.ExecuteUpdateServicesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' No response data, so handlers get AsyncCompletedEventArgs with only error, cancellation and
    ''' user state.
    ''' </summary>
    Private Sub OnExecuteUpdateServicesOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteUpdateServicesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteUpdateServicesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Request holds the name, which may be Nothing and is then sent as a nil element, and the
    ''' RadiusCalledStationIdContent value, in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCMACBasedCalledS"& _ 
        "tationIdContent", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCMACBasedCalledStationIdContent(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal calledStationIdContent As RadiusCalledStationIdContent)
        ' The result array is ignored; a SOAP fault is thrown by Invoke.
        Me.Invoke("UpdateVirtualSCMACBasedCalledStationIdContent", New Object() {vscName, calledStationIdContent})
    End Sub
    
    Public Function BeginUpdateVirtualSCMACBasedCalledStationIdContent(ByVal vscName As String, ByVal calledStationIdContent As RadiusCalledStationIdContent, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateVirtualSCMACBasedCalledStationIdContent", New Object() {vscName, calledStationIdContent}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCMACBasedCalledStationIdContent(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCMACBasedCalledStationIdContentAsync(ByVal vscName As String, ByVal calledStationIdContent As RadiusCalledStationIdContent)
        Me.UpdateVirtualSCMACBasedCalledStationIdContentAsync(vscName, calledStationIdContent, Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches the completion delegate on first use, like every other ...Async method here.
    ''' </summary>
    Public Overloads Sub UpdateVirtualSCMACBasedCalledStationIdContentAsync(ByVal vscName As String, ByVal calledStationIdContent As RadiusCalledStationIdContent, ByVal userState As Object)
        If (Me.UpdateVirtualSCMACBasedCalledStationIdContentOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCMACBasedCalledStationIdContentOperationCompleted = AddressOf Me.OnUpdateVirtualSCMACBasedCalledStationIdContentOperationCompleted
        End If
        Me.InvokeAsync("UpdateVirtualSCMACBasedCalledStationIdContent", New Object() {vscName, calledStationIdContent}, Me.UpdateVirtualSCMACBasedCalledStationIdContentOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Only error, cancellation and user state reach handlers, since the update returns nothing.
    ''' </summary>
    Private Sub OnUpdateVirtualSCMACBasedCalledStationIdContentOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCMACBasedCalledStationIdContentCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVirtualSCMACBasedCalledStationIdContentCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the value read from the response element named calledStationIdContent; the name is
    ''' sent as a nil element when Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCMACBasedCalledStat"& _ 
        "ionIdContent", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCMACBasedCalledStationIdContent(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("calledStationIdContent")> RadiusCalledStationIdContent
        ' results(0) is the only response part, already deserialized as
        ' RadiusCalledStationIdContent.
        Dim results() As Object = Me.Invoke("GetVirtualSCMACBasedCalledStationIdContent", New Object() {vscName})
        Return CType(results(0),RadiusCalledStationIdContent)
    End Function
    
    ''' <summary>
    ''' Begin form; the matching End call unboxes results(0) the same way as the synchronous method.
    ''' </summary>
    Public Function BeginGetVirtualSCMACBasedCalledStationIdContent(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVirtualSCMACBasedCalledStationIdContent", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke rethrows any failure before the value is unboxed.
    ''' </summary>
    Public Function EndGetVirtualSCMACBasedCalledStationIdContent(ByVal asyncResult As System.IAsyncResult) As RadiusCalledStationIdContent
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RadiusCalledStationIdContent)
    End Function
    
    Public Overloads Sub GetVirtualSCMACBasedCalledStationIdContentAsync(ByVal vscName As String)
        Me.GetVirtualSCMACBasedCalledStationIdContentAsync(vscName, Nothing)
    End Sub
    
    ''' <summary>
    ''' The result reaches handlers through
    ''' GetVirtualSCMACBasedCalledStationIdContentCompletedEventArgs built in the completion routine
    ''' below.
    ''' </summary>
    Public Overloads Sub GetVirtualSCMACBasedCalledStationIdContentAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCMACBasedCalledStationIdContentOperationCompleted Is Nothing) Then
            Me.GetVirtualSCMACBasedCalledStationIdContentOperationCompleted = AddressOf Me.OnGetVirtualSCMACBasedCalledStationIdContentOperationCompleted
        End If
        Me.InvokeAsync("GetVirtualSCMACBasedCalledStationIdContent", New Object() {vscName}, Me.GetVirtualSCMACBasedCalledStationIdContentOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Same pattern as the other completion routines: it does nothing without subscribers and
    ''' passes errors on rather than throwing them.
    ''' </summary>
    Private Sub OnGetVirtualSCMACBasedCalledStationIdContentOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCMACBasedCalledStationIdContentCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' invokeArgs.Results is passed whole, so the typed args read the content value from
            ' index 0.
            RaiseEvent GetVirtualSCMACBasedCalledStationIdContentCompleted(Me, New GetVirtualSCMACBasedCalledStationIdContentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
