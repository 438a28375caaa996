' Exposes a remote SOAP service's user-account read and update operations as client calls built on
' SoapHttpClientProtocol. Each operation comes in up to four forms, and all of them go through the
' base class: a blocking call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke,
' and an event-based Async call through InvokeAsync. The Async form finishes in a private
' OnXxxOperationCompleted handler, which raises the public XxxCompleted event. Arguments travel as
' an object array whose order must match the parameters of the synchronous method carrying the
' SOAP attribute. Results come back as an object array with the return value at index 0, followed
' by each ByRef value in declaration order, and each operation's completion delegate is an
' instance field created on first use and then reused.
Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Starts UpdateUserAccount without blocking. The string must match the name of the
    ''' SOAP-attributed method on this class, because the base class finds its serialization
    ''' metadata by that name. The four values are serialized in this order, and the returned
    ''' IAsyncResult must later be passed to EndUpdateUserAccount.
    ''' </summary>
    Public Function BeginUpdateUserAccount(ByVal username As String, ByVal password As String, ByVal activeState As EnabledDisabled, ByVal accessControlledState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateUserAccount", New Object() {username, password, activeState, accessControlledState}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Blocks until the call started by BeginUpdateUserAccount finishes. There is no result to
    ''' unpack, but EndInvoke rethrows any fault or transport error, so it must still be called to
    ''' see failures.
    ''' </summary>
    Public Sub EndUpdateUserAccount(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Passes Nothing as userState, so the completed event reports a null UserState.
    ''' </summary>
    Public Overloads Sub UpdateUserAccountAsync(ByVal username As String, ByVal password As String, ByVal activeState As EnabledDisabled, ByVal accessControlledState As EnabledDisabled)
        Me.UpdateUserAccountAsync(username, password, activeState, accessControlledState, Nothing)
    End Sub

    ''' <summary>
    ''' Returns at once and reports the outcome through UpdateUserAccountCompleted. A failure of the
    ''' remote call is delivered in the event's Error property instead of being thrown here.
    ''' </summary>
    Public Overloads Sub UpdateUserAccountAsync(ByVal username As String, ByVal password As String, ByVal activeState As EnabledDisabled, ByVal accessControlledState As EnabledDisabled, ByVal userState As Object)
        ' The completion delegate is built once per instance and cached, so later calls reuse the
        ' same callback instead of creating a new one.
        If (Me.UpdateUserAccountOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountOperationCompleted = AddressOf Me.OnUpdateUserAccountOperationCompleted
        End If
        ' userState comes back unchanged in the event's UserState, which lets a handler tell
        ' overlapping calls apart. It is also the key that CancelAsync uses to find this call.
        Me.InvokeAsync("UpdateUserAccount", New Object() {username, password, activeState, accessControlledState}, Me.UpdateUserAccountOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Runs when InvokeAsync finishes, on the synchronization context captured when the call
    ''' started. It turns the base class's InvokeCompletedEventArgs into the public event's
    ''' arguments.
    ''' </summary>
    Private Sub OnUpdateUserAccountOperationCompleted(ByVal arg As Object)
        ' UpdateUserAccountCompletedEvent is the hidden delegate field that VB creates for the
        ' event. Checking it skips the cast and the argument construction when no handler is
        ' attached.
        If (Not (Me.UpdateUserAccountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns nothing, so plain AsyncCompletedEventArgs with error,
            ' cancellation flag and user state is enough, and invokeArgs.Results is ignored.
            RaiseEvent UpdateUserAccountCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Uses document/literal in wrapped style: the request is one element named after the
    ''' operation, with one child per parameter, and a Nothing username is written as an explicit
    ''' nil element instead of being left out. The response has three parts: the
    ''' accessControlledState element becomes the return value, while activeState and the list of
    ''' item elements fill the ByRef arguments.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccount", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetUserAccount(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal username As String, ByRef activeState As EnabledDisabled, <System.Xml.Serialization.XmlArrayItemAttribute("item")> ByRef result() As GetUserAccountResponseResult) As <System.Xml.Serialization.XmlElementAttribute("accessControlledState")> EnabledDisabled
        ' Invoke blocks and throws on a SOAP fault or transport error. On success, results(0) is
        ' the return value and the ByRef outputs follow in declaration order.
        Dim results() As Object = Me.Invoke("GetUserAccount", New Object() {username})
        ' Index 1 is activeState and index 2 is the result array, matching the ByRef parameter
        ' order. So a reply whose accessControlledState and activeState differ returns the first
        ' value and writes the second into activeState.
        activeState = CType(results(1), EnabledDisabled)
        result = CType(results(2), GetUserAccountResponseResult())
        Return CType(results(0), EnabledDisabled)
    End Function

    ''' <summary>
    ''' Only username goes into the request; the three response values are recovered in
    ''' EndGetUserAccount.
    ''' </summary>
    Public Function BeginGetUserAccount(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUserAccount", New Object() {username}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Unpacks the same three-element results array as GetUserAccount, with the same index order.
    ''' EndInvoke rethrows any failure before anything is assigned, so on error the ByRef arguments
    ''' keep the caller's values.
    ''' </summary>
    Public Function EndGetUserAccount(ByVal asyncResult As System.IAsyncResult, ByRef activeState As EnabledDisabled, ByRef result() As GetUserAccountResponseResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        activeState = CType(results(1), EnabledDisabled)
        result = CType(results(2), GetUserAccountResponseResult())
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Overloads Sub GetUserAccountAsync(ByVal username As String)
        Me.GetUserAccountAsync(username, Nothing)
    End Sub

    ''' <summary>
    ''' The results reach the handler through GetUserAccountCompletedEventArgs instead of ByRef
    ''' parameters, because an event-based call cannot write back into the caller's variables.
    ''' </summary>
    Public Overloads Sub GetUserAccountAsync(ByVal username As String, ByVal userState As Object)
        If (Me.GetUserAccountOperationCompleted Is Nothing) Then
            Me.GetUserAccountOperationCompleted = AddressOf Me.OnGetUserAccountOperationCompleted
        End If
        Me.InvokeAsync("GetUserAccount", New Object() {username}, Me.GetUserAccountOperationCompleted, userState)
    End Sub

    Private Sub OnGetUserAccountOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw results array is handed over along with the error, cancel flag and user
            ' state, so the values keep their index order: 0 is the return value, 1 is activeState
            ' and 2 is result.
            RaiseEvent GetUserAccountCompleted(Me, New GetUserAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Returns the single uniqueId response element. Because the return is marked IsNullable, a nil
    ''' element from the service comes back as Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountUniqueId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetUserAccountUniqueId(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal userName As String) As <System.Xml.Serialization.XmlElementAttribute("uniqueId", IsNullable:=True)> String
        ' results holds only the return value at index 0, since this operation has no ByRef
        ' parameters.
        Dim results() As Object = Me.Invoke("GetUserAccountUniqueId", New Object() {userName})
        Return CType(results(0), String)
    End Function

    Public Function BeginGetUserAccountUniqueId(ByVal userName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUserAccountUniqueId", New Object() {userName}, callback, asyncState)
    End Function

    ''' <summary>
    ''' EndInvoke rethrows failures; otherwise the single string is read from index 0.
    ''' </summary>
    Public Function EndGetUserAccountUniqueId(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), String)
    End Function

    Public Overloads Sub GetUserAccountUniqueIdAsync(ByVal userName As String)
        Me.GetUserAccountUniqueIdAsync(userName, Nothing)
    End Sub

    ''' <summary>
    ''' Uses the same lazy delegate caching as the other Async methods. The string result reaches
    ''' handlers through GetUserAccountUniqueIdCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub GetUserAccountUniqueIdAsync(ByVal userName As String, ByVal userState As Object)
        If (Me.GetUserAccountUniqueIdOperationCompleted Is Nothing) Then
            Me.GetUserAccountUniqueIdOperationCompleted = AddressOf Me.OnGetUserAccountUniqueIdOperationCompleted
        End If
        Me.InvokeAsync("GetUserAccountUniqueId", New Object() {userName}, Me.GetUserAccountUniqueIdOperationCompleted, userState)
    End Sub

    Private Sub OnGetUserAccountUniqueIdOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountUniqueIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The results array is passed on whole; its index 0 is the uniqueId string, which may
            ' be Nothing.
            RaiseEvent GetUserAccountUniqueIdCompleted(Me, New GetUserAccountUniqueIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends both names in the order old, then new, and either one is written as a nil element when
    ''' Nothing. The response carries no values.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateUserAccountName(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal oldUsername As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal newUsername As String)
        ' The returned array is discarded because it holds nothing, but a fault still comes out as
        ' an exception from Invoke.
        Me.Invoke("UpdateUserAccountName", New Object() {oldUsername, newUsername})
    End Sub

    Public Function BeginUpdateUserAccountName(ByVal oldUsername As String, ByVal newUsername As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateUserAccountName", New Object() {oldUsername, newUsername}, callback, asyncState)
    End Function

    Public Sub EndUpdateUserAccountName(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateUserAccountNameAsync(ByVal oldUsername As String, ByVal newUsername As String)
        Me.UpdateUserAccountNameAsync(oldUsername, newUsername, Nothing)
    End Sub

    ''' <summary>
    ''' Reports completion through UpdateUserAccountNameCompleted. The argument array must keep the
    ''' same order as the synchronous call.
    ''' </summary>
    Public Overloads Sub UpdateUserAccountNameAsync(ByVal oldUsername As String, ByVal newUsername As String, ByVal userState As Object)
        If (Me.UpdateUserAccountNameOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountNameOperationCompleted = AddressOf Me.OnUpdateUserAccountNameOperationCompleted
        End If
        Me.InvokeAsync("UpdateUserAccountName", New Object() {oldUsername, newUsername}, Me.UpdateUserAccountNameOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateUserAccountNameOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateUserAccountNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' As with the other update operations, only the error, cancellation flag and user
            ' state are passed on.
            RaiseEvent UpdateUserAccountNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes no parameters. The response wraps the list in a result element whose entries are item
    ''' elements, and these are deserialized into a GetUserAccountListResponseResult array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetUserAccountList() As <System.Xml.Serialization.XmlArrayItemAttribute("item"), System.Xml.Serialization.XmlArrayAttribute("result")> GetUserAccountListResponseResult()
        ' New Object(-1) {} is a zero-length array, because a VB array bound gives the highest
        ' index and -1 means no elements. This tells Invoke there are no request parameters.
        Dim results() As Object = Me.Invoke("GetUserAccountList", New Object(-1) {})
        Return CType(results(0), GetUserAccountListResponseResult())
    End Function

    Public Function BeginGetUserAccountList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUserAccountList", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Index 0 holds the list. If the response has no result element, the serializer leaves that
    ''' entry as Nothing, so callers should handle both Nothing and an empty array.
    ''' </summary>
    Public Function EndGetUserAccountList(ByVal asyncResult As System.IAsyncResult) As GetUserAccountListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), GetUserAccountListResponseResult())
    End Function

    Public Overloads Sub GetUserAccountListAsync()
        Me.GetUserAccountListAsync(Nothing)
    End Sub

    Public Overloads Sub GetUserAccountListAsync(ByVal userState As Object)
        If (Me.GetUserAccountListOperationCompleted Is Nothing) Then
            Me.GetUserAccountListOperationCompleted = AddressOf Me.OnGetUserAccountListOperationCompleted
        End If
        Me.InvokeAsync("GetUserAccountList", New Object(-1) {}, Me.GetUserAccountListOperationCompleted, userState)
    End Sub

    Private Sub OnGetUserAccountListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The list reaches handlers as the raw results array inside
            ' GetUserAccountListCompletedEventArgs, at index 0.
            RaiseEvent GetUserAccountListCompleted(Me, New GetUserAccountListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The action URI is split across two string literals joined with &amp;, which VB folds into
    ''' one constant, so the attribute still sees the full URI. maxConcurrentSessions is a
    ''' non-nullable Integer, so a value is always written, and this code checks no range before
    ''' sending.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountMaxConcurrentSe" & _
        "ssion", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateUserAccountMaxConcurrentSession(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal username As String, ByVal maxConcurrentSessions As Integer)
        ' The Integer is boxed into the argument array, and the reply carries no values.
        Me.Invoke("UpdateUserAccountMaxConcurrentSession", New Object() {username, maxConcurrentSessions})
    End Sub

    Public Function BeginUpdateUserAccountMaxConcurrentSession(ByVal username As String, ByVal maxConcurrentSessions As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateUserAccountMaxConcurrentSession", New Object() {username, maxConcurrentSessions}, callback, asyncState)
    End Function

    Public Sub EndUpdateUserAccountMaxConcurrentSession(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateUserAccountMaxConcurrentSessionAsync(ByVal username As String, ByVal maxConcurrentSessions As Integer)
        Me.UpdateUserAccountMaxConcurrentSessionAsync(username, maxConcurrentSessions, Nothing)
    End Sub

    ''' <summary>
    ''' Reports completion through UpdateUserAccountMaxConcurrentSessionCompleted, with no result
    ''' payload.
    ''' </summary>
    Public Overloads Sub UpdateUserAccountMaxConcurrentSessionAsync(ByVal username As String, ByVal maxConcurrentSessions As Integer, ByVal userState As Object)
        If (Me.UpdateUserAccountMaxConcurrentSessionOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountMaxConcurrentSessionOperationCompleted = AddressOf Me.OnUpdateUserAccountMaxConcurrentSessionOperationCompleted
        End If
        Me.InvokeAsync("UpdateUserAccountMaxConcurrentSession", New Object() {username, maxConcurrentSessions}, Me.UpdateUserAccountMaxConcurrentSessionOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateUserAccountMaxConcurrentSessionOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateUserAccountMaxConcurrentSessionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateUserAccountMaxConcurrentSessionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Returns the maxConcurrentSessions element as an Integer. The action literal is again joined
    ''' from two parts.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountMaxConcurrentSess" & _
        "ion", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetUserAccountMaxConcurrentSession(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal username As String) As <System.Xml.Serialization.XmlElementAttribute("maxConcurrentSessions")> Integer
        Dim results() As Object = Me.Invoke("GetUserAccountMaxConcurrentSession", New Object() {username})
        ' CType unboxes the Integer that the serializer placed at index 0.
        Return CType(results(0), Integer)
    End Function

    Public Function BeginGetUserAccountMaxConcurrentSession(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUserAccountMaxConcurrentSession", New Object() {username}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Does the same unboxing as the synchronous form, after EndInvoke has rethrown any failure.
    ''' </summary>
    Public Function EndGetUserAccountMaxConcurrentSession(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), Integer)
    End Function

    Public Overloads Sub GetUserAccountMaxConcurrentSessionAsync(ByVal username As String)
        Me.GetUserAccountMaxConcurrentSessionAsync(username, Nothing)
    End Sub

    ''' <summary>
    ''' The Integer result reaches handlers through
    ''' GetUserAccountMaxConcurrentSessionCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub GetUserAccountMaxConcurrentSessionAsync(ByVal username As String, ByVal userState As Object)
        If (Me.GetUserAccountMaxConcurrentSessionOperationCompleted Is Nothing) Then
            Me.GetUserAccountMaxConcurrentSessionOperationCompleted = AddressOf Me.OnGetUserAccountMaxConcurrentSessionOperationCompleted
        End If
        Me.InvokeAsync("GetUserAccountMaxConcurrentSession", New Object() {username}, Me.GetUserAccountMaxConcurrentSessionOperationCompleted, userState)
    End Sub

    Private Sub OnGetUserAccountMaxConcurrentSessionOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountMaxConcurrentSessionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUserAccountMaxConcurrentSessionCompleted(Me, New GetUserAccountMaxConcurrentSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends three values: the username, a presence flag and the identity value itself. Both
    ''' strings are nullable, so Nothing is sent as nil, and the value is sent whatever the presence
    ''' flag holds.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountChargeableUserI" & _
        "dentity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateUserAccountChargeableUserIdentity(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal username As String, ByVal chargeableUserIdentityPresence As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal chargeableUserIdentityValue As String)
        ' The argument order must match the parameter order of this method, because the serializer
        ' maps array entries to elements by position.
        Me.Invoke("UpdateUserAccountChargeableUserIdentity", New Object() {username, chargeableUserIdentityPresence, chargeableUserIdentityValue})
    End Sub

    Public Function BeginUpdateUserAccountChargeableUserIdentity(ByVal username As String, ByVal chargeableUserIdentityPresence As EnabledDisabled, ByVal chargeableUserIdentityValue As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateUserAccountChargeableUserIdentity", New Object() {username, chargeableUserIdentityPresence, chargeableUserIdentityValue}, callback, asyncState)
    End Function

    Public Sub EndUpdateUserAccountChargeableUserIdentity(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateUserAccountChargeableUserIdentityAsync(ByVal username As String, ByVal chargeableUserIdentityPresence As EnabledDisabled, ByVal chargeableUserIdentityValue As String)
        Me.UpdateUserAccountChargeableUserIdentityAsync(username, chargeableUserIdentityPresence, chargeableUserIdentityValue, Nothing)
    End Sub

    ''' <summary>
    ''' Caches its completion delegate like the other Async methods and sends the same three-value
    ''' array as the synchronous call.
    ''' </summary>
    Public Overloads Sub UpdateUserAccountChargeableUserIdentityAsync(ByVal username As String, ByVal chargeableUserIdentityPresence As EnabledDisabled, ByVal chargeableUserIdentityValue As String, ByVal userState As Object)
        If (Me.UpdateUserAccountChargeableUserIdentityOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountChargeableUserIdentityOperationCompleted = AddressOf Me.OnUpdateUserAccountChargeableUserIdentityOperationCompleted
        End If
        Me.InvokeAsync("UpdateUserAccountChargeableUserIdentity", New Object() {username, chargeableUserIdentityPresence, chargeableUserIdentityValue}, Me.UpdateUserAccountChargeableUserIdentityOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateUserAccountChargeableUserIdentityOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateUserAccountChargeableUserIdentityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateUserAccountChargeableUserIdentityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The return value is the chargeableUserIdentityPresence flag, and the identity value comes
    ''' back through the ByRef string, so one round trip gives both.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountChargeableUserIden" & _
        "tity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetUserAccountChargeableUserIdentity(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByRef chargeableUserIdentityValue As String) As <System.Xml.Serialization.XmlElementAttribute("chargeableUserIdentityPresence")> EnabledDisabled
        ' results(0) is the presence flag and results(1) is the identity value, which may be
        ' Nothing when the service sends a nil element.
        Dim results() As Object = Me.Invoke("GetUserAccountChargeableUserIdentity", New Object() {username})
        chargeableUserIdentityValue = CType(results(1), String)
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Function BeginGetUserAccountChargeableUserIdentity(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUserAccountChargeableUserIdentity", New Object() {username}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Unpacks the two parts the same way as the synchronous method. If EndInvoke throws,
    ''' chargeableUserIdentityValue keeps whatever the caller passed in.
    ''' </summary>
    Public Function EndGetUserAccountChargeableUserIdentity(ByVal asyncResult As System.IAsyncResult, ByRef chargeableUserIdentityValue As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        chargeableUserIdentityValue = CType(results(1), String)
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Overloads Sub GetUserAccountChargeableUserIdentityAsync(ByVal username As String)
        Me.GetUserAccountChargeableUserIdentityAsync(username, Nothing)
    End Sub

    Public Overloads Sub GetUserAccountChargeableUserIdentityAsync(ByVal username As String, ByVal userState As Object)
        If (Me.GetUserAccountChargeableUserIdentityOperationCompleted Is Nothing) Then
            Me.GetUserAccountChargeableUserIdentityOperationCompleted = AddressOf Me.OnGetUserAccountChargeableUserIdentityOperationCompleted
        End If
        Me.InvokeAsync("GetUserAccountChargeableUserIdentity", New Object() {username}, Me.GetUserAccountChargeableUserIdentityOperationCompleted, userState)
    End Sub

    Private Sub OnGetUserAccountChargeableUserIdentityOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountChargeableUserIdentityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The flag and the value both travel in the raw results array, at indexes 0 and 1.
            RaiseEvent GetUserAccountChargeableUserIdentityCompleted(Me, New GetUserAccountChargeableUserIdentityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Pairs a presence flag with an Integer timeout. The Integer is written whatever the flag
    ''' holds, so a caller must supply some value in every case.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountIdleTimeout", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateUserAccountIdleTimeout(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal username As String, ByVal idleTimeoutPresence As EnabledDisabled, ByVal idleTimeoutValue As Integer)
        ' Sends three values in the order username, presence, timeout. The call returns nothing
        ' and throws on a fault.
        Me.Invoke("UpdateUserAccountIdleTimeout", New Object() {username, idleTimeoutPresence, idleTimeoutValue})
    End Sub

    Public Function BeginUpdateUserAccountIdleTimeout(ByVal username As String, ByVal idleTimeoutPresence As EnabledDisabled, ByVal idleTimeoutValue As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateUserAccountIdleTimeout", New Object() {username, idleTimeoutPresence, idleTimeoutValue}, callback, asyncState)
    End Function

    Public Sub EndUpdateUserAccountIdleTimeout(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateUserAccountIdleTimeoutAsync(ByVal username As String, ByVal idleTimeoutPresence As EnabledDisabled, ByVal idleTimeoutValue As Integer)
        Me.UpdateUserAccountIdleTimeoutAsync(username, idleTimeoutPresence, idleTimeoutValue, Nothing)
    End Sub

    ''' <summary>
    ''' Like the other event-based calls, it caches its completion delegate and passes userState
    ''' through to UpdateUserAccountIdleTimeoutCompleted.
    ''' </summary>
    Public Overloads Sub UpdateUserAccountIdleTimeoutAsync(ByVal username As String, ByVal idleTimeoutPresence As EnabledDisabled, ByVal idleTimeoutValue As Integer, ByVal userState As Object)
        If (Me.UpdateUserAccountIdleTimeoutOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountIdleTimeoutOperationCompleted = AddressOf Me.OnUpdateUserAccountIdleTimeoutOperationCompleted
        End If
        Me.InvokeAsync("UpdateUserAccountIdleTimeout", New Object() {username, idleTimeoutPresence, idleTimeoutValue}, Me.UpdateUserAccountIdleTimeoutOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateUserAccountIdleTimeoutOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateUserAccountIdleTimeoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes on only the error, cancellation flag and user state, because the operation
            ' returns no data.
            RaiseEvent UpdateUserAccountIdleTimeoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

End Class
