' Client-side calls that read and set per-port LLDP agent settings on a remote SOAP endpoint,
' built on the SoapHttpClientProtocol base class. Operations come in up to three styles. The
' blocking form hands an argument array to Invoke and casts the first element of the returned
' array. The Begin/End pair wraps BeginInvoke and EndInvoke and must be finished with the same
' IAsyncResult. The event-based form passes a lazily created completion delegate to InvokeAsync,
' and that delegate raises the matching Completed event. Every style names its operation by a
' method-name string, so that string, the argument order and the attributed method's signature
' must agree.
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
    Public Overloads Sub GetLLDPAgentSystemNameStateAsync(ByVal [interface] As PortId, ByVal userState As Object)
        ' The completion delegate is built on first use and kept in this field, so later calls
        ' reuse it instead of allocating a new one for each request.
        If (Me.GetLLDPAgentSystemNameStateOperationCompleted Is Nothing) Then
            Me.GetLLDPAgentSystemNameStateOperationCompleted = AddressOf Me.OnGetLLDPAgentSystemNameStateOperationCompleted
        End If
        ' InvokeAsync returns at once while the request runs in the background. When the reply or
        ' a failure arrives, the stored delegate runs with an InvokeCompletedEventArgs. userState
        ' comes back unchanged in the event args, and it is also the key CancelAsync uses to
        ' cancel this particular call.
        Me.InvokeAsync("GetLLDPAgentSystemNameState", New Object() {[interface]}, Me.GetLLDPAgentSystemNameStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLLDPAgentSystemNameStateOperationCompleted(ByVal arg As Object)
        ' GetLLDPAgentSystemNameStateCompletedEvent is the hidden backing field Visual Basic
        ' creates for the Completed event, and it is Nothing while no handler is attached. In that
        ' case the outcome, including any Error, is dropped without being raised or thrown.
        If (Not (Me.GetLLDPAgentSystemNameStateCompletedEvent) Is Nothing) Then
            ' The base class hands an InvokeCompletedEventArgs to this callback, so the cast from
            ' Object holds. Results carries the decoded reply values, Error carries any SOAP fault
            ' or transport exception, and Cancelled tells whether CancelAsync stopped the call.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A get operation returns a value, so the typed args class receives the raw Results
            ' array along with the error, the cancel flag and the user state. Handlers should
            ' check Error and Cancelled before relying on a result.
            RaiseEvent GetLLDPAgentSystemNameStateCompleted(Me, New GetLLDPAgentSystemNameStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPAgentSystemDescriptionStat"& _ 
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateLLDPAgentSystemDescriptionState(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' Invoke looks up this method's SoapDocumentMethodAttribute by the name string, serializes
        ' the array as a wrapped literal body in the attribute's request namespace, posts it and
        ' waits. A SOAP fault surfaces here as a SoapException. No result is read because the
        ' operation returns nothing.
        Me.Invoke("UpdateLLDPAgentSystemDescriptionState", New Object() {[interface], state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLLDPAgentSystemDescriptionState(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Array order follows the method's parameters. For example, {port, state} becomes an
        ' interface element followed by a state element under the
        ' UpdateLLDPAgentSystemDescriptionState wrapper. callback runs when the reply arrives, and
        ' asyncState is exposed on the returned IAsyncResult.
        Return Me.BeginInvoke("UpdateLLDPAgentSystemDescriptionState", New Object() {[interface], state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLLDPAgentSystemDescriptionState(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits for the call to finish if it has not already, then rethrows any fault or
        ' transport error. Even though nothing is returned, this call is where the Begin/End
        ' pattern reports a failed update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLLDPAgentSystemDescriptionStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' This convenience overload passes Nothing as userState. The Completed event's UserState
        ' will then be Nothing, and no state object is available to tell this call apart from
        ' others.
        Me.UpdateLLDPAgentSystemDescriptionStateAsync([interface], state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLLDPAgentSystemDescriptionStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Lazy initialization follows the same pattern as the get operations: one delegate per
        ' operation, pointing at the handler below that raises this update's Completed event.
        If (Me.UpdateLLDPAgentSystemDescriptionStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPAgentSystemDescriptionStateOperationCompleted = AddressOf Me.OnUpdateLLDPAgentSystemDescriptionStateOperationCompleted
        End If
        ' The argument array is the same one the blocking and Begin forms build; only the
        ' completion path differs.
        Me.InvokeAsync("UpdateLLDPAgentSystemDescriptionState", New Object() {[interface], state}, Me.UpdateLLDPAgentSystemDescriptionStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLLDPAgentSystemDescriptionStateOperationCompleted(ByVal arg As Object)
        ' Without a subscriber the completion is ignored, even for a failed update. Callers that
        ' need to see errors must attach a handler before starting the call.
        If (Not (Me.UpdateLLDPAgentSystemDescriptionStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns nothing, so the plain AsyncCompletedEventArgs is enough and
            ' invokeArgs.Results is not passed on.
            RaiseEvent UpdateLLDPAgentSystemDescriptionStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPAgentSystemDescriptionSta"& _ 
        "te", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Function GetLLDPAgentSystemDescriptionState(ByVal [interface] As PortId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Invoke returns the decoded output values as an Object array. With a single return value
        ' annotated as element state, the reply's state element becomes results(0).
        Dim results() As Object = Me.Invoke("GetLLDPAgentSystemDescriptionState", New Object() {[interface]})
        ' results(0) holds a boxed EnabledDisabled, and CType unboxes it back to the enum.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLLDPAgentSystemDescriptionState(ByVal [interface] As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This returns without waiting. The base class uses the operation-name string, not this
        ' Begin method's own name, to find the SOAP metadata.
        Return Me.BeginInvoke("GetLLDPAgentSystemDescriptionState", New Object() {[interface]}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLLDPAgentSystemDescriptionState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke yields the same array shape as Invoke, so index 0 is again the state value.
        ' When the call failed, it throws instead of returning.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLLDPAgentSystemDescriptionStateAsync(ByVal [interface] As PortId)
        ' This delegates to the two-argument overload with a Nothing userState.
        Me.GetLLDPAgentSystemDescriptionStateAsync([interface], Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLLDPAgentSystemDescriptionStateAsync(ByVal [interface] As PortId, ByVal userState As Object)
        ' Fields like this one are shared by every event-based call of this operation on one proxy
        ' instance. Once set, they are not reset anywhere in this class.
        If (Me.GetLLDPAgentSystemDescriptionStateOperationCompleted Is Nothing) Then
            Me.GetLLDPAgentSystemDescriptionStateOperationCompleted = AddressOf Me.OnGetLLDPAgentSystemDescriptionStateOperationCompleted
        End If
        ' Handlers of GetLLDPAgentSystemDescriptionStateCompleted receive this operation's result
        ' through its typed args class, which is built from invokeArgs.Results.
        Me.InvokeAsync("GetLLDPAgentSystemDescriptionState", New Object() {[interface]}, Me.GetLLDPAgentSystemDescriptionStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLLDPAgentSystemDescriptionStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLLDPAgentSystemDescriptionStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are forwarded in that order to the typed
            ' args constructor. On a failed call Results may hold no usable state value, so Error
            ' should be read first.
            RaiseEvent GetLLDPAgentSystemDescriptionStateCompleted(Me, New GetLLDPAgentSystemDescriptionStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPAgentSystemCapabilities"& _ 
        "State", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateLLDPAgentSystemCapabilitiesState(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' This sets the capabilities flag for one port and waits for the server's acknowledgement;
        ' the empty wrapped response is discarded.
        Me.Invoke("UpdateLLDPAgentSystemCapabilitiesState", New Object() {[interface], state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLLDPAgentSystemCapabilitiesState(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' asyncState travels with the IAsyncResult, which lets one shared callback tell which port
        ' or request a completion belongs to.
        Return Me.BeginInvoke("UpdateLLDPAgentSystemCapabilitiesState", New Object() {[interface], state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLLDPAgentSystemCapabilitiesState(ByVal asyncResult As System.IAsyncResult)
        ' Pass the IAsyncResult returned by the matching Begin call. This waits for completion and
        ' rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLLDPAgentSystemCapabilitiesStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        Me.UpdateLLDPAgentSystemCapabilitiesStateAsync([interface], state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLLDPAgentSystemCapabilitiesStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateLLDPAgentSystemCapabilitiesStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPAgentSystemCapabilitiesStateOperationCompleted = AddressOf Me.OnUpdateLLDPAgentSystemCapabilitiesStateOperationCompleted
        End If
        ' state is an enum, so boxing it into the array copies the value. Later changes to the
        ' caller's variable do not alter the pending request.
        Me.InvokeAsync("UpdateLLDPAgentSystemCapabilitiesState", New Object() {[interface], state}, Me.UpdateLLDPAgentSystemCapabilitiesStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLLDPAgentSystemCapabilitiesStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPAgentSystemCapabilitiesStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPAgentSystemCapabilitiesStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPAgentSystemCapabilitiesSta"& _ 
        "te", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Function GetLLDPAgentSystemCapabilitiesState(ByVal [interface] As PortId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' This getter has the same single-element result shape as the other state getters: the
        ' state element is the only output.
        Dim results() As Object = Me.Invoke("GetLLDPAgentSystemCapabilitiesState", New Object() {[interface]})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLLDPAgentSystemCapabilitiesState(ByVal [interface] As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLLDPAgentSystemCapabilitiesState", New Object() {[interface]}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLLDPAgentSystemCapabilitiesState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLLDPAgentSystemCapabilitiesStateAsync(ByVal [interface] As PortId)
        Me.GetLLDPAgentSystemCapabilitiesStateAsync([interface], Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLLDPAgentSystemCapabilitiesStateAsync(ByVal [interface] As PortId, ByVal userState As Object)
        If (Me.GetLLDPAgentSystemCapabilitiesStateOperationCompleted Is Nothing) Then
            Me.GetLLDPAgentSystemCapabilitiesStateOperationCompleted = AddressOf Me.OnGetLLDPAgentSystemCapabilitiesStateOperationCompleted
        End If
        ' The Completed event is raised on the synchronization context captured when InvokeAsync
        ' ran. In a forms application that is usually the UI thread, so handlers there may update
        ' controls directly.
        Me.InvokeAsync("GetLLDPAgentSystemCapabilitiesState", New Object() {[interface]}, Me.GetLLDPAgentSystemCapabilitiesStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLLDPAgentSystemCapabilitiesStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLLDPAgentSystemCapabilitiesStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLLDPAgentSystemCapabilitiesStateCompleted(Me, New GetLLDPAgentSystemCapabilitiesStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPAgent802dot3State", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateLLDPAgent802dot3State(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' The operation string here matches the SOAPAction suffix in the attribute and the wrapper
        ' element name, including the 802dot3 spelling.
        Me.Invoke("UpdateLLDPAgent802dot3State", New Object() {[interface], state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLLDPAgent802dot3State(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLLDPAgent802dot3State", New Object() {[interface], state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLLDPAgent802dot3State(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLLDPAgent802dot3StateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        Me.UpdateLLDPAgent802dot3StateAsync([interface], state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLLDPAgent802dot3StateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateLLDPAgent802dot3StateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPAgent802dot3StateOperationCompleted = AddressOf Me.OnUpdateLLDPAgent802dot3StateOperationCompleted
        End If
        ' Server faults for this call reach the caller only through the Completed event's Error,
        ' not as exceptions from this method.
        Me.InvokeAsync("UpdateLLDPAgent802dot3State", New Object() {[interface], state}, Me.UpdateLLDPAgent802dot3StateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLLDPAgent802dot3StateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPAgent802dot3StateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPAgent802dot3StateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPAgent802dot3State", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Function GetLLDPAgent802dot3State(ByVal [interface] As PortId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The response element name comes from the XmlElementAttribute on the function's return
        ' type, so the reply must carry a state element for results(0) to be filled.
        Dim results() As Object = Me.Invoke("GetLLDPAgent802dot3State", New Object() {[interface]})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLLDPAgent802dot3State(ByVal [interface] As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLLDPAgent802dot3State", New Object() {[interface]}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLLDPAgent802dot3State(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLLDPAgent802dot3StateAsync(ByVal [interface] As PortId)
        Me.GetLLDPAgent802dot3StateAsync([interface], Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLLDPAgent802dot3StateAsync(ByVal [interface] As PortId, ByVal userState As Object)
        If (Me.GetLLDPAgent802dot3StateOperationCompleted Is Nothing) Then
            Me.GetLLDPAgent802dot3StateOperationCompleted = AddressOf Me.OnGetLLDPAgent802dot3StateOperationCompleted
        End If
        Me.InvokeAsync("GetLLDPAgent802dot3State", New Object() {[interface]}, Me.GetLLDPAgent802dot3StateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLLDPAgent802dot3StateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLLDPAgent802dot3StateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLLDPAgent802dot3StateCompleted(Me, New GetLLDPAgent802dot3StateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPAgentManagementIPAddres"& _ 
        "s", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateLLDPAgentManagementIPAddress(ByVal [interface] As PortId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String)
        ' ipAddress is marked IsNullable, so passing Nothing sends an element with xsi:nil="true"
        ' rather than omitting it. The string is sent as given, with no format check on this side.
        Me.Invoke("UpdateLLDPAgentManagementIPAddress", New Object() {[interface], ipAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLLDPAgentManagementIPAddress(ByVal [interface] As PortId, ByVal ipAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form has no IsNullable attribute of its own. Serialization uses the metadata
        ' of the attributed method named by the string, so Nothing is encoded the same way.
        Return Me.BeginInvoke("UpdateLLDPAgentManagementIPAddress", New Object() {[interface], ipAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLLDPAgentManagementIPAddress(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLLDPAgentManagementIPAddressAsync(ByVal [interface] As PortId, ByVal ipAddress As String)
        Me.UpdateLLDPAgentManagementIPAddressAsync([interface], ipAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLLDPAgentManagementIPAddressAsync(ByVal [interface] As PortId, ByVal ipAddress As String, ByVal userState As Object)
        If (Me.UpdateLLDPAgentManagementIPAddressOperationCompleted Is Nothing) Then
            Me.UpdateLLDPAgentManagementIPAddressOperationCompleted = AddressOf Me.OnUpdateLLDPAgentManagementIPAddressOperationCompleted
        End If
        Me.InvokeAsync("UpdateLLDPAgentManagementIPAddress", New Object() {[interface], ipAddress}, Me.UpdateLLDPAgentManagementIPAddressOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLLDPAgentManagementIPAddressOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPAgentManagementIPAddressCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPAgentManagementIPAddressCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPAgentManagementIPAddress", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Function GetLLDPAgentManagementIPAddress(ByVal [interface] As PortId) As <System.Xml.Serialization.XmlElementAttribute("ipAddress", IsNullable:=true)> String
        ' The reply's ipAddress element is also nullable: a nil element deserializes to Nothing,
        ' which callers must allow for.
        Dim results() As Object = Me.Invoke("GetLLDPAgentManagementIPAddress", New Object() {[interface]})
        ' CType of Nothing to String yields Nothing, so a nil address passes through without an
        ' exception.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLLDPAgentManagementIPAddress(ByVal [interface] As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLLDPAgentManagementIPAddress", New Object() {[interface]}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLLDPAgentManagementIPAddress(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Nil handling matches the blocking getter. An empty ipAddress element would instead
        ' produce an empty string rather than Nothing.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLLDPAgentManagementIPAddressAsync(ByVal [interface] As PortId)
        Me.GetLLDPAgentManagementIPAddressAsync([interface], Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLLDPAgentManagementIPAddressAsync(ByVal [interface] As PortId, ByVal userState As Object)
        If (Me.GetLLDPAgentManagementIPAddressOperationCompleted Is Nothing) Then
            Me.GetLLDPAgentManagementIPAddressOperationCompleted = AddressOf Me.OnGetLLDPAgentManagementIPAddressOperationCompleted
        End If
        Me.InvokeAsync("GetLLDPAgentManagementIPAddress", New Object() {[interface]}, Me.GetLLDPAgentManagementIPAddressOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLLDPAgentManagementIPAddressOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLLDPAgentManagementIPAddressCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLLDPAgentManagementIPAddressCompleted(Me, New GetLLDPAgentManagementIPAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPMEDCapabilitiesState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateLLDPMEDCapabilitiesState(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' This follows the same two-element request shape as the other update operations: the port
        ' first, then the enabled or disabled state.
        Me.Invoke("UpdateLLDPMEDCapabilitiesState", New Object() {[interface], state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLLDPMEDCapabilitiesState(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLLDPMEDCapabilitiesState", New Object() {[interface], state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLLDPMEDCapabilitiesState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLLDPMEDCapabilitiesStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        Me.UpdateLLDPMEDCapabilitiesStateAsync([interface], state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLLDPMEDCapabilitiesStateAsync(ByVal [interface] As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateLLDPMEDCapabilitiesStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPMEDCapabilitiesStateOperationCompleted = AddressOf Me.OnUpdateLLDPMEDCapabilitiesStateOperationCompleted
        End If
        Me.InvokeAsync("UpdateLLDPMEDCapabilitiesState", New Object() {[interface], state}, Me.UpdateLLDPMEDCapabilitiesStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLLDPMEDCapabilitiesStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPMEDCapabilitiesStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPMEDCapabilitiesStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPMEDNetworkPolicyState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Overloads Sub UpdateLLDPMEDNetworkPolicyState(ByVal [interface] As PortId, ByVal state As EnabledDisabled)
        ' This blocks until the server replies. A fault is thrown as a SoapException, and a normal
        ' reply carries no values to read.
        Me.Invoke("UpdateLLDPMEDNetworkPolicyState", New Object() {[interface], state})
    End Sub
    
End Class
