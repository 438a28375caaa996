' Acts as a SOAP client over SoapHttpClientProtocol that reads and writes SNMP trap switches, the
' SNMP responder state and local log filter settings on a remote service. Operations come in up to
' three call styles: a blocking call through Invoke, a Begin/End pair built on IAsyncResult, and
' an event style through InvokeAsync that reports on a matching Completed event. The operation
' name string passed to Invoke, BeginInvoke or InvokeAsync selects the method whose
' SoapDocumentMethodAttribute supplies the SOAP action and the wrapped request and response
' namespaces. Arguments go out as an Object array in declared order. Replies come back as an
' Object array with the return element at index 0 and any ByRef outputs after it.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Holds the completion callback for UpdateSNMPTrapDeviceManagementAsync. It stays Nothing
    ''' until the first async call creates it, and every later call reuses it.
    ''' </summary>
    Private UpdateSNMPTrapDeviceManagementOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the completion callback for GetSNMPTrapDeviceManagementAsync. It is created lazily and
    ''' then reused the same way as the field above.
    ''' </summary>
    Private GetSNMPTrapDeviceManagementOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the completion callback for UpdateSNMPTrapServiceControllerManagementAsync. It is
    ''' created on first use.
    ''' </summary>
    Private UpdateSNMPTrapServiceControllerManagementOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the completion callback for GetSNMPTrapServiceControllerManagementAsync. It is created
    ''' on first use.
    ''' </summary>
    Private GetSNMPTrapServiceControllerManagementOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the completion callback for UpdateSNMPTrapBillingRecordsAsync. It is created on first
    ''' use.
    ''' </summary>
    Private UpdateSNMPTrapBillingRecordsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the completion callback for GetSNMPTrapBillingRecordsAsync. It is created on first
    ''' use.
    ''' </summary>
    Private GetSNMPTrapBillingRecordsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the completion callback for UpdateSNMPResponderAsync. It is created on first use.
    ''' </summary>
    Private UpdateSNMPResponderOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the completion callback for UpdateLocalLogAsync. No such field appears for
    ''' GetLocalLog, which offers only the Begin style here.
    ''' </summary>
    Private UpdateLocalLogOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapDeviceManagementAsync(ByVal trapOnDeviceStateChangeState As EnabledDisabled, ByVal trapOnDeviceAuthorizationFailureState As EnabledDisabled, ByVal trapOnDeviceSecurityFailureState As EnabledDisabled, ByVal trapOnDeviceFirmwareFailureState As EnabledDisabled, ByVal trapOnDeviceConfigurationFailureState As EnabledDisabled)
        ' Passes Nothing as userState, so a handler of the Completed event gets Nothing back in
        ' UserState and cannot tell this call apart by that value.
        Me.UpdateSNMPTrapDeviceManagementAsync(trapOnDeviceStateChangeState, trapOnDeviceAuthorizationFailureState, trapOnDeviceSecurityFailureState, trapOnDeviceFirmwareFailureState, trapOnDeviceConfigurationFailureState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapDeviceManagementAsync(ByVal trapOnDeviceStateChangeState As EnabledDisabled, ByVal trapOnDeviceAuthorizationFailureState As EnabledDisabled, ByVal trapOnDeviceSecurityFailureState As EnabledDisabled, ByVal trapOnDeviceFirmwareFailureState As EnabledDisabled, ByVal trapOnDeviceConfigurationFailureState As EnabledDisabled, ByVal userState As Object)
        ' Builds the delegate only once per proxy instance, so repeated async calls do not
        ' allocate a new SendOrPostCallback each time.
        If (Me.UpdateSNMPTrapDeviceManagementOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapDeviceManagementOperationCompleted = AddressOf Me.OnUpdateSNMPTrapDeviceManagementOperationCompleted
        End If
        ' The five switches must stay in this order, because the wrapped request writes its
        ' elements in array order. For example, swapping the second and third entries would send
        ' the authorization value as the security value.
        Me.InvokeAsync("UpdateSNMPTrapDeviceManagement", New Object() {trapOnDeviceStateChangeState, trapOnDeviceAuthorizationFailureState, trapOnDeviceSecurityFailureState, trapOnDeviceFirmwareFailureState, trapOnDeviceConfigurationFailureState}, Me.UpdateSNMPTrapDeviceManagementOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when InvokeAsync finishes. It receives the InvokeCompletedEventArgs that the base class
    ''' passes as a plain Object.
    ''' </summary>
    Private Sub OnUpdateSNMPTrapDeviceManagementOperationCompleted(ByVal arg As Object)
        ' Reads the event's backing field, so nothing is built or raised when no handler is
        ' attached. The completed call's outcome is then simply dropped.
        If (Not (Me.UpdateSNMPTrapDeviceManagementCompletedEvent) Is Nothing) Then
            ' The cast depends on the base class always delivering InvokeCompletedEventArgs to
            ' this callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no values, so only Error, Cancelled and UserState are forwarded. A
            ' handler must check Error, because a fault does not throw here.
            RaiseEvent UpdateSNMPTrapDeviceManagementCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapDeviceManagement", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapDeviceManagement(ByRef trapOnDeviceAuthorizationFailureState As EnabledDisabled, ByRef trapOnDeviceSecurityFailureState As EnabledDisabled, ByRef trapOnDeviceFirmwareFailureState As EnabledDisabled, ByRef trapOnDeviceConfigurationFailureState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("trapOnDeviceStateChangeState")> EnabledDisabled
        ' New Object(-1) {} is a zero-length array, meaning the request carries no parameters. A
        ' failed call throws from Invoke before any ByRef argument is assigned.
        Dim results() As Object = Me.Invoke("GetSNMPTrapDeviceManagement", New Object(-1) {})
        ' Index 1 is the first element after the return value. Indices 1 to 4 map in order to the
        ' four ByRef switches.
        trapOnDeviceAuthorizationFailureState = CType(results(1),EnabledDisabled)
        ' Index 2 maps to the security failure switch.
        trapOnDeviceSecurityFailureState = CType(results(2),EnabledDisabled)
        ' Index 3 maps to the firmware failure switch.
        trapOnDeviceFirmwareFailureState = CType(results(3),EnabledDisabled)
        ' Index 4 maps to the configuration failure switch.
        trapOnDeviceConfigurationFailureState = CType(results(4),EnabledDisabled)
        ' Index 0 is the element named trapOnDeviceStateChangeState, as set by the
        ' XmlElementAttribute on the return type. So the state change switch is the return value
        ' rather than a ByRef output.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapDeviceManagement(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the call without blocking. The returned IAsyncResult must be passed to
        ' EndGetSNMPTrapDeviceManagement to get the values or the error.
        Return Me.BeginInvoke("GetSNMPTrapDeviceManagement", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPTrapDeviceManagement(ByVal asyncResult As System.IAsyncResult, ByRef trapOnDeviceAuthorizationFailureState As EnabledDisabled, ByRef trapOnDeviceSecurityFailureState As EnabledDisabled, ByRef trapOnDeviceFirmwareFailureState As EnabledDisabled, ByRef trapOnDeviceConfigurationFailureState As EnabledDisabled) As EnabledDisabled
        ' EndInvoke waits for the call if it is still running and rethrows any failure. It then
        ' yields the same results array layout as the blocking call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The index mapping repeats the blocking method's mapping exactly. A change to one must be
        ' made in both.
        trapOnDeviceAuthorizationFailureState = CType(results(1),EnabledDisabled)
        trapOnDeviceSecurityFailureState = CType(results(2),EnabledDisabled)
        trapOnDeviceFirmwareFailureState = CType(results(3),EnabledDisabled)
        trapOnDeviceConfigurationFailureState = CType(results(4),EnabledDisabled)
        ' The return element sits at index 0, as in the blocking call.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapDeviceManagementAsync()
        ' Passes Nothing as userState, the same default the other parameterless overloads use.
        Me.GetSNMPTrapDeviceManagementAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapDeviceManagementAsync(ByVal userState As Object)
        ' Creates the callback lazily, as in the other Async methods.
        If (Me.GetSNMPTrapDeviceManagementOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapDeviceManagementOperationCompleted = AddressOf Me.OnGetSNMPTrapDeviceManagementOperationCompleted
        End If
        ' Sends an empty argument array, matching the blocking call, and routes completion to
        ' OnGetSNMPTrapDeviceManagementOperationCompleted.
        Me.InvokeAsync("GetSNMPTrapDeviceManagement", New Object(-1) {}, Me.GetSNMPTrapDeviceManagementOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class completion into the typed GetSNMPTrapDeviceManagementCompleted event.
    ''' </summary>
    Private Sub OnGetSNMPTrapDeviceManagementOperationCompleted(ByVal arg As Object)
        ' Skips building the event arguments when no handler is attached.
        If (Not (Me.GetSNMPTrapDeviceManagementCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands over the raw Results array unchanged, so the event arguments receive the same
            ' layout: the return element at 0 and the four outputs at 1 to 4.
            RaiseEvent GetSNMPTrapDeviceManagementCompleted(Me, New GetSNMPTrapDeviceManagementCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapServiceControllerMan"& _ 
        "agement", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapServiceControllerManagement(ByVal trapOnServiceControllerStateChange As EnabledDisabled)
        ' The reply carries no values, so the result of Invoke is ignored. A fault still surfaces
        ' as an exception.
        Me.Invoke("UpdateSNMPTrapServiceControllerManagement", New Object() {trapOnServiceControllerStateChange})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapServiceControllerManagement(ByVal trapOnServiceControllerStateChange As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same single-element argument array as the blocking call. The name string ties
        ' it to the attributed UpdateSNMPTrapServiceControllerManagement method.
        Return Me.BeginInvoke("UpdateSNMPTrapServiceControllerManagement", New Object() {trapOnServiceControllerStateChange}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapServiceControllerManagement(ByVal asyncResult As System.IAsyncResult)
        ' Called only to finish the call and rethrow any error, since nothing is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapServiceControllerManagementAsync(ByVal trapOnServiceControllerStateChange As EnabledDisabled)
        ' Fills in Nothing for userState.
        Me.UpdateSNMPTrapServiceControllerManagementAsync(trapOnServiceControllerStateChange, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapServiceControllerManagementAsync(ByVal trapOnServiceControllerStateChange As EnabledDisabled, ByVal userState As Object)
        ' Creates the callback the first time it is needed and keeps it in the field.
        If (Me.UpdateSNMPTrapServiceControllerManagementOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapServiceControllerManagementOperationCompleted = AddressOf Me.OnUpdateSNMPTrapServiceControllerManagementOperationCompleted
        End If
        ' Starts the call and reports on
        ' OnUpdateSNMPTrapServiceControllerManagementOperationCompleted.
        Me.InvokeAsync("UpdateSNMPTrapServiceControllerManagement", New Object() {trapOnServiceControllerStateChange}, Me.UpdateSNMPTrapServiceControllerManagementOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards completion for the controller management update.
    ''' </summary>
    Private Sub OnUpdateSNMPTrapServiceControllerManagementOperationCompleted(ByVal arg As Object)
        ' Does nothing when the event has no subscribers.
        If (Not (Me.UpdateSNMPTrapServiceControllerManagementCompletedEvent) Is Nothing) Then
            ' Relies on the base class passing InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only the error, the cancel flag and the user state, because the update
            ' returns nothing.
            RaiseEvent UpdateSNMPTrapServiceControllerManagementCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapServiceControllerManag"& _ 
        "ement", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapServiceControllerManagement() As <System.Xml.Serialization.XmlElementAttribute("trapOnServiceControllerStateChange")> EnabledDisabled
        ' No parameters are sent. The reply holds one element.
        Dim results() As Object = Me.Invoke("GetSNMPTrapServiceControllerManagement", New Object(-1) {})
        ' The single value is at index 0, named trapOnServiceControllerStateChange by the return
        ' attribute.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapServiceControllerManagement(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns the IAsyncResult that EndGetSNMPTrapServiceControllerManagement expects.
        Return Me.BeginInvoke("GetSNMPTrapServiceControllerManagement", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPTrapServiceControllerManagement(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Blocks until the call is done and rethrows its error, if any.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Reads the single value from index 0, the same as the blocking call.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapServiceControllerManagementAsync()
        ' Uses Nothing as the user state.
        Me.GetSNMPTrapServiceControllerManagementAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapServiceControllerManagementAsync(ByVal userState As Object)
        ' Creates the callback lazily on the first async request.
        If (Me.GetSNMPTrapServiceControllerManagementOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapServiceControllerManagementOperationCompleted = AddressOf Me.OnGetSNMPTrapServiceControllerManagementOperationCompleted
        End If
        ' Sends an empty argument array, as the blocking call does.
        Me.InvokeAsync("GetSNMPTrapServiceControllerManagement", New Object(-1) {}, Me.GetSNMPTrapServiceControllerManagementOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the typed completion event for the controller management read.
    ''' </summary>
    Private Sub OnGetSNMPTrapServiceControllerManagementOperationCompleted(ByVal arg As Object)
        ' Returns early when no handler is attached.
        If (Not (Me.GetSNMPTrapServiceControllerManagementCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the whole Results array along. The value is at index 0.
            RaiseEvent GetSNMPTrapServiceControllerManagementCompleted(Me, New GetSNMPTrapServiceControllerManagementCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapBillingRecords", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapBillingRecords(ByVal trapOnBillingRecordsTransmissionFailureState As EnabledDisabled, ByVal trapOnBillingRecordsTransmissionStoppedState As EnabledDisabled)
        ' Order matters here: failure state first, then stopped state. The wrapped request writes
        ' elements in this array order.
        Me.Invoke("UpdateSNMPTrapBillingRecords", New Object() {trapOnBillingRecordsTransmissionFailureState, trapOnBillingRecordsTransmissionStoppedState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapBillingRecords(ByVal trapOnBillingRecordsTransmissionFailureState As EnabledDisabled, ByVal trapOnBillingRecordsTransmissionStoppedState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same two-element order as the blocking call.
        Return Me.BeginInvoke("UpdateSNMPTrapBillingRecords", New Object() {trapOnBillingRecordsTransmissionFailureState, trapOnBillingRecordsTransmissionStoppedState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapBillingRecords(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the call and rethrows any error. There is no return value.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapBillingRecordsAsync(ByVal trapOnBillingRecordsTransmissionFailureState As EnabledDisabled, ByVal trapOnBillingRecordsTransmissionStoppedState As EnabledDisabled)
        ' Fills in Nothing as the user state.
        Me.UpdateSNMPTrapBillingRecordsAsync(trapOnBillingRecordsTransmissionFailureState, trapOnBillingRecordsTransmissionStoppedState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapBillingRecordsAsync(ByVal trapOnBillingRecordsTransmissionFailureState As EnabledDisabled, ByVal trapOnBillingRecordsTransmissionStoppedState As EnabledDisabled, ByVal userState As Object)
        ' Creates the callback only once per instance.
        If (Me.UpdateSNMPTrapBillingRecordsOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapBillingRecordsOperationCompleted = AddressOf Me.OnUpdateSNMPTrapBillingRecordsOperationCompleted
        End If
        ' Keeps the same argument order as the blocking call and reports on
        ' OnUpdateSNMPTrapBillingRecordsOperationCompleted.
        Me.InvokeAsync("UpdateSNMPTrapBillingRecords", New Object() {trapOnBillingRecordsTransmissionFailureState, trapOnBillingRecordsTransmissionStoppedState}, Me.UpdateSNMPTrapBillingRecordsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards completion for the billing records update.
    ''' </summary>
    Private Sub OnUpdateSNMPTrapBillingRecordsOperationCompleted(ByVal arg As Object)
        ' Skips the event when it has no handlers.
        If (Not (Me.UpdateSNMPTrapBillingRecordsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards no results, because the update returns none.
            RaiseEvent UpdateSNMPTrapBillingRecordsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapBillingRecords", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapBillingRecords(ByRef trapOnBillingRecordsTransmissionStoppedState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("trapOnBillingRecordsTransmissionFailureState")> EnabledDisabled
        ' The request is empty. The reply holds two elements.
        Dim results() As Object = Me.Invoke("GetSNMPTrapBillingRecords", New Object(-1) {})
        ' Index 1 is the stopped state, written to the ByRef argument.
        trapOnBillingRecordsTransmissionStoppedState = CType(results(1),EnabledDisabled)
        ' Index 0 is the failure state, returned as the function value under the element name
        ' given by the return attribute. This matches the order UpdateSNMPTrapBillingRecords
        ' sends, failure before stopped.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapBillingRecords(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns the handle that EndGetSNMPTrapBillingRecords expects.
        Return Me.BeginInvoke("GetSNMPTrapBillingRecords", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPTrapBillingRecords(ByVal asyncResult As System.IAsyncResult, ByRef trapOnBillingRecordsTransmissionStoppedState As EnabledDisabled) As EnabledDisabled
        ' Waits for completion and rethrows any fault.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same mapping as the blocking call: the stopped state comes from index 1.
        trapOnBillingRecordsTransmissionStoppedState = CType(results(1),EnabledDisabled)
        ' The failure state comes from index 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapBillingRecordsAsync()
        ' Supplies Nothing as the user state.
        Me.GetSNMPTrapBillingRecordsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapBillingRecordsAsync(ByVal userState As Object)
        ' Creates the callback lazily.
        If (Me.GetSNMPTrapBillingRecordsOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapBillingRecordsOperationCompleted = AddressOf Me.OnGetSNMPTrapBillingRecordsOperationCompleted
        End If
        ' Starts the read with no arguments.
        Me.InvokeAsync("GetSNMPTrapBillingRecords", New Object(-1) {}, Me.GetSNMPTrapBillingRecordsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetSNMPTrapBillingRecordsCompleted from the base class callback.
    ''' </summary>
    Private Sub OnGetSNMPTrapBillingRecordsOperationCompleted(ByVal arg As Object)
        ' Returns early when no subscriber exists.
        If (Not (Me.GetSNMPTrapBillingRecordsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the two-element Results array unchanged, with the failure state at 0 and the
            ' stopped state at 1.
            RaiseEvent GetSNMPTrapBillingRecordsCompleted(Me, New GetSNMPTrapBillingRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPResponder", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPResponder(ByVal state As EnabledDisabled)
        ' Sends the one switch and ignores the empty reply.
        Me.Invoke("UpdateSNMPResponder", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPResponder(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the update without blocking. The name string links it to the attributed
        ' UpdateSNMPResponder method.
        Return Me.BeginInvoke("UpdateSNMPResponder", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPResponder(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call and rethrows any error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPResponderAsync(ByVal state As EnabledDisabled)
        ' Uses Nothing for userState.
        Me.UpdateSNMPResponderAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPResponderAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creates the callback the first time only.
        If (Me.UpdateSNMPResponderOperationCompleted Is Nothing) Then
            Me.UpdateSNMPResponderOperationCompleted = AddressOf Me.OnUpdateSNMPResponderOperationCompleted
        End If
        ' Sends the single state value and reports on OnUpdateSNMPResponderOperationCompleted.
        Me.InvokeAsync("UpdateSNMPResponder", New Object() {state}, Me.UpdateSNMPResponderOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards completion for the responder update.
    ''' </summary>
    Private Sub OnUpdateSNMPResponderOperationCompleted(ByVal arg As Object)
        ' Builds nothing when the event has no handlers.
        If (Not (Me.UpdateSNMPResponderCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only the error, the cancel flag and the user state.
            RaiseEvent UpdateSNMPResponderCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalLog", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalLog(ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal process As String)
        ' The ten values must stay in this order to match the wrapped request elements. Because
        ' message and process are marked IsNullable, passing Nothing for either sends it as an
        ' explicit nil element instead of leaving it out.
        Me.Invoke("UpdateLocalLog", New Object() {filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLocalLog(ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This overload carries no XmlElementAttribute on message or process. Serialization is
        ' looked up through the name "UpdateLocalLog", so it follows the blocking method's
        ' attributes.
        Return Me.BeginInvoke("UpdateLocalLog", New Object() {filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLocalLog(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the call and rethrows any fault. The update returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalLogAsync(ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String)
        ' Forwards all ten values with Nothing as the user state.
        Me.UpdateLocalLogAsync(filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalLogAsync(ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String, ByVal userState As Object)
        ' Creates the callback once and keeps it in UpdateLocalLogOperationCompleted.
        If (Me.UpdateLocalLogOperationCompleted Is Nothing) Then
            Me.UpdateLocalLogOperationCompleted = AddressOf Me.OnUpdateLocalLogOperationCompleted
        End If
        ' Uses the same ten-element order as the blocking call. Reordering here alone would send
        ' values under the wrong element names.
        Me.InvokeAsync("UpdateLocalLog", New Object() {filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process}, Me.UpdateLocalLogOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards completion for the local log update.
    ''' </summary>
    Private Sub OnUpdateLocalLogOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached.
        If (Not (Me.UpdateLocalLogCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the error, the cancel flag and the user state without results.
            RaiseEvent UpdateLocalLogCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalLog", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalLog(ByRef messageFilterState As EnabledDisabled, ByRef notMessageState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef message As String, ByRef severityFilterState As EnabledDisabled, ByRef notSeverityState As EnabledDisabled, ByRef severity As MessageSeverity, ByRef processFilterState As EnabledDisabled, ByRef notProcessState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef process As String) As <System.Xml.Serialization.XmlElementAttribute("filterOperator")> BooleanOperator
        ' No parameters are sent. The reply holds ten elements, with filterOperator at index 0 and
        ' nine outputs after it.
        Dim results() As Object = Me.Invoke("GetLocalLog", New Object(-1) {})
        ' Indices 1 to 9 follow the ByRef parameter order. For example, index 3 is message and
        ' index 9 is process.
        messageFilterState = CType(results(1),EnabledDisabled)
        notMessageState = CType(results(2),EnabledDisabled)
        ' Since message is nullable on the wire, a nil reply element becomes Nothing here.
        message = CType(results(3),String)
        severityFilterState = CType(results(4),EnabledDisabled)
        notSeverityState = CType(results(5),EnabledDisabled)
        ' Index 6 is converted to MessageSeverity, not EnabledDisabled.
        severity = CType(results(6),MessageSeverity)
        processFilterState = CType(results(7),EnabledDisabled)
        notProcessState = CType(results(8),EnabledDisabled)
        ' Process is the last element, at index 9, and may also be Nothing when the reply marks it
        ' nil.
        process = CType(results(9),String)
        ' The filter operator, named by the return attribute, is the return value at index 0.
        Return CType(results(0),BooleanOperator)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalLog(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the local log read with no arguments and returns the IAsyncResult for the caller
        ' to finish the call.
        Return Me.BeginInvoke("GetLocalLog", New Object(-1) {}, callback, asyncState)
    End Function
    
End Class
