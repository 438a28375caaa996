' Client-side proxy that reads and changes settings keyed by a vscName on a remote SOAP service,
' with each remote operation sent over HTTP through the inherited SoapHttpClientProtocol
' machinery. Each operation is offered three ways: a blocking call that returns once the response
' is deserialized, a Begin/End pair on the IAsyncResult pattern, and an event-based Async method
' whose result arrives through a Completed event. The event-based path is the only one that shares
' state: a lazily created callback delegate field per operation, plus the hidden backing field of
' the matching event, which decides whether anything is raised. An End method must receive the
' IAsyncResult returned by its own Begin call. Get operations return one deserialized value, while
' Update operations return nothing and report only errors or cancellation.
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
    ''' Document/literal with wrapped parameters means the request body is one element named after
    ''' the operation in the given request namespace, with vscName as a child element; IsNullable
    ''' makes a Nothing name travel as an explicit nil element instead of being omitted.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCBroadcast", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCBroadcast(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Invoke serializes the argument array in order, posts it with the SOAP action above and
        ' blocks until the reply is parsed; a SOAP fault from the server surfaces here as an
        ' exception rather than as a result.
        Dim results() As Object = Me.Invoke("GetVirtualSCBroadcast", New Object() {vscName})
        ' The response element named state is deserialized into the enum and placed first in the
        ' results array, so index 0 is the return value and CType unboxes it.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking; callback runs when the reply arrives and
    ''' asyncState is handed back through the returned IAsyncResult.
    ''' </summary>
    Public Function BeginGetVirtualSCBroadcast(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVirtualSCBroadcast", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Function EndGetVirtualSCBroadcast(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke waits if the call is still running and rethrows any transport or SOAP error,
        ' so failures of the Begin call appear here, not in Begin.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState, which leaves the caller unable to
    ''' tell concurrent calls apart in the Completed handler.
    ''' </summary>
    Public Overloads Sub GetVirtualSCBroadcastAsync(ByVal vscName As String)
        Me.GetVirtualSCBroadcastAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub GetVirtualSCBroadcastAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is built on the first Async call and then reused for every later call, so
        ' repeated calls do not allocate a new delegate each time.
        If (Me.GetVirtualSCBroadcastOperationCompleted Is Nothing) Then
            Me.GetVirtualSCBroadcastOperationCompleted = AddressOf Me.OnGetVirtualSCBroadcastOperationCompleted
        End If
        ' InvokeAsync returns at once and later calls the cached delegate with an
        ' InvokeCompletedEventArgs; userState also identifies the call for CancelAsync, and the
        ' base class rejects a second pending call that reuses the same non-Nothing userState.
        Me.InvokeAsync("GetVirtualSCBroadcast", New Object() {vscName}, Me.GetVirtualSCBroadcastOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCBroadcastOperationCompleted(ByVal arg As Object)
        ' CompletedEvent is the backing field VB creates for the event; when no handler is
        ' attached it is Nothing and the result is discarded without building event arguments.
        If (Not (Me.GetVirtualSCBroadcastCompletedEvent) Is Nothing) Then
            ' InvokeAsync always supplies an InvokeCompletedEventArgs here, so the cast only
            ' recovers the concrete type from the Object parameter.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are copied into the operation-specific
            ' arguments; when Error is set the Results array carries no usable value.
            RaiseEvent GetVirtualSCBroadcastCompleted(Me, New GetVirtualSCBroadcastCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same binding as the Get operations, but the wrapped request now holds two child elements,
    ''' vscName then maxAssociation, in the order of the parameter list.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCMaxAssociation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCMaxAssociation(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal maxAssociation As Integer)
        ' The returned array is ignored because the operation has no return value; the Integer is
        ' boxed into the Object array and serialized as its decimal text.
        Me.Invoke("UpdateVirtualSCMaxAssociation", New Object() {vscName, maxAssociation})
    End Sub
    
    Public Function BeginUpdateVirtualSCMaxAssociation(ByVal vscName As String, ByVal maxAssociation As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Argument order in this array must match the parameter order declared on the synchronous
        ' method, since serialization maps them by position.
        Return Me.BeginInvoke("UpdateVirtualSCMaxAssociation", New Object() {vscName, maxAssociation}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCMaxAssociation(ByVal asyncResult As System.IAsyncResult)
        ' Called only to finish the request and rethrow any failure; there is no value to read
        ' back.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCMaxAssociationAsync(ByVal vscName As String, ByVal maxAssociation As Integer)
        ' Delegates with a Nothing userState, so only one such call can be told apart by the
        ' handler.
        Me.UpdateVirtualSCMaxAssociationAsync(vscName, maxAssociation, Nothing)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCMaxAssociationAsync(ByVal vscName As String, ByVal maxAssociation As Integer, ByVal userState As Object)
        If (Me.UpdateVirtualSCMaxAssociationOperationCompleted Is Nothing) Then
            ' Cached separately from the Get operations' delegates, so each operation's completion
            ' routes to its own handler.
            Me.UpdateVirtualSCMaxAssociationOperationCompleted = AddressOf Me.OnUpdateVirtualSCMaxAssociationOperationCompleted
        End If
        Me.InvokeAsync("UpdateVirtualSCMaxAssociation", New Object() {vscName, maxAssociation}, Me.UpdateVirtualSCMaxAssociationOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCMaxAssociationOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCMaxAssociationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' With no result to carry, the plain AsyncCompletedEventArgs is enough; handlers
            ' should check Error and Cancelled to learn whether the update was applied.
            RaiseEvent UpdateVirtualSCMaxAssociationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return value is read from a response element named maxAssociation, so a reply using
    ''' another element name would not map to this value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCMaxAssociation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCMaxAssociation(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("maxAssociation")> Integer
        Dim results() As Object = Me.Invoke("GetVirtualSCMaxAssociation", New Object() {vscName})
        ' The value arrives boxed; for example a response holding maxAssociation 64 gives results
        ' equal to {64}, and CType unboxes it to the Integer 64.
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetVirtualSCMaxAssociation(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only vscName is sent; the integer comes back in the reply read by
        ' EndGetVirtualSCMaxAssociation.
        Return Me.BeginInvoke("GetVirtualSCMaxAssociation", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Function EndGetVirtualSCMaxAssociation(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unboxing as the blocking call, applied to the array that EndInvoke returns after
        ' waiting for completion.
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetVirtualSCMaxAssociationAsync(ByVal vscName As String)
        ' Forwards to the two-argument overload with Nothing as userState.
        Me.GetVirtualSCMaxAssociationAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub GetVirtualSCMaxAssociationAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCMaxAssociationOperationCompleted Is Nothing) Then
            ' Lazy assignment also means the delegate field stays Nothing until the first
            ' event-based call of this operation.
            Me.GetVirtualSCMaxAssociationOperationCompleted = AddressOf Me.OnGetVirtualSCMaxAssociationOperationCompleted
        End If
        ' The single-element argument array mirrors the blocking call, so both paths send an
        ' identical request body.
        Me.InvokeAsync("GetVirtualSCMaxAssociation", New Object() {vscName}, Me.GetVirtualSCMaxAssociationOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCMaxAssociationOperationCompleted(ByVal arg As Object)
        ' Skips raising when no handler is subscribed, so an unobserved failure of this call is
        ' silently dropped.
        If (Not (Me.GetVirtualSCMaxAssociationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is handed over; the integer sits at index 0, the same
            ' position the blocking call reads.
            RaiseEvent GetVirtualSCMaxAssociationCompleted(Me, New GetVirtualSCMaxAssociationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The state argument is an enum, so the serializer writes it as the enum member's XML name
    ''' rather than as a number.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCRadioState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCRadioState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Sent as a two-element array: vscName first, then the enum value boxed as Object.
        Me.Invoke("UpdateVirtualSCRadioState", New Object() {vscName, state})
    End Sub
    
    Public Function BeginUpdateVirtualSCRadioState(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Arguments are packed exactly as in the blocking call so both paths produce the same
        ' request.
        Return Me.BeginInvoke("UpdateVirtualSCRadioState", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCRadioState(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the Begin call; completion means the server accepted the request
        ' without a fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCRadioStateAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Overload that leaves userState as Nothing.
        Me.UpdateVirtualSCRadioStateAsync(vscName, state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCRadioStateAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateVirtualSCRadioStateOperationCompleted Is Nothing) Then
            ' The handler is bound once per proxy instance and shared by all later calls of this
            ' operation.
            Me.UpdateVirtualSCRadioStateOperationCompleted = AddressOf Me.OnUpdateVirtualSCRadioStateOperationCompleted
        End If
        ' A fresh argument array is built per call, so later changes to the caller's variables do
        ' not affect a request already queued.
        Me.InvokeAsync("UpdateVirtualSCRadioState", New Object() {vscName, state}, Me.UpdateVirtualSCRadioStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCRadioStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCRadioStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are reported, since the update returns no data.
            RaiseEvent UpdateVirtualSCRadioStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The reply element is named state, the same name used by GetVirtualSCBroadcast, but it
    ''' belongs to this operation's response wrapper so the two never mix.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCRadioState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCRadioState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetVirtualSCRadioState", New Object() {vscName})
        ' If the reply carries an enum name the serializer does not recognise, deserialization
        ' fails inside Invoke before this cast is reached.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetVirtualSCRadioState(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the request; pair with EndGetVirtualSCRadioState using the returned IAsyncResult.
        Return Me.BeginInvoke("GetVirtualSCRadioState", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Function EndGetVirtualSCRadioState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 0 holds the deserialized enum, as in the blocking version.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetVirtualSCRadioStateAsync(ByVal vscName As String)
        ' Overload that leaves userState as Nothing.
        Me.GetVirtualSCRadioStateAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub GetVirtualSCRadioStateAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCRadioStateOperationCompleted Is Nothing) Then
            ' Lazily binds the completion delegate for this operation on first use.
            Me.GetVirtualSCRadioStateOperationCompleted = AddressOf Me.OnGetVirtualSCRadioStateOperationCompleted
        End If
        ' Completion is routed to OnGetVirtualSCRadioStateOperationCompleted, which turns the raw
        ' arguments into the typed event.
        Me.InvokeAsync("GetVirtualSCRadioState", New Object() {vscName}, Me.GetVirtualSCRadioStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCRadioStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCRadioStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Typed event arguments wrap the Results array so handlers can read the enum without
            ' indexing it themselves.
            RaiseEvent GetVirtualSCRadioStateCompleted(Me, New GetVirtualSCRadioStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The forwarding mode is a WirelessForwarding enum rather than EnabledDisabled, so its values
    ''' come from that type's XML names.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCPublicForwarding", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCPublicForwarding(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal forwardingMode As WirelessForwarding)
        ' Two arguments in declared order: vscName, then forwardingMode boxed as Object.
        Me.Invoke("UpdateVirtualSCPublicForwarding", New Object() {vscName, forwardingMode})
    End Sub
    
    Public Function BeginUpdateVirtualSCPublicForwarding(ByVal vscName As String, ByVal forwardingMode As WirelessForwarding, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Mirrors the blocking call's argument array for the non-blocking path.
        Return Me.BeginInvoke("UpdateVirtualSCPublicForwarding", New Object() {vscName, forwardingMode}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCPublicForwarding(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the call and rethrows any error the server or transport reported.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCPublicForwardingAsync(ByVal vscName As String, ByVal forwardingMode As WirelessForwarding)
        ' Overload that leaves userState as Nothing.
        Me.UpdateVirtualSCPublicForwardingAsync(vscName, forwardingMode, Nothing)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCPublicForwardingAsync(ByVal vscName As String, ByVal forwardingMode As WirelessForwarding, ByVal userState As Object)
        If (Me.UpdateVirtualSCPublicForwardingOperationCompleted Is Nothing) Then
            ' Binds this operation's completion handler once and keeps it for later calls.
            Me.UpdateVirtualSCPublicForwardingOperationCompleted = AddressOf Me.OnUpdateVirtualSCPublicForwardingOperationCompleted
        End If
        ' The request queued here is identical to the blocking UpdateVirtualSCPublicForwarding
        ' request.
        Me.InvokeAsync("UpdateVirtualSCPublicForwarding", New Object() {vscName, forwardingMode}, Me.UpdateVirtualSCPublicForwardingOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCPublicForwardingOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCPublicForwardingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports completion, error or cancellation only; there is no returned mode to pass
            ' on.
            RaiseEvent UpdateVirtualSCPublicForwardingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The reply element is named forwardingMode and is deserialized into WirelessForwarding.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCPublicForwarding", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCPublicForwarding(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("forwardingMode")> WirelessForwarding
        Dim results() As Object = Me.Invoke("GetVirtualSCPublicForwarding", New Object() {vscName})
        ' Unboxes the WirelessForwarding value from index 0 of the response array.
        Return CType(results(0),WirelessForwarding)
    End Function
    
    Public Function BeginGetVirtualSCPublicForwarding(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read without blocking; asyncState travels with the IAsyncResult to the
        ' callback.
        Return Me.BeginInvoke("GetVirtualSCPublicForwarding", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Function EndGetVirtualSCPublicForwarding(ByVal asyncResult As System.IAsyncResult) As WirelessForwarding
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unboxing as the blocking call, after EndInvoke has waited for and checked the
        ' reply.
        Return CType(results(0),WirelessForwarding)
    End Function
    
    Public Overloads Sub GetVirtualSCPublicForwardingAsync(ByVal vscName As String)
        ' Overload that leaves userState as Nothing.
        Me.GetVirtualSCPublicForwardingAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub GetVirtualSCPublicForwardingAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCPublicForwardingOperationCompleted Is Nothing) Then
            ' Caches the completion delegate on first use of this operation.
            Me.GetVirtualSCPublicForwardingOperationCompleted = AddressOf Me.OnGetVirtualSCPublicForwardingOperationCompleted
        End If
        ' Only vscName is sent; the mode comes back through the Completed event.
        Me.InvokeAsync("GetVirtualSCPublicForwarding", New Object() {vscName}, Me.GetVirtualSCPublicForwardingOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCPublicForwardingOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCPublicForwardingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array into the typed arguments, where index 0 holds the mode.
            RaiseEvent GetVirtualSCPublicForwardingCompleted(Me, New GetVirtualSCPublicForwardingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Another EnabledDisabled setter sharing the binding of the other Update operations but with
    ''' its own SOAP action.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCWirelessToLANBridging", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCWirelessToLANBridging(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Two-element argument array: vscName, then the boxed state.
        Me.Invoke("UpdateVirtualSCWirelessToLANBridging", New Object() {vscName, state})
    End Sub
    
    Public Function BeginUpdateVirtualSCWirelessToLANBridging(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Argument order matches the blocking call so both paths serialize the same body.
        Return Me.BeginInvoke("UpdateVirtualSCWirelessToLANBridging", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCWirelessToLANBridging(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows failures from the Begin call; nothing is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCWirelessToLANBridgingAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Overload that leaves userState as Nothing.
        Me.UpdateVirtualSCWirelessToLANBridgingAsync(vscName, state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCWirelessToLANBridgingAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateVirtualSCWirelessToLANBridgingOperationCompleted Is Nothing) Then
            ' Binds the completion delegate once per proxy instance.
            Me.UpdateVirtualSCWirelessToLANBridgingOperationCompleted = AddressOf Me.OnUpdateVirtualSCWirelessToLANBridgingOperationCompleted
        End If
        ' The completion delegate passed here runs once the reply arrives, cancellation included.
        Me.InvokeAsync("UpdateVirtualSCWirelessToLANBridging", New Object() {vscName, state}, Me.UpdateVirtualSCWirelessToLANBridgingOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCWirelessToLANBridgingOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCWirelessToLANBridgingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs, since the bridging update returns no data.
            RaiseEvent UpdateVirtualSCWirelessToLANBridgingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The reply element is named state and maps to EnabledDisabled.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCWirelessToLANBridging", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCWirelessToLANBridging(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetVirtualSCWirelessToLANBridging", New Object() {vscName})
        ' Unboxes the enum at index 0 of the deserialized reply.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetVirtualSCWirelessToLANBridging(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start; finish with EndGetVirtualSCWirelessToLANBridging.
        Return Me.BeginInvoke("GetVirtualSCWirelessToLANBridging", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Function EndGetVirtualSCWirelessToLANBridging(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Reads index 0 after EndInvoke has waited and rethrown any error.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetVirtualSCWirelessToLANBridgingAsync(ByVal vscName As String)
        ' Overload that leaves userState as Nothing.
        Me.GetVirtualSCWirelessToLANBridgingAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub GetVirtualSCWirelessToLANBridgingAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCWirelessToLANBridgingOperationCompleted Is Nothing) Then
            ' Lazily creates and caches this operation's completion delegate.
            Me.GetVirtualSCWirelessToLANBridgingOperationCompleted = AddressOf Me.OnGetVirtualSCWirelessToLANBridgingOperationCompleted
        End If
        ' The Completed event is raised from the cached delegate once the call ends.
        Me.InvokeAsync("GetVirtualSCWirelessToLANBridging", New Object() {vscName}, Me.GetVirtualSCWirelessToLANBridgingOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCWirelessToLANBridgingOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCWirelessToLANBridgingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Typed arguments carry the Results array, with the state at index 0.
            RaiseEvent GetVirtualSCWirelessToLANBridgingCompleted(Me, New GetVirtualSCWirelessToLANBridgingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Setter for vscName's HTML redirect state, sent as an EnabledDisabled enum under its own SOAP
    ''' action.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCHTMLRedirect", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCHTMLRedirect(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Two arguments in declared order; the response carries no value, so the returned array is
        ' dropped.
        Me.Invoke("UpdateVirtualSCHTMLRedirect", New Object() {vscName, state})
    End Sub
    
    Public Function BeginUpdateVirtualSCHTMLRedirect(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the update without blocking, with the same argument packing as the blocking call.
        Return Me.BeginInvoke("UpdateVirtualSCHTMLRedirect", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCHTMLRedirect(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call and surfaces any fault as an exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCHTMLRedirectAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Overload that leaves userState as Nothing.
        Me.UpdateVirtualSCHTMLRedirectAsync(vscName, state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCHTMLRedirectAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateVirtualSCHTMLRedirectOperationCompleted Is Nothing) Then
            ' Binds the completion handler on first use and keeps it for the life of the proxy.
            Me.UpdateVirtualSCHTMLRedirectOperationCompleted = AddressOf Me.OnUpdateVirtualSCHTMLRedirectOperationCompleted
        End If
        ' Queues the request; the outcome is reported only through
        ' UpdateVirtualSCHTMLRedirectCompleted.
        Me.InvokeAsync("UpdateVirtualSCHTMLRedirect", New Object() {vscName, state}, Me.UpdateVirtualSCHTMLRedirectOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCHTMLRedirectOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCHTMLRedirectCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises only when a handler is attached, reporting error, cancellation and the
            ' caller's userState.
            RaiseEvent UpdateVirtualSCHTMLRedirectCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
