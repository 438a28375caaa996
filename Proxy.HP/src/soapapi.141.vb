' Wraps eight SOAP operations that read or change a switch port's PoE power limit, egress VLAN
' tagging, QoS lookup scheme and QoS default priority, each addressed by a network level, a
' nullable entity name and a port id. Each operation is exposed through up to three routes: a
' blocking call, a Begin/End pair on the IAsyncResult pattern, and an event-based Async call. The
' Async route's completion goes through a lazily created SendOrPostCallback field into a private
' handler that raises a Completed event. Every route packs arguments into an Object array in
' parameter order, and every read unpacks the response array by position.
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
    ''' One cached completion delegate per event-based operation; each starts as Nothing, is filled
    ''' on the first Async call for its operation, and is then reused for every later call so no new
    ''' delegate is built per request.
    ''' </summary>
    Private ControlledNetworkUpdateSwitchPortPowerLimitOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortPowerLimitOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortEgressVLANTaggingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortEgressVLANTaggingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortQosLookupSchemeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortQosLookupSchemeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortQosDefaultPriorityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortQosDefaultPriorityOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSwitchPortPowerLimit(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal poePowerLimit As SwitchPortPoEPowerLimit, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the power-limit update without blocking and returns at once; the array must list
        ' the four values in the operation's parameter order because the base class maps elements
        ' to SOAP parameters by position. The callback fires when the response arrives, and the
        ' returned IAsyncResult must later go to the matching End method.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortPowerLimit", New Object() {level, entityName, portId, poePowerLimit}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSwitchPortPowerLimit(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the call started by the Begin method finishes and rethrows any fault or
        ' transport error from it; the update returns no data, so the result array is dropped.
        ' Call it once per IAsyncResult.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortPowerLimitAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal poePowerLimit As SwitchPortPoEPowerLimit)
        ' Passes Nothing as user state, so the Completed event's UserState will be Nothing and the
        ' caller cannot tell overlapping calls apart by it.
        Me.ControlledNetworkUpdateSwitchPortPowerLimitAsync(level, entityName, portId, poePowerLimit, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortPowerLimitAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal poePowerLimit As SwitchPortPoEPowerLimit, ByVal userState As Object)
        ' Binds the completion handler only on first use; later calls find the field already set
        ' and reuse the same delegate.
        If (Me.ControlledNetworkUpdateSwitchPortPowerLimitOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortPowerLimitOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortPowerLimitOperationCompleted
        End If
        ' Queues the request and returns immediately; on completion the base class posts the
        ' stored delegate through the synchronization context captured at this call, so the
        ' handler runs on the caller's context, for example a UI thread, with an
        ' InvokeCompletedEventArgs as its argument. A non-Nothing userState identifies this call
        ' to CancelAsync and to the Completed event.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortPowerLimit", New Object() {level, entityName, portId, poePowerLimit}, Me.ControlledNetworkUpdateSwitchPortPowerLimitOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the base class's completion notice and turns it into this operation's public
    ''' Completed event.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateSwitchPortPowerLimitOperationCompleted(ByVal arg As Object)
        ' Tests the event's backing delegate so event args are only built when at least one
        ' handler is subscribed.
        If (Not (Me.ControlledNetworkUpdateSwitchPortPowerLimitCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update has no return values, so only Error, Cancelled and UserState are
            ' forwarded; a failed call still raises this event, so subscribers must check Error
            ' before assuming the port was changed.
            RaiseEvent ControlledNetworkUpdateSwitchPortPowerLimitCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortPower"& _ 
        "Limit", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortPowerLimit(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("poePowerLimit")> SwitchPortPoEPowerLimit
        ' Serializes the three arguments into a wrapped document-literal request, blocks for the
        ' response, and throws on a SOAP fault or transport failure instead of returning. Because
        ' entityName is marked IsNullable, a Nothing value is sent as an explicit nil element
        ' rather than left out.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortPowerLimit", New Object() {level, entityName, portId})
        ' With no out parameters the response array holds just the return element, so index 0 is
        ' the whole result.
        Return CType(results(0),SwitchPortPoEPowerLimit)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSwitchPortPowerLimit(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same request as the blocking read, but it returns at once; the power limit is only
        ' available by passing the returned IAsyncResult to
        ' EndControlledNetworkGetSwitchPortPowerLimit.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortPowerLimit", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSwitchPortPowerLimit(ByVal asyncResult As System.IAsyncResult) As SwitchPortPoEPowerLimit
        ' Waits if the call is still running and rethrows its error, if any, so the cast below is
        ' only reached on success.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),SwitchPortPoEPowerLimit)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortPowerLimitAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        Me.ControlledNetworkGetSwitchPortPowerLimitAsync(level, entityName, portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortPowerLimitAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        ' First-use binding of the power-limit read's completion handler, as for the other
        ' event-based operations.
        If (Me.ControlledNetworkGetSwitchPortPowerLimitOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortPowerLimitOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortPowerLimitOperationCompleted
        End If
        ' Returns immediately; the response data reaches the caller only through the Completed
        ' event raised by the handler bound above.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortPowerLimit", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortPowerLimitOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the event-based power-limit read; unlike the update handlers it must
    ''' carry response data to subscribers.
    ''' </summary>
    Private Sub OnControlledNetworkGetSwitchPortPowerLimitOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortPowerLimitCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, the raw Results array is passed along with Error,
            ' Cancelled and UserState, so subscribers get at the response through the typed args
            ' object; on error or cancellation they should check those flags before reading it.
            RaiseEvent ControlledNetworkGetSwitchPortPowerLimitCompleted(Me, New ControlledNetworkGetSwitchPortPowerLimitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchP"& _ 
        "ortEgressVLANTagging", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortEgressVLANTagging(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer)
        ' Blocking update with five parameters; vlanId is sent as a plain integer alongside the
        ' enabled or disabled state, and Invoke's result array is ignored because the operation
        ' returns nothing.
        Me.Invoke("ControlledNetworkUpdateSwitchPortEgressVLANTagging", New Object() {level, entityName, portId, state, vlanId})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSwitchPortEgressVLANTagging(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Argument order must stay identical to the blocking method's parameter list, since
        ' elements are mapped to SOAP parameters by position.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortEgressVLANTagging", New Object() {level, entityName, portId, state, vlanId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSwitchPortEgressVLANTagging(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any error from the asynchronous tagging update; there is no result to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortEgressVLANTaggingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer)
        Me.ControlledNetworkUpdateSwitchPortEgressVLANTaggingAsync(level, entityName, portId, state, vlanId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortEgressVLANTaggingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateSwitchPortEgressVLANTaggingOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortEgressVLANTaggingOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortEgressVLANTaggingOperationCompleted
        End If
        ' Sends the same five values as the blocking call; the cached handler raises the tagging
        ' update's Completed event when done.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortEgressVLANTagging", New Object() {level, entityName, portId, state, vlanId}, Me.ControlledNetworkUpdateSwitchPortEgressVLANTaggingOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortEgressVLANTaggingOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortEgressVLANTaggingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The tagging update carries no data back, so a plain AsyncCompletedEventArgs holding
            ' error, cancel flag and user state is enough.
            RaiseEvent ControlledNetworkUpdateSwitchPortEgressVLANTaggingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortEg"& _ 
        "ressVLANTagging", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortEgressVLANTagging(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByRef vlanId As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The response has two output elements: the state as return value and vlanId as an out
        ' value, while the request carries only three inputs.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortEgressVLANTagging", New Object() {level, entityName, portId})
        ' Out values follow the return value in the results array, so index 1 is vlanId; for
        ' example a response holding a state and the number 10 gives results(1) = 10 and sets
        ' vlanId to 10 before the state is returned. The caller's vlanId is only written if Invoke
        ' succeeds, because a fault throws first.
        vlanId = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSwitchPortEgressVLANTagging(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin method takes no vlanId, since the value only exists once the response arrives;
        ' it is delivered by the End method instead.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortEgressVLANTagging", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSwitchPortEgressVLANTagging(ByVal asyncResult As System.IAsyncResult, ByRef vlanId As Integer) As EnabledDisabled
        ' EndInvoke rethrows the call's error, so vlanId is left untouched when the call failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same layout as the blocking read: index 1 is vlanId, index 0 the state.
        vlanId = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortEgressVLANTaggingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        Me.ControlledNetworkGetSwitchPortEgressVLANTaggingAsync(level, entityName, portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortEgressVLANTaggingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        If (Me.ControlledNetworkGetSwitchPortEgressVLANTaggingOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortEgressVLANTaggingOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortEgressVLANTaggingOperationCompleted
        End If
        ' Starts the tagging read; both state and vlanId come back through the Completed event,
        ' since ByRef outputs cannot travel through an asynchronous call.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortEgressVLANTagging", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortEgressVLANTaggingOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortEgressVLANTaggingOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortEgressVLANTaggingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full Results array, holding both the state and vlanId, is handed to the typed
            ' args object so subscribers can read the two values together.
            RaiseEvent ControlledNetworkGetSwitchPortEgressVLANTaggingCompleted(Me, New ControlledNetworkGetSwitchPortEgressVLANTaggingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchP"& _ 
        "ortQosLookupScheme", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortQosLookupScheme(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal lookupScheme As SwitchPortLookupScheme)
        ' Sends state and lookupScheme together in one request, so changing one still means
        ' supplying a value for the other.
        Me.Invoke("ControlledNetworkUpdateSwitchPortQosLookupScheme", New Object() {level, entityName, portId, state, lookupScheme})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSwitchPortQosLookupScheme(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal lookupScheme As SwitchPortLookupScheme, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form of the lookup-scheme update; the five values keep the blocking
        ' method's order.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortQosLookupScheme", New Object() {level, entityName, portId, state, lookupScheme}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSwitchPortQosLookupScheme(ByVal asyncResult As System.IAsyncResult)
        ' Completes the lookup-scheme update and surfaces any fault as an exception; nothing is
        ' returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortQosLookupSchemeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal lookupScheme As SwitchPortLookupScheme)
        Me.ControlledNetworkUpdateSwitchPortQosLookupSchemeAsync(level, entityName, portId, state, lookupScheme, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortQosLookupSchemeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal lookupScheme As SwitchPortLookupScheme, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateSwitchPortQosLookupSchemeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortQosLookupSchemeOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortQosLookupSchemeOperationCompleted
        End If
        ' Queues the lookup-scheme update; completion is reported on the context captured here.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortQosLookupScheme", New Object() {level, entityName, portId, state, lookupScheme}, Me.ControlledNetworkUpdateSwitchPortQosLookupSchemeOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortQosLookupSchemeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortQosLookupSchemeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No response data for an update, so only status fields reach subscribers.
            RaiseEvent ControlledNetworkUpdateSwitchPortQosLookupSchemeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortQo"& _ 
        "sLookupScheme", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortQosLookupScheme(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByRef lookupScheme As SwitchPortLookupScheme) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Reads the lookup-scheme settings for one port; the response returns the state and the
        ' scheme as two elements.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortQosLookupScheme", New Object() {level, entityName, portId})
        ' Index 1 is the out element; for example a response of a state followed by a scheme value
        ' assigns that scheme to lookupScheme and returns the state from index 0.
        lookupScheme = CType(results(1),SwitchPortLookupScheme)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSwitchPortQosLookupScheme(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Like the other Begin methods for reads, it omits the output parameter, which is returned
        ' by the End method.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortQosLookupScheme", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSwitchPortQosLookupScheme(ByVal asyncResult As System.IAsyncResult, ByRef lookupScheme As SwitchPortLookupScheme) As EnabledDisabled
        ' Blocks until the lookup-scheme read completes; a failed call throws here, before either
        ' cast.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same positional layout as the blocking read: scheme at index 1, state at index 0.
        lookupScheme = CType(results(1),SwitchPortLookupScheme)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortQosLookupSchemeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        Me.ControlledNetworkGetSwitchPortQosLookupSchemeAsync(level, entityName, portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortQosLookupSchemeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        If (Me.ControlledNetworkGetSwitchPortQosLookupSchemeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortQosLookupSchemeOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortQosLookupSchemeOperationCompleted
        End If
        ' Starts the lookup-scheme read; the state and scheme are delivered only through the
        ' Completed event.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortQosLookupScheme", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortQosLookupSchemeOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortQosLookupSchemeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortQosLookupSchemeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Both output values travel inside the Results array given to the typed args object,
            ' because the event cannot fill ByRef parameters.
            RaiseEvent ControlledNetworkGetSwitchPortQosLookupSchemeCompleted(Me, New ControlledNetworkGetSwitchPortQosLookupSchemeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchP"& _ 
        "ortQosDefaultPriority", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortQosDefaultPriority(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal priorityLevel As IpQosPriority)
        ' Single-value update of the default priority; like the other updates it throws on a fault
        ' and returns nothing.
        Me.Invoke("ControlledNetworkUpdateSwitchPortQosDefaultPriority", New Object() {level, entityName, portId, priorityLevel})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSwitchPortQosDefaultPriority(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal priorityLevel As IpQosPriority, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking default-priority update; the four values keep the blocking method's order.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortQosDefaultPriority", New Object() {level, entityName, portId, priorityLevel}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSwitchPortQosDefaultPriority(ByVal asyncResult As System.IAsyncResult)
        ' Completes the default-priority update and rethrows any error from it.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortQosDefaultPriorityAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal priorityLevel As IpQosPriority)
        Me.ControlledNetworkUpdateSwitchPortQosDefaultPriorityAsync(level, entityName, portId, priorityLevel, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortQosDefaultPriorityAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal priorityLevel As IpQosPriority, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateSwitchPortQosDefaultPriorityOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortQosDefaultPriorityOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortQosDefaultPriorityOperationCompleted
        End If
        ' Queues the default-priority update; the bound handler raises its Completed event on the
        ' captured context.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortQosDefaultPriority", New Object() {level, entityName, portId, priorityLevel}, Me.ControlledNetworkUpdateSwitchPortQosDefaultPriorityOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortQosDefaultPriorityOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortQosDefaultPriorityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only status fields, since the update has no return value.
            RaiseEvent ControlledNetworkUpdateSwitchPortQosDefaultPriorityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortQo"& _ 
        "sDefaultPriority", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortQosDefaultPriority(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("priorityLevel")> IpQosPriority
        ' Reads the port's default QoS priority; the response carries a single element.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortQosDefaultPriority", New Object() {level, entityName, portId})
        ' Only one output element, so index 0 is the whole response.
        Return CType(results(0),IpQosPriority)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSwitchPortQosDefaultPriority(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the default-priority read; the value is obtained by passing the returned
        ' IAsyncResult to the End method.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortQosDefaultPriority", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSwitchPortQosDefaultPriority(ByVal asyncResult As System.IAsyncResult) As IpQosPriority
        ' EndInvoke rethrows the call's error before the cast, so the conversion only runs on a
        ' successful response.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IpQosPriority)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortQosDefaultPriorityAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        Me.ControlledNetworkGetSwitchPortQosDefaultPriorityAsync(level, entityName, portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortQosDefaultPriorityAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        ' Binds the handler referenced here on first use, like the other event-based operations.
        If (Me.ControlledNetworkGetSwitchPortQosDefaultPriorityOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortQosDefaultPriorityOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortQosDefaultPriorityOperationCompleted
        End If
        ' Returns immediately; the priority value reaches the caller only through the completion
        ' path bound above.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortQosDefaultPriority", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortQosDefaultPriorityOperationCompleted, userState)
    End Sub
    
End Class
