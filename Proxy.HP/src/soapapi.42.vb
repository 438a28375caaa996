' Client-side operations that call a remote SOAP service to read and change settings of a named
' virtual SC: its identity-stations-by-IP-only state, its access-control local NAS ID, and its
' local user accounts. Each operation has up to four shapes, and all of them feed the inherited
' SoapHttpClientProtocol plumbing: a blocking call through Invoke, a Begin/End pair through
' BeginInvoke and EndInvoke, and event-based ...Async overloads through InvokeAsync. The
' event-based path creates a completion delegate once and stores it in a per-operation field. A
' private handler then turns the framework's InvokeCompletedEventArgs into the public ...Completed
' event. Each Begin must be paired with its End on the same IAsyncResult, and every getter here
' reads its return value from slot 0 of the result array and its ByRef outputs from the later
' slots in declaration order.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCIdentityStati"& _ 
        "onsByIPOnlyState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCIdentityStationsByIPOnlyState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Invoke looks up this method's SOAP metadata by the name string, so the string must stay
        ' equal to the method name. The values are serialized in array order as wrapped literal
        ' elements, and a null vscName is sent as an explicit nil element because of IsNullable.
        ' The reply carries no values, so the result array is ignored and only a SOAP fault
        ' surfaces, as an exception.
        Me.Invoke("UpdateVirtualSCIdentityStationsByIPOnlyState", New Object() {vscName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCIdentityStationsByIPOnlyState(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The returned IAsyncResult must later be passed
        ' to EndUpdateVirtualSCIdentityStationsByIPOnlyState, and asyncState is carried along
        ' unchanged for the callback to read.
        Return Me.BeginInvoke("UpdateVirtualSCIdentityStationsByIPOnlyState", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCIdentityStationsByIPOnlyState(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits if the call is still running and rethrows any fault or transport error
        ' raised during it, so calling End is how failures on the Begin path become visible even
        ' though nothing is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCIdentityStationsByIPOnlyStateAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Passes Nothing as userState, so completions of overlapping calls started through this
        ' overload cannot be told apart in the event handler.
        Me.UpdateVirtualSCIdentityStationsByIPOnlyStateAsync(vscName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCIdentityStationsByIPOnlyStateAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The completion delegate is built only on first use and then kept in the field, so later
        ' calls on this instance reuse the same delegate instead of allocating a new one.
        If (Me.UpdateVirtualSCIdentityStationsByIPOnlyStateOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCIdentityStationsByIPOnlyStateOperationCompleted = AddressOf Me.OnUpdateVirtualSCIdentityStationsByIPOnlyStateOperationCompleted
        End If
        ' InvokeAsync returns at once. When the exchange ends, the framework calls the stored
        ' delegate with an InvokeCompletedEventArgs, posted through the synchronization context
        ' captured at this call, which in a UI application is the caller's thread.
        Me.InvokeAsync("UpdateVirtualSCIdentityStationsByIPOnlyState", New Object() {vscName, state}, Me.UpdateVirtualSCIdentityStationsByIPOnlyStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCIdentityStationsByIPOnlyStateOperationCompleted(ByVal arg As Object)
        ' If no handler is attached to the Completed event, the outcome is dropped without notice,
        ' including any Error, so callers that need to see failures must subscribe before starting
        ' the call.
        If (Not (Me.UpdateVirtualSCIdentityStationsByIPOnlyStateCompletedEvent) Is Nothing) Then
            ' arg arrives typed as Object because of the delegate signature, and this cast
            ' recovers Error, Cancelled, UserState and Results from it.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns nothing, so plain AsyncCompletedEventArgs is enough and
            ' invokeArgs.Results is not forwarded.
            RaiseEvent UpdateVirtualSCIdentityStationsByIPOnlyStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCIdentityStationsByIP"& _ 
        "OnlyState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCIdentityStationsByIPOnlyState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The response wrapper holds a single state element, which lands in results(0). A normal
        ' reply therefore yields a one-item array holding the boxed enum value, which the next
        ' line unboxes.
        Dim results() As Object = Me.Invoke("GetVirtualSCIdentityStationsByIPOnlyState", New Object() {vscName})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCIdentityStationsByIPOnlyState(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only vscName is sent; the state value is obtained later from
        ' EndGetVirtualSCIdentityStationsByIPOnlyState.
        Return Me.BeginInvoke("GetVirtualSCIdentityStationsByIPOnlyState", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCIdentityStationsByIPOnlyState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' This unpacks the result the same way the blocking call does: slot 0 of the array from
        ' EndInvoke is the state. Faults are rethrown here rather than at Begin.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCIdentityStationsByIPOnlyStateAsync(ByVal vscName As String)
        ' Forwards to the overload below with no userState.
        Me.GetVirtualSCIdentityStationsByIPOnlyStateAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCIdentityStationsByIPOnlyStateAsync(ByVal vscName As String, ByVal userState As Object)
        ' This field is separate from the update operation's field, so get and update completions
        ' are routed to their own handlers and never cross.
        If (Me.GetVirtualSCIdentityStationsByIPOnlyStateOperationCompleted Is Nothing) Then
            Me.GetVirtualSCIdentityStationsByIPOnlyStateOperationCompleted = AddressOf Me.OnGetVirtualSCIdentityStationsByIPOnlyStateOperationCompleted
        End If
        ' userState comes back unchanged in the event arguments, which lets one handler match each
        ' reply to the request that caused it.
        Me.InvokeAsync("GetVirtualSCIdentityStationsByIPOnlyState", New Object() {vscName}, Me.GetVirtualSCIdentityStationsByIPOnlyStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCIdentityStationsByIPOnlyStateOperationCompleted(ByVal arg As Object)
        ' Same guard as the other handlers: without a subscriber, the fetched state is never read
        ' by anyone.
        If (Not (Me.GetVirtualSCIdentityStationsByIPOnlyStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handler, this one passes Results on, because this operation has a
            ' value to deliver to the subscriber.
            RaiseEvent GetVirtualSCIdentityStationsByIPOnlyStateCompleted(Me, New GetVirtualSCIdentityStationsByIPOnlyStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCAccessControlL"& _ 
        "ocalNASId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCAccessControlLocalNASId(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal nasId As String)
        ' Three values are sent in declaration order: vscName, state and nasId. Invoke pairs array
        ' positions with the method's parameters, so reordering the array without reordering the
        ' parameters would send values under the wrong element names.
        Me.Invoke("UpdateVirtualSCAccessControlLocalNASId", New Object() {vscName, state, nasId})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCAccessControlLocalNASId(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal nasId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array must match the blocking method's parameter list in count and order,
        ' because it is serialized against that method's metadata.
        Return Me.BeginInvoke("UpdateVirtualSCAccessControlLocalNASId", New Object() {vscName, state, nasId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCAccessControlLocalNASId(ByVal asyncResult As System.IAsyncResult)
        ' Completes the Begin call and surfaces any fault. There is no value to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCAccessControlLocalNASIdAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal nasId As String)
        ' Convenience overload with no userState.
        Me.UpdateVirtualSCAccessControlLocalNASIdAsync(vscName, state, nasId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCAccessControlLocalNASIdAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal nasId As String, ByVal userState As Object)
        ' The delegate is created lazily, as for the other operations, and it points at the
        ' handler that raises UpdateVirtualSCAccessControlLocalNASIdCompleted.
        If (Me.UpdateVirtualSCAccessControlLocalNASIdOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCAccessControlLocalNASIdOperationCompleted = AddressOf Me.OnUpdateVirtualSCAccessControlLocalNASIdOperationCompleted
        End If
        ' nasId may be Nothing, in which case it is sent as a nil element, the same as vscName.
        Me.InvokeAsync("UpdateVirtualSCAccessControlLocalNASId", New Object() {vscName, state, nasId}, Me.UpdateVirtualSCAccessControlLocalNASIdOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCAccessControlLocalNASIdOperationCompleted(ByVal arg As Object)
        ' Skips event construction entirely when nothing is listening.
        If (Not (Me.UpdateVirtualSCAccessControlLocalNASIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and userState are reported, since an update has no payload.
            RaiseEvent UpdateVirtualSCAccessControlLocalNASIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCAccessControlLoca"& _ 
        "lNASId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCAccessControlLocalNASId(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef nasId As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only vscName is sent even though nasId is ByRef. nasId is purely an output here, so
        ' whatever the caller held before the call is overwritten.
        Dim results() As Object = Me.Invoke("GetVirtualSCAccessControlLocalNASId", New Object() {vscName})
        ' ByRef outputs follow the return value. For example, a reply carrying a state element and
        ' a nasId element produces a two-item array: slot 0 is the state and slot 1 is the string
        ' that replaces the caller's nasId.
        nasId = CType(results(1),String)
        ' The state is taken last from slot 0 and returned, after the output parameter has been
        ' filled.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCAccessControlLocalNASId(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin method leaves out nasId entirely because it is only an output; the caller gets
        ' it back from the End call.
        Return Me.BeginInvoke("GetVirtualSCAccessControlLocalNASId", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCAccessControlLocalNASId(ByVal asyncResult As System.IAsyncResult, ByRef nasId As String) As EnabledDisabled
        ' Faults from the request are rethrown here before any slot is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same slot layout as the blocking call: slot 1 is nasId and slot 0 is the returned state.
        nasId = CType(results(1),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCAccessControlLocalNASIdAsync(ByVal vscName As String)
        ' Forwards to the overload below with no userState.
        Me.GetVirtualSCAccessControlLocalNASIdAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCAccessControlLocalNASIdAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created once per instance and then reused.
        If (Me.GetVirtualSCAccessControlLocalNASIdOperationCompleted Is Nothing) Then
            Me.GetVirtualSCAccessControlLocalNASIdOperationCompleted = AddressOf Me.OnGetVirtualSCAccessControlLocalNASIdOperationCompleted
        End If
        ' Only vscName is sent. Both outputs reach the subscriber through the Results array of the
        ' event.
        Me.InvokeAsync("GetVirtualSCAccessControlLocalNASId", New Object() {vscName}, Me.GetVirtualSCAccessControlLocalNASIdOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCAccessControlLocalNASIdOperationCompleted(ByVal arg As Object)
        ' With no subscriber, both the state and nasId from the reply are discarded.
        If (Not (Me.GetVirtualSCAccessControlLocalNASIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded so the event arguments can carry both the state and nasId to
            ' the handler.
            RaiseEvent GetVirtualSCAccessControlLocalNASIdCompleted(Me, New GetVirtualSCAccessControlLocalNASIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddVirtualSCLocalUser", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddVirtualSCLocalUser(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal idleTimeout As Integer, ByVal sessionTimeout As Integer, ByVal maxUserConnections As Integer)
        ' Six values are sent in signature order. The three Integers are value types and are
        ' always serialized, while the three strings may go out as nil elements. The password is
        ' sent as an ordinary element like the others.
        Me.Invoke("AddVirtualSCLocalUser", New Object() {vscName, username, password, idleTimeout, sessionTimeout, maxUserConnections})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddVirtualSCLocalUser(ByVal vscName As String, ByVal username As String, ByVal password As String, ByVal idleTimeout As Integer, ByVal sessionTimeout As Integer, ByVal maxUserConnections As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument order must match AddVirtualSCLocalUser exactly, because the request is
        ' serialized against that method's parameter list.
        Return Me.BeginInvoke("AddVirtualSCLocalUser", New Object() {vscName, username, password, idleTimeout, sessionTimeout, maxUserConnections}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddVirtualSCLocalUser(ByVal asyncResult As System.IAsyncResult)
        ' Completes the add. A server-side rejection arrives here as an exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddVirtualSCLocalUserAsync(ByVal vscName As String, ByVal username As String, ByVal password As String, ByVal idleTimeout As Integer, ByVal sessionTimeout As Integer, ByVal maxUserConnections As Integer)
        ' Convenience overload that passes Nothing for userState.
        Me.AddVirtualSCLocalUserAsync(vscName, username, password, idleTimeout, sessionTimeout, maxUserConnections, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddVirtualSCLocalUserAsync(ByVal vscName As String, ByVal username As String, ByVal password As String, ByVal idleTimeout As Integer, ByVal sessionTimeout As Integer, ByVal maxUserConnections As Integer, ByVal userState As Object)
        ' The delegate is created lazily; it targets OnAddVirtualSCLocalUserOperationCompleted.
        If (Me.AddVirtualSCLocalUserOperationCompleted Is Nothing) Then
            Me.AddVirtualSCLocalUserOperationCompleted = AddressOf Me.OnAddVirtualSCLocalUserOperationCompleted
        End If
        ' The same six-value array as the blocking call, plus the shared completion delegate and
        ' the caller's userState.
        Me.InvokeAsync("AddVirtualSCLocalUser", New Object() {vscName, username, password, idleTimeout, sessionTimeout, maxUserConnections}, Me.AddVirtualSCLocalUserOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddVirtualSCLocalUserOperationCompleted(ByVal arg As Object)
        ' The outcome is reported only if something has subscribed to
        ' AddVirtualSCLocalUserCompleted.
        If (Not (Me.AddVirtualSCLocalUserCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An add returns nothing, so only the error, cancellation and userState are passed on.
            RaiseEvent AddVirtualSCLocalUserCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCLocalUser", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCLocalUser(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal idleTimeout As Integer, ByVal sessionTimeout As Integer, ByVal maxUserConnections As Integer)
        ' The payload is the same six fields as AddVirtualSCLocalUser, but under a different
        ' operation name, so the SOAP action alone selects update rather than create. The client
        ' does no existence check before sending.
        Me.Invoke("UpdateVirtualSCLocalUser", New Object() {vscName, username, password, idleTimeout, sessionTimeout, maxUserConnections})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCLocalUser(ByVal vscName As String, ByVal username As String, ByVal password As String, ByVal idleTimeout As Integer, ByVal sessionTimeout As Integer, ByVal maxUserConnections As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the update. The result must be passed to
        ' EndUpdateVirtualSCLocalUser.
        Return Me.BeginInvoke("UpdateVirtualSCLocalUser", New Object() {vscName, username, password, idleTimeout, sessionTimeout, maxUserConnections}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCLocalUser(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCLocalUserAsync(ByVal vscName As String, ByVal username As String, ByVal password As String, ByVal idleTimeout As Integer, ByVal sessionTimeout As Integer, ByVal maxUserConnections As Integer)
        ' Convenience overload that passes Nothing for userState.
        Me.UpdateVirtualSCLocalUserAsync(vscName, username, password, idleTimeout, sessionTimeout, maxUserConnections, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCLocalUserAsync(ByVal vscName As String, ByVal username As String, ByVal password As String, ByVal idleTimeout As Integer, ByVal sessionTimeout As Integer, ByVal maxUserConnections As Integer, ByVal userState As Object)
        ' This field is distinct from the add operation's field, so add and update completions
        ' raise their own events.
        If (Me.UpdateVirtualSCLocalUserOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCLocalUserOperationCompleted = AddressOf Me.OnUpdateVirtualSCLocalUserOperationCompleted
        End If
        ' Sends the same six values as the blocking update.
        Me.InvokeAsync("UpdateVirtualSCLocalUser", New Object() {vscName, username, password, idleTimeout, sessionTimeout, maxUserConnections}, Me.UpdateVirtualSCLocalUserOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCLocalUserOperationCompleted(ByVal arg As Object)
        ' The outcome is dropped when nothing has subscribed to UpdateVirtualSCLocalUserCompleted.
        If (Not (Me.UpdateVirtualSCLocalUserCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns nothing, so the plain completion arguments are enough.
            RaiseEvent UpdateVirtualSCLocalUserCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteVirtualSCLocalUser", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteVirtualSCLocalUser(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String)
        ' Only the virtual SC name and the username identify the account to remove. Nothing comes
        ' back except a possible fault.
        Me.Invoke("DeleteVirtualSCLocalUser", New Object() {vscName, username})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteVirtualSCLocalUser(ByVal vscName As String, ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the delete, with the same two values as the blocking call.
        Return Me.BeginInvoke("DeleteVirtualSCLocalUser", New Object() {vscName, username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteVirtualSCLocalUser(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault raised by the delete.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteVirtualSCLocalUserAsync(ByVal vscName As String, ByVal username As String)
        ' Convenience overload that passes Nothing for userState.
        Me.DeleteVirtualSCLocalUserAsync(vscName, username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteVirtualSCLocalUserAsync(ByVal vscName As String, ByVal username As String, ByVal userState As Object)
        ' The delegate is created once per instance and reused for every delete started through
        ' this route.
        If (Me.DeleteVirtualSCLocalUserOperationCompleted Is Nothing) Then
            Me.DeleteVirtualSCLocalUserOperationCompleted = AddressOf Me.OnDeleteVirtualSCLocalUserOperationCompleted
        End If
        ' The same two-value array as the blocking delete, plus the completion delegate and
        ' userState.
        Me.InvokeAsync("DeleteVirtualSCLocalUser", New Object() {vscName, username}, Me.DeleteVirtualSCLocalUserOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteVirtualSCLocalUserOperationCompleted(ByVal arg As Object)
        ' The outcome is ignored when no handler is attached.
        If (Not (Me.DeleteVirtualSCLocalUserCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A delete returns nothing, so no Results are forwarded.
            RaiseEvent DeleteVirtualSCLocalUserCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCLocalUser", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCLocalUser(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef username As String, ByRef sessionTimeout As Integer, ByRef maxUserConnections As Integer) As <System.Xml.Serialization.XmlElementAttribute("idleTimeout")> Integer
        ' username is both sent and received: its current value goes out to select the account,
        ' and the reply then replaces it.
        Dim results() As Object = Me.Invoke("GetVirtualSCLocalUser", New Object() {vscName, username})
        ' Slots follow the response order. For example, a reply with idleTimeout 300, the
        ' username, sessionTimeout 3600 and maxUserConnections 1 gives {300, name, 3600, 1}. Slot
        ' 1 becomes username, slot 2 sessionTimeout and slot 3 maxUserConnections.
        username = CType(results(1),String)
        sessionTimeout = CType(results(2),Integer)
        maxUserConnections = CType(results(3),Integer)
        ' idleTimeout is the return value because it is the first response element, so it sits in
        ' slot 0; in the example above the method returns 300.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCLocalUser(ByVal vscName As String, ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin sends username as input only. The name echoed by the server comes back through the
        ' ByRef parameter of the End method.
        Return Me.BeginInvoke("GetVirtualSCLocalUser", New Object() {vscName, username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCLocalUser(ByVal asyncResult As System.IAsyncResult, ByRef username As String, ByRef sessionTimeout As Integer, ByRef maxUserConnections As Integer) As Integer
        ' Any fault is rethrown here before the four slots are read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        username = CType(results(1),String)
        sessionTimeout = CType(results(2),Integer)
        maxUserConnections = CType(results(3),Integer)
        ' Same mapping as the blocking call: slot 0 is idleTimeout and is returned, and slots 1 to
        ' 3 fill the ByRef outputs.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCLocalUserAsync(ByVal vscName As String, ByVal username As String)
        ' Convenience overload that passes Nothing for userState.
        Me.GetVirtualSCLocalUserAsync(vscName, username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCLocalUserAsync(ByVal vscName As String, ByVal username As String, ByVal userState As Object)
        ' The delegate is created lazily; it targets OnGetVirtualSCLocalUserOperationCompleted.
        If (Me.GetVirtualSCLocalUserOperationCompleted Is Nothing) Then
            Me.GetVirtualSCLocalUserOperationCompleted = AddressOf Me.OnGetVirtualSCLocalUserOperationCompleted
        End If
        ' Sends vscName and username. All four response values reach the subscriber through the
        ' Results array.
        Me.InvokeAsync("GetVirtualSCLocalUser", New Object() {vscName, username}, Me.GetVirtualSCLocalUserOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCLocalUserOperationCompleted(ByVal arg As Object)
        ' Without a subscriber, the fetched account settings are discarded.
        If (Not (Me.GetVirtualSCLocalUserCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded whole so that all four response values travel with the event.
            RaiseEvent GetVirtualSCLocalUserCompleted(Me, New GetVirtualSCLocalUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCLocalUsersList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCLocalUsersList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlArray("result"), System.Xml.Serialization.XmlArrayItem("item")> GetVirtualSCLocalUsersListResponseResult()
        ' The XmlArray and XmlArrayItem attributes on the return type make the reply a result
        ' element that wraps item elements. Each item is deserialized into one
        ' GetVirtualSCLocalUsersListResponseResult.
        Dim results() As Object = Me.Invoke("GetVirtualSCLocalUsersList", New Object() {vscName})
        ' The whole array sits in slot 0 and is cast back to its element type as a single object.
        Return CType(results(0),GetVirtualSCLocalUsersListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCLocalUsersList(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the list request. Only vscName is sent.
        Return Me.BeginInvoke("GetVirtualSCLocalUsersList", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCLocalUsersList(ByVal asyncResult As System.IAsyncResult) As GetVirtualSCLocalUsersListResponseResult()
        ' Faults are rethrown here; on success, slot 0 holds the deserialized array.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetVirtualSCLocalUsersListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCLocalUsersListAsync(ByVal vscName As String)
        ' Convenience overload that passes Nothing for userState.
        Me.GetVirtualSCLocalUsersListAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCLocalUsersListAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created once per instance and stored in its own field, like every other
        ' operation here.
        If (Me.GetVirtualSCLocalUsersListOperationCompleted Is Nothing) Then
            Me.GetVirtualSCLocalUsersListOperationCompleted = AddressOf Me.OnGetVirtualSCLocalUsersListOperationCompleted
        End If
        ' The list arrives later, inside the Results passed to the stored completion delegate,
        ' together with the caller's userState.
        Me.InvokeAsync("GetVirtualSCLocalUsersList", New Object() {vscName}, Me.GetVirtualSCLocalUsersListOperationCompleted, userState)
    End Sub
    
End Class
