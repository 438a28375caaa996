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
    Public Function BeginUpdateRADIUSServerDefaultSecret(ByVal sharedSecret As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The operation name is looked up against this class's method of the same name that
        ' carries SoapDocumentMethodAttribute. This Begin method has no SOAP attributes of its
        ' own and takes its request format from that method. The string must match that
        ' method's name exactly, including case.
        Return Me.BeginInvoke("UpdateRADIUSServerDefaultSecret", New Object() {sharedSecret}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRADIUSServerDefaultSecret(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke blocks until the call finishes and rethrows any SOAP fault or transport
        ' error. It must receive the IAsyncResult returned by the matching Begin call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRADIUSServerDefaultSecretAsync(ByVal sharedSecret As String)
        ' Passing Nothing as userState makes every call through this overload share the same
        ' state. InvokeAsync throws InvalidOperationException if an operation starts while
        ' another with the same state is still pending. A caller that needs calls to overlap
        ' must pass a distinct userState for each. The same holds for every one-argument
        ' overload below that forwards Nothing.
        Me.UpdateRADIUSServerDefaultSecretAsync(sharedSecret, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRADIUSServerDefaultSecretAsync(ByVal sharedSecret As String, ByVal userState As Object)
        ' The completion delegate is created on the first asynchronous call and reused by all
        ' later ones, so each completion goes through the same handler.
        If (Me.UpdateRADIUSServerDefaultSecretOperationCompleted Is Nothing) Then
            ' AddressOf binds the handler to this proxy instance, so completions from this proxy
            ' raise this proxy's events and no other's.
            Me.UpdateRADIUSServerDefaultSecretOperationCompleted = AddressOf Me.OnUpdateRADIUSServerDefaultSecretOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context and raises the completion
        ' on it. A BeginInvoke callback, by contrast, runs on a thread-pool thread.
        Me.InvokeAsync("UpdateRADIUSServerDefaultSecret", New Object() {sharedSecret}, Me.UpdateRADIUSServerDefaultSecretOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the InvokeCompletedEventArgs that InvokeAsync posts back and turns it into the
    ''' public completion event. This is how the event-based overloads report an outcome, whether it
    ''' is success, fault or cancellation.
    ''' </summary>
    Private Sub OnUpdateRADIUSServerDefaultSecretOperationCompleted(ByVal arg As Object)
        ' Testing the event's implicit backing field first avoids building event args when
        ' nothing is subscribed. RaiseEvent on its own would also do nothing in that case.
        If (Not (Me.UpdateRADIUSServerDefaultSecretCompletedEvent) Is Nothing) Then
            ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast holds for
            ' callbacks started by the Async overload above.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A SOAP fault or transport error is not thrown here. It arrives in
            ' invokeArgs.Error, so handlers must check e.Error before treating the update as
            ' applied.
            RaiseEvent UpdateRADIUSServerDefaultSecretCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSServerDefaultSecret", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSServerDefaultSecret() As <System.Xml.Serialization.XmlElementAttribute("sharedSecret", IsNullable:=true)> String
        ' New Object(-1) {} has an upper bound of -1, which makes a zero-length array, because
        ' this operation sends no parameters.
        Dim results() As Object = Me.Invoke("GetRADIUSServerDefaultSecret", New Object(-1) {})
        ' The sharedSecret response element is declared nullable, so results(0) can be
        ' Nothing. The cast then returns Nothing rather than throwing.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRADIUSServerDefaultSecret(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The callback, if given, runs once the response is in. It or a later caller must pass the
        ' returned IAsyncResult to EndGetRADIUSServerDefaultSecret to read the secret or see the
        ' fault.
        Return Me.BeginInvoke("GetRADIUSServerDefaultSecret", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRADIUSServerDefaultSecret(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke returns the deserialized response parts with the return value first, so index
        ' 0 is the sharedSecret element. A server fault is rethrown here, not in the Begin call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' As in the synchronous call, a nil sharedSecret element comes back as Nothing rather than
        ' as an empty string.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerDefaultSecretAsync()
        ' This overload takes no arguments but still forwards Nothing as userState, so overlapping
        ' calls through it clash just as the one-argument overloads do.
        Me.GetRADIUSServerDefaultSecretAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerDefaultSecretAsync(ByVal userState As Object)
        ' The check and the assignment are not locked together. Concurrent first calls may each
        ' store a delegate, but both point at the same handler.
        If (Me.GetRADIUSServerDefaultSecretOperationCompleted Is Nothing) Then
            ' Every later GetRADIUSServerDefaultSecretAsync call on this proxy reuses the delegate
            ' stored here.
            Me.GetRADIUSServerDefaultSecretOperationCompleted = AddressOf Me.OnGetRADIUSServerDefaultSecretOperationCompleted
        End If
        ' Returns at once. The secret is delivered only through the
        ' GetRADIUSServerDefaultSecretCompleted event, never as a return value of this method.
        Me.InvokeAsync("GetRADIUSServerDefaultSecret", New Object(-1) {}, Me.GetRADIUSServerDefaultSecretOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the handlers for operations that return nothing, this one passes the whole Results
    ''' array on, because this operation returns a value.
    ''' </summary>
    Private Sub OnGetRADIUSServerDefaultSecretOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the returned secret is discarded and nothing else records it.
        If (Not (Me.GetRADIUSServerDefaultSecretCompletedEvent) Is Nothing) Then
            ' Results holds the deserialized response in the same order as EndInvoke returns it.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are forwarded unchanged to
            ' GetRADIUSServerDefaultSecretCompletedEventArgs. Reading the value out of the array
            ' is left to that type.
            RaiseEvent GetRADIUSServerDefaultSecretCompleted(Me, New GetRADIUSServerDefaultSecretCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllSubsection", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllSubsection(ByVal subsectionType As SubsectionType)
        ' The enum is written into the request by member name. Invoke's returned array is ignored
        ' because the operation has no return value, so success shows only as the absence of an
        ' exception.
        Me.Invoke("DeleteAllSubsection", New Object() {subsectionType})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllSubsection(ByVal subsectionType As SubsectionType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the argument array differs from the synchronous call. The enum value is boxed into
        ' it and serialized when the request is written.
        Return Me.BeginInvoke("DeleteAllSubsection", New Object() {subsectionType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllSubsection(ByVal asyncResult As System.IAsyncResult)
        ' The call has no result, so EndInvoke's return is discarded. This line still matters
        ' because it rethrows a SOAP fault that would otherwise go unnoticed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllSubsectionAsync(ByVal subsectionType As SubsectionType)
        ' Forwards Nothing as userState, so the rule about overlapping calls given for the first
        ' one-argument overload applies here.
        Me.DeleteAllSubsectionAsync(subsectionType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllSubsectionAsync(ByVal subsectionType As SubsectionType, ByVal userState As Object)
        ' Lazy creation of the completion delegate on the first asynchronous call, the same
        ' pattern every operation in this class uses.
        If (Me.DeleteAllSubsectionOperationCompleted Is Nothing) Then
            ' The stored delegate is kept for the proxy's lifetime and reused by later
            ' DeleteAllSubsectionAsync calls.
            Me.DeleteAllSubsectionOperationCompleted = AddressOf Me.OnDeleteAllSubsectionOperationCompleted
        End If
        ' The subsection type is captured in the argument array now. Changing the caller's
        ' variable afterwards does not affect the request already started.
        Me.InvokeAsync("DeleteAllSubsection", New Object() {subsectionType}, Me.DeleteAllSubsectionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the generic completion into the DeleteAllSubsectionCompleted event. There is no
    ''' result to carry, only error, cancellation and user state.
    ''' </summary>
    Private Sub OnDeleteAllSubsectionOperationCompleted(ByVal arg As Object)
        ' Skips building event arguments when no handler is attached. A failure of the delete is
        ' then not reported anywhere.
        If (Not (Me.DeleteAllSubsectionCompletedEvent) Is Nothing) Then
            ' The cast matches what InvokeAsync passes to its callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' AsyncCompletedEventArgs has no result slot, which fits an operation with no return
            ' value. Handlers learn of failure only through e.Error.
            RaiseEvent DeleteAllSubsectionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddAccountProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddAccountProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String)
        ' IsNullable:=true sends a Nothing name as an element marked xsi:nil instead of
        ' leaving the element out of the request.
        Me.Invoke("AddAccountProfile", New Object() {profileName})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddAccountProfile(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The profile name is passed as given. A Nothing name is sent as an element marked nil,
        ' because the synchronous method's parameter attribute is what shapes the request.
        Return Me.BeginInvoke("AddAccountProfile", New Object() {profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddAccountProfile(ByVal asyncResult As System.IAsyncResult)
        ' Discards EndInvoke's empty result but surfaces any fault raised while adding the
        ' profile, so callers must still make this call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddAccountProfileAsync(ByVal profileName As String)
        ' userState is Nothing here, so two add requests started through this overload cannot be
        ' pending at once.
        Me.AddAccountProfileAsync(profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddAccountProfileAsync(ByVal profileName As String, ByVal userState As Object)
        ' Creates the AddAccountProfile completion delegate once per proxy instance.
        If (Me.AddAccountProfileOperationCompleted Is Nothing) Then
            ' Binds OnAddAccountProfileOperationCompleted so that completion raises
            ' AddAccountProfileCompleted on this proxy.
            Me.AddAccountProfileOperationCompleted = AddressOf Me.OnAddAccountProfileOperationCompleted
        End If
        ' Returns before the server replies. Whether the profile was added is known only when
        ' AddAccountProfileCompleted fires.
        Me.InvokeAsync("AddAccountProfile", New Object() {profileName}, Me.AddAccountProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Bridges the InvokeAsync callback to the AddAccountProfileCompleted event for this operation.
    ''' </summary>
    Private Sub OnAddAccountProfileOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the outcome of the add is dropped silently.
        If (Not (Me.AddAccountProfileCompletedEvent) Is Nothing) Then
            ' InvokeAsync supplies an InvokeCompletedEventArgs, so the cast matches.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error carries any SOAP fault or transport failure from the add, for example a server
            ' refusal. Cancelled and UserState are passed through as received.
            RaiseEvent AddAccountProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAccountProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAccountProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String)
        ' The name is marked nullable in the request, so Nothing is sent as a nil element rather
        ' than omitted. Success is signalled only by the absence of an exception.
        Me.Invoke("DeleteAccountProfile", New Object() {profileName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAccountProfile(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same single-element argument array as the synchronous delete. The profile name is the
        ' only request part.
        Return Me.BeginInvoke("DeleteAccountProfile", New Object() {profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAccountProfile(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke is still needed after a void operation so that a delete fault is rethrown to
        ' the caller.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAccountProfileAsync(ByVal profileName As String)
        ' Passing Nothing makes concurrent calls through this overload share one userState, so
        ' only one can be pending at a time.
        Me.DeleteAccountProfileAsync(profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAccountProfileAsync(ByVal profileName As String, ByVal userState As Object)
        ' First-use creation of the DeleteAccountProfile completion delegate, kept in a field of
        ' this proxy.
        If (Me.DeleteAccountProfileOperationCompleted Is Nothing) Then
            ' Later calls reuse this delegate instead of allocating a new one.
            Me.DeleteAccountProfileOperationCompleted = AddressOf Me.OnDeleteAccountProfileOperationCompleted
        End If
        ' The request goes out on a background path. The result comes back through the
        ' DeleteAccountProfileCompleted event.
        Me.InvokeAsync("DeleteAccountProfile", New Object() {profileName}, Me.DeleteAccountProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises DeleteAccountProfileCompleted from the posted completion data.
    ''' </summary>
    Private Sub OnDeleteAccountProfileOperationCompleted(ByVal arg As Object)
        ' Skips all work when no handler is subscribed.
        If (Not (Me.DeleteAccountProfileCompletedEvent) Is Nothing) Then
            ' Casts to the argument type InvokeAsync posts.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result is forwarded because the operation returns nothing. Error is the only sign
            ' that the delete failed.
            RaiseEvent DeleteAccountProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllAccountProfiles", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllAccountProfiles()
        ' Sends an empty parameter list. Nothing on the client side limits or confirms this
        ' request, which targets every profile at once.
        Me.Invoke("DeleteAllAccountProfiles", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllAccountProfiles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The callback, when given, fires once the reply or a failure is in.
        ' EndDeleteAllAccountProfiles must then be called with the returned IAsyncResult.
        Return Me.BeginInvoke("DeleteAllAccountProfiles", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllAccountProfiles(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the delete-all request. The empty result array is not used.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllAccountProfilesAsync()
        ' This overload has no arguments yet forwards Nothing as userState, so it is subject to
        ' the same one-pending-call limit as the single-argument overloads.
        Me.DeleteAllAccountProfilesAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllAccountProfilesAsync(ByVal userState As Object)
        ' The DeleteAllAccountProfiles completion delegate is created on the first asynchronous
        ' call.
        If (Me.DeleteAllAccountProfilesOperationCompleted Is Nothing) Then
            ' The delegate is bound to this instance's handler and kept for reuse.
            Me.DeleteAllAccountProfilesOperationCompleted = AddressOf Me.OnDeleteAllAccountProfilesOperationCompleted
        End If
        ' The request carries no parameters. Completion arrives only through
        ' DeleteAllAccountProfilesCompleted.
        Me.InvokeAsync("DeleteAllAccountProfiles", New Object(-1) {}, Me.DeleteAllAccountProfilesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Maps the InvokeAsync completion onto the DeleteAllAccountProfilesCompleted event.
    ''' </summary>
    Private Sub OnDeleteAllAccountProfilesOperationCompleted(ByVal arg As Object)
        ' When nobody listens, a failed delete-all is not reported.
        If (Not (Me.DeleteAllAccountProfilesCompletedEvent) Is Nothing) Then
            ' Casts to the type InvokeAsync gives its callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards error, cancellation flag and user state. There is no result to pass for
            ' this void operation.
            RaiseEvent DeleteAllAccountProfilesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccountProfileName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccountProfileName(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newName As String)
        ' The old name goes first and the new name second. Both are strings and matched by
        ' position, so reversing them still compiles but asks for the opposite rename.
        Me.Invoke("UpdateAccountProfileName", New Object() {oldName, newName})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateAccountProfileName(ByVal oldName As String, ByVal newName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' oldName then newName, in the same order as the synchronous method. Swapping the two
        ' strings here would request the reverse rename.
        Return Me.BeginInvoke("UpdateAccountProfileName", New Object() {oldName, newName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateAccountProfileName(ByVal asyncResult As System.IAsyncResult)
        ' The rename returns nothing, but EndInvoke must run so that a fault, for instance an
        ' unknown old name reported by the server, reaches the caller.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileNameAsync(ByVal oldName As String, ByVal newName As String)
        ' Two arguments are passed, but userState is still Nothing. Overlapping renames through
        ' this overload therefore collide like the one-argument overloads.
        Me.UpdateAccountProfileNameAsync(oldName, newName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileNameAsync(ByVal oldName As String, ByVal newName As String, ByVal userState As Object)
        ' Creates the rename completion delegate only on first use.
        If (Me.UpdateAccountProfileNameOperationCompleted Is Nothing) Then
            ' Binds the delegate to this proxy's OnUpdateAccountProfileNameOperationCompleted.
            Me.UpdateAccountProfileNameOperationCompleted = AddressOf Me.OnUpdateAccountProfileNameOperationCompleted
        End If
        ' The name pair is copied into a new array in the order oldName, newName before the
        ' asynchronous request is started.
        Me.InvokeAsync("UpdateAccountProfileName", New Object() {oldName, newName}, Me.UpdateAccountProfileNameOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the rename's completion data into the UpdateAccountProfileNameCompleted event.
    ''' </summary>
    Private Sub OnUpdateAccountProfileNameOperationCompleted(ByVal arg As Object)
        ' No subscriber means the rename's outcome is discarded.
        If (Not (Me.UpdateAccountProfileNameCompletedEvent) Is Nothing) Then
            ' Matches the argument type posted by InvokeAsync.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and user state are passed on, since the rename yields no
            ' value.
            RaiseEvent UpdateAccountProfileNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccountProfileUniqueId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccountProfileUniqueId(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String) As <System.Xml.Serialization.XmlElementAttribute("uniqueId", IsNullable:=true)> String
        ' Sends the profile name and receives one response part, the uniqueId element, at index 0.
        Dim results() As Object = Me.Invoke("GetAccountProfileUniqueId", New Object() {profileName})
        ' uniqueId is declared nullable, so a nil element yields Nothing. Callers should handle
        ' Nothing as well as an empty string.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetAccountProfileUniqueId(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same single-argument request as the synchronous call. The id is read later by
        ' EndGetAccountProfileUniqueId.
        Return Me.BeginInvoke("GetAccountProfileUniqueId", New Object() {profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAccountProfileUniqueId(ByVal asyncResult As System.IAsyncResult) As String
        ' Rethrows any fault, then returns the response parts with uniqueId first.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Nothing is returned when the response's uniqueId is nil, just as in the synchronous
        ' call.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileUniqueIdAsync(ByVal profileName As String)
        ' Forwards Nothing as userState, so only one id lookup through this overload may be
        ' pending at a time.
        Me.GetAccountProfileUniqueIdAsync(profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileUniqueIdAsync(ByVal profileName As String, ByVal userState As Object)
        ' First-use creation of the completion delegate for GetAccountProfileUniqueId.
        If (Me.GetAccountProfileUniqueIdOperationCompleted Is Nothing) Then
            ' The stored delegate is reused by every later call on this proxy.
            Me.GetAccountProfileUniqueIdOperationCompleted = AddressOf Me.OnGetAccountProfileUniqueIdOperationCompleted
        End If
        ' The uniqueId is delivered only via GetAccountProfileUniqueIdCompleted, not returned
        ' here.
        Me.InvokeAsync("GetAccountProfileUniqueId", New Object() {profileName}, Me.GetAccountProfileUniqueIdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetAccountProfileUniqueIdCompleted with the raw results of the lookup.
    ''' </summary>
    Private Sub OnGetAccountProfileUniqueIdOperationCompleted(ByVal arg As Object)
        ' The lookup result is lost if no handler is attached.
        If (Not (Me.GetAccountProfileUniqueIdCompletedEvent) Is Nothing) Then
            ' Casts to the type InvokeAsync supplies to its callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the whole Results array to GetAccountProfileUniqueIdCompletedEventArgs.
            ' Pulling uniqueId from it is done by that type.
            RaiseEvent GetAccountProfileUniqueIdCompleted(Me, New GetAccountProfileUniqueIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccountProfileList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccountProfileList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetAccountProfileListResponseResult()
        ' Sends no parameters. The single response part is deserialized straight into an array of
        ' GetAccountProfileListResponseResult.
        Dim results() As Object = Me.Invoke("GetAccountProfileList", New Object(-1) {})
        ' The list arrives as a "result" wrapper holding "item" elements. If the wrapper is
        ' missing from the response, results(0) is Nothing, so callers should test for Nothing
        ' as well as for zero length.
        Return CType(results(0),GetAccountProfileListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetAccountProfileList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The list is read later through EndGetAccountProfileList with the IAsyncResult returned
        ' here.
        Return Me.BeginInvoke("GetAccountProfileList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAccountProfileList(ByVal asyncResult As System.IAsyncResult) As GetAccountProfileListResponseResult()
        ' EndInvoke rethrows faults first. On success the array of response parts holds the list
        ' at index 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The same Nothing-versus-empty rule as the synchronous call applies here, since both
        ' read results(0) from the same response shape.
        Return CType(results(0),GetAccountProfileListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileListAsync()
        ' This overload takes no arguments and forwards Nothing as userState, so two pending list
        ' requests through it conflict.
        Me.GetAccountProfileListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileListAsync(ByVal userState As Object)
        ' The list operation's completion delegate is created once and then kept.
        If (Me.GetAccountProfileListOperationCompleted Is Nothing) Then
            ' Binds the delegate to OnGetAccountProfileListOperationCompleted on this instance.
            Me.GetAccountProfileListOperationCompleted = AddressOf Me.OnGetAccountProfileListOperationCompleted
        End If
        ' Starts the request and returns. The list comes back through
        ' GetAccountProfileListCompleted.
        Me.InvokeAsync("GetAccountProfileList", New Object(-1) {}, Me.GetAccountProfileListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the list response in GetAccountProfileListCompletedEventArgs and raises the event.
    ''' </summary>
    Private Sub OnGetAccountProfileListOperationCompleted(ByVal arg As Object)
        ' Without a subscriber, the retrieved list is thrown away.
        If (Not (Me.GetAccountProfileListCompletedEvent) Is Nothing) Then
            ' The cast matches what InvokeAsync posts back.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full Results array is handed to the event args type. The list, which may be
            ' Nothing, sits at index 0 of that array.
            RaiseEvent GetAccountProfileListCompleted(Me, New GetAccountProfileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccountProfileAccessControlState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccountProfileAccessControlState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal accessControlled As EnabledDisabled)
        ' The array order profileName then accessControlled must match the operation's parameters.
        ' The enum is serialized by member name.
        Me.Invoke("UpdateAccountProfileAccessControlState", New Object() {profileName, accessControlled})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateAccountProfileAccessControlState(ByVal profileName As String, ByVal accessControlled As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same argument order as the synchronous call, with the boxed EnabledDisabled value
        ' second.
        Return Me.BeginInvoke("UpdateAccountProfileAccessControlState", New Object() {profileName, accessControlled}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateAccountProfileAccessControlState(ByVal asyncResult As System.IAsyncResult)
        ' Surfaces any fault from the state change. The empty result array is discarded.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileAccessControlStateAsync(ByVal profileName As String, ByVal accessControlled As EnabledDisabled)
        ' Passes Nothing as userState from a two-argument overload, so overlapping calls through
        ' it clash like the one-argument overloads.
        Me.UpdateAccountProfileAccessControlStateAsync(profileName, accessControlled, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileAccessControlStateAsync(ByVal profileName As String, ByVal accessControlled As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate for this operation on its first asynchronous use.
        If (Me.UpdateAccountProfileAccessControlStateOperationCompleted Is Nothing) Then
            ' Binds to this proxy's handler and is reused afterwards.
            Me.UpdateAccountProfileAccessControlStateOperationCompleted = AddressOf Me.OnUpdateAccountProfileAccessControlStateOperationCompleted
        End If
        ' Builds the two-part argument array and starts the request. The outcome arrives via
        ' UpdateAccountProfileAccessControlStateCompleted.
        Me.InvokeAsync("UpdateAccountProfileAccessControlState", New Object() {profileName, accessControlled}, Me.UpdateAccountProfileAccessControlStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateAccountProfileAccessControlStateCompleted from the InvokeAsync completion.
    ''' </summary>
    Private Sub OnUpdateAccountProfileAccessControlStateOperationCompleted(ByVal arg As Object)
        ' If nothing is subscribed, the update's success or failure goes unreported.
        If (Not (Me.UpdateAccountProfileAccessControlStateCompletedEvent) Is Nothing) Then
            ' Casts to the type InvokeAsync passes to its callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result is forwarded, so handlers must use e.Error to tell whether the change was
            ' applied.
            RaiseEvent UpdateAccountProfileAccessControlStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccountProfileAccessControlState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccountProfileAccessControlState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String) As <System.Xml.Serialization.XmlElementAttribute("accessControlled")> EnabledDisabled
        ' Sends the profile name and expects the accessControlled element back as the single
        ' response part.
        Dim results() As Object = Me.Invoke("GetAccountProfileAccessControlState", New Object() {profileName})
        ' The value arrives already deserialized as EnabledDisabled, so CType here only
        ' unboxes it.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetAccountProfileAccessControlState(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The state is read afterwards by EndGetAccountProfileAccessControlState with the
        ' IAsyncResult returned here.
        Return Me.BeginInvoke("GetAccountProfileAccessControlState", New Object() {profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAccountProfileAccessControlState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Rethrows a fault if one occurred, otherwise returns the response parts with
        ' accessControlled at index 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unboxes the deserialized enum, as in the synchronous call.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileAccessControlStateAsync(ByVal profileName As String)
        ' Forwards Nothing as userState, so only one such request through this overload can be
        ' pending at a time.
        Me.GetAccountProfileAccessControlStateAsync(profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileAccessControlStateAsync(ByVal profileName As String, ByVal userState As Object)
        ' Completion delegate for the state lookup, created on first use only.
        If (Me.GetAccountProfileAccessControlStateOperationCompleted Is Nothing) Then
            ' The delegate is stored and reused by later calls on this proxy.
            Me.GetAccountProfileAccessControlStateOperationCompleted = AddressOf Me.OnGetAccountProfileAccessControlStateOperationCompleted
        End If
        ' Returns immediately. The state arrives through
        ' GetAccountProfileAccessControlStateCompleted.
        Me.InvokeAsync("GetAccountProfileAccessControlState", New Object() {profileName}, Me.GetAccountProfileAccessControlStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetAccountProfileAccessControlStateCompleted carrying the raw results.
    ''' </summary>
    Private Sub OnGetAccountProfileAccessControlStateOperationCompleted(ByVal arg As Object)
        ' The fetched state is discarded when no handler is attached.
        If (Not (Me.GetAccountProfileAccessControlStateCompletedEvent) Is Nothing) Then
            ' Matches the argument type InvokeAsync posts.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the Results array to GetAccountProfileAccessControlStateCompletedEventArgs,
            ' which is left to extract the enum value.
            RaiseEvent GetAccountProfileAccessControlStateCompleted(Me, New GetAccountProfileAccessControlStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccountProfileBooleanAttribu"& _ 
        "te", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccountProfileBooleanAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal booleanAttr As EnabledDisabled)
        ' presence and booleanAttr are both EnabledDisabled, so swapping them still compiles
        ' but sends the wrong values. The array is matched to the operation's parameters by
        ' position, so its order must stay profileName, attribute, presence, booleanAttr.
        Me.Invoke("UpdateAccountProfileBooleanAttribute", New Object() {profileName, attribute, presence, booleanAttr})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateAccountProfileBooleanAttribute(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal booleanAttr As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The four-element array must keep the synchronous call's order: profileName, attribute,
        ' presence, booleanAttr. The two EnabledDisabled values can be swapped without any compile
        ' error.
        Return Me.BeginInvoke("UpdateAccountProfileBooleanAttribute", New Object() {profileName, attribute, presence, booleanAttr}, callback, asyncState)
    End Function
    
End Class
