' Sends SOAP requests that read and change controlled-network settings: provisioning discovery
' inheritance, service availability, switch-port service availability and service availability
' inheritance. The SoapHttpClientProtocol base class serializes the arguments and parses the
' responses. Each remote operation is offered in three call styles: a blocking call built on
' Invoke, a Begin/End pair built on BeginInvoke and EndInvoke, and event-based Async overloads
' built on InvokeAsync. The Async overloads of each operation share one lazily created
' SendOrPostCallback field. The base class calls that field when the response arrives, and the
' matching On...OperationCompleted handler wraps the outcome in event args and raises the
' completed event. In every call style the operation name string and the argument array order must
' match the declared method and its parameters, because the base class finds the SOAP metadata by
' that name.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion callback for the Async overloads of the provisioning-discovery-inheritance
    ''' update. It stays Nothing until the first Async call creates it, and every later call on this
    ''' instance reuses it.
    ''' </summary>
    Private ControlledNetworkUpdateProvisioningDiscoveryInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same role for the provisioning-discovery-inheritance get. Its handler passes the response
    ''' values on to the event args instead of dropping them.
    ''' </summary>
    Private ControlledNetworkGetProvisioningDiscoveryInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback for the service-availability update calls. Its handler raises an event that carries
    ''' only the error, the cancellation flag and the user state.
    ''' </summary>
    Private ControlledNetworkUpdateServiceAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetServiceAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback for the switch-port update. It is kept separate from the non-port field, so each
    ''' operation raises its own completed event.
    ''' </summary>
    Private ControlledNetworkUpdateSwitchPortServiceAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortServiceAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateServiceAvailabilityInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback slot for the Async calls of the service-availability-inheritance get. The last
    ''' Async overload in the class fills it on first use.
    ''' </summary>
    Private ControlledNetworkGetServiceAvailabilityInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Runs when an asynchronous DNS-servers request finishes. It passes the whole Results array
    ''' into the typed event args, so subscribers read the response from there. Because it is a
    ''' SendOrPostCallback target, arg arrives typed as Object and must be cast back to
    ''' InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnControlledNetworkGetProvisioningServiceDNSServersOperationCompleted(ByVal arg As Object)
        ' Tests the event's hidden backing field, so no cast is made and no args object is built
        ' when nobody has subscribed. RaiseEvent alone would skip an empty event, but only after
        ' its arguments had been built.
        If (Not (Me.ControlledNetworkGetProvisioningServiceDNSServersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetProvisioningServiceDNSServersCompleted(Me, New ControlledNetworkGetProvisioningServiceDNSServersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateProvisionin"& _ 
        "gDiscoveryInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateProvisioningDiscoveryInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Invoke finds this method's SOAP attributes by the name string, so the string must match
        ' the method name exactly. The array is serialized by position, so level, entityName and
        ' state must stay in the declared parameter order. A SOAP fault from the server surfaces
        ' here as an exception, and nothing is read back.
        Me.Invoke("ControlledNetworkUpdateProvisioningDiscoveryInheritance", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateProvisioningDiscoveryInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The callback fires when the request completes,
        ' and asyncState comes back through the returned IAsyncResult.
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningDiscoveryInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateProvisioningDiscoveryInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Needs the IAsyncResult from the matching Begin call. It waits if the request is still
        ' running and rethrows any failure, and the empty result array is ignored.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningDiscoveryInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Sends Nothing as userState. Every completion started this way therefore carries the same
        ' user state, so callers cannot tell overlapping calls apart in the event.
        Me.ControlledNetworkUpdateProvisioningDiscoveryInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningDiscoveryInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate only once. Later calls reuse it, so every Async call for
        ' this operation on this client goes to the same handler.
        If (Me.ControlledNetworkUpdateProvisioningDiscoveryInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateProvisioningDiscoveryInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningDiscoveryInheritanceOperationCompleted
        End If
        ' InvokeAsync returns at once. The base class later posts the outcome through the
        ' callback, normally on the synchronization context of the thread that started the call,
        ' and passes userState unchanged into the event args.
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningDiscoveryInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateProvisioningDiscoveryInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateProvisioningDiscoveryInheritanceOperationCompleted(ByVal arg As Object)
        ' Skips building event args when the completed event has no subscribers.
        If (Not (Me.ControlledNetworkUpdateProvisioningDiscoveryInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no values, so plain AsyncCompletedEventArgs are enough.
            ' Subscribers must check Error and Cancelled before treating the update as applied.
            RaiseEvent ControlledNetworkUpdateProvisioningDiscoveryInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisioni"& _ 
        "ngDiscoveryInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetProvisioningDiscoveryInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The response comes back as an object array. Index 0 holds the return value, read from
        ' the element named state, and the ByRef outputs follow in parameter order.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningDiscoveryInheritance", New Object() {level, entityName})
        ' Worked trace: for a three-element array holding state, fromLevel and parentName,
        ' fromLevel is taken from index 1 and parentName from index 2, and index 0 becomes the
        ' return value. Reordering these casts would mix up the outputs or throw on the
        ' conversion.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        ' parentName is declared nullable, so it can come back as Nothing. Callers should not
        ' assume a non-empty string.
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetProvisioningDiscoveryInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningDiscoveryInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetProvisioningDiscoveryInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' Reads the same positions as the blocking version. The ByRef arguments are assigned only
        ' after EndInvoke returns without throwing.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningDiscoveryInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Same as the three-argument overload, with no user state to tell completions apart.
        Me.ControlledNetworkGetProvisioningDiscoveryInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningDiscoveryInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetProvisioningDiscoveryInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetProvisioningDiscoveryInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningDiscoveryInheritanceOperationCompleted
        End If
        ' Only level and entityName are sent. The three response values reach subscribers through
        ' the typed event args built in the handler below, not through ByRef parameters.
        Me.InvokeAsync("ControlledNetworkGetProvisioningDiscoveryInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningDiscoveryInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetProvisioningDiscoveryInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetProvisioningDiscoveryInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands over the whole Results array together with the error and cancellation flags.
            ' Subscribers should read the values only when Error is Nothing and Cancelled is
            ' false.
            RaiseEvent ControlledNetworkGetProvisioningDiscoveryInheritanceCompleted(Me, New ControlledNetworkGetProvisioningDiscoveryInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateService"& _ 
        "Availability", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateServiceAvailability(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Same request shape as the provisioning-discovery update: level, entityName and state in
        ' that order. IsNullable makes a Nothing entityName go out as an explicit nil element
        ' instead of being left out.
        Me.Invoke("ControlledNetworkUpdateServiceAvailability", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateServiceAvailability(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the asynchronous pair. Each call should be followed by
        ' EndControlledNetworkUpdateServiceAvailability to observe failures.
        Return Me.BeginInvoke("ControlledNetworkUpdateServiceAvailability", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateServiceAvailability(ByVal asyncResult As System.IAsyncResult)
        ' Returns nothing, but it is the only place where a failure of the matching Begin call is
        ' thrown.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateServiceAvailabilityAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        Me.ControlledNetworkUpdateServiceAvailabilityAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateServiceAvailabilityAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateServiceAvailabilityOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateServiceAvailabilityOperationCompleted = AddressOf Me.OnControlledNetworkUpdateServiceAvailabilityOperationCompleted
        End If
        ' The delegate stored in the field above receives the completion, and userState identifies
        ' which request finished.
        Me.InvokeAsync("ControlledNetworkUpdateServiceAvailability", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateServiceAvailabilityOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateServiceAvailabilityOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateServiceAvailabilityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised with the caller's userState, so one handler can match completions to requests
            ' when several updates run at once.
            RaiseEvent ControlledNetworkUpdateServiceAvailabilityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetServiceAvai"& _ 
        "lability", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetServiceAvailability(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only one output comes back, so only index 0 is read and unboxed to EnabledDisabled.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetServiceAvailability", New Object() {level, entityName})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetServiceAvailability(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetServiceAvailability", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetServiceAvailability(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Repeats the blocking read of index 0 once the request started by the Begin call has
        ' finished.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetServiceAvailabilityAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetServiceAvailabilityAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetServiceAvailabilityAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetServiceAvailabilityOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetServiceAvailabilityOperationCompleted = AddressOf Me.OnControlledNetworkGetServiceAvailabilityOperationCompleted
        End If
        ' Sends two arguments to match the two-parameter signature. The state arrives later in the
        ' event args.
        Me.InvokeAsync("ControlledNetworkGetServiceAvailability", New Object() {level, entityName}, Me.ControlledNetworkGetServiceAvailabilityOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetServiceAvailabilityOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetServiceAvailabilityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed through whole. The typed args object, not this handler, takes the
            ' state out of it.
            RaiseEvent ControlledNetworkGetServiceAvailabilityCompleted(Me, New ControlledNetworkGetServiceAvailabilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchP"& _ 
        "ortServiceAvailability", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortServiceAvailability(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Switch-port form of the update. The same positional argument rules apply, and nothing is
        ' read back from the response.
        Me.Invoke("ControlledNetworkUpdateSwitchPortServiceAvailability", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSwitchPortServiceAvailability(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortServiceAvailability", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSwitchPortServiceAvailability(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any error from the switch-port update started by the matching Begin call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortServiceAvailabilityAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        Me.ControlledNetworkUpdateSwitchPortServiceAvailabilityAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortServiceAvailabilityAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateSwitchPortServiceAvailabilityOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortServiceAvailabilityOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortServiceAvailabilityOperationCompleted
        End If
        ' Uses the switch-port callback field, so these completions raise the switch-port event
        ' and not the non-port one.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortServiceAvailability", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateSwitchPortServiceAvailabilityOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortServiceAvailabilityOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortServiceAvailabilityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No response values, so only the error, the cancellation flag and the user state
            ' reach subscribers.
            RaiseEvent ControlledNetworkUpdateSwitchPortServiceAvailabilityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPort"& _ 
        "ServiceAvailability", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortServiceAvailability(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Same single-value read as the non-port get: the state element at index 0.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortServiceAvailability", New Object() {level, entityName})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSwitchPortServiceAvailability(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortServiceAvailability", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSwitchPortServiceAvailability(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Would throw an invalid cast if index 0 held anything other than an EnabledDisabled
        ' value.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortServiceAvailabilityAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetSwitchPortServiceAvailabilityAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortServiceAvailabilityAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetSwitchPortServiceAvailabilityOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortServiceAvailabilityOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortServiceAvailabilityOperationCompleted
        End If
        ' Completion goes to OnControlledNetworkGetSwitchPortServiceAvailabilityOperationCompleted
        ' through the field set just above.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortServiceAvailability", New Object() {level, entityName}, Me.ControlledNetworkGetSwitchPortServiceAvailabilityOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortServiceAvailabilityOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortServiceAvailabilityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results so the typed args can expose the switch-port state to subscribers.
            RaiseEvent ControlledNetworkGetSwitchPortServiceAvailabilityCompleted(Me, New ControlledNetworkGetSwitchPortServiceAvailabilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateService"& _ 
        "AvailabilityInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateServiceAvailabilityInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Inheritance update for service availability: three values in declared order, no return
        ' value.
        Me.Invoke("ControlledNetworkUpdateServiceAvailabilityInheritance", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateServiceAvailabilityInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateServiceAvailabilityInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateServiceAvailabilityInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Must receive the IAsyncResult from
        ' BeginControlledNetworkUpdateServiceAvailabilityInheritance, not from another operation's
        ' Begin call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateServiceAvailabilityInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        Me.ControlledNetworkUpdateServiceAvailabilityInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateServiceAvailabilityInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateServiceAvailabilityInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateServiceAvailabilityInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateServiceAvailabilityInheritanceOperationCompleted
        End If
        ' Shares the lazy-callback pattern of the other updates, with its own field and handler.
        Me.InvokeAsync("ControlledNetworkUpdateServiceAvailabilityInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateServiceAvailabilityInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateServiceAvailabilityInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateServiceAvailabilityInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised only when at least one handler is attached, with no result payload.
            RaiseEvent ControlledNetworkUpdateServiceAvailabilityInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetServiceAvai"& _ 
        "labilityInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetServiceAvailabilityInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Returns the state and fills fromLevel and parentName through ByRef, using the same index
        ' layout as the provisioning-discovery-inheritance get.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetServiceAvailabilityInheritance", New Object() {level, entityName})
        ' Index 1 is fromLevel and index 2 is parentName, matching the order of the ByRef
        ' parameters in the signature.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetServiceAvailabilityInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetServiceAvailabilityInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetServiceAvailabilityInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same mapping as the blocking call. Any failure is thrown before either ByRef argument is
        ' assigned.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetServiceAvailabilityInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Sends Nothing as userState, as the other two-argument overloads do.
        Me.ControlledNetworkGetServiceAvailabilityInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetServiceAvailabilityInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetServiceAvailabilityInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetServiceAvailabilityInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetServiceAvailabilityInheritanceOperationCompleted
        End If
        ' Last Async entry point. It sends level and entityName, and the completion reaches
        ' OnControlledNetworkGetServiceAvailabilityInheritanceOperationCompleted through the field
        ' set above.
        Me.InvokeAsync("ControlledNetworkGetServiceAvailabilityInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetServiceAvailabilityInheritanceOperationCompleted, userState)
    End Sub
    
End Class
