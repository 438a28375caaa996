' Exposes seven remote SOAP operations of a controlled-network configuration service as client
' methods, each in three calling styles that all go through the base SoapHttpClientProtocol: a
' blocking call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and an
' event-based Async pair through InvokeAsync. Every call packs its arguments into an Object array
' in the order of the wrapped request element, and the base class serializes that array as
' document/literal XML under the operation's SOAP action. The Update operations send a level, an
' entity name and an EnabledDisabled state and return nothing, while the Get operations send a
' level and an entity name and unpack a results array whose index 0 is the state. For the event
' style, each operation lazily caches a SendOrPostCallback in a private field, and a matching
' private handler turns the base class's InvokeCompletedEventArgs into the event's argument type
' before raising the completion event.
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
    ''' Completion delegate for the event-based bridge spanning-tree inheritance update, created on
    ''' the first Async call and reused for every later one, so each call does not allocate a new
    ''' delegate.
    ''' </summary>
    Private ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for the event-based bridge spanning-tree inheritance read; it
    ''' stays Nothing until the first Async call of that operation assigns it.
    ''' </summary>
    Private ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for the event-based VLAN bridge spanning-tree inheritance update,
    ''' filled lazily by its four-argument Async overload.
    ''' </summary>
    Private ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for the event-based VLAN bridge spanning-tree inheritance read,
    ''' filled lazily by its three-argument Async overload.
    ''' </summary>
    Private ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for the event-based wireless IGMP snooping helpers state update.
    ''' </summary>
    Private ControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for the event-based wireless IGMP snooping helpers state read,
    ''' whose handler forwards the single-element results array.
    ''' </summary>
    Private ControlledNetworkGetWirelessIGMPSnoopingHelpersStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for the event-based wireless IGMP snooping helpers inheritance
    ''' update.
    ''' </summary>
    Private ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion handler for the event-based VLAN bridge spanning-tree protocol read; the base
    ''' class hands it an InvokeCompletedEventArgs boxed as Object, which it unboxes and rewraps in
    ''' the operation's own event argument type.
    ''' </summary>
    Private Sub OnControlledNetworkGetVLANBridgeSpanningTreeProtocolOperationCompleted(ByVal arg As Object)
        ' Building the event arguments is skipped when nothing is subscribed, so a finished call
        ' with no listener costs nothing further and its error, if any, goes unreported.
        If (Not (Me.ControlledNetworkGetVLANBridgeSpanningTreeProtocolCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array is passed along unconverted, so the typed event arguments do
            ' their own indexing and casting of the response values.
            RaiseEvent ControlledNetworkGetVLANBridgeSpanningTreeProtocolCompleted(Me, New ControlledNetworkGetVLANBridgeSpanningTreeProtocolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateBri"& _ 
        "dgeSpanningTreeProtocolInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Blocks until the service replies; a SOAP fault returned by the server surfaces here as a
        ' SoapException. The array order level, entityName, state must match the request element
        ' order, because the serializer maps array positions to the parameters declared above.
        ' Since entityName is marked nullable, passing Nothing sends an element with
        ' xsi:nil="true" rather than leaving it out.
        Me.Invoke("ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritance", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateBridgeSpanningTreeProtocolInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and returns the IAsyncResult that must later be
        ' passed to the matching End method; callback runs when the reply arrives and asyncState
        ' travels with the result unchanged.
        Return Me.BeginInvoke("ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateBridgeSpanningTreeProtocolInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Must be called once with the IAsyncResult from the matching Begin method; it waits if
        ' the call is still running and rethrows any transport error or SOAP fault the request
        ' produced. The Update operation has no return value, so the results array is discarded.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Convenience overload that passes Nothing as userState, so the call cannot be singled out
        ' later by CancelAsync or told apart from other pending calls in the completion event.
        Me.ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Lazy creation of the shared callback; the first Async call assigns it and all later
        ' calls reuse the same delegate instance.
        If (Me.ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so the completion callback is
        ' posted back there, which for a UI thread means the completed event is raised on that
        ' thread. A non-Nothing userState identifies this call and must be unique among calls
        ' still pending on this client.
        Me.InvokeAsync("ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous bridge spanning-tree inheritance update finishes, whether it
    ''' succeeded, failed or was cancelled.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Update operations return no data, so the plain AsyncCompletedEventArgs carries only
            ' the error, the cancelled flag and the caller's userState; a handler must check Error
            ' before treating the update as applied.
            RaiseEvent ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetBridgeS"& _ 
        "panningTreeProtocolInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetBridgeSpanningTreeProtocolInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The request holds only level and entityName; the reply's state, fromLevel and parentName
        ' come back together in one array ordered as in the response element.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetBridgeSpanningTreeProtocolInheritance", New Object() {level, entityName})
        ' Index 1 is fromLevel, copied into the ByRef argument so the caller receives a second
        ' result beside the returned state.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        ' Index 2 is parentName; because the response element is nullable, a nil element arrives
        ' as Nothing, and CType of Nothing to String yields Nothing rather than failing.
        parentName = CType(results(2),String)
        ' Index 0 is the element named state, the function's own return value; for example a reply
        ' of state, fromLevel, parentName yields results = {state, fromLevel, parentName}, so the
        ' two ByRef arguments are filled before the state is returned.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetBridgeSpanningTreeProtocolInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the two request values go into the array; the ByRef outputs of the blocking form
        ' are instead delivered by the matching End method.
        Return Me.BeginInvoke("ControlledNetworkGetBridgeSpanningTreeProtocolInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetBridgeSpanningTreeProtocolInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' Waits for the reply if it has not arrived and rethrows any error from the request, so
        ' the casts below run only on a successful response.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unpacked in the same index order as the blocking form: 1 is fromLevel and 2 is
        ' parentName.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        ' Returns index 0, the state element, exactly as the blocking form does.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Delegates to the overload below with Nothing as userState.
        Me.ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The delegate is built on first use only, so the private handler below receives every
        ' completion of this read.
        If (Me.ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetBridgeSpanningTreeProtocolInheritanceOperationCompleted
        End If
        ' The results array is not unpacked here; it reaches subscribers through the typed event
        ' arguments built in the handler below.
        Me.InvokeAsync("ControlledNetworkGetBridgeSpanningTreeProtocolInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous bridge spanning-tree inheritance read finishes.
    ''' </summary>
    Private Sub OnControlledNetworkGetBridgeSpanningTreeProtocolInheritanceOperationCompleted(ByVal arg As Object)
        ' Without a subscriber the results are dropped, because no other code path reads them for
        ' the event-based style.
        If (Not (Me.ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the whole Results array, in which index 0 is state, 1 is fromLevel and 2 is
            ' parentName, to the typed event arguments.
            RaiseEvent ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceCompleted(Me, New ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateVLAN"& _ 
        "BridgeSpanningTreeProtocolInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Same request shape as the bridge update: level, entityName and state in that order, with
        ' a nullable entityName sent as nil when Nothing.
        Me.Invoke("ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritance", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the VLAN bridge inheritance update; the returned IAsyncResult is required by the
        ' End method below.
        Return Me.BeginInvoke("ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Completes the VLAN bridge inheritance update, rethrowing any failure from the request;
        ' nothing is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Passes Nothing as userState, so this call cannot later be cancelled by CancelAsync with
        ' a specific state object.
        Me.ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Lazy one-time assignment of the cached completion delegate for this operation.
        If (Me.ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceOperationCompleted
        End If
        ' Starts the VLAN bridge inheritance update on the event-based path; the result is
        ' reported only through the completion event.
        Me.InvokeAsync("ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous VLAN bridge inheritance update finishes, successfully or not.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and userState are reported because the update returns no
            ' data.
            RaiseEvent ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetVLANBr"& _ 
        "idgeSpanningTreeProtocolInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The reply carries three values in response element order: state at 0, fromLevel at 1 and
        ' parentName at 2.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritance", New Object() {level, entityName})
        ' fromLevel comes from index 1 and is written back through the ByRef parameter.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        ' parentName comes from index 2; a nil response element gives Nothing.
        parentName = CType(results(2),String)
        ' The state element at index 0 becomes the return value after both ByRef outputs are set.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the VLAN bridge inheritance read with only level and entityName; the outputs are
        ' collected by the End method.
        Return Me.BeginInvoke("ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' Waits for completion and rethrows any request error before unpacking.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same index layout as the blocking read: fromLevel at 1.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        ' parentName at index 2, Nothing when the service sent a nil element.
        parentName = CType(results(2),String)
        ' State at index 0 is returned.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Convenience overload with Nothing as userState.
        Me.ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Creates the cached delegate on the first event-based call for this operation only.
        If (Me.ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceOperationCompleted
        End If
        ' Starts the VLAN bridge inheritance read; subscribers receive the three-value results
        ' array through the completion event.
        Me.InvokeAsync("ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous VLAN bridge inheritance read finishes.
    ''' </summary>
    Private Sub OnControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceOperationCompleted(ByVal arg As Object)
        ' Nothing is built or raised when the completion event has no subscribers.
        If (Not (Me.ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the full three-element Results array together with error, cancellation and
            ' userState to the typed event arguments.
            RaiseEvent ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceCompleted(Me, New ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateWire"& _ 
        "lessIGMPSnoopingHelpersState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateWirelessIGMPSnoopingHelpersState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Sends level, entityName and the new EnabledDisabled value for the wireless IGMP snooping
        ' helpers state; the argument order must match the request element order.
        Me.Invoke("ControlledNetworkUpdateWirelessIGMPSnoopingHelpersState", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateWirelessIGMPSnoopingHelpersState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the wireless IGMP snooping helpers state update; pair it with the End method
        ' below.
        Return Me.BeginInvoke("ControlledNetworkUpdateWirelessIGMPSnoopingHelpersState", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateWirelessIGMPSnoopingHelpersState(ByVal asyncResult As System.IAsyncResult)
        ' Completes the state update and rethrows any failure; no value is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Passes Nothing as userState to the full overload below.
        Me.ControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The first event-based call of this operation assigns the shared delegate, and later
        ' calls reuse it.
        If (Me.ControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateOperationCompleted
        End If
        ' Starts the state update; its outcome is reported only through the completion event.
        Me.InvokeAsync("ControlledNetworkUpdateWirelessIGMPSnoopingHelpersState", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous wireless IGMP snooping helpers state update finishes.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The plain AsyncCompletedEventArgs is enough here because the update returns nothing.
            RaiseEvent ControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetWireles"& _ 
        "sIGMPSnoopingHelpersState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetWirelessIGMPSnoopingHelpersState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Unlike the inheritance reads, this response has a single value, so the results array
        ' holds only the state element.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetWirelessIGMPSnoopingHelpersState", New Object() {level, entityName})
        ' Index 0 is the state; there are no ByRef outputs to fill.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetWirelessIGMPSnoopingHelpersState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the state read with the same two request values as the blocking form.
        Return Me.BeginInvoke("ControlledNetworkGetWirelessIGMPSnoopingHelpersState", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetWirelessIGMPSnoopingHelpersState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Waits for completion and rethrows any request error.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Returns the state from index 0, the only element of the reply.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetWirelessIGMPSnoopingHelpersStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Convenience overload with Nothing as userState.
        Me.ControlledNetworkGetWirelessIGMPSnoopingHelpersStateAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetWirelessIGMPSnoopingHelpersStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Lazy one-time creation of this operation's completion delegate.
        If (Me.ControlledNetworkGetWirelessIGMPSnoopingHelpersStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetWirelessIGMPSnoopingHelpersStateOperationCompleted = AddressOf Me.OnControlledNetworkGetWirelessIGMPSnoopingHelpersStateOperationCompleted
        End If
        ' Starts the state read on the event-based path; the single-value results reach
        ' subscribers through the handler below.
        Me.InvokeAsync("ControlledNetworkGetWirelessIGMPSnoopingHelpersState", New Object() {level, entityName}, Me.ControlledNetworkGetWirelessIGMPSnoopingHelpersStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous wireless IGMP snooping helpers state read finishes.
    ''' </summary>
    Private Sub OnControlledNetworkGetWirelessIGMPSnoopingHelpersStateOperationCompleted(ByVal arg As Object)
        ' Skipped entirely when nothing is subscribed, so the read result is then discarded.
        If (Not (Me.ControlledNetworkGetWirelessIGMPSnoopingHelpersStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the one-element Results array, index 0 holding the state, to the typed event
            ' arguments.
            RaiseEvent ControlledNetworkGetWirelessIGMPSnoopingHelpersStateCompleted(Me, New ControlledNetworkGetWirelessIGMPSnoopingHelpersStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateWire"& _ 
        "lessIGMPSnoopingHelpersInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Sends level, entityName and state to update the wireless IGMP snooping helpers
        ' inheritance setting; Nothing for entityName is sent as a nil element.
        Me.Invoke("ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritance", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the inheritance update; the IAsyncResult must be handed to the End method below.
        Return Me.BeginInvoke("ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Completes the inheritance update and rethrows any error; there is no return value.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Passes Nothing as userState to the full overload below.
        Me.ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The delegate is built once, on the first event-based call of this operation.
        If (Me.ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceOperationCompleted
        End If
        ' Starts the inheritance update; success or failure is reported only through the
        ' completion event.
        Me.InvokeAsync("ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous wireless IGMP snooping helpers inheritance update finishes.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancellation and userState, since this update returns no data;
            ' handlers must check Error to learn whether it succeeded.
            RaiseEvent ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
