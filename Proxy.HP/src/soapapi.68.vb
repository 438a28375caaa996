' Client-side proxy calls that send SOAP requests over HTTP to a remote configuration API. The
' calls cover the country code, RADIUS authentication realms addressed by name strings, and
' per-interface management access states and address restrictions. Most operations come in up to
' three shapes, and all of them go through the inherited protocol: a blocking call through Invoke,
' a Begin/End pair through BeginInvoke and EndInvoke, and an event-based Async overload. The Async
' overload ends in a private handler that raises a Completed event. Every shape passes the
' operation name as a string plus the parameters packed in signature order, and reads response
' values by position from an object array. The Async shapes share per-operation delegate fields
' that are created on first use and then reused.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Starts the update without blocking. The string must match the SOAP operation name, because
    ''' the inherited protocol resolves the operation and its metadata by that name. The returned
    ''' IAsyncResult has to be handed to EndUpdateCountryCode to finish the call.
    ''' </summary>
    Public Function BeginUpdateCountryCode(ByVal countryCode As CountryCode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateCountryCode", New Object() {countryCode}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits if the call is still running. There is no response value to read, but EndInvoke
    ''' rethrows any transport or SOAP fault, so skipping this call means failures go unseen.
    ''' </summary>
    Public Sub EndUpdateCountryCode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Passes Nothing as user state, so a handler of the completion event cannot tell overlapping
    ''' update calls apart by UserState.
    ''' </summary>
    Public Overloads Sub UpdateCountryCodeAsync(ByVal countryCode As CountryCode)
        Me.UpdateCountryCodeAsync(countryCode, Nothing)
    End Sub

    Public Overloads Sub UpdateCountryCodeAsync(ByVal countryCode As CountryCode, ByVal userState As Object)
        ' The completion delegate is built once and stored in the field, so later calls on this
        ' proxy reuse the same callback instead of allocating a new one each time.
        If (Me.UpdateCountryCodeOperationCompleted Is Nothing) Then
            Me.UpdateCountryCodeOperationCompleted = AddressOf Me.OnUpdateCountryCodeOperationCompleted
        End If
        ' InvokeAsync returns at once. When the exchange ends, the stored delegate receives an
        ' InvokeCompletedEventArgs, posted through the synchronization context captured by the
        ' event-based async machinery, so a UI caller gets the event on its own thread.
        Me.InvokeAsync("UpdateCountryCode", New Object() {countryCode}, Me.UpdateCountryCodeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Turns the protocol's completion argument into the public event. The update returns no value,
    ''' so only the error, the cancellation flag and the user state are passed on.
    ''' </summary>
    Private Sub OnUpdateCountryCodeOperationCompleted(ByVal arg As Object)
        ' This reads the event's hidden backing field. Because Is binds tighter than Not, the test
        ' means at least one handler is attached. With none attached, the outcome, including any
        ' error, is not reported anywhere.
        If (Not (Me.UpdateCountryCodeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateCountryCodeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Document/literal wrapped binding: the first string is the SOAPAction, and the request body
    ''' is one element named after the operation in the API namespace, with the parameters as its
    ''' children. The XmlElement on the return type names the response element that holds the value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetCountryCode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetCountryCode() As <System.Xml.Serialization.XmlElementAttribute("countryCode")> CountryCode
        ' New Object(-1) {} declares an upper bound of -1, which gives an empty argument array, so
        ' the wrapper element has no children. Invoke returns the deserialized response parts,
        ' with the return value at index 0.
        Dim results() As Object = Me.Invoke("GetCountryCode", New Object(-1) {})
        ' The countryCode response element is at index 0, and the cast unboxes it into
        ' CountryCode.
        Return CType(results(0), CountryCode)
    End Function

    ''' <summary>
    ''' Sends the same empty argument array as the blocking call. The name must stay in step with
    ''' GetCountryCode, whose attribute supplies the SOAP metadata.
    ''' </summary>
    Public Function BeginGetCountryCode(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetCountryCode", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' EndInvoke blocks until the response arrives and rethrows any fault. The country code is then
    ''' read from index 0, as in the blocking form.
    ''' </summary>
    Public Function EndGetCountryCode(ByVal asyncResult As System.IAsyncResult) As CountryCode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), CountryCode)
    End Function

    Public Overloads Sub GetCountryCodeAsync()
        Me.GetCountryCodeAsync(Nothing)
    End Sub

    ''' <summary>
    ''' Uses the same lazy delegate setup as the other Async methods. The field belongs to the
    ''' instance, so each proxy object builds its own delegate.
    ''' </summary>
    Public Overloads Sub GetCountryCodeAsync(ByVal userState As Object)
        If (Me.GetCountryCodeOperationCompleted Is Nothing) Then
            Me.GetCountryCodeOperationCompleted = AddressOf Me.OnGetCountryCodeOperationCompleted
        End If
        Me.InvokeAsync("GetCountryCode", New Object(-1) {}, Me.GetCountryCodeOperationCompleted, userState)
    End Sub

    Private Sub OnGetCountryCodeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCountryCodeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' This operation has a value to deliver, so the raw Results array goes into
            ' GetCountryCodeCompletedEventArgs together with the error, the cancellation flag and
            ' the user state.
            RaiseEvent GetCountryCodeCompleted(Me, New GetCountryCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' With IsNullable:=True on the string parameters, a Nothing argument is still written, as an
    ''' element marked xsi:nil, instead of being left out. The enum parameter has no such attribute
    ''' because a value type cannot be Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddRADIUSAuthenticationRealm", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub AddRADIUSAuthenticationRealm(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal radiusName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal realmName As String, ByVal useRegexState As EnabledDisabled)
        ' Each array slot is serialized under the parameter in the same position of the signature:
        ' vscName, radiusName, realmName, then useRegexState. Reordering the array alone would put
        ' values under the wrong elements.
        Me.Invoke("AddRADIUSAuthenticationRealm", New Object() {vscName, radiusName, realmName, useRegexState})
    End Sub

    ''' <summary>
    ''' Takes the same four values as the blocking form plus a callback and state. The callback runs
    ''' when the response arrives, and EndAddRADIUSAuthenticationRealm must then be called with the
    ''' IAsyncResult.
    ''' </summary>
    Public Function BeginAddRADIUSAuthenticationRealm(ByVal vscName As String, ByVal radiusName As String, ByVal realmName As String, ByVal useRegexState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddRADIUSAuthenticationRealm", New Object() {vscName, radiusName, realmName, useRegexState}, callback, asyncState)
    End Function

    ''' <summary>
    ''' There are no response parts to read. This is called for its blocking wait and for the
    ''' rethrow of any fault.
    ''' </summary>
    Public Sub EndAddRADIUSAuthenticationRealm(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub AddRADIUSAuthenticationRealmAsync(ByVal vscName As String, ByVal radiusName As String, ByVal realmName As String, ByVal useRegexState As EnabledDisabled)
        Me.AddRADIUSAuthenticationRealmAsync(vscName, radiusName, realmName, useRegexState, Nothing)
    End Sub

    ''' <summary>
    ''' If userState is an object already in use by an unfinished call on this proxy, InvokeAsync
    ''' throws. Give each overlapping call its own state object, or pass Nothing.
    ''' </summary>
    Public Overloads Sub AddRADIUSAuthenticationRealmAsync(ByVal vscName As String, ByVal radiusName As String, ByVal realmName As String, ByVal useRegexState As EnabledDisabled, ByVal userState As Object)
        If (Me.AddRADIUSAuthenticationRealmOperationCompleted Is Nothing) Then
            Me.AddRADIUSAuthenticationRealmOperationCompleted = AddressOf Me.OnAddRADIUSAuthenticationRealmOperationCompleted
        End If
        Me.InvokeAsync("AddRADIUSAuthenticationRealm", New Object() {vscName, radiusName, realmName, useRegexState}, Me.AddRADIUSAuthenticationRealmOperationCompleted, userState)
    End Sub

    Private Sub OnAddRADIUSAuthenticationRealmOperationCompleted(ByVal arg As Object)
        ' Handlers receive only error, cancellation and state, because the add operation returns
        ' nothing.
        If (Not (Me.AddRADIUSAuthenticationRealmCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddRADIUSAuthenticationRealmCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The request carries the same three nullable name elements as AddRADIUSAuthenticationRealm
    ''' and no regex flag, so a Nothing name still appears as a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteRADIUSAuthenticationRealm", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub DeleteRADIUSAuthenticationRealm(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal radiusName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal realmName As String)
        ' Argument order matches the signature: vscName, radiusName, realmName.
        Me.Invoke("DeleteRADIUSAuthenticationRealm", New Object() {vscName, radiusName, realmName})
    End Sub

    Public Function BeginDeleteRADIUSAuthenticationRealm(ByVal vscName As String, ByVal radiusName As String, ByVal realmName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same three-slot array as the blocking delete. A mismatch in count or order with that
        ' method's parameters breaks serialization of the request.
        Return Me.BeginInvoke("DeleteRADIUSAuthenticationRealm", New Object() {vscName, radiusName, realmName}, callback, asyncState)
    End Function

    Public Sub EndDeleteRADIUSAuthenticationRealm(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the delete and rethrows any fault raised during the exchange.
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub DeleteRADIUSAuthenticationRealmAsync(ByVal vscName As String, ByVal radiusName As String, ByVal realmName As String)
        Me.DeleteRADIUSAuthenticationRealmAsync(vscName, radiusName, realmName, Nothing)
    End Sub

    ''' <summary>
    ''' Follows the same cache-then-invoke sequence, with the delete's own delegate field.
    ''' </summary>
    Public Overloads Sub DeleteRADIUSAuthenticationRealmAsync(ByVal vscName As String, ByVal radiusName As String, ByVal realmName As String, ByVal userState As Object)
        If (Me.DeleteRADIUSAuthenticationRealmOperationCompleted Is Nothing) Then
            Me.DeleteRADIUSAuthenticationRealmOperationCompleted = AddressOf Me.OnDeleteRADIUSAuthenticationRealmOperationCompleted
        End If
        Me.InvokeAsync("DeleteRADIUSAuthenticationRealm", New Object() {vscName, radiusName, realmName}, Me.DeleteRADIUSAuthenticationRealmOperationCompleted, userState)
    End Sub

    Private Sub OnDeleteRADIUSAuthenticationRealmOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteRADIUSAuthenticationRealmCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteRADIUSAuthenticationRealmCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The action string is split with &amp; only to keep the line short. The two pieces join into
    ''' one constant that ends in the full operation name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRADIUSAuthenticationRe" & _
        "almRegexState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateRADIUSAuthenticationRealmRegexState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal radiusName As String, ByVal regexState As EnabledDisabled)
        ' Only vscName and radiusName go out with the flag. Unlike add and delete, no realm name
        ' is sent.
        Me.Invoke("UpdateRADIUSAuthenticationRealmRegexState", New Object() {vscName, radiusName, regexState})
    End Sub

    Public Function BeginUpdateRADIUSAuthenticationRealmRegexState(ByVal vscName As String, ByVal radiusName As String, ByVal regexState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The three values go out in the same order as the blocking form, with the callback and
        ' state passed through to BeginInvoke.
        Return Me.BeginInvoke("UpdateRADIUSAuthenticationRealmRegexState", New Object() {vscName, radiusName, regexState}, callback, asyncState)
    End Function

    Public Sub EndUpdateRADIUSAuthenticationRealmRegexState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateRADIUSAuthenticationRealmRegexStateAsync(ByVal vscName As String, ByVal radiusName As String, ByVal regexState As EnabledDisabled)
        Me.UpdateRADIUSAuthenticationRealmRegexStateAsync(vscName, radiusName, regexState, Nothing)
    End Sub

    ''' <summary>
    ''' The completion delegate is cached on first use, and the request is then queued with the
    ''' caller's state.
    ''' </summary>
    Public Overloads Sub UpdateRADIUSAuthenticationRealmRegexStateAsync(ByVal vscName As String, ByVal radiusName As String, ByVal regexState As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateRADIUSAuthenticationRealmRegexStateOperationCompleted Is Nothing) Then
            Me.UpdateRADIUSAuthenticationRealmRegexStateOperationCompleted = AddressOf Me.OnUpdateRADIUSAuthenticationRealmRegexStateOperationCompleted
        End If
        Me.InvokeAsync("UpdateRADIUSAuthenticationRealmRegexState", New Object() {vscName, radiusName, regexState}, Me.UpdateRADIUSAuthenticationRealmRegexStateOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateRADIUSAuthenticationRealmRegexStateOperationCompleted(ByVal arg As Object)
        ' Same handler guard as above: without a subscriber, the completion is ignored.
        If (Not (Me.UpdateRADIUSAuthenticationRealmRegexStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateRADIUSAuthenticationRealmRegexStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Concatenating an empty string leaves the action unchanged. The XmlArrayItem on the ByRef
    ''' result makes each array entry travel as an item element inside the result element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSAuthenticationRealm" & _
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetRADIUSAuthenticationRealm(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal radiusName As String, <System.Xml.Serialization.XmlArrayItemAttribute("item")> ByRef result As GetRADIUSAuthenticationRealmResponseResult()) As <System.Xml.Serialization.XmlElementAttribute("useRegexState")> EnabledDisabled
        ' Only the two names are sent. The ByRef result is used purely for output, so whatever the
        ' caller passed in is ignored and then overwritten.
        Dim results() As Object = Me.Invoke("GetRADIUSAuthenticationRealm", New Object() {vscName, radiusName})
        ' Index 1 is the first response part after the return value. For example, a response with
        ' a regex state and two realm entries gives results(0) holding the EnabledDisabled and
        ' results(1) holding an array of length two.
        result = CType(results(1), GetRADIUSAuthenticationRealmResponseResult())
        ' The return value is the useRegexState element, which is always at index 0 of results.
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Function BeginGetRADIUSAuthenticationRealm(ByVal vscName As String, ByVal radiusName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRADIUSAuthenticationRealm", New Object() {vscName, radiusName}, callback, asyncState)
    End Function

    ''' <summary>
    ''' If EndInvoke throws, neither the ByRef result nor the return value is assigned, so the
    ''' caller's array variable keeps its previous contents.
    ''' </summary>
    Public Function EndGetRADIUSAuthenticationRealm(ByVal asyncResult As System.IAsyncResult, ByRef result As GetRADIUSAuthenticationRealmResponseResult()) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        result = CType(results(1), GetRADIUSAuthenticationRealmResponseResult())
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Overloads Sub GetRADIUSAuthenticationRealmAsync(ByVal vscName As String, ByVal radiusName As String)
        Me.GetRADIUSAuthenticationRealmAsync(vscName, radiusName, Nothing)
    End Sub

    ''' <summary>
    ''' Builds the cached delegate if needed, then sends the two names with the caller's state.
    ''' </summary>
    Public Overloads Sub GetRADIUSAuthenticationRealmAsync(ByVal vscName As String, ByVal radiusName As String, ByVal userState As Object)
        If (Me.GetRADIUSAuthenticationRealmOperationCompleted Is Nothing) Then
            Me.GetRADIUSAuthenticationRealmOperationCompleted = AddressOf Me.OnGetRADIUSAuthenticationRealmOperationCompleted
        End If
        Me.InvokeAsync("GetRADIUSAuthenticationRealm", New Object() {vscName, radiusName}, Me.GetRADIUSAuthenticationRealmOperationCompleted, userState)
    End Sub

    Private Sub OnGetRADIUSAuthenticationRealmOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRADIUSAuthenticationRealmCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array goes into GetRADIUSAuthenticationRealmCompletedEventArgs, so
            ' both the regex state and the realm array reach the handler through one object.
            RaiseEvent GetRADIUSAuthenticationRealmCompleted(Me, New GetRADIUSAuthenticationRealmCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Five values go out in one wrapped request: the interface selector, followed by four access
    ''' states in the fixed order LAN, wireless, VPN, internet.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateManagementInterfaceAcc" & _
        "ess", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateManagementInterfaceAccess(ByVal managementInterface As ManagementInterface, ByVal lanAccessState As EnabledDisabled, ByVal wirelessAccessState As EnabledDisabled, ByVal vpnAccessState As EnabledDisabled, ByVal internetAccessState As EnabledDisabled)
        ' All four states are always sent, and none can be left unchanged by omission. To change
        ' one, a caller can read the current four with GetManagementInterfaceAccess and send them
        ' back with one altered.
        Me.Invoke("UpdateManagementInterfaceAccess", New Object() {managementInterface, lanAccessState, wirelessAccessState, vpnAccessState, internetAccessState})
    End Sub

    Public Function BeginUpdateManagementInterfaceAccess(ByVal managementInterface As ManagementInterface, ByVal lanAccessState As EnabledDisabled, ByVal wirelessAccessState As EnabledDisabled, ByVal vpnAccessState As EnabledDisabled, ByVal internetAccessState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The asynchronous start takes the same five values in the same order as the blocking
        ' form.
        Return Me.BeginInvoke("UpdateManagementInterfaceAccess", New Object() {managementInterface, lanAccessState, wirelessAccessState, vpnAccessState, internetAccessState}, callback, asyncState)
    End Function

    Public Sub EndUpdateManagementInterfaceAccess(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateManagementInterfaceAccessAsync(ByVal managementInterface As ManagementInterface, ByVal lanAccessState As EnabledDisabled, ByVal wirelessAccessState As EnabledDisabled, ByVal vpnAccessState As EnabledDisabled, ByVal internetAccessState As EnabledDisabled)
        Me.UpdateManagementInterfaceAccessAsync(managementInterface, lanAccessState, wirelessAccessState, vpnAccessState, internetAccessState, Nothing)
    End Sub

    ''' <summary>
    ''' Uses the same lazy delegate and InvokeAsync sequence as the other operations, carrying all
    ''' five values.
    ''' </summary>
    Public Overloads Sub UpdateManagementInterfaceAccessAsync(ByVal managementInterface As ManagementInterface, ByVal lanAccessState As EnabledDisabled, ByVal wirelessAccessState As EnabledDisabled, ByVal vpnAccessState As EnabledDisabled, ByVal internetAccessState As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateManagementInterfaceAccessOperationCompleted Is Nothing) Then
            Me.UpdateManagementInterfaceAccessOperationCompleted = AddressOf Me.OnUpdateManagementInterfaceAccessOperationCompleted
        End If
        Me.InvokeAsync("UpdateManagementInterfaceAccess", New Object() {managementInterface, lanAccessState, wirelessAccessState, vpnAccessState, internetAccessState}, Me.UpdateManagementInterfaceAccessOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateManagementInterfaceAccessOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateManagementInterfaceAccessCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateManagementInterfaceAccessCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The four states come back as four response parts. The LAN state is the return value, named
    ''' by the XmlElement on the return type, and the other three fill the ByRef parameters.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetManagementInterfaceAccess", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetManagementInterfaceAccess(ByVal managementInterface As ManagementInterface, ByRef wirelessAccessState As EnabledDisabled, ByRef vpnAccessState As EnabledDisabled, ByRef internetAccessState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("lanAccessState")> EnabledDisabled
        ' Only the interface selector is sent. The ByRef arguments carry nothing to the service
        ' and are assigned from the response below.
        Dim results() As Object = Me.Invoke("GetManagementInterfaceAccess", New Object() {managementInterface})
        ' Worked example: if the response holds LAN enabled, wireless disabled, VPN disabled and
        ' internet enabled, results has four slots in that order. Slots 1, 2 and 3 map to
        ' wireless, VPN and internet, and slot 0 becomes the return value.
        wirelessAccessState = CType(results(1), EnabledDisabled)
        vpnAccessState = CType(results(2), EnabledDisabled)
        internetAccessState = CType(results(3), EnabledDisabled)
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Function BeginGetManagementInterfaceAccess(ByVal managementInterface As ManagementInterface, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetManagementInterfaceAccess", New Object() {managementInterface}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Uses the same slot mapping as the blocking call. The three ByRef parameters must stay
    ''' aligned with results indices 1 to 3.
    ''' </summary>
    Public Function EndGetManagementInterfaceAccess(ByVal asyncResult As System.IAsyncResult, ByRef wirelessAccessState As EnabledDisabled, ByRef vpnAccessState As EnabledDisabled, ByRef internetAccessState As EnabledDisabled) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        wirelessAccessState = CType(results(1), EnabledDisabled)
        vpnAccessState = CType(results(2), EnabledDisabled)
        internetAccessState = CType(results(3), EnabledDisabled)
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Overloads Sub GetManagementInterfaceAccessAsync(ByVal managementInterface As ManagementInterface)
        Me.GetManagementInterfaceAccessAsync(managementInterface, Nothing)
    End Sub

    ''' <summary>
    ''' Caches the completion delegate on first use, then sends the interface selector with the
    ''' caller's state.
    ''' </summary>
    Public Overloads Sub GetManagementInterfaceAccessAsync(ByVal managementInterface As ManagementInterface, ByVal userState As Object)
        If (Me.GetManagementInterfaceAccessOperationCompleted Is Nothing) Then
            Me.GetManagementInterfaceAccessOperationCompleted = AddressOf Me.OnGetManagementInterfaceAccessOperationCompleted
        End If
        Me.InvokeAsync("GetManagementInterfaceAccess", New Object() {managementInterface}, Me.GetManagementInterfaceAccessOperationCompleted, userState)
    End Sub

    Private Sub OnGetManagementInterfaceAccessOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetManagementInterfaceAccessCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed event argument class receives the whole four-slot Results array, so a
            ' handler reads the states from it in the same positional order.
            RaiseEvent GetManagementInterfaceAccessCompleted(Me, New GetManagementInterfaceAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Address and mask are plain strings passed through unparsed. No format check happens on this
    ''' side, so the service receives the values exactly as written.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddManagementInterfaceAddressR" & _
        "estriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub AddManagementInterfaceAddressRestriction(ByVal managementInterface As ManagementInterface, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal ipMask As String)
        ' The array order of interface, address and mask follows the signature, which sets the
        ' element order in the request.
        Me.Invoke("AddManagementInterfaceAddressRestriction", New Object() {managementInterface, ipAddress, ipMask})
    End Sub

    Public Function BeginAddManagementInterfaceAddressRestriction(ByVal managementInterface As ManagementInterface, ByVal ipAddress As String, ByVal ipMask As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. EndAddManagementInterfaceAddressRestriction
        ' must be called to complete it.
        Return Me.BeginInvoke("AddManagementInterfaceAddressRestriction", New Object() {managementInterface, ipAddress, ipMask}, callback, asyncState)
    End Function

    Public Sub EndAddManagementInterfaceAddressRestriction(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the add call, since there is no value to return.
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub AddManagementInterfaceAddressRestrictionAsync(ByVal managementInterface As ManagementInterface, ByVal ipAddress As String, ByVal ipMask As String)
        Me.AddManagementInterfaceAddressRestrictionAsync(managementInterface, ipAddress, ipMask, Nothing)
    End Sub

    ''' <summary>
    ''' The per-operation delegate field is filled once, and later calls on this proxy reuse it.
    ''' </summary>
    Public Overloads Sub AddManagementInterfaceAddressRestrictionAsync(ByVal managementInterface As ManagementInterface, ByVal ipAddress As String, ByVal ipMask As String, ByVal userState As Object)
        If (Me.AddManagementInterfaceAddressRestrictionOperationCompleted Is Nothing) Then
            Me.AddManagementInterfaceAddressRestrictionOperationCompleted = AddressOf Me.OnAddManagementInterfaceAddressRestrictionOperationCompleted
        End If
        Me.InvokeAsync("AddManagementInterfaceAddressRestriction", New Object() {managementInterface, ipAddress, ipMask}, Me.AddManagementInterfaceAddressRestrictionOperationCompleted, userState)
    End Sub

    Private Sub OnAddManagementInterfaceAddressRestrictionOperationCompleted(ByVal arg As Object)
        ' Only error, cancellation and state are raised, because the add operation returns
        ' nothing.
        If (Not (Me.AddManagementInterfaceAddressRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddManagementInterfaceAddressRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes the same interface, address and mask arguments as the add operation. The address and
    ''' mask are nullable, so Nothing travels as a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteManagementInterfaceAddr" & _
        "essRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub DeleteManagementInterfaceAddressRestriction(ByVal managementInterface As ManagementInterface, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal ipMask As String)
        ' Blocks until the service replies. Any SOAP fault surfaces here as an exception from
        ' Invoke.
        Me.Invoke("DeleteManagementInterfaceAddressRestriction", New Object() {managementInterface, ipAddress, ipMask})
    End Sub

End Class
