' Client-side SOAP proxy calls that read and change the web server's security policy, login
' lockout and inactivity settings and the SNMP interface, agent state and agent port. Each remote
' operation is offered three ways: a blocking call through Invoke, a Begin/End pair built on
' IAsyncResult, and an event-based XxxAsync call that finishes in a private On...Completed
' handler, which raises a public ...Completed event. All three pass the operation name as a
' string, and the base class uses that name to find the matching blocking method and read its SOAP
' attributes, so each argument array must follow that method's parameter order. Get operations
' unpack a results array whose element 0 is the return value and whose later elements fill ByRef
' outputs. Update operations return no data and report only success, error or cancellation. Each
' operation's completion delegate field is created on the first async call and reused after that.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Starts the call with a userState of Nothing, so the completed event's UserState is Nothing.
    ''' </summary>
    Public Overloads Sub GetWEBServerInactivityLogoutAsync()
        Me.GetWEBServerInactivityLogoutAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Returns at once; the outcome arrives later through GetWEBServerInactivityLogoutCompleted. A
    ''' non-Nothing userState is handed back in the event args and identifies this call to
    ''' CancelAsync, so two calls that are pending together should not share one.
    ''' </summary>
    Public Overloads Sub GetWEBServerInactivityLogoutAsync(ByVal userState As Object)
        ' The delegate is built on the first async call and kept in the field, so later calls
        ' reuse it instead of allocating a new one.
        If (Me.GetWEBServerInactivityLogoutOperationCompleted Is Nothing) Then
            Me.GetWEBServerInactivityLogoutOperationCompleted = AddressOf Me.OnGetWEBServerInactivityLogoutOperationCompleted
        End If
        ' New Object(-1) {} is a zero-length argument array, so the request carries an empty
        ' wrapper element. The base class posts the completion to the synchronization context
        ' captured when the call starts, so in a UI app the handler runs on the calling thread.
        Me.InvokeAsync("GetWEBServerInactivityLogout", New Object(-1) {}, Me.GetWEBServerInactivityLogoutOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the InvokeCompletedEventArgs built by the base class and turns it into this
    ''' operation's typed event: Results holds the unpacked response, Error holds any exception such
    ''' as a SOAP fault, and Cancelled tells whether CancelAsync stopped the call.
    ''' </summary>
    Private Sub OnGetWEBServerInactivityLogoutOperationCompleted(ByVal arg As Object)
        ' GetWEBServerInactivityLogoutCompletedEvent is the event's backing delegate. Checking it
        ' skips the cast and the allocation of event args when nobody has subscribed.
        If (Not (Me.GetWEBServerInactivityLogoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is passed on, and the typed args read the returned value
            ' from it.
            RaiseEvent GetWEBServerInactivityLogoutCompleted(Me, New GetWEBServerInactivityLogoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the SOAPAction header and the namespace of the request and response wrapper elements.
    ''' Literal use with the Wrapped style means XmlSerializer writes the parameters as children of
    ''' one element named after the operation. Changing these strings changes what the server
    ''' receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWEBServerSecurityPolicies", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWEBServerSecurityPolicies(ByVal standard As SecurityStandard)
        ' Blocks until the response arrives; a fault from the server is thrown from here as a
        ' SoapException. The string must equal this method's own name, because Invoke looks the
        ' method up by that name to read the attribute above.
        Me.Invoke("UpdateWEBServerSecurityPolicies", New Object() {standard})
    End Sub
    
    ''' <summary>
    ''' Sends the same request without blocking. The callback runs once the response or a failure
    ''' arrives, and asyncState is handed back on the returned IAsyncResult.
    ''' </summary>
    Public Function BeginUpdateWEBServerSecurityPolicies(ByVal standard As SecurityStandard, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateWEBServerSecurityPolicies", New Object() {standard}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Needs the IAsyncResult from BeginUpdateWEBServerSecurityPolicies. It waits if the call is
    ''' still running and rethrows any failure, which is how a Begin caller finds out that the
    ''' update was rejected.
    ''' </summary>
    Public Sub EndUpdateWEBServerSecurityPolicies(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with userState Nothing.
    ''' </summary>
    Public Overloads Sub UpdateWEBServerSecurityPoliciesAsync(ByVal standard As SecurityStandard)
        Me.UpdateWEBServerSecurityPoliciesAsync(standard, Nothing)
    End Sub
    
    ''' <summary>
    ''' Update operations carry no return data, so this call completes only with success, an error
    ''' or a cancellation.
    ''' </summary>
    Public Overloads Sub UpdateWEBServerSecurityPoliciesAsync(ByVal standard As SecurityStandard, ByVal userState As Object)
        If (Me.UpdateWEBServerSecurityPoliciesOperationCompleted Is Nothing) Then
            Me.UpdateWEBServerSecurityPoliciesOperationCompleted = AddressOf Me.OnUpdateWEBServerSecurityPoliciesOperationCompleted
        End If
        ' The single-element array must keep standard in the same position as the parameter of
        ' UpdateWEBServerSecurityPolicies, whose metadata Invoke reads.
        Me.InvokeAsync("UpdateWEBServerSecurityPolicies", New Object() {standard}, Me.UpdateWEBServerSecurityPoliciesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for the update, shared by every pending
    ''' UpdateWEBServerSecurityPoliciesAsync call through the one delegate field.
    ''' </summary>
    Private Sub OnUpdateWEBServerSecurityPoliciesOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWEBServerSecurityPoliciesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses plain AsyncCompletedEventArgs because the response has no elements to return,
            ' so Results is dropped.
            RaiseEvent UpdateWEBServerSecurityPoliciesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The attribute on the return type names the response child element, standard, that the
    ''' returned value is read from.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWEBServerSecurityPolicies", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWEBServerSecurityPolicies() As <System.Xml.Serialization.XmlElementAttribute("standard")> SecurityStandard
        ' Invoke returns the deserialized response parts in declaration order, with the return
        ' element at index 0.
        Dim results() As Object = Me.Invoke("GetWEBServerSecurityPolicies", New Object(-1) {})
        Return CType(results(0),SecurityStandard)
    End Function
    
    Public Function BeginGetWEBServerSecurityPolicies(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWEBServerSecurityPolicies", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any failure of the call started by BeginGetWEBServerSecurityPolicies, then unpacks
    ''' index 0 the same way as the blocking method.
    ''' </summary>
    Public Function EndGetWEBServerSecurityPolicies(ByVal asyncResult As System.IAsyncResult) As SecurityStandard
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),SecurityStandard)
    End Function
    
    Public Overloads Sub GetWEBServerSecurityPoliciesAsync()
        Me.GetWEBServerSecurityPoliciesAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy delegate set-up as the other Async methods; the value comes back in the completed
    ''' event's args, not as a return value.
    ''' </summary>
    Public Overloads Sub GetWEBServerSecurityPoliciesAsync(ByVal userState As Object)
        If (Me.GetWEBServerSecurityPoliciesOperationCompleted Is Nothing) Then
            Me.GetWEBServerSecurityPoliciesOperationCompleted = AddressOf Me.OnGetWEBServerSecurityPoliciesOperationCompleted
        End If
        Me.InvokeAsync("GetWEBServerSecurityPolicies", New Object(-1) {}, Me.GetWEBServerSecurityPoliciesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the policy read.
    ''' </summary>
    Private Sub OnGetWEBServerSecurityPoliciesOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWEBServerSecurityPoliciesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this one passes Results so that the typed args can
            ' expose the returned SecurityStandard.
            RaiseEvent GetWEBServerSecurityPoliciesCompleted(Me, New GetWEBServerSecurityPoliciesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends two integers inside the wrapper: loginTries, then lockTimeout.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWEBServerLockingControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWEBServerLockingControl(ByVal loginTries As Integer, ByVal lockTimeout As Integer)
        ' The serializer maps array slots to parameters by position, so swapping the two values
        ' would send each one under the other's element name.
        Me.Invoke("UpdateWEBServerLockingControl", New Object() {loginTries, lockTimeout})
    End Sub
    
    ''' <summary>
    ''' Same two-value array as the blocking call, in the same order.
    ''' </summary>
    Public Function BeginUpdateWEBServerLockingControl(ByVal loginTries As Integer, ByVal lockTimeout As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateWEBServerLockingControl", New Object() {loginTries, lockTimeout}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any failure; there is no result to return.
    ''' </summary>
    Public Sub EndUpdateWEBServerLockingControl(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateWEBServerLockingControlAsync(ByVal loginTries As Integer, ByVal lockTimeout As Integer)
        Me.UpdateWEBServerLockingControlAsync(loginTries, lockTimeout, Nothing)
    End Sub
    
    ''' <summary>
    ''' Both integers are captured in the argument array now; the completion reports only success,
    ''' error or cancellation.
    ''' </summary>
    Public Overloads Sub UpdateWEBServerLockingControlAsync(ByVal loginTries As Integer, ByVal lockTimeout As Integer, ByVal userState As Object)
        If (Me.UpdateWEBServerLockingControlOperationCompleted Is Nothing) Then
            Me.UpdateWEBServerLockingControlOperationCompleted = AddressOf Me.OnUpdateWEBServerLockingControlOperationCompleted
        End If
        Me.InvokeAsync("UpdateWEBServerLockingControl", New Object() {loginTries, lockTimeout}, Me.UpdateWEBServerLockingControlOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Uses AsyncCompletedEventArgs, since the lockout update returns nothing.
    ''' </summary>
    Private Sub OnUpdateWEBServerLockingControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWEBServerLockingControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateWEBServerLockingControlCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response has two elements: loginTries is the return value and lockTimeout comes back
    ''' through the ByRef argument. The argument's incoming value is ignored and is not sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWEBServerLockingControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWEBServerLockingControl(ByRef lockTimeout As Integer) As <System.Xml.Serialization.XmlElementAttribute("loginTries")> Integer
        ' No arguments are sent. results holds loginTries at index 0 and lockTimeout at index 1.
        Dim results() As Object = Me.Invoke("GetWEBServerLockingControl", New Object(-1) {})
        ' Overwrites the caller's variable before returning; for example, a response of loginTries
        ' 3 and lockTimeout 60 returns 3 and sets lockTimeout to 60.
        lockTimeout = CType(results(1),Integer)
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetWEBServerLockingControl(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWEBServerLockingControl", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' The End method takes lockTimeout ByRef because a Begin call cannot carry an output argument;
    ''' the index layout is the same as in the blocking call.
    ''' </summary>
    Public Function EndGetWEBServerLockingControl(ByVal asyncResult As System.IAsyncResult, ByRef lockTimeout As Integer) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        lockTimeout = CType(results(1),Integer)
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Forwards with userState Nothing.
    ''' </summary>
    Public Overloads Sub GetWEBServerLockingControlAsync()
        Me.GetWEBServerLockingControlAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Both values arrive through GetWEBServerLockingControlCompleted rather than through ByRef
    ''' arguments.
    ''' </summary>
    Public Overloads Sub GetWEBServerLockingControlAsync(ByVal userState As Object)
        If (Me.GetWEBServerLockingControlOperationCompleted Is Nothing) Then
            Me.GetWEBServerLockingControlOperationCompleted = AddressOf Me.OnGetWEBServerLockingControlOperationCompleted
        End If
        Me.InvokeAsync("GetWEBServerLockingControl", New Object(-1) {}, Me.GetWEBServerLockingControlOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds typed args from Results so that subscribers can read both loginTries and lockTimeout.
    ''' </summary>
    Private Sub OnGetWEBServerLockingControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWEBServerLockingControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetWEBServerLockingControlCompleted(Me, New GetWEBServerLockingControlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Each of the five strings is marked IsNullable. A Nothing argument is therefore sent as an
    ''' element with xsi:nil instead of being left out, while an empty string is sent as an empty
    ''' element, so the server can tell the two apart.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPInterface( _
                <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal systemName As String,  _
                <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal location As String,  _
                <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal contact As String,  _
                <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal communityName As String,  _
                <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal readOnlyName As String)
        ' The array order must match the five parameters above; moving a value sends it under
        ' another field's element name.
        Me.Invoke("UpdateSNMPInterface", New Object() {systemName, location, contact, communityName, readOnlyName})
    End Sub
    
    ''' <summary>
    ''' Same five-value array as the blocking call, followed by the callback and the state.
    ''' </summary>
    Public Function BeginUpdateSNMPInterface(ByVal systemName As String, ByVal location As String, ByVal contact As String, ByVal communityName As String, ByVal readOnlyName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSNMPInterface", New Object() {systemName, location, contact, communityName, readOnlyName}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSNMPInterface(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with userState Nothing.
    ''' </summary>
    Public Overloads Sub UpdateSNMPInterfaceAsync(ByVal systemName As String, ByVal location As String, ByVal contact As String, ByVal communityName As String, ByVal readOnlyName As String)
        Me.UpdateSNMPInterfaceAsync(systemName, location, contact, communityName, readOnlyName, Nothing)
    End Sub
    
    ''' <summary>
    ''' All five strings are copied into the array when the call starts.
    ''' </summary>
    Public Overloads Sub UpdateSNMPInterfaceAsync(ByVal systemName As String, ByVal location As String, ByVal contact As String, ByVal communityName As String, ByVal readOnlyName As String, ByVal userState As Object)
        If (Me.UpdateSNMPInterfaceOperationCompleted Is Nothing) Then
            Me.UpdateSNMPInterfaceOperationCompleted = AddressOf Me.OnUpdateSNMPInterfaceOperationCompleted
        End If
        Me.InvokeAsync("UpdateSNMPInterface", New Object() {systemName, location, contact, communityName, readOnlyName}, Me.UpdateSNMPInterfaceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Uses AsyncCompletedEventArgs, since the SNMP update returns nothing.
    ''' </summary>
    Private Sub OnUpdateSNMPInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSNMPInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSNMPInterfaceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' systemName is the return value and the other four strings come back through ByRef arguments.
    ''' Because each is nullable, any of them may be Nothing when the server sends a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPInterface( _
                <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef location As String,  _
                <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef contact As String,  _
                <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef communityName As String,  _
                <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef readOnlyName As String) As <System.Xml.Serialization.XmlElementAttribute("systemName", IsNullable:=true)> String
        ' Five results in response order: 0 systemName, 1 location, 2 contact, 3 communityName, 4
        ' readOnlyName.
        Dim results() As Object = Me.Invoke("GetSNMPInterface", New Object(-1) {})
        ' The indexes follow the response elements, not the argument order; location is at 1
        ' because systemName, the return value, takes index 0.
        location = CType(results(1),String)
        contact = CType(results(2),String)
        communityName = CType(results(3),String)
        readOnlyName = CType(results(4),String)
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetSNMPInterface(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSNMPInterface", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks with the same index layout as GetSNMPInterface, after rethrowing any failure of the
    ''' Begin call.
    ''' </summary>
    Public Function EndGetSNMPInterface(ByVal asyncResult As System.IAsyncResult, ByRef location As String, ByRef contact As String, ByRef communityName As String, ByRef readOnlyName As String) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        location = CType(results(1),String)
        contact = CType(results(2),String)
        communityName = CType(results(3),String)
        readOnlyName = CType(results(4),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Forwards with userState Nothing.
    ''' </summary>
    Public Overloads Sub GetSNMPInterfaceAsync()
        Me.GetSNMPInterfaceAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' All five values arrive later in GetSNMPInterfaceCompleted.
    ''' </summary>
    Public Overloads Sub GetSNMPInterfaceAsync(ByVal userState As Object)
        If (Me.GetSNMPInterfaceOperationCompleted Is Nothing) Then
            Me.GetSNMPInterfaceOperationCompleted = AddressOf Me.OnGetSNMPInterfaceOperationCompleted
        End If
        Me.InvokeAsync("GetSNMPInterface", New Object(-1) {}, Me.GetSNMPInterfaceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes Results on so that the typed args can expose systemName and the four other strings.
    ''' </summary>
    Private Sub OnGetSNMPInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSNMPInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetSNMPInterfaceCompleted(Me, New GetSNMPInterfaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' agentState is an EnabledDisabled value, which XmlSerializer writes as the XML name of the
    ''' enum member.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPAgentInterfaceState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPAgentInterfaceState(ByVal agentState As EnabledDisabled)
        ' One-element array matching the single parameter.
        Me.Invoke("UpdateSNMPAgentInterfaceState", New Object() {agentState})
    End Sub
    
    ''' <summary>
    ''' Sends the state change without blocking; call EndUpdateSNMPAgentInterfaceState to surface
    ''' any failure.
    ''' </summary>
    Public Function BeginUpdateSNMPAgentInterfaceState(ByVal agentState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSNMPAgentInterfaceState", New Object() {agentState}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSNMPAgentInterfaceState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSNMPAgentInterfaceStateAsync(ByVal agentState As EnabledDisabled)
        Me.UpdateSNMPAgentInterfaceStateAsync(agentState, Nothing)
    End Sub
    
    ''' <summary>
    ''' Completion reports only success, error or cancellation.
    ''' </summary>
    Public Overloads Sub UpdateSNMPAgentInterfaceStateAsync(ByVal agentState As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateSNMPAgentInterfaceStateOperationCompleted Is Nothing) Then
            Me.UpdateSNMPAgentInterfaceStateOperationCompleted = AddressOf Me.OnUpdateSNMPAgentInterfaceStateOperationCompleted
        End If
        Me.InvokeAsync("UpdateSNMPAgentInterfaceState", New Object() {agentState}, Me.UpdateSNMPAgentInterfaceStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Update handler; Results is not used.
    ''' </summary>
    Private Sub OnUpdateSNMPAgentInterfaceStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSNMPAgentInterfaceStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSNMPAgentInterfaceStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the agent state from the response element agentState.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPAgentInterfaceState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPAgentInterfaceState() As <System.Xml.Serialization.XmlElementAttribute("agentState")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetSNMPAgentInterfaceState", New Object(-1) {})
        ' Index 0 is the only element in this response.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetSNMPAgentInterfaceState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSNMPAgentInterfaceState", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any failure, then converts index 0 to EnabledDisabled.
    ''' </summary>
    Public Function EndGetSNMPAgentInterfaceState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetSNMPAgentInterfaceStateAsync()
        Me.GetSNMPAgentInterfaceStateAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' The state arrives later in GetSNMPAgentInterfaceStateCompleted.
    ''' </summary>
    Public Overloads Sub GetSNMPAgentInterfaceStateAsync(ByVal userState As Object)
        If (Me.GetSNMPAgentInterfaceStateOperationCompleted Is Nothing) Then
            Me.GetSNMPAgentInterfaceStateOperationCompleted = AddressOf Me.OnGetSNMPAgentInterfaceStateOperationCompleted
        End If
        Me.InvokeAsync("GetSNMPAgentInterfaceState", New Object(-1) {}, Me.GetSNMPAgentInterfaceStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Typed args are built from Results so that subscribers can read the returned state.
    ''' </summary>
    Private Sub OnGetSNMPAgentInterfaceStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSNMPAgentInterfaceStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetSNMPAgentInterfaceStateCompleted(Me, New GetSNMPAgentInterfaceStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' snmpPort is sent as a plain integer. No range check happens on this side, so any Integer
    ''' value, including zero or a negative number, reaches the server.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPAgentInterfacePort", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPAgentInterfacePort(ByVal snmpPort As Integer)
        ' One-element array holding the boxed port number.
        Me.Invoke("UpdateSNMPAgentInterfacePort", New Object() {snmpPort})
    End Sub
    
    ''' <summary>
    ''' Non-blocking version; pair it with EndUpdateSNMPAgentInterfacePort.
    ''' </summary>
    Public Function BeginUpdateSNMPAgentInterfacePort(ByVal snmpPort As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSNMPAgentInterfacePort", New Object() {snmpPort}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSNMPAgentInterfacePort(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSNMPAgentInterfacePortAsync(ByVal snmpPort As Integer)
        Me.UpdateSNMPAgentInterfacePortAsync(snmpPort, Nothing)
    End Sub
    
    ''' <summary>
    ''' Completion reports only success, error or cancellation.
    ''' </summary>
    Public Overloads Sub UpdateSNMPAgentInterfacePortAsync(ByVal snmpPort As Integer, ByVal userState As Object)
        If (Me.UpdateSNMPAgentInterfacePortOperationCompleted Is Nothing) Then
            Me.UpdateSNMPAgentInterfacePortOperationCompleted = AddressOf Me.OnUpdateSNMPAgentInterfacePortOperationCompleted
        End If
        Me.InvokeAsync("UpdateSNMPAgentInterfacePort", New Object() {snmpPort}, Me.UpdateSNMPAgentInterfacePortOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Uses AsyncCompletedEventArgs, since the port update returns nothing.
    ''' </summary>
    Private Sub OnUpdateSNMPAgentInterfacePortOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSNMPAgentInterfacePortCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSNMPAgentInterfacePortCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the port from the response element snmpPort.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPAgentInterfacePort", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPAgentInterfacePort() As <System.Xml.Serialization.XmlElementAttribute("snmpPort")> Integer
        Dim results() As Object = Me.Invoke("GetSNMPAgentInterfacePort", New Object(-1) {})
        ' Unboxes index 0 to Integer.
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetSNMPAgentInterfacePort(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSNMPAgentInterfacePort", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any failure, then unboxes index 0 to Integer.
    ''' </summary>
    Public Function EndGetSNMPAgentInterfacePort(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetSNMPAgentInterfacePortAsync()
        Me.GetSNMPAgentInterfacePortAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' The port arrives later in GetSNMPAgentInterfacePortCompleted.
    ''' </summary>
    Public Overloads Sub GetSNMPAgentInterfacePortAsync(ByVal userState As Object)
        If (Me.GetSNMPAgentInterfacePortOperationCompleted Is Nothing) Then
            Me.GetSNMPAgentInterfacePortOperationCompleted = AddressOf Me.OnGetSNMPAgentInterfacePortOperationCompleted
        End If
        Me.InvokeAsync("GetSNMPAgentInterfacePort", New Object(-1) {}, Me.GetSNMPAgentInterfacePortOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes Results on so that the typed args can expose the port number.
    ''' </summary>
    Private Sub OnGetSNMPAgentInterfacePortOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSNMPAgentInterfacePortCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetSNMPAgentInterfacePortCompleted(Me, New GetSNMPAgentInterfacePortCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
