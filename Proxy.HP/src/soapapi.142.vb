' Client proxy methods that call a SOAP service to read and change switch-port settings in a
' controlled network: the RADIUS server profile, the dynamic VLAN assignment state, the VLAN mode
' and the MAC filter state. Operations are offered in three styles. There is a blocking call
' through Invoke, a Begin/End pair on the IAsyncResult pattern, and an event-based Async overload.
' That overload lazily creates a cached callback field, and the callback runs a private handler
' that raises the public Completed event. All forms of one operation pass the same operation name
' and the same argument order. The base class reads the SoapDocumentMethodAttribute metadata of
' the method with that name to build the wrapped, literal request.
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
    ''' Completion handler for the QoS default priority get. It repackages Results, Error, Cancelled
    ''' and UserState into the typed event args, so subscribers can read the returned value from the
    ''' event.
    ''' </summary>
    Private Sub OnControlledNetworkGetSwitchPortQosDefaultPriorityOperationCompleted(ByVal arg As Object)
        ' The name ending in CompletedEvent is the hidden delegate field VB creates behind the
        ' event. Testing it skips building event args when no handler is attached.
        If (Not (Me.ControlledNetworkGetSwitchPortQosDefaultPriorityCompletedEvent) Is Nothing) Then
            ' InvokeAsync passes an InvokeCompletedEventArgs to the callback it was given, which
            ' is why this cast holds. Any other object arriving here would throw
            ' InvalidCastException.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event is raised even when the call failed or was cancelled, with Error or
            ' Cancelled set. Handlers must check those before they use the result.
            RaiseEvent ControlledNetworkGetSwitchPortQosDefaultPriorityCompleted(Me, New ControlledNetworkGetSwitchPortQosDefaultPriorityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortDev"& _ 
        "iceAuthenticationRADIUSServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServer(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal radiusProfile As String)
        ' Invoke finds the SOAP metadata by this name string, so the string must equal the method
        ' name exactly. It serializes the array by position into the wrapped request element, so
        ' the order must match the parameter list. Because entityName is marked IsNullable,
        ' passing Nothing sends an explicit nil element. A SOAP fault arrives as a thrown
        ' SoapException.
        Me.Invoke("ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServer", New Object() {level, entityName, portId, radiusProfile})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServer(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal radiusProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. callback runs when the response arrives, and
        ' asyncState travels on the returned IAsyncResult. The call is finished, and any error
        ' seen, only by passing that IAsyncResult to the matching End method.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServer", New Object() {level, entityName, portId, radiusProfile}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServer(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits if the request is still running and rethrows any fault or transport
        ' error. An update has no response value to unpack.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal radiusProfile As String)
        ' Forwards with Nothing as userState. Such a call cannot be told apart from other
        ' concurrent calls by its state, and CancelAsync cannot single it out.
        Me.ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerAsync(level, entityName, portId, radiusProfile, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal radiusProfile As String, ByVal userState As Object)
        ' The callback delegate is created on the first async call and cached on this proxy
        ' instance. Later calls of this operation reuse it instead of allocating a new delegate.
        If (Me.ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted Is Nothing) Then
            ' AddressOf binds the handler to this instance, so completion is reported through this
            ' proxy's own event.
            Me.ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted
        End If
        ' InvokeAsync reports through the callback instead of an IAsyncResult. The base class
        ' posts that callback to the synchronization context captured at the start, so a UI caller
        ' receives the event on its own thread. userState comes back in the completion args and is
        ' the token CancelAsync accepts. The two literals join into the same operation name used
        ' by Invoke above.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSS"& _ 
                "erver", New Object() {level, entityName, portId, radiusProfile}, Me.ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' An update has no return value, so this handler builds plain AsyncCompletedEventArgs and
    ''' leaves invokeArgs.Results unused.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted(ByVal arg As Object)
        ' Skips the handoff when no subscriber is attached. The completion is still consumed by
        ' the base class either way.
        If (Not (Me.ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortD"& _ 
        "eviceAuthenticationRADIUSServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServer(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("radiusProfile", IsNullable:=true)> String
        ' For a get, Invoke returns the deserialized response parts as an object array. With one
        ' return value and no ByRef parameters, index 0 holds the value read from the
        ' radiusProfile element named in the return attribute.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServer", New Object() {level, entityName, portId})
        ' Converting to String leaves Nothing as Nothing. A nil radiusProfile in the response
        ' therefore reaches the caller as Nothing rather than raising an error.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServer(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the three-part request without waiting. The profile string is only obtained later
        ' from EndControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServer.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServer", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServer(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke throws first if the call failed, so the array below is only read after a
        ' successful response.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unpacking as the blocking get: index 0 holds the profile string.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Convenience overload that supplies Nothing as the state token.
        Me.ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerAsync(level, entityName, portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        ' Lazily caches the callback field for this get, the same way as for every other async
        ' operation in the class.
        If (Me.ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted
        End If
        ' The second literal is empty, so the name passed is identical to the one given to Invoke
        ' and BeginInvoke for this operation.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServer"& _ 
                "", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion for this get passes invokeArgs.Results into the typed args. A subscriber
    ''' reads the profile from there rather than from a return value.
    ''' </summary>
    Private Sub OnControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed whole; the typed args class decides which element it exposes.
            RaiseEvent ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerCompleted(Me, New ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortD"& _ 
        "ynamicVLANAssignmentState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' The EnabledDisabled value goes fourth in the array, matching its place in the signature.
        ' XmlSerializer writes an enum as its XML name, not its number.
        Me.Invoke("ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentState", New Object() {level, entityName, portId, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSwitchPortDynamicVLANAssignmentState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the dynamic VLAN update. It takes the same four values in the same order,
        ' plus callback and asyncState.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentState", New Object() {level, entityName, portId, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSwitchPortDynamicVLANAssignmentState(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update begun by the Begin method and surfaces any fault it produced.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' Delegates to the five-argument overload with no state token.
        Me.ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateAsync(level, entityName, portId, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The cached callback is shared by every async call of this operation on the same
        ' instance.
        If (Me.ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateOperationCompleted
        End If
        ' This operation's name appears as one literal here but must stay equal to the strings in
        ' its sync and Begin forms.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentState", New Object() {level, entityName, portId, state}, Me.ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The update completion carries no value, only Error, Cancelled and the caller's UserState.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs are enough because nothing is returned.
            RaiseEvent ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortD"& _ 
        "ynamicVLANAssignmentState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortDynamicVLANAssignmentState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Index 0 of the response holds the dynamic VLAN assignment state, read from the element
        ' named state.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortDynamicVLANAssignmentState", New Object() {level, entityName, portId})
        ' CType unboxes the deserialized EnabledDisabled value. The caller receives an enum
        ' member, not a string.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSwitchPortDynamicVLANAssignmentState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The caller must later call EndControlledNetworkGetSwitchPortDynamicVLANAssignmentState
        ' with the returned IAsyncResult to get the state.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortDynamicVLANAssignmentState", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSwitchPortDynamicVLANAssignmentState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Rethrows any failure of the asynchronous request before the result is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unboxing as the blocking get.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Passes Nothing as userState to the overload below.
        Me.ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateAsync(level, entityName, portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        ' Creates the delegate only once per instance.
        If (Me.ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortDynamicVLANAssignmentStateOperationCompleted
        End If
        ' The three values go in the same order as in the blocking get, and completion arrives
        ' through the cached callback.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortDynamicVLANAssignmentState", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Get completion; the typed args receive Results so the state can be read in the event
    ''' handler.
    ''' </summary>
    Private Sub OnControlledNetworkGetSwitchPortDynamicVLANAssignmentStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error and Cancelled are forwarded unchanged, so a failed lookup still raises this
            ' event.
            RaiseEvent ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateCompleted(Me, New ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPort"& _ 
        "VLANMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortVLANMode(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal mode As SwitchPortVlanMode)
        ' mode goes fourth, after portId, so its position matches the signature the base class
        ' reads when it names the request elements.
        Me.Invoke("ControlledNetworkUpdateSwitchPortVLANMode", New Object() {level, entityName, portId, mode})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSwitchPortVLANMode(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal mode As SwitchPortVlanMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the VLAN mode update; the IAsyncResult it returns must go to
        ' EndControlledNetworkUpdateSwitchPortVLANMode.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortVLANMode", New Object() {level, entityName, portId, mode}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSwitchPortVLANMode(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any error; there is no value to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortVLANModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal mode As SwitchPortVlanMode)
        ' Forwards with Nothing as the state token.
        Me.ControlledNetworkUpdateSwitchPortVLANModeAsync(level, entityName, portId, mode, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortVLANModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal mode As SwitchPortVlanMode, ByVal userState As Object)
        ' Lazily caches the callback, so each instance allocates it at most once unless the field
        ' is cleared.
        If (Me.ControlledNetworkUpdateSwitchPortVLANModeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortVLANModeOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortVLANModeOperationCompleted
        End If
        ' Starts the update on the event-based pattern; userState is what a later CancelAsync call
        ' would name.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortVLANMode", New Object() {level, entityName, portId, mode}, Me.ControlledNetworkUpdateSwitchPortVLANModeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Update completion: it raises the Completed event with no result payload.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateSwitchPortVLANModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortVLANModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState carry information for an update.
            RaiseEvent ControlledNetworkUpdateSwitchPortVLANModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPort"& _ 
        "VLANMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortVLANMode(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("mode")> SwitchPortVlanMode
        ' The mode is returned in the response element named mode and arrives at index 0 of the
        ' result array.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortVLANMode", New Object() {level, entityName, portId})
        ' Unboxes the value to SwitchPortVlanMode for the caller.
        Return CType(results(0),SwitchPortVlanMode)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSwitchPortVLANMode(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the VLAN mode get.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortVLANMode", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSwitchPortVLANMode(ByVal asyncResult As System.IAsyncResult) As SwitchPortVlanMode
        ' EndInvoke waits for completion and throws on failure before the value is touched.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unboxing as the blocking form.
        Return CType(results(0),SwitchPortVlanMode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortVLANModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Supplies Nothing for userState.
        Me.ControlledNetworkGetSwitchPortVLANModeAsync(level, entityName, portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortVLANModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        ' Shares one cached callback across calls on this instance.
        If (Me.ControlledNetworkGetSwitchPortVLANModeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortVLANModeOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortVLANModeOperationCompleted
        End If
        ' The result reaches subscribers through the completion handler below, not through a
        ' return value.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortVLANMode", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortVLANModeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps Results into the typed args for the VLAN mode get.
    ''' </summary>
    Private Sub OnControlledNetworkGetSwitchPortVLANModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortVLANModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A cancelled or failed call still raises the event; handlers check Error and
            ' Cancelled first.
            RaiseEvent ControlledNetworkGetSwitchPortVLANModeCompleted(Me, New ControlledNetworkGetSwitchPortVLANModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPort"& _ 
        "MACFilterState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortMACFilterState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' Sends the MAC filter state update. state is an EnabledDisabled value placed after portId
        ' in the request.
        Me.Invoke("ControlledNetworkUpdateSwitchPortMACFilterState", New Object() {level, entityName, portId, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSwitchPortMACFilterState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form taking the same four values in the same order.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortMACFilterState", New Object() {level, entityName, portId, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSwitchPortMACFilterState(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the MAC filter update and rethrows any error from it.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortMACFilterStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' Forwards to the overload that takes a state token, passing Nothing.
        Me.ControlledNetworkUpdateSwitchPortMACFilterStateAsync(level, entityName, portId, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortMACFilterStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creates and caches the callback on first use.
        If (Me.ControlledNetworkUpdateSwitchPortMACFilterStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortMACFilterStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortMACFilterStateOperationCompleted
        End If
        ' Completion is routed to
        ' OnControlledNetworkUpdateSwitchPortMACFilterStateOperationCompleted through the cached
        ' delegate.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortMACFilterState", New Object() {level, entityName, portId, state}, Me.ControlledNetworkUpdateSwitchPortMACFilterStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' MAC filter update completion; no result is carried.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateSwitchPortMACFilterStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortMACFilterStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises the event with plain AsyncCompletedEventArgs built from the base class's
            ' completion data.
            RaiseEvent ControlledNetworkUpdateSwitchPortMACFilterStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPort"& _ 
        "MACFilterState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortMACFilterState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Index 0 holds the MAC filter state, read from the element named state.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortMACFilterState", New Object() {level, entityName, portId})
        ' Unboxes the value to EnabledDisabled.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSwitchPortMACFilterState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the MAC filter get without blocking; the value comes from the matching End
        ' method.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortMACFilterState", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSwitchPortMACFilterState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Throws if the asynchronous call failed or faulted.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unboxing as the blocking get.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortMACFilterStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Calls the overload that takes userState, with Nothing as the state.
        Me.ControlledNetworkGetSwitchPortMACFilterStateAsync(level, entityName, portId, Nothing)
    End Sub
    
End Class
