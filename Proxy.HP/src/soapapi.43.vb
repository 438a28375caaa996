' A SOAP client proxy that exposes remote operations for a named virtual SC and its RADIUS
' profiles and realms, each in three calling styles built on SoapHttpClientProtocol. The first
' style is a blocking method that calls Invoke. The second is a Begin/End pair over BeginInvoke
' and EndInvoke. The third is a pair of event-based Async overloads that hand InvokeAsync a
' callback field, which is created lazily, and an On...OperationCompleted handler that raises the
' matching Completed event. In every style, arguments travel as an Object array in signature
' order, keyed by an operation-name string that must equal the method name carrying the
' SoapDocumentMethod attribute. Replies come back as an Object array whose first entry is the
' return value.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Callback given to InvokeAsync for ExecuteLogoutVirtualSCLocalUser. It stays Nothing until
    ''' the first ExecuteLogoutVirtualSCLocalUserAsync call creates it, and that one delegate is
    ''' then reused for every later call on this instance.
    ''' </summary>
    Private ExecuteLogoutVirtualSCLocalUserOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created, reused callback, here routing AddRADIUSProfile completions to
    ''' OnAddRADIUSProfileOperationCompleted.
    ''' </summary>
    Private AddRADIUSProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for UpdateRADIUSProfileAsync, assigned on its first call and shared by all
    ''' later ones.
    ''' </summary>
    Private UpdateRADIUSProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for UpdateRADIUSProfileNameAsync, filled in on first use.
    ''' </summary>
    Private UpdateRADIUSProfileNameOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for DeleteRADIUSProfileAsync, filled in on first use.
    ''' </summary>
    Private DeleteRADIUSProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for DeleteAllRADIUSProfilesAsync, filled in on first use.
    ''' </summary>
    Private DeleteAllRADIUSProfilesOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for DeleteAllRADIUSRealmsAsync, filled in on first use.
    ''' </summary>
    Private DeleteAllRADIUSRealmsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion handler for the GetVirtualSCLocalUsersList async call, run once the reply or a
    ''' failure is in. Unlike the handlers below, which serve operations with no return value, it
    ''' passes invokeArgs.Results on so subscribers can read the decoded reply alongside Error,
    ''' Cancelled and UserState.
    ''' </summary>
    Private Sub OnGetVirtualSCLocalUsersListOperationCompleted(ByVal arg As Object)
        ' VB keeps an event's handler list in the hidden field named after the event plus Event.
        ' Nothing means no one subscribed, so the outcome is discarded without raising anything.
        If (Not (Me.GetVirtualSCLocalUsersListCompletedEvent) Is Nothing) Then
            ' InvokeAsync delivers its completion data as an InvokeCompletedEventArgs boxed in
            ' Object, and this cast recovers Results, Error, Cancelled and UserState from it.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A failed or cancelled call arrives here as Error or Cancelled rather than as a
            ' thrown exception, so handlers must check those before using the results.
            RaiseEvent GetVirtualSCLocalUsersListCompleted(Me, New GetVirtualSCLocalUsersListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteLogoutVirtualSCLocalUser", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteLogoutVirtualSCLocalUser(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String)
        ' Blocking call. Invoke finds this method by the name string and reads its
        ' SoapDocumentMethod attribute to build a wrapped literal request, then matches the array
        ' to the parameters by position. The string must therefore equal the method name, and the
        ' array must follow the signature order. Because IsNullable is set, a Nothing vscName or
        ' username goes out as a nil element instead of being left out. A server fault surfaces as
        ' a thrown exception.
        Me.Invoke("ExecuteLogoutVirtualSCLocalUser", New Object() {vscName, username})
    End Sub
    
    '''<remarks/>
    Public Function BeginExecuteLogoutVirtualSCLocalUser(ByVal vscName As String, ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The callback runs when the request finishes,
        ' and asyncState is exposed on the returned IAsyncResult. The array must match the
        ' synchronous method's array, because both use that method's description.
        Return Me.BeginInvoke("ExecuteLogoutVirtualSCLocalUser", New Object() {vscName, username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndExecuteLogoutVirtualSCLocalUser(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the call started by BeginExecuteLogoutVirtualSCLocalUser ends and rethrows
        ' any failure. It must receive the IAsyncResult that call returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteLogoutVirtualSCLocalUserAsync(ByVal vscName As String, ByVal username As String)
        ' Overload without user state. The completed event then reports UserState as Nothing, so
        ' overlapping calls made this way cannot be told apart in the handler.
        Me.ExecuteLogoutVirtualSCLocalUserAsync(vscName, username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteLogoutVirtualSCLocalUserAsync(ByVal vscName As String, ByVal username As String, ByVal userState As Object)
        ' First use creates the delegate; later calls find the field set and reuse it.
        If (Me.ExecuteLogoutVirtualSCLocalUserOperationCompleted Is Nothing) Then
            Me.ExecuteLogoutVirtualSCLocalUserOperationCompleted = AddressOf Me.OnExecuteLogoutVirtualSCLocalUserOperationCompleted
        End If
        ' Queues the request and returns at once. On completion, the base class posts the cached
        ' delegate through the synchronization context captured here, so in a UI application the
        ' event is raised on the calling thread. userState passes through unchanged to the event's
        ' UserState.
        Me.InvokeAsync("ExecuteLogoutVirtualSCLocalUser", New Object() {vscName, username}, Me.ExecuteLogoutVirtualSCLocalUserOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the completion data into the ExecuteLogoutVirtualSCLocalUserCompleted event. The
    ''' operation returns nothing, so plain AsyncCompletedEventArgs is used and Results is not
    ''' passed on.
    ''' </summary>
    Private Sub OnExecuteLogoutVirtualSCLocalUserOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the outcome, including any error, goes unreported.
        If (Not (Me.ExecuteLogoutVirtualSCLocalUserCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteLogoutVirtualSCLocalUserCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddRADIUSProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddRADIUSProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal radiusName As String, ByVal retryInterval As Integer, ByVal authenticationPort As Integer, ByVal accountingPort As Integer, ByVal authenticationMethod As AuthenticationMethod, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal nasId As String, ByVal primaryServerFirstState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal primaryServerAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal secret As String, ByVal accountingRetryTimeoutState As EnabledDisabled, ByVal accountingRetryTimeout As Integer, ByVal useMessageAuthenticator As EnabledDisabled, ByVal forceNasPortToVLANID As EnabledDisabled)
        ' Sends fourteen values whose array positions decide their element names. If
        ' authenticationPort 1812 and accountingPort 1813 swapped places in this array, the
        ' request would still serialize, but 1812 would arrive as the accounting port. Integer and
        ' enum arguments are value types and are always sent. Only the five String arguments can
        ' go out as nil.
        Me.Invoke("AddRADIUSProfile", New Object() {vscName, radiusName, retryInterval, authenticationPort, accountingPort, authenticationMethod, nasId, primaryServerFirstState, primaryServerAddr, secret, accountingRetryTimeoutState, accountingRetryTimeout, useMessageAuthenticator, forceNasPortToVLANID})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddRADIUSProfile(ByVal vscName As String, ByVal radiusName As String, ByVal retryInterval As Integer, ByVal authenticationPort As Integer, ByVal accountingPort As Integer, ByVal authenticationMethod As AuthenticationMethod, ByVal nasId As String, ByVal primaryServerFirstState As EnabledDisabled, ByVal primaryServerAddr As String, ByVal secret As String, ByVal accountingRetryTimeoutState As EnabledDisabled, ByVal accountingRetryTimeout As Integer, ByVal useMessageAuthenticator As EnabledDisabled, ByVal forceNasPortToVLANID As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same fourteen-item array as AddRADIUSProfile, followed by the callback and state used by
        ' the Begin/End pattern. Any change to one array must be copied to the other.
        Return Me.BeginInvoke("AddRADIUSProfile", New Object() {vscName, radiusName, retryInterval, authenticationPort, accountingPort, authenticationMethod, nasId, primaryServerFirstState, primaryServerAddr, secret, accountingRetryTimeoutState, accountingRetryTimeout, useMessageAuthenticator, forceNasPortToVLANID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddRADIUSProfile(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the matching BeginAddRADIUSProfile call to end and rethrows any fault it hit.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddRADIUSProfileAsync(ByVal vscName As String, ByVal radiusName As String, ByVal retryInterval As Integer, ByVal authenticationPort As Integer, ByVal accountingPort As Integer, ByVal authenticationMethod As AuthenticationMethod, ByVal nasId As String, ByVal primaryServerFirstState As EnabledDisabled, ByVal primaryServerAddr As String, ByVal secret As String, ByVal accountingRetryTimeoutState As EnabledDisabled, ByVal accountingRetryTimeout As Integer, ByVal useMessageAuthenticator As EnabledDisabled, ByVal forceNasPortToVLANID As EnabledDisabled)
        ' Forwards all fourteen values with a Nothing user state, so the completed event carries
        ' no way to tell calls apart.
        Me.AddRADIUSProfileAsync(vscName, radiusName, retryInterval, authenticationPort, accountingPort, authenticationMethod, nasId, primaryServerFirstState, primaryServerAddr, secret, accountingRetryTimeoutState, accountingRetryTimeout, useMessageAuthenticator, forceNasPortToVLANID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddRADIUSProfileAsync(ByVal vscName As String, ByVal radiusName As String, ByVal retryInterval As Integer, ByVal authenticationPort As Integer, ByVal accountingPort As Integer, ByVal authenticationMethod As AuthenticationMethod, ByVal nasId As String, ByVal primaryServerFirstState As EnabledDisabled, ByVal primaryServerAddr As String, ByVal secret As String, ByVal accountingRetryTimeoutState As EnabledDisabled, ByVal accountingRetryTimeout As Integer, ByVal useMessageAuthenticator As EnabledDisabled, ByVal forceNasPortToVLANID As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate once and keeps it for later calls.
        If (Me.AddRADIUSProfileOperationCompleted Is Nothing) Then
            Me.AddRADIUSProfileOperationCompleted = AddressOf Me.OnAddRADIUSProfileOperationCompleted
        End If
        ' Non-blocking form of AddRADIUSProfile. The outcome arrives only through
        ' AddRADIUSProfileCompleted, with failures placed in Error.
        Me.InvokeAsync("AddRADIUSProfile", New Object() {vscName, radiusName, retryInterval, authenticationPort, accountingPort, authenticationMethod, nasId, primaryServerFirstState, primaryServerAddr, secret, accountingRetryTimeoutState, accountingRetryTimeout, useMessageAuthenticator, forceNasPortToVLANID}, Me.AddRADIUSProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises AddRADIUSProfileCompleted with the error, cancel flag and user state. There is no
    ''' result to pass, so Results is not used.
    ''' </summary>
    Private Sub OnAddRADIUSProfileOperationCompleted(ByVal arg As Object)
        ' Skips raising when nothing subscribes to AddRADIUSProfileCompleted.
        If (Not (Me.AddRADIUSProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddRADIUSProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRADIUSProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRADIUSProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal radiusName As String, ByVal retryInterval As Integer, ByVal authenticationPort As Integer, ByVal accountingPort As Integer, ByVal authenticationMethod As AuthenticationMethod, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal nasId As String, ByVal primaryServerFirstState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal primaryServerAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal secret As String, ByVal accountingRetryTimeoutState As EnabledDisabled, ByVal accountingRetryTimeout As Integer, ByVal useMessageAuthenticator As EnabledDisabled, ByVal forceNasPortToVLANID As EnabledDisabled)
        ' Takes exactly the parameters AddRADIUSProfile takes, in the same order, and differs only
        ' in the operation name given to Invoke and in its SOAP action. Keep the two arrays
        ' aligned when either signature changes.
        Me.Invoke("UpdateRADIUSProfile", New Object() {vscName, radiusName, retryInterval, authenticationPort, accountingPort, authenticationMethod, nasId, primaryServerFirstState, primaryServerAddr, secret, accountingRetryTimeoutState, accountingRetryTimeout, useMessageAuthenticator, forceNasPortToVLANID})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRADIUSProfile(ByVal vscName As String, ByVal radiusName As String, ByVal retryInterval As Integer, ByVal authenticationPort As Integer, ByVal accountingPort As Integer, ByVal authenticationMethod As AuthenticationMethod, ByVal nasId As String, ByVal primaryServerFirstState As EnabledDisabled, ByVal primaryServerAddr As String, ByVal secret As String, ByVal accountingRetryTimeoutState As EnabledDisabled, ByVal accountingRetryTimeout As Integer, ByVal useMessageAuthenticator As EnabledDisabled, ByVal forceNasPortToVLANID As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of UpdateRADIUSProfile; its array must stay identical to the
        ' synchronous one.
        Return Me.BeginInvoke("UpdateRADIUSProfile", New Object() {vscName, radiusName, retryInterval, authenticationPort, accountingPort, authenticationMethod, nasId, primaryServerFirstState, primaryServerAddr, secret, accountingRetryTimeoutState, accountingRetryTimeout, useMessageAuthenticator, forceNasPortToVLANID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRADIUSProfile(ByVal asyncResult As System.IAsyncResult)
        ' Completes a BeginUpdateRADIUSProfile call, blocking if it is still running and
        ' rethrowing any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRADIUSProfileAsync(ByVal vscName As String, ByVal radiusName As String, ByVal retryInterval As Integer, ByVal authenticationPort As Integer, ByVal accountingPort As Integer, ByVal authenticationMethod As AuthenticationMethod, ByVal nasId As String, ByVal primaryServerFirstState As EnabledDisabled, ByVal primaryServerAddr As String, ByVal secret As String, ByVal accountingRetryTimeoutState As EnabledDisabled, ByVal accountingRetryTimeout As Integer, ByVal useMessageAuthenticator As EnabledDisabled, ByVal forceNasPortToVLANID As EnabledDisabled)
        ' Forwards to the full overload with Nothing as the user state.
        Me.UpdateRADIUSProfileAsync(vscName, radiusName, retryInterval, authenticationPort, accountingPort, authenticationMethod, nasId, primaryServerFirstState, primaryServerAddr, secret, accountingRetryTimeoutState, accountingRetryTimeout, useMessageAuthenticator, forceNasPortToVLANID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRADIUSProfileAsync(ByVal vscName As String, ByVal radiusName As String, ByVal retryInterval As Integer, ByVal authenticationPort As Integer, ByVal accountingPort As Integer, ByVal authenticationMethod As AuthenticationMethod, ByVal nasId As String, ByVal primaryServerFirstState As EnabledDisabled, ByVal primaryServerAddr As String, ByVal secret As String, ByVal accountingRetryTimeoutState As EnabledDisabled, ByVal accountingRetryTimeout As Integer, ByVal useMessageAuthenticator As EnabledDisabled, ByVal forceNasPortToVLANID As EnabledDisabled, ByVal userState As Object)
        ' Lazy one-time creation of the UpdateRADIUSProfile completion delegate.
        If (Me.UpdateRADIUSProfileOperationCompleted Is Nothing) Then
            Me.UpdateRADIUSProfileOperationCompleted = AddressOf Me.OnUpdateRADIUSProfileOperationCompleted
        End If
        ' Queues the update and reports back through UpdateRADIUSProfileCompleted on the captured
        ' synchronization context.
        Me.InvokeAsync("UpdateRADIUSProfile", New Object() {vscName, radiusName, retryInterval, authenticationPort, accountingPort, authenticationMethod, nasId, primaryServerFirstState, primaryServerAddr, secret, accountingRetryTimeoutState, accountingRetryTimeout, useMessageAuthenticator, forceNasPortToVLANID}, Me.UpdateRADIUSProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the completion data in AsyncCompletedEventArgs, because UpdateRADIUSProfile has no
    ''' return value.
    ''' </summary>
    Private Sub OnUpdateRADIUSProfileOperationCompleted(ByVal arg As Object)
        ' No subscribers means the completion, including errors, is dropped.
        If (Not (Me.UpdateRADIUSProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRADIUSProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRADIUSProfileName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRADIUSProfileName(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldRadiusProfileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newRadiusProfileName As String)
        ' The old name precedes the new one in the array. If the two were reversed, the old name
        ' would be sent under the newRadiusProfileName element and the new one under
        ' oldRadiusProfileName.
        Me.Invoke("UpdateRADIUSProfileName", New Object() {vscName, oldRadiusProfileName, newRadiusProfileName})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRADIUSProfileName(ByVal vscName As String, ByVal oldRadiusProfileName As String, ByVal newRadiusProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the rename without blocking, using the same three-item array in the same order.
        Return Me.BeginInvoke("UpdateRADIUSProfileName", New Object() {vscName, oldRadiusProfileName, newRadiusProfileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRADIUSProfileName(ByVal asyncResult As System.IAsyncResult)
        ' Finishes a BeginUpdateRADIUSProfileName call and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRADIUSProfileNameAsync(ByVal vscName As String, ByVal oldRadiusProfileName As String, ByVal newRadiusProfileName As String)
        ' Rename with no user state attached to the completed event.
        Me.UpdateRADIUSProfileNameAsync(vscName, oldRadiusProfileName, newRadiusProfileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRADIUSProfileNameAsync(ByVal vscName As String, ByVal oldRadiusProfileName As String, ByVal newRadiusProfileName As String, ByVal userState As Object)
        ' One-time creation of the rename completion delegate.
        If (Me.UpdateRADIUSProfileNameOperationCompleted Is Nothing) Then
            Me.UpdateRADIUSProfileNameOperationCompleted = AddressOf Me.OnUpdateRADIUSProfileNameOperationCompleted
        End If
        ' Queues the rename; its result is reported only through UpdateRADIUSProfileNameCompleted.
        Me.InvokeAsync("UpdateRADIUSProfileName", New Object() {vscName, oldRadiusProfileName, newRadiusProfileName}, Me.UpdateRADIUSProfileNameOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateRADIUSProfileNameCompleted without results, since the operation returns
    ''' nothing.
    ''' </summary>
    Private Sub OnUpdateRADIUSProfileNameOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRADIUSProfileNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRADIUSProfileNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteRADIUSProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteRADIUSProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal radiusName As String)
        ' Sends the virtual SC name and the profile name. A Nothing in either goes out as a nil
        ' element.
        Me.Invoke("DeleteRADIUSProfile", New Object() {vscName, radiusName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteRADIUSProfile(ByVal vscName As String, ByVal radiusName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the delete without blocking, sending the same two-item array.
        Return Me.BeginInvoke("DeleteRADIUSProfile", New Object() {vscName, radiusName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteRADIUSProfile(ByVal asyncResult As System.IAsyncResult)
        ' Finishes a BeginDeleteRADIUSProfile call and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteRADIUSProfileAsync(ByVal vscName As String, ByVal radiusName As String)
        ' Delete with a Nothing user state.
        Me.DeleteRADIUSProfileAsync(vscName, radiusName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteRADIUSProfileAsync(ByVal vscName As String, ByVal radiusName As String, ByVal userState As Object)
        ' Lazy creation of the delete completion delegate, reused afterwards.
        If (Me.DeleteRADIUSProfileOperationCompleted Is Nothing) Then
            Me.DeleteRADIUSProfileOperationCompleted = AddressOf Me.OnDeleteRADIUSProfileOperationCompleted
        End If
        ' Queues the delete; failures reach the caller only as Error on
        ' DeleteRADIUSProfileCompleted.
        Me.InvokeAsync("DeleteRADIUSProfile", New Object() {vscName, radiusName}, Me.DeleteRADIUSProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises DeleteRADIUSProfileCompleted with error, cancel flag and user state only.
    ''' </summary>
    Private Sub OnDeleteRADIUSProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteRADIUSProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteRADIUSProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllRADIUSProfiles", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllRADIUSProfiles(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' Only the virtual SC name is sent, so the request names no individual profile.
        Me.Invoke("DeleteAllRADIUSProfiles", New Object() {vscName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllRADIUSProfiles(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start with the single-item array.
        Return Me.BeginInvoke("DeleteAllRADIUSProfiles", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllRADIUSProfiles(ByVal asyncResult As System.IAsyncResult)
        ' Finishes a BeginDeleteAllRADIUSProfiles call, rethrowing any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllRADIUSProfilesAsync(ByVal vscName As String)
        ' No user state is attached to the completed event.
        Me.DeleteAllRADIUSProfilesAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllRADIUSProfilesAsync(ByVal vscName As String, ByVal userState As Object)
        ' One-time creation of this operation's completion delegate.
        If (Me.DeleteAllRADIUSProfilesOperationCompleted Is Nothing) Then
            Me.DeleteAllRADIUSProfilesOperationCompleted = AddressOf Me.OnDeleteAllRADIUSProfilesOperationCompleted
        End If
        ' Queues the request; completion is reported through DeleteAllRADIUSProfilesCompleted.
        Me.InvokeAsync("DeleteAllRADIUSProfiles", New Object() {vscName}, Me.DeleteAllRADIUSProfilesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises DeleteAllRADIUSProfilesCompleted without results.
    ''' </summary>
    Private Sub OnDeleteAllRADIUSProfilesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllRADIUSProfilesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllRADIUSProfilesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllRADIUSRealms", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllRADIUSRealms(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' Like DeleteAllRADIUSProfiles, it sends only vscName, but it runs under its own operation
        ' name and SOAP action.
        Me.Invoke("DeleteAllRADIUSRealms", New Object() {vscName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllRADIUSRealms(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start with the single-item array.
        Return Me.BeginInvoke("DeleteAllRADIUSRealms", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllRADIUSRealms(ByVal asyncResult As System.IAsyncResult)
        ' Finishes a BeginDeleteAllRADIUSRealms call, rethrowing any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllRADIUSRealmsAsync(ByVal vscName As String)
        ' No user state is attached to the completed event.
        Me.DeleteAllRADIUSRealmsAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllRADIUSRealmsAsync(ByVal vscName As String, ByVal userState As Object)
        ' One-time creation of this operation's completion delegate.
        If (Me.DeleteAllRADIUSRealmsOperationCompleted Is Nothing) Then
            Me.DeleteAllRADIUSRealmsOperationCompleted = AddressOf Me.OnDeleteAllRADIUSRealmsOperationCompleted
        End If
        ' Queues the request; its outcome comes back through DeleteAllRADIUSRealmsCompleted.
        Me.InvokeAsync("DeleteAllRADIUSRealms", New Object() {vscName}, Me.DeleteAllRADIUSRealmsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises DeleteAllRADIUSRealmsCompleted with error, cancel flag and user state; no results are
    ''' passed.
    ''' </summary>
    Private Sub OnDeleteAllRADIUSRealmsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllRADIUSRealmsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllRADIUSRealmsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef radiusName As String, ByRef authenticationPort As Integer, ByRef accountingPort As Integer, ByRef authenticationMethod As AuthenticationMethod, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef nasId As String, ByRef primaryServerFirstState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef primaryServerAddr As String, ByRef accountingRetryTimeoutState As EnabledDisabled, ByRef accountingRetryTimeout As Integer, ByRef useMessageAuthenticator As EnabledDisabled, ByRef forceNasPortToVLANID As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("retryInterval")> Integer
        ' Only vscName and radiusName go into the request, so whatever the caller put in the other
        ' ByRef arguments is never sent; those arguments are simply overwritten from the reply.
        ' The reply array has twelve entries. Entry 0 is the return value, serialized as
        ' retryInterval, and entries 1 to 11 fill the ByRef arguments in signature order. For
        ' example, results(2) becomes authenticationPort and results(3) becomes accountingPort.
        ' Unlike AddRADIUSProfile, no secret comes back.
        Dim results() As Object = Me.Invoke("GetRADIUSProfile", New Object() {vscName, radiusName})
        ' radiusName is both sent and received, so the caller's variable is replaced with the name
        ' the server returns.
        radiusName = CType(results(1),String)
        authenticationPort = CType(results(2),Integer)
        accountingPort = CType(results(3),Integer)
        ' CType here unboxes a value the serializer has already turned into the enum type. A
        ' mismatch in position would raise InvalidCastException rather than silently produce a
        ' wrong value.
        authenticationMethod = CType(results(4),AuthenticationMethod)
        nasId = CType(results(5),String)
        primaryServerFirstState = CType(results(6),EnabledDisabled)
        primaryServerAddr = CType(results(7),String)
        accountingRetryTimeoutState = CType(results(8),EnabledDisabled)
        ' Entries 8 and 9 pair the retry-timeout state with its numeric timeout, mirroring the
        ' order used by AddRADIUSProfile.
        accountingRetryTimeout = CType(results(9),Integer)
        useMessageAuthenticator = CType(results(10),EnabledDisabled)
        forceNasPortToVLANID = CType(results(11),EnabledDisabled)
        ' The return value, retryInterval, is read last even though it sits first in the array,
        ' after every ByRef argument has been assigned.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRADIUSProfile(ByVal vscName As String, ByVal radiusName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same two inputs as GetRADIUSProfile. With no ByRef arguments here, the reply
        ' stays with the IAsyncResult until EndInvoke is called on it. EndInvoke returns the same
        ' twelve-element array the synchronous method unpacks.
        Return Me.BeginInvoke("GetRADIUSProfile", New Object() {vscName, radiusName}, callback, asyncState)
    End Function
    
End Class
