' Client methods for a SOAP web service that manages SNMP settings: trap destinations, SNMP users
' (add, update, rename, delete, read, list) and the trap authentication and maintenance switches.
' An operation can be reached in up to three ways, and all of them send the same request: a
' blocking method that calls Invoke, a Begin/End pair over BeginInvoke and EndInvoke, and an
' event-based ...Async pair. The ...Async pair calls InvokeAsync, which later hands the reply to a
' private On...OperationCompleted callback, and that callback raises the matching ...Completed
' event. Arguments are passed as an object array in wire-parameter order. Replies come back as an
' object array with the return value in slot 0, followed by any ByRef outputs in declaration
' order.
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
    Public Overloads Sub GetSNMPTrapDestinationListAsync()
        ' Passes Nothing as userState, so a completion handler cannot tell this call apart from
        ' other calls of this kind that are running at the same time.
        Me.GetSNMPTrapDestinationListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapDestinationListAsync(ByVal userState As Object)
        ' The callback delegate is built on the first async call and kept in this field, so later
        ' calls reuse the same delegate instead of creating a new one each time.
        If (Me.GetSNMPTrapDestinationListOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapDestinationListOperationCompleted = AddressOf Me.OnGetSNMPTrapDestinationListOperationCompleted
        End If
        ' New Object(-1) {} is a zero-length array (upper bound -1), because the operation takes
        ' no request parameters. InvokeAsync returns at once, and the reply arrives later through
        ' the stored callback.
        Me.InvokeAsync("GetSNMPTrapDestinationList", New Object(-1) {}, Me.GetSNMPTrapDestinationListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSNMPTrapDestinationListOperationCompleted(ByVal arg As Object)
        ' Tests the event's backing field, so if no handler is subscribed, the reply, including
        ' any error it carries, is dropped without being surfaced.
        If (Not (Me.GetSNMPTrapDestinationListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array is handed to the typed event-args class, which reads the list
            ' from it. Error and Cancelled are passed through, so on the async path a SOAP fault
            ' reaches the handler instead of being thrown.
            RaiseEvent GetSNMPTrapDestinationListCompleted(Me, New GetSNMPTrapDestinationListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddSNMPUser", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddSNMPUser(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal security As SNMPUserSecurity, ByVal accesslevel As SNMPUserAccessLevel)
        ' Blocking call: a SOAP fault or transport failure surfaces as an exception from Invoke.
        ' The array order must match the wrapped request's parameter order: username, password,
        ' security, accesslevel.
        Me.Invoke("AddSNMPUser", New Object() {username, password, security, accesslevel})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddSNMPUser(ByVal username As String, ByVal password As String, ByVal security As SNMPUserSecurity, ByVal accesslevel As SNMPUserAccessLevel, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the request and returns at once. The callback runs when the reply arrives, and
        ' asyncState comes back on the IAsyncResult.
        Return Me.BeginInvoke("AddSNMPUser", New Object() {username, password, security, accesslevel}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddSNMPUser(ByVal asyncResult As System.IAsyncResult)
        ' Must receive the IAsyncResult returned by BeginAddSNMPUser. It blocks until the reply
        ' arrives and rethrows any fault, even though no value is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSNMPUserAsync(ByVal username As String, ByVal password As String, ByVal security As SNMPUserSecurity, ByVal accesslevel As SNMPUserAccessLevel)
        ' Convenience overload with no userState, which leaves completions from concurrent adds
        ' indistinguishable to a handler.
        Me.AddSNMPUserAsync(username, password, security, accesslevel, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSNMPUserAsync(ByVal username As String, ByVal password As String, ByVal security As SNMPUserSecurity, ByVal accesslevel As SNMPUserAccessLevel, ByVal userState As Object)
        ' Lazily stores the completion delegate, as the other async methods do, so repeated
        ' AddSNMPUserAsync calls share one delegate.
        If (Me.AddSNMPUserOperationCompleted Is Nothing) Then
            Me.AddSNMPUserOperationCompleted = AddressOf Me.OnAddSNMPUserOperationCompleted
        End If
        ' Sends the same four values as the blocking AddSNMPUser. The userState is returned
        ' unchanged in the completion event arguments.
        Me.InvokeAsync("AddSNMPUser", New Object() {username, password, security, accesslevel}, Me.AddSNMPUserOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddSNMPUserOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddSNMPUserCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns nothing, so plain AsyncCompletedEventArgs is enough here: only
            ' Error, Cancelled and UserState are carried, and invokeArgs.Results is ignored.
            RaiseEvent AddSNMPUserCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPUser", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPUser(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal security As SNMPUserSecurity, ByVal accesslevel As SNMPUserAccessLevel)
        ' Takes the same four values as AddSNMPUser and sends them in the same order. Only the
        ' SOAP action and method name differ.
        Me.Invoke("UpdateSNMPUser", New Object() {username, password, security, accesslevel})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPUser(ByVal username As String, ByVal password As String, ByVal security As SNMPUserSecurity, ByVal accesslevel As SNMPUserAccessLevel, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start of UpdateSNMPUser. Pair it with EndUpdateSNMPUser, passing the
        ' returned IAsyncResult.
        Return Me.BeginInvoke("UpdateSNMPUser", New Object() {username, password, security, accesslevel}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPUser(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPUserAsync(ByVal username As String, ByVal password As String, ByVal security As SNMPUserSecurity, ByVal accesslevel As SNMPUserAccessLevel)
        ' Delegates to the five-argument overload with a Nothing userState.
        Me.UpdateSNMPUserAsync(username, password, security, accesslevel, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPUserAsync(ByVal username As String, ByVal password As String, ByVal security As SNMPUserSecurity, ByVal accesslevel As SNMPUserAccessLevel, ByVal userState As Object)
        If (Me.UpdateSNMPUserOperationCompleted Is Nothing) Then
            Me.UpdateSNMPUserOperationCompleted = AddressOf Me.OnUpdateSNMPUserOperationCompleted
        End If
        ' Sends the update in the background. The result is reported only through the
        ' UpdateSNMPUserCompleted event, and only if a handler is attached.
        Me.InvokeAsync("UpdateSNMPUser", New Object() {username, password, security, accesslevel}, Me.UpdateSNMPUserOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSNMPUserOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSNMPUserCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result payload, so only error, cancellation and user state reach the handler.
            RaiseEvent UpdateSNMPUserCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPUserName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPUserName(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldUsername As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newUsername As String)
        ' Sends oldUsername first and newUsername second. Swapping them in this array would swap
        ' their roles on the wire, because wrapped literal style serializes parameters in array
        ' order. Because both strings are nullable, a Nothing value is sent as a nil element
        ' rather than omitted.
        Me.Invoke("UpdateSNMPUserName", New Object() {oldUsername, newUsername})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPUserName(ByVal oldUsername As String, ByVal newUsername As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the rename. The argument array must keep the same old-then-new order as
        ' the blocking call.
        Return Me.BeginInvoke("UpdateSNMPUserName", New Object() {oldUsername, newUsername}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPUserName(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPUserNameAsync(ByVal oldUsername As String, ByVal newUsername As String)
        ' Forwards to the three-argument overload with Nothing as userState.
        Me.UpdateSNMPUserNameAsync(oldUsername, newUsername, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPUserNameAsync(ByVal oldUsername As String, ByVal newUsername As String, ByVal userState As Object)
        If (Me.UpdateSNMPUserNameOperationCompleted Is Nothing) Then
            Me.UpdateSNMPUserNameOperationCompleted = AddressOf Me.OnUpdateSNMPUserNameOperationCompleted
        End If
        ' Same old-then-new order as UpdateSNMPUserName. The reply is routed to
        ' OnUpdateSNMPUserNameOperationCompleted.
        Me.InvokeAsync("UpdateSNMPUserName", New Object() {oldUsername, newUsername}, Me.UpdateSNMPUserNameOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSNMPUserNameOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSNMPUserNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSNMPUserNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteSNMPUser", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteSNMPUser(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String)
        ' Single-parameter request. A Nothing username is still sent, as a nil element, because
        ' IsNullable is set.
        Me.Invoke("DeleteSNMPUser", New Object() {username})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteSNMPUser(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of DeleteSNMPUser. EndDeleteSNMPUser must be called with the returned
        ' IAsyncResult to learn whether the call faulted.
        Return Me.BeginInvoke("DeleteSNMPUser", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteSNMPUser(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSNMPUserAsync(ByVal username As String)
        ' Forwards to the two-argument overload with no userState.
        Me.DeleteSNMPUserAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSNMPUserAsync(ByVal username As String, ByVal userState As Object)
        If (Me.DeleteSNMPUserOperationCompleted Is Nothing) Then
            Me.DeleteSNMPUserOperationCompleted = AddressOf Me.OnDeleteSNMPUserOperationCompleted
        End If
        ' The reply is handled by OnDeleteSNMPUserOperationCompleted, which raises
        ' DeleteSNMPUserCompleted only if a handler is subscribed.
        Me.InvokeAsync("DeleteSNMPUser", New Object() {username}, Me.DeleteSNMPUserOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteSNMPUserOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteSNMPUserCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteSNMPUserCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllSNMPUsers", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllSNMPUsers()
        ' Takes no parameters, so an empty argument array is sent. Unlike DeleteSNMPUser, no
        ' username is involved.
        Me.Invoke("DeleteAllSNMPUsers", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllSNMPUsers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The empty array again reflects that the request has no body parameters besides the
        ' wrapper element.
        Return Me.BeginInvoke("DeleteAllSNMPUsers", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllSNMPUsers(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllSNMPUsersAsync()
        ' Parameterless convenience overload that passes Nothing as userState.
        Me.DeleteAllSNMPUsersAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllSNMPUsersAsync(ByVal userState As Object)
        If (Me.DeleteAllSNMPUsersOperationCompleted Is Nothing) Then
            Me.DeleteAllSNMPUsersOperationCompleted = AddressOf Me.OnDeleteAllSNMPUsersOperationCompleted
        End If
        ' Starts the delete-all request in the background. Completion flows to
        ' OnDeleteAllSNMPUsersOperationCompleted.
        Me.InvokeAsync("DeleteAllSNMPUsers", New Object(-1) {}, Me.DeleteAllSNMPUsersOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllSNMPUsersOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllSNMPUsersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only completion status; there is no payload to read.
            RaiseEvent DeleteAllSNMPUsersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPUser", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPUser(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef username As String, ByRef accesslevel As SNMPUserAccessLevel) As <System.Xml.Serialization.XmlElementAttribute("security")> SNMPUserSecurity
        ' The request carries only username, but the reply carries three values, and username
        ' comes back again as an output, so the caller's variable is overwritten.
        Dim results() As Object = Me.Invoke("GetSNMPUser", New Object() {username})
        ' Slot 1 holds the username echoed in the reply. For a reply of {security, "u1", level},
        ' username becomes "u1".
        username = CType(results(1),String)
        ' Slot 2 holds the access level. The ByRef parameter receives it after the call returns.
        accesslevel = CType(results(2),SNMPUserAccessLevel)
        ' Slot 0 is the element named security, declared as the method's return value by the
        ' XmlElementAttribute on the return type.
        Return CType(results(0),SNMPUserSecurity)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPUser(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only username goes out. The outputs are collected later through EndGetSNMPUser.
        Return Me.BeginInvoke("GetSNMPUser", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPUser(ByVal asyncResult As System.IAsyncResult, ByRef username As String, ByRef accesslevel As SNMPUserAccessLevel) As SNMPUserSecurity
        ' EndInvoke blocks until the reply is in and rethrows any fault, then returns the same
        ' three-slot array as the blocking path.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        username = CType(results(1),String)
        accesslevel = CType(results(2),SNMPUserAccessLevel)
        ' Same slot mapping as GetSNMPUser: 0 is security, 1 is username, 2 is access level.
        Return CType(results(0),SNMPUserSecurity)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPUserAsync(ByVal username As String)
        ' Forwards with a Nothing userState.
        Me.GetSNMPUserAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPUserAsync(ByVal username As String, ByVal userState As Object)
        If (Me.GetSNMPUserOperationCompleted Is Nothing) Then
            Me.GetSNMPUserOperationCompleted = AddressOf Me.OnGetSNMPUserOperationCompleted
        End If
        ' Completion reaches OnGetSNMPUserOperationCompleted, which wraps the three-slot Results
        ' array for the handler.
        Me.InvokeAsync("GetSNMPUser", New Object() {username}, Me.GetSNMPUserOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSNMPUserOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSNMPUserCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the no-result operations, this passes invokeArgs.Results on to a typed
            ' event-args class, so the handler can read the returned values.
            RaiseEvent GetSNMPUserCompleted(Me, New GetSNMPUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPUserList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPUserList() As <System.Xml.Serialization.XmlArrayItemAttribute("item"), System.Xml.Serialization.XmlArrayAttribute("result")> GetSNMPUserListResponseResult()
        ' No request parameters. The reply's single slot holds the array serialized as a result
        ' element containing item elements.
        Dim results() As Object = Me.Invoke("GetSNMPUserList", New Object(-1) {})
        ' The element type is GetSNMPUserListResponseResult, as named by the XmlArray and
        ' XmlArrayItem attributes on the return type.
        Return CType(results(0),GetSNMPUserListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPUserList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSNMPUserList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPUserList(ByVal asyncResult As System.IAsyncResult) As GetSNMPUserListResponseResult()
        ' Asynchronous counterpart of GetSNMPUserList. It reads slot 0 in the same way once
        ' EndInvoke returns.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetSNMPUserListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPUserListAsync()
        Me.GetSNMPUserListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPUserListAsync(ByVal userState As Object)
        If (Me.GetSNMPUserListOperationCompleted Is Nothing) Then
            Me.GetSNMPUserListOperationCompleted = AddressOf Me.OnGetSNMPUserListOperationCompleted
        End If
        ' Sends the parameterless request. The list is delivered through GetSNMPUserListCompleted.
        Me.InvokeAsync("GetSNMPUserList", New Object(-1) {}, Me.GetSNMPUserListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSNMPUserListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSNMPUserListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the raw Results on so the typed args can expose the user array.
            RaiseEvent GetSNMPUserListCompleted(Me, New GetSNMPUserListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapAuthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapAuthentication(ByVal trapOnSNMPAuthenticationFailureState As EnabledDisabled, ByVal trapOnManagementAuthenticationFailureState As EnabledDisabled, ByVal trapOnManagementAuthenticationSuccessState As EnabledDisabled, ByVal trapOnManagementLogoutState As EnabledDisabled)
        ' Four switches are sent in this fixed order. GetSNMPTrapAuthentication returns the same
        ' four in the same order, with slot 0 being the SNMP authentication failure state.
        Me.Invoke("UpdateSNMPTrapAuthentication", New Object() {trapOnSNMPAuthenticationFailureState, trapOnManagementAuthenticationFailureState, trapOnManagementAuthenticationSuccessState, trapOnManagementLogoutState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapAuthentication(ByVal trapOnSNMPAuthenticationFailureState As EnabledDisabled, ByVal trapOnManagementAuthenticationFailureState As EnabledDisabled, ByVal trapOnManagementAuthenticationSuccessState As EnabledDisabled, ByVal trapOnManagementLogoutState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of UpdateSNMPTrapAuthentication. It uses the same four-value order as the
        ' blocking call.
        Return Me.BeginInvoke("UpdateSNMPTrapAuthentication", New Object() {trapOnSNMPAuthenticationFailureState, trapOnManagementAuthenticationFailureState, trapOnManagementAuthenticationSuccessState, trapOnManagementLogoutState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapAuthentication(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update and rethrows any fault. No value is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapAuthenticationAsync(ByVal trapOnSNMPAuthenticationFailureState As EnabledDisabled, ByVal trapOnManagementAuthenticationFailureState As EnabledDisabled, ByVal trapOnManagementAuthenticationSuccessState As EnabledDisabled, ByVal trapOnManagementLogoutState As EnabledDisabled)
        ' Forwards the four switches with a Nothing userState.
        Me.UpdateSNMPTrapAuthenticationAsync(trapOnSNMPAuthenticationFailureState, trapOnManagementAuthenticationFailureState, trapOnManagementAuthenticationSuccessState, trapOnManagementLogoutState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapAuthenticationAsync(ByVal trapOnSNMPAuthenticationFailureState As EnabledDisabled, ByVal trapOnManagementAuthenticationFailureState As EnabledDisabled, ByVal trapOnManagementAuthenticationSuccessState As EnabledDisabled, ByVal trapOnManagementLogoutState As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateSNMPTrapAuthenticationOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapAuthenticationOperationCompleted = AddressOf Me.OnUpdateSNMPTrapAuthenticationOperationCompleted
        End If
        ' Argument order must stay identical to the blocking call, because the server reads the
        ' values by position within the wrapper element.
        Me.InvokeAsync("UpdateSNMPTrapAuthentication", New Object() {trapOnSNMPAuthenticationFailureState, trapOnManagementAuthenticationFailureState, trapOnManagementAuthenticationSuccessState, trapOnManagementLogoutState}, Me.UpdateSNMPTrapAuthenticationOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSNMPTrapAuthenticationOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSNMPTrapAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result payload; only completion status is reported.
            RaiseEvent UpdateSNMPTrapAuthenticationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapAuthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapAuthentication(ByRef trapOnManagementAuthenticationFailureState As EnabledDisabled, ByRef trapOnManagementAuthenticationSuccessState As EnabledDisabled, ByRef trapOnManagementLogoutState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("trapOnSNMPAuthenticationFailureState")> EnabledDisabled
        ' No request parameters. The reply holds four EnabledDisabled values.
        Dim results() As Object = Me.Invoke("GetSNMPTrapAuthentication", New Object(-1) {})
        ' Slots 1 to 3 map, in order, to management authentication failure, management
        ' authentication success and management logout.
        trapOnManagementAuthenticationFailureState = CType(results(1),EnabledDisabled)
        trapOnManagementAuthenticationSuccessState = CType(results(2),EnabledDisabled)
        trapOnManagementLogoutState = CType(results(3),EnabledDisabled)
        ' Slot 0, the trapOnSNMPAuthenticationFailureState element, is returned as the method
        ' value rather than through a ByRef parameter.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapAuthentication(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the parameterless read. Outputs are taken from EndGetSNMPTrapAuthentication.
        Return Me.BeginInvoke("GetSNMPTrapAuthentication", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPTrapAuthentication(ByVal asyncResult As System.IAsyncResult, ByRef trapOnManagementAuthenticationFailureState As EnabledDisabled, ByRef trapOnManagementAuthenticationSuccessState As EnabledDisabled, ByRef trapOnManagementLogoutState As EnabledDisabled) As EnabledDisabled
        ' Uses the same slot layout as the blocking call: slot 0 is returned, and slots 1 to 3
        ' fill the three ByRef parameters.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        trapOnManagementAuthenticationFailureState = CType(results(1),EnabledDisabled)
        trapOnManagementAuthenticationSuccessState = CType(results(2),EnabledDisabled)
        trapOnManagementLogoutState = CType(results(3),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapAuthenticationAsync()
        ' Forwards with a Nothing userState.
        Me.GetSNMPTrapAuthenticationAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapAuthenticationAsync(ByVal userState As Object)
        If (Me.GetSNMPTrapAuthenticationOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapAuthenticationOperationCompleted = AddressOf Me.OnGetSNMPTrapAuthenticationOperationCompleted
        End If
        ' Result values reach the handler through GetSNMPTrapAuthenticationCompletedEventArgs,
        ' built from the raw Results array.
        Me.InvokeAsync("GetSNMPTrapAuthentication", New Object(-1) {}, Me.GetSNMPTrapAuthenticationOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSNMPTrapAuthenticationOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSNMPTrapAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the four-slot Results array on so the typed args can expose each switch.
            RaiseEvent GetSNMPTrapAuthenticationCompleted(Me, New GetSNMPTrapAuthenticationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapMaintenance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapMaintenance(ByVal trapOnFirmwareUpdateState As EnabledDisabled, ByVal trapOnConfigurationUpdateState As EnabledDisabled, ByVal trapOnConfigurationChangeState As EnabledDisabled, ByVal trapOnCertificateAboutToExpiredState As EnabledDisabled, ByVal trapOnCertificateExpiredState As EnabledDisabled)
        ' Five switches are sent in this order: firmware update, configuration update,
        ' configuration change, certificate about to expire, certificate expired. The server reads
        ' them by position, so the array order must match the wire parameter order.
        Me.Invoke("UpdateSNMPTrapMaintenance", New Object() {trapOnFirmwareUpdateState, trapOnConfigurationUpdateState, trapOnConfigurationChangeState, trapOnCertificateAboutToExpiredState, trapOnCertificateExpiredState})
    End Sub
    
End Class
