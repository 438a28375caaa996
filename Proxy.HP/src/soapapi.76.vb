' Client-side SOAP calls that read and change SNMP trap settings on a remote service, in four
' groups: maintenance, syslog, heartbeat and wireless traps. Operations are offered as blocking
' calls through Invoke, as Begin/End pairs through BeginInvoke and EndInvoke, and as event-based
' Async overloads through InvokeAsync. The Async overloads finish through a cached
' SendOrPostCallback field and a private On...Completed handler that raises the matching public
' Completed event. Get operations send no parameters and unpack the response array by position:
' element 0 becomes the function result and later elements fill the ByRef arguments in declaration
' order.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Cached completion delegate for the event-based maintenance update; it stays Nothing until
    ''' the first UpdateSNMPTrapMaintenanceAsync call creates it, and that instance is reused for
    ''' every later call.
    ''' </summary>
    Private UpdateSNMPTrapMaintenanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for GetSNMPTrapMaintenanceAsync, created on first use in the same
    ''' way.
    ''' </summary>
    Private GetSNMPTrapMaintenanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for UpdateSNMPTrapSyslogAsync, created on first use.
    ''' </summary>
    Private UpdateSNMPTrapSyslogOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for GetSNMPTrapSyslogAsync, created on first use.
    ''' </summary>
    Private GetSNMPTrapSyslogOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for UpdateSNMPTrapHeartbeatAsync, created on first use.
    ''' </summary>
    Private UpdateSNMPTrapHeartbeatOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for GetSNMPTrapHeartbeatAsync, created on first use.
    ''' </summary>
    Private GetSNMPTrapHeartbeatOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for UpdateSNMPTrapWirelessAsync, created on first use.
    ''' </summary>
    Private UpdateSNMPTrapWirelessOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for GetSNMPTrapWirelessAsync, created on first use.
    ''' </summary>
    Private GetSNMPTrapWirelessOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapMaintenance(ByVal trapOnFirmwareUpdateState As EnabledDisabled, ByVal trapOnConfigurationUpdateState As EnabledDisabled, ByVal trapOnConfigurationChangeState As EnabledDisabled, ByVal trapOnCertificateAboutToExpiredState As EnabledDisabled, ByVal trapOnCertificateExpiredState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the update without blocking. The five states go into the request in this exact
        ' order, and the base class matches them to the service's wrapped parameters by position,
        ' so reordering the array would send each flag to the wrong setting.
        Return Me.BeginInvoke("UpdateSNMPTrapMaintenance", New Object() {trapOnFirmwareUpdateState, trapOnConfigurationUpdateState, trapOnConfigurationChangeState, trapOnCertificateAboutToExpiredState, trapOnCertificateExpiredState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapMaintenance(ByVal asyncResult As System.IAsyncResult)
        ' Takes the IAsyncResult from BeginUpdateSNMPTrapMaintenance. Any fault or transport
        ' failure from the call is thrown here, so callers must call this to learn whether the
        ' update succeeded.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapMaintenanceAsync(ByVal trapOnFirmwareUpdateState As EnabledDisabled, ByVal trapOnConfigurationUpdateState As EnabledDisabled, ByVal trapOnConfigurationChangeState As EnabledDisabled, ByVal trapOnCertificateAboutToExpiredState As EnabledDisabled, ByVal trapOnCertificateExpiredState As EnabledDisabled)
        ' Passes Nothing as userState, so handlers of the Completed event get no caller token to
        ' tell overlapping requests apart.
        Me.UpdateSNMPTrapMaintenanceAsync(trapOnFirmwareUpdateState, trapOnConfigurationUpdateState, trapOnConfigurationChangeState, trapOnCertificateAboutToExpiredState, trapOnCertificateExpiredState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapMaintenanceAsync(ByVal trapOnFirmwareUpdateState As EnabledDisabled, ByVal trapOnConfigurationUpdateState As EnabledDisabled, ByVal trapOnConfigurationChangeState As EnabledDisabled, ByVal trapOnCertificateAboutToExpiredState As EnabledDisabled, ByVal trapOnCertificateExpiredState As EnabledDisabled, ByVal userState As Object)
        ' Builds the completion delegate only once per proxy instance and keeps it in the field,
        ' so repeated calls avoid a new delegate allocation.
        If (Me.UpdateSNMPTrapMaintenanceOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapMaintenanceOperationCompleted = AddressOf Me.OnUpdateSNMPTrapMaintenanceOperationCompleted
        End If
        ' Queues the same ordered argument array as the Begin form. When the call finishes, the
        ' base class invokes the cached callback with an InvokeCompletedEventArgs that carries the
        ' error, the cancel flag and this userState.
        Me.InvokeAsync("UpdateSNMPTrapMaintenance", New Object() {trapOnFirmwareUpdateState, trapOnConfigurationUpdateState, trapOnConfigurationChangeState, trapOnCertificateAboutToExpiredState, trapOnCertificateExpiredState}, Me.UpdateSNMPTrapMaintenanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous update finishes and turns the base class's completion data into
    ''' the public UpdateSNMPTrapMaintenanceCompleted event.
    ''' </summary>
    Private Sub OnUpdateSNMPTrapMaintenanceOperationCompleted(ByVal arg As Object)
        ' Reads the hidden backing field Visual Basic creates for the event. When no handler is
        ' attached, it skips the cast and the allocation of event arguments entirely.
        If (Not (Me.UpdateSNMPTrapMaintenanceCompletedEvent) Is Nothing) Then
            ' The cast relies on InvokeAsync always passing InvokeCompletedEventArgs to its
            ' callback. Any other argument type would throw InvalidCastException here.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no data, so only the error, cancel flag and user state are
            ' forwarded; invokeArgs.Results is not used.
            RaiseEvent UpdateSNMPTrapMaintenanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapMaintenance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapMaintenance(ByRef trapOnConfigurationUpdateState As EnabledDisabled, ByRef trapOnConfigurationChangeState As EnabledDisabled, ByRef trapOnCertificateAboutToExpiredState As EnabledDisabled, ByRef trapOnCertificateExpiredState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("trapOnFirmwareUpdateState")> EnabledDisabled
        ' New Object(-1) {} is an array with no elements because the request carries no input. The
        ' response array holds five values: index 0 is the firmware-update state, named by the
        ' XmlElement on the return type, and indexes 1 to 4 hold the other states.
        Dim results() As Object = Me.Invoke("GetSNMPTrapMaintenance", New Object(-1) {})
        ' Each index must stay matched to the response element order. For example, results(1) is
        ' the configuration-update state, and reading results(2) here would swap it with the
        ' configuration-change state.
        trapOnConfigurationUpdateState = CType(results(1),EnabledDisabled)
        trapOnConfigurationChangeState = CType(results(2),EnabledDisabled)
        trapOnCertificateAboutToExpiredState = CType(results(3),EnabledDisabled)
        trapOnCertificateExpiredState = CType(results(4),EnabledDisabled)
        ' The first response element comes back as the function result rather than as a ByRef
        ' argument, so callers receive five states from four ByRef arguments plus the return
        ' value.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapMaintenance(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read without blocking. The empty array matches the synchronous form, which
        ' sends no parameters.
        Return Me.BeginInvoke("GetSNMPTrapMaintenance", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Function EndGetSNMPTrapMaintenance(ByVal asyncResult As System.IAsyncResult, ByRef trapOnConfigurationUpdateState As EnabledDisabled, ByRef trapOnConfigurationChangeState As EnabledDisabled, ByRef trapOnCertificateAboutToExpiredState As EnabledDisabled, ByRef trapOnCertificateExpiredState As EnabledDisabled) As EnabledDisabled
        ' EndInvoke returns the same positional array as Invoke and rethrows any failure of the
        ' call, so the unpacking below runs only on success.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The index-to-argument mapping repeats the synchronous GetSNMPTrapMaintenance exactly, so
        ' the two must be changed together.
        trapOnConfigurationUpdateState = CType(results(1),EnabledDisabled)
        trapOnConfigurationChangeState = CType(results(2),EnabledDisabled)
        trapOnCertificateAboutToExpiredState = CType(results(3),EnabledDisabled)
        trapOnCertificateExpiredState = CType(results(4),EnabledDisabled)
        ' As in the synchronous form, index 0 holds the firmware-update state.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapMaintenanceAsync()
        ' Delegates with no user state.
        Me.GetSNMPTrapMaintenanceAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapMaintenanceAsync(ByVal userState As Object)
        ' Creates the delegate lazily and reuses it on later calls.
        If (Me.GetSNMPTrapMaintenanceOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapMaintenanceOperationCompleted = AddressOf Me.OnGetSNMPTrapMaintenanceOperationCompleted
        End If
        ' The response array reaches the completion handler through invokeArgs.Results instead of
        ' ByRef arguments.
        Me.InvokeAsync("GetSNMPTrapMaintenance", New Object(-1) {}, Me.GetSNMPTrapMaintenanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs on completion of GetSNMPTrapMaintenanceAsync and forwards the result to subscribers.
    ''' </summary>
    Private Sub OnGetSNMPTrapMaintenanceOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached, so the response is dropped.
        If (Not (Me.GetSNMPTrapMaintenanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array with the error and cancel data, so the event-arguments
            ' type has to unpack the same five positions that the synchronous method reads.
            RaiseEvent GetSNMPTrapMaintenanceCompleted(Me, New GetSNMPTrapMaintenanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapSyslog", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapSyslog(ByVal trapOnMessageSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal trapOnRegularExpressionState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal expression As String)
        ' Sends four values in order: the severity-trap state, the severity, the
        ' regular-expression-trap state and the expression. Because expression is marked
        ' IsNullable, passing Nothing serializes an explicit nil element instead of leaving the
        ' element out.
        Me.Invoke("UpdateSNMPTrapSyslog", New Object() {trapOnMessageSeverityState, severity, trapOnRegularExpressionState, expression})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapSyslog(ByVal trapOnMessageSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal trapOnRegularExpressionState As EnabledDisabled, ByVal expression As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same argument order as the synchronous UpdateSNMPTrapSyslog. The Begin form
        ' carries no attribute of its own, so only the operation name string ties it to the
        ' service operation.
        Return Me.BeginInvoke("UpdateSNMPTrapSyslog", New Object() {trapOnMessageSeverityState, severity, trapOnRegularExpressionState, expression}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapSyslog(ByVal asyncResult As System.IAsyncResult)
        ' Completes BeginUpdateSNMPTrapSyslog and rethrows any failure from the call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapSyslogAsync(ByVal trapOnMessageSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal trapOnRegularExpressionState As EnabledDisabled, ByVal expression As String)
        ' Forwards with a Nothing user state.
        Me.UpdateSNMPTrapSyslogAsync(trapOnMessageSeverityState, severity, trapOnRegularExpressionState, expression, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapSyslogAsync(ByVal trapOnMessageSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal trapOnRegularExpressionState As EnabledDisabled, ByVal expression As String, ByVal userState As Object)
        ' Creates the completion delegate once and caches it for reuse.
        If (Me.UpdateSNMPTrapSyslogOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapSyslogOperationCompleted = AddressOf Me.OnUpdateSNMPTrapSyslogOperationCompleted
        End If
        ' Queues the four syslog values in the same order as the blocking call.
        Me.InvokeAsync("UpdateSNMPTrapSyslog", New Object() {trapOnMessageSeverityState, severity, trapOnRegularExpressionState, expression}, Me.UpdateSNMPTrapSyslogOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the base completion data into the UpdateSNMPTrapSyslogCompleted event.
    ''' </summary>
    Private Sub OnUpdateSNMPTrapSyslogOperationCompleted(ByVal arg As Object)
        ' Skips the work when nobody has subscribed.
        If (Not (Me.UpdateSNMPTrapSyslogCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result data exists for an update, so only error, cancel flag and user state are
            ' passed on.
            RaiseEvent UpdateSNMPTrapSyslogCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapSyslog", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapSyslog(ByRef severity As MessageSeverity, ByRef trapOnRegularExpressionState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef expression As String) As <System.Xml.Serialization.XmlElementAttribute("trapOnMessageSeverityState")> EnabledDisabled
        ' The response holds four values: index 0 is the severity-trap state returned by the
        ' function, then the severity, the regular-expression-trap state and the expression.
        Dim results() As Object = Me.Invoke("GetSNMPTrapSyslog", New Object(-1) {})
        severity = CType(results(1),MessageSeverity)
        trapOnRegularExpressionState = CType(results(2),EnabledDisabled)
        ' The expression element is nillable, so the string can come back as Nothing and callers
        ' should handle that case.
        expression = CType(results(3),String)
        ' Index 0 maps to the trapOnMessageSeverityState element named on the return type.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapSyslog(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the syslog read without blocking, with an empty parameter array.
        Return Me.BeginInvoke("GetSNMPTrapSyslog", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Function EndGetSNMPTrapSyslog(ByVal asyncResult As System.IAsyncResult, ByRef severity As MessageSeverity, ByRef trapOnRegularExpressionState As EnabledDisabled, ByRef expression As String) As EnabledDisabled
        ' Rethrows any call failure before the unpacking below.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same index order as GetSNMPTrapSyslog: 1 is severity, 2 is the regex state and
        ' 3 is the expression.
        severity = CType(results(1),MessageSeverity)
        trapOnRegularExpressionState = CType(results(2),EnabledDisabled)
        expression = CType(results(3),String)
        ' Returns the severity-trap state from index 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapSyslogAsync()
        ' Forwards with no user state.
        Me.GetSNMPTrapSyslogAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapSyslogAsync(ByVal userState As Object)
        ' Creates the completion delegate on first use.
        If (Me.GetSNMPTrapSyslogOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapSyslogOperationCompleted = AddressOf Me.OnGetSNMPTrapSyslogOperationCompleted
        End If
        ' Sends an empty parameter array; the response is delivered through the completion
        ' handler.
        Me.InvokeAsync("GetSNMPTrapSyslog", New Object(-1) {}, Me.GetSNMPTrapSyslogOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the completed syslog read to GetSNMPTrapSyslogCompleted subscribers.
    ''' </summary>
    Private Sub OnGetSNMPTrapSyslogOperationCompleted(ByVal arg As Object)
        ' Leaves the response unused when no handler is attached.
        If (Not (Me.GetSNMPTrapSyslogCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands over the unparsed Results array, whose four positions match those read by
            ' GetSNMPTrapSyslog.
            RaiseEvent GetSNMPTrapSyslogCompleted(Me, New GetSNMPTrapSyslogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapHeartbeat", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapHeartbeat(ByVal heartbeatState As EnabledDisabled, ByVal heartbeat As Integer)
        ' Sends the enable state and then the integer heartbeat value. Nothing in the shown code
        ' checks the integer's range before it goes to the service.
        Me.Invoke("UpdateSNMPTrapHeartbeat", New Object() {heartbeatState, heartbeat})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapHeartbeat(ByVal heartbeatState As EnabledDisabled, ByVal heartbeat As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-value order as the blocking call.
        Return Me.BeginInvoke("UpdateSNMPTrapHeartbeat", New Object() {heartbeatState, heartbeat}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapHeartbeat(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the heartbeat update and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapHeartbeatAsync(ByVal heartbeatState As EnabledDisabled, ByVal heartbeat As Integer)
        ' Forwards with no user state.
        Me.UpdateSNMPTrapHeartbeatAsync(heartbeatState, heartbeat, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapHeartbeatAsync(ByVal heartbeatState As EnabledDisabled, ByVal heartbeat As Integer, ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.UpdateSNMPTrapHeartbeatOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapHeartbeatOperationCompleted = AddressOf Me.OnUpdateSNMPTrapHeartbeatOperationCompleted
        End If
        ' Queues heartbeatState then heartbeat, matching the blocking order.
        Me.InvokeAsync("UpdateSNMPTrapHeartbeat", New Object() {heartbeatState, heartbeat}, Me.UpdateSNMPTrapHeartbeatOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateSNMPTrapHeartbeatCompleted when the asynchronous update ends.
    ''' </summary>
    Private Sub OnUpdateSNMPTrapHeartbeatOperationCompleted(ByVal arg As Object)
        ' Does nothing unless a handler is attached.
        If (Not (Me.UpdateSNMPTrapHeartbeatCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only error, cancel flag and user state, since the update returns nothing.
            RaiseEvent UpdateSNMPTrapHeartbeatCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapHeartbeat", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapHeartbeat(ByRef heartbeat As Integer) As <System.Xml.Serialization.XmlElementAttribute("heartbeatState")> EnabledDisabled
        ' The two-element response has the enable state at index 0 and the integer heartbeat at
        ' index 1.
        Dim results() As Object = Me.Invoke("GetSNMPTrapHeartbeat", New Object(-1) {})
        ' The heartbeat integer is copied into the ByRef argument, and the state is returned.
        heartbeat = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapHeartbeat(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the heartbeat read with no parameters.
        Return Me.BeginInvoke("GetSNMPTrapHeartbeat", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Function EndGetSNMPTrapHeartbeat(ByVal asyncResult As System.IAsyncResult, ByRef heartbeat As Integer) As EnabledDisabled
        ' Rethrows any failure before reading the two-element array.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 1 is the heartbeat integer, the same as in the synchronous form.
        heartbeat = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapHeartbeatAsync()
        ' Forwards with no user state.
        Me.GetSNMPTrapHeartbeatAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapHeartbeatAsync(ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.GetSNMPTrapHeartbeatOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapHeartbeatOperationCompleted = AddressOf Me.OnGetSNMPTrapHeartbeatOperationCompleted
        End If
        ' The two response values reach subscribers through the completion handler.
        Me.InvokeAsync("GetSNMPTrapHeartbeat", New Object(-1) {}, Me.GetSNMPTrapHeartbeatOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the completed heartbeat read to GetSNMPTrapHeartbeatCompleted.
    ''' </summary>
    Private Sub OnGetSNMPTrapHeartbeatOperationCompleted(ByVal arg As Object)
        ' Skips the work when no handler is attached.
        If (Not (Me.GetSNMPTrapHeartbeatCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw two-element Results array on for the event-arguments type to unpack.
            RaiseEvent GetSNMPTrapHeartbeatCompleted(Me, New GetSNMPTrapHeartbeatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapWireless", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapWireless(ByVal trapOnSNRState As EnabledDisabled, ByVal snrThreshold As Integer, ByVal snrInterval As Integer, ByVal trapOnNewAssociationState As EnabledDisabled, ByVal associationInterval As Integer, ByVal trapOnUnautorizedAPState As EnabledDisabled, ByVal unauthorizedInterval As Integer)
        ' Sends seven values in a fixed order: SNR state, SNR threshold, SNR interval, association
        ' state, association interval, unauthorized-AP state and unauthorized interval. The
        ' integers sit between the state flags, so a misplaced element would put a number where a
        ' state is expected.
        Me.Invoke("UpdateSNMPTrapWireless", New Object() {trapOnSNRState, snrThreshold, snrInterval, trapOnNewAssociationState, associationInterval, trapOnUnautorizedAPState, unauthorizedInterval})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapWireless(ByVal trapOnSNRState As EnabledDisabled, ByVal snrThreshold As Integer, ByVal snrInterval As Integer, ByVal trapOnNewAssociationState As EnabledDisabled, ByVal associationInterval As Integer, ByVal trapOnUnautorizedAPState As EnabledDisabled, ByVal unauthorizedInterval As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same seven-value order as the blocking call.
        Return Me.BeginInvoke("UpdateSNMPTrapWireless", New Object() {trapOnSNRState, snrThreshold, snrInterval, trapOnNewAssociationState, associationInterval, trapOnUnautorizedAPState, unauthorizedInterval}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapWireless(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the wireless update and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapWirelessAsync(ByVal trapOnSNRState As EnabledDisabled, ByVal snrThreshold As Integer, ByVal snrInterval As Integer, ByVal trapOnNewAssociationState As EnabledDisabled, ByVal associationInterval As Integer, ByVal trapOnUnautorizedAPState As EnabledDisabled, ByVal unauthorizedInterval As Integer)
        ' Forwards with no user state.
        Me.UpdateSNMPTrapWirelessAsync(trapOnSNRState, snrThreshold, snrInterval, trapOnNewAssociationState, associationInterval, trapOnUnautorizedAPState, unauthorizedInterval, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapWirelessAsync(ByVal trapOnSNRState As EnabledDisabled, ByVal snrThreshold As Integer, ByVal snrInterval As Integer, ByVal trapOnNewAssociationState As EnabledDisabled, ByVal associationInterval As Integer, ByVal trapOnUnautorizedAPState As EnabledDisabled, ByVal unauthorizedInterval As Integer, ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.UpdateSNMPTrapWirelessOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapWirelessOperationCompleted = AddressOf Me.OnUpdateSNMPTrapWirelessOperationCompleted
        End If
        ' Queues the seven wireless values in the blocking call's order.
        Me.InvokeAsync("UpdateSNMPTrapWireless", New Object() {trapOnSNRState, snrThreshold, snrInterval, trapOnNewAssociationState, associationInterval, trapOnUnautorizedAPState, unauthorizedInterval}, Me.UpdateSNMPTrapWirelessOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateSNMPTrapWirelessCompleted when the asynchronous update ends.
    ''' </summary>
    Private Sub OnUpdateSNMPTrapWirelessOperationCompleted(ByVal arg As Object)
        ' Does nothing unless a handler is attached.
        If (Not (Me.UpdateSNMPTrapWirelessCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update has no result, so Results is ignored.
            RaiseEvent UpdateSNMPTrapWirelessCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapWireless", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapWireless(ByRef snrThreshold As Integer, ByRef snrInterval As Integer, ByRef trapOnNewAssociationState As EnabledDisabled, ByRef associationInterval As Integer, ByRef trapOnUnautorizedAPState As EnabledDisabled, ByRef unauthorizedInterval As Integer) As <System.Xml.Serialization.XmlElementAttribute("trapOnSNRState")> EnabledDisabled
        ' The seven-element response mirrors the update order. Index 0 is the SNR state returned
        ' by the function, and indexes 1 to 6 fill the six ByRef arguments.
        Dim results() As Object = Me.Invoke("GetSNMPTrapWireless", New Object(-1) {})
        ' For example, results(1) is the SNR threshold and results(2) the SNR interval; both are
        ' integers, so swapping them would raise no error but would report wrong values.
        snrThreshold = CType(results(1),Integer)
        snrInterval = CType(results(2),Integer)
        trapOnNewAssociationState = CType(results(3),EnabledDisabled)
        associationInterval = CType(results(4),Integer)
        ' Index 5 is the unauthorized-AP state, and its interval follows at index 6.
        trapOnUnautorizedAPState = CType(results(5),EnabledDisabled)
        unauthorizedInterval = CType(results(6),Integer)
        ' Returns the SNR state named by the XmlElement on the return type.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapWireless(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the wireless read with no parameters.
        Return Me.BeginInvoke("GetSNMPTrapWireless", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Function EndGetSNMPTrapWireless(ByVal asyncResult As System.IAsyncResult, ByRef snrThreshold As Integer, ByRef snrInterval As Integer, ByRef trapOnNewAssociationState As EnabledDisabled, ByRef associationInterval As Integer, ByRef trapOnUnautorizedAPState As EnabledDisabled, ByRef unauthorizedInterval As Integer) As EnabledDisabled
        ' Rethrows any failure before unpacking the seven values.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The index mapping must stay identical to GetSNMPTrapWireless.
        snrThreshold = CType(results(1),Integer)
        snrInterval = CType(results(2),Integer)
        trapOnNewAssociationState = CType(results(3),EnabledDisabled)
        associationInterval = CType(results(4),Integer)
        trapOnUnautorizedAPState = CType(results(5),EnabledDisabled)
        unauthorizedInterval = CType(results(6),Integer)
        ' Index 0 is again the SNR state.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapWirelessAsync()
        ' Forwards with no user state.
        Me.GetSNMPTrapWirelessAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapWirelessAsync(ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.GetSNMPTrapWirelessOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapWirelessOperationCompleted = AddressOf Me.OnGetSNMPTrapWirelessOperationCompleted
        End If
        ' The response reaches subscribers through the completion handler instead of ByRef
        ' arguments.
        Me.InvokeAsync("GetSNMPTrapWireless", New Object(-1) {}, Me.GetSNMPTrapWirelessOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the completed wireless read to GetSNMPTrapWirelessCompleted.
    ''' </summary>
    Private Sub OnGetSNMPTrapWirelessOperationCompleted(ByVal arg As Object)
        ' Leaves the response unused when no handler is attached.
        If (Not (Me.GetSNMPTrapWirelessCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw seven-element Results array on; its positions match those read by
            ' GetSNMPTrapWireless.
            RaiseEvent GetSNMPTrapWirelessCompleted(Me, New GetSNMPTrapWirelessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
