' Turns calls to a remote SOAP API into .NET methods that read and change access-controller
' settings and public-access web-site options. Each operation is built on SoapHttpClientProtocol
' and comes in up to four forms. A blocking method calls Invoke, a Begin/End pair wraps
' BeginInvoke/EndInvoke, and Async overloads call InvokeAsync and report back through a private
' completion handler and a Completed event. Arguments go out as an Object array whose order must
' match the wrapped request elements. Replies come back as an Object array: the first entry is the
' return value and later entries fill ByRef parameters in order. Each operation's Async form
' creates its callback delegate once and keeps it in a field of the class for every later call.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Runs when an InvokeAsync call for GetSecurityAuth finishes, with arg being the
    ''' InvokeCompletedEventArgs built by the base class. The event's backing field is checked
    ''' first, so no event-args object is built when no handler is attached.
    ''' </summary>
    Private Sub OnGetSecurityAuthOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSecurityAuthCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are passed on unchanged, so a failed call
            ' shows up in the event's Error instead of being thrown here.
            RaiseEvent GetSecurityAuthCompleted(Me, New GetSecurityAuthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Literal, wrapped document style puts the whole request body in one element named after the
    ''' operation, in the request namespace, with one child per argument. The first string is the
    ''' SOAPAction header value the server dispatches on.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccessControllerSecret", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccessControllerSecret(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal secret As String)
        ' IsNullable on secret means a Nothing secret is written as an element marked xsi:nil
        ' rather than left out. The operation has no output, so the array Invoke returns is
        ' discarded, and a SOAP fault reaches the caller as a SoapException thrown from here.
        Me.Invoke("UpdateAccessControllerSecret", New Object() {secret})
    End Sub

    ''' <summary>
    ''' Starts the same request without blocking. callback runs when the response arrives, and
    ''' asyncState is handed back on the IAsyncResult, which must later go to
    ''' EndUpdateAccessControllerSecret to finish the call.
    ''' </summary>
    Public Function BeginUpdateAccessControllerSecret(ByVal secret As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateAccessControllerSecret", New Object() {secret}, callback, asyncState)
    End Function

    Public Sub EndUpdateAccessControllerSecret(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits if the call is still running and rethrows any error it met. Its result
        ' array is ignored because this operation returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateAccessControllerSecretAsync(ByVal secret As String)
        ' Passes Nothing as userState, so handlers cannot tell apart overlapping calls made
        ' through this overload.
        Me.UpdateAccessControllerSecretAsync(secret, Nothing)
    End Sub

    Public Overloads Sub UpdateAccessControllerSecretAsync(ByVal secret As String, ByVal userState As Object)
        ' The delegate is created on first use and kept in the field, so later calls reuse the
        ' same callback instead of allocating a new one each time.
        If (Me.UpdateAccessControllerSecretOperationCompleted Is Nothing) Then
            Me.UpdateAccessControllerSecretOperationCompleted = AddressOf Me.OnUpdateAccessControllerSecretOperationCompleted
        End If
        ' InvokeAsync returns at once. When the call ends, the base class posts the completion
        ' delegate with userState through the synchronization context captured at the start, so a
        ' call started on a UI thread completes on that thread.
        Me.InvokeAsync("UpdateAccessControllerSecret", New Object() {secret}, Me.UpdateAccessControllerSecretOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateAccessControllerSecretOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAccessControllerSecretCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Update operations carry no result, so a plain AsyncCompletedEventArgs holds only
            ' Error, Cancelled and UserState, and invokeArgs.Results is dropped.
            RaiseEvent UpdateAccessControllerSecretCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends an empty wrapped request and reads a wrapped response whose single child element is
    ''' named secret.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccessControllerSecret", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccessControllerSecret() As <System.Xml.Serialization.XmlElementAttribute("secret", IsNullable:=true)> String
        ' New Object(-1) {} has upper bound -1, which means zero elements, because the operation
        ' takes no arguments. Invoke returns one entry per response part in order, so results(0)
        ' holds the secret, and a nil element yields Nothing.
        Dim results() As Object = Me.Invoke("GetAccessControllerSecret", New Object(-1) {})
        Return CType(results(0),String)
    End Function

    Public Function BeginGetAccessControllerSecret(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetAccessControllerSecret", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Must receive the IAsyncResult from BeginGetAccessControllerSecret. The array EndInvoke
    ''' returns has the same one-entry layout as in the blocking call.
    ''' </summary>
    Public Function EndGetAccessControllerSecret(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' Forwards with Nothing as userState; every call through this overload reports the same
    ''' Nothing state back to handlers.
    ''' </summary>
    Public Overloads Sub GetAccessControllerSecretAsync()
        Me.GetAccessControllerSecretAsync(Nothing)
    End Sub

    Public Overloads Sub GetAccessControllerSecretAsync(ByVal userState As Object)
        If (Me.GetAccessControllerSecretOperationCompleted Is Nothing) Then
            Me.GetAccessControllerSecretOperationCompleted = AddressOf Me.OnGetAccessControllerSecretOperationCompleted
        End If
        Me.InvokeAsync("GetAccessControllerSecret", New Object(-1) {}, Me.GetAccessControllerSecretOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Unlike the update handlers, this passes the full Results array to
    ''' GetAccessControllerSecretCompletedEventArgs. That array is the only path by which the
    ''' returned secret reaches the event handler.
    ''' </summary>
    Private Sub OnGetAccessControllerSecretOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAccessControllerSecretCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetAccessControllerSecretCompleted(Me, New GetAccessControllerSecretCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccessControllerPorts", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccessControllerPorts(ByVal httpsPort As Integer, ByVal httpPort As Integer)
        ' The two ports are boxed in the order httpsPort, httpPort, and that order fills the
        ' request's child elements by position. Swapping them in the array would send each value
        ' under the other name.
        Me.Invoke("UpdateAccessControllerPorts", New Object() {httpsPort, httpPort})
    End Sub

    Public Function BeginUpdateAccessControllerPorts(ByVal httpsPort As Integer, ByVal httpPort As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateAccessControllerPorts", New Object() {httpsPort, httpPort}, callback, asyncState)
    End Function

    Public Sub EndUpdateAccessControllerPorts(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateAccessControllerPortsAsync(ByVal httpsPort As Integer, ByVal httpPort As Integer)
        Me.UpdateAccessControllerPortsAsync(httpsPort, httpPort, Nothing)
    End Sub

    ''' <summary>
    ''' No range check is made on either port here. Any Integer is sent as given, and any limit is
    ''' up to the server.
    ''' </summary>
    Public Overloads Sub UpdateAccessControllerPortsAsync(ByVal httpsPort As Integer, ByVal httpPort As Integer, ByVal userState As Object)
        If (Me.UpdateAccessControllerPortsOperationCompleted Is Nothing) Then
            Me.UpdateAccessControllerPortsOperationCompleted = AddressOf Me.OnUpdateAccessControllerPortsOperationCompleted
        End If
        Me.InvokeAsync("UpdateAccessControllerPorts", New Object() {httpsPort, httpPort}, Me.UpdateAccessControllerPortsOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateAccessControllerPortsOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAccessControllerPortsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateAccessControllerPortsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The return value maps to the response element httpsPort and the ByRef parameter to httpPort,
    ''' so one round trip yields both ports.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccessControllerPorts", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccessControllerPorts(ByRef httpPort As Integer) As <System.Xml.Serialization.XmlElementAttribute("httpsPort")> Integer
        Dim results() As Object = Me.Invoke("GetAccessControllerPorts", New Object(-1) {})
        ' results follows the response order, with index 0 holding the return value and index 1
        ' the out value. For a reply carrying httpsPort 443 and httpPort 80, results is {443, 80},
        ' so httpPort becomes 80 and 443 is returned.
        httpPort = CType(results(1),Integer)
        Return CType(results(0),Integer)
    End Function

    Public Function BeginGetAccessControllerPorts(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetAccessControllerPorts", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Unpacks the same way as GetAccessControllerPorts, applied to the array EndInvoke yields once
    ''' the call from BeginGetAccessControllerPorts is done. httpPort is set only after the call
    ''' completes.
    ''' </summary>
    Public Function EndGetAccessControllerPorts(ByVal asyncResult As System.IAsyncResult, ByRef httpPort As Integer) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        httpPort = CType(results(1),Integer)
        Return CType(results(0),Integer)
    End Function

    Public Overloads Sub GetAccessControllerPortsAsync()
        Me.GetAccessControllerPortsAsync(Nothing)
    End Sub

    Public Overloads Sub GetAccessControllerPortsAsync(ByVal userState As Object)
        ' Same lazy creation of the completion delegate as the other operations, kept in this
        ' operation's own field.
        If (Me.GetAccessControllerPortsOperationCompleted Is Nothing) Then
            Me.GetAccessControllerPortsOperationCompleted = AddressOf Me.OnGetAccessControllerPortsOperationCompleted
        End If
        Me.InvokeAsync("GetAccessControllerPorts", New Object(-1) {}, Me.GetAccessControllerPortsOperationCompleted, userState)
    End Sub

    Private Sub OnGetAccessControllerPortsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAccessControllerPortsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Both ports arrive together inside Results for the typed event args, and nothing is
            ' unpacked in this handler.
            RaiseEvent GetAccessControllerPortsCompleted(Me, New GetAccessControllerPortsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccessControllerSecureLogin", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccessControllerSecureLogin(ByVal state As EnabledDisabled)
        ' state is an EnabledDisabled value, and the XML serializer writes enum values by name.
        ' The names therefore have to match what the server's schema accepts.
        Me.Invoke("UpdateAccessControllerSecureLogin", New Object() {state})
    End Sub

    Public Function BeginUpdateAccessControllerSecureLogin(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateAccessControllerSecureLogin", New Object() {state}, callback, asyncState)
    End Function

    Public Sub EndUpdateAccessControllerSecureLogin(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateAccessControllerSecureLoginAsync(ByVal state As EnabledDisabled)
        Me.UpdateAccessControllerSecureLoginAsync(state, Nothing)
    End Sub

    Public Overloads Sub UpdateAccessControllerSecureLoginAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateAccessControllerSecureLoginOperationCompleted Is Nothing) Then
            Me.UpdateAccessControllerSecureLoginOperationCompleted = AddressOf Me.OnUpdateAccessControllerSecureLoginOperationCompleted
        End If
        Me.InvokeAsync("UpdateAccessControllerSecureLogin", New Object() {state}, Me.UpdateAccessControllerSecureLoginOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateAccessControllerSecureLoginOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAccessControllerSecureLoginCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateAccessControllerSecureLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccessControllerSecureLogin", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccessControllerSecureLogin() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetAccessControllerSecureLogin", New Object(-1) {})
        ' The response element is named state, and CType unboxes results(0) back to the enum type.
        Return CType(results(0),EnabledDisabled)
    End Function

    Public Function BeginGetAccessControllerSecureLogin(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetAccessControllerSecureLogin", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Must receive the IAsyncResult from BeginGetAccessControllerSecureLogin. results(0) is
    ''' converted exactly as in the blocking form.
    ''' </summary>
    Public Function EndGetAccessControllerSecureLogin(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function

    Public Overloads Sub GetAccessControllerSecureLoginAsync()
        Me.GetAccessControllerSecureLoginAsync(Nothing)
    End Sub

    Public Overloads Sub GetAccessControllerSecureLoginAsync(ByVal userState As Object)
        If (Me.GetAccessControllerSecureLoginOperationCompleted Is Nothing) Then
            Me.GetAccessControllerSecureLoginOperationCompleted = AddressOf Me.OnGetAccessControllerSecureLoginOperationCompleted
        End If
        ' The empty argument array is built fresh on each call, just as in the blocking and Begin
        ' forms.
        Me.InvokeAsync("GetAccessControllerSecureLogin", New Object(-1) {}, Me.GetAccessControllerSecureLoginOperationCompleted, userState)
    End Sub

    Private Sub OnGetAccessControllerSecureLoginOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAccessControllerSecureLoginCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetAccessControllerSecureLoginCompleted(Me, New GetAccessControllerSecureLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Has the same shape as the secure-login pair but a separate operation name and SOAPAction, so
    ''' the two settings are read and written independently.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccessControllerSSLv2Login", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccessControllerSSLv2Login(ByVal state As EnabledDisabled)
        Me.Invoke("UpdateAccessControllerSSLv2Login", New Object() {state})
    End Sub

    Public Function BeginUpdateAccessControllerSSLv2Login(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateAccessControllerSSLv2Login", New Object() {state}, callback, asyncState)
    End Function

    Public Sub EndUpdateAccessControllerSSLv2Login(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateAccessControllerSSLv2LoginAsync(ByVal state As EnabledDisabled)
        Me.UpdateAccessControllerSSLv2LoginAsync(state, Nothing)
    End Sub

    Public Overloads Sub UpdateAccessControllerSSLv2LoginAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Uses its own delegate field. Sharing a field with the secure-login operation would route
        ' its completion to the wrong event.
        If (Me.UpdateAccessControllerSSLv2LoginOperationCompleted Is Nothing) Then
            Me.UpdateAccessControllerSSLv2LoginOperationCompleted = AddressOf Me.OnUpdateAccessControllerSSLv2LoginOperationCompleted
        End If
        Me.InvokeAsync("UpdateAccessControllerSSLv2Login", New Object() {state}, Me.UpdateAccessControllerSSLv2LoginOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateAccessControllerSSLv2LoginOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAccessControllerSSLv2LoginCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' As with the other update handlers, a server fault arrives in Error rather than being
            ' thrown.
            RaiseEvent UpdateAccessControllerSSLv2LoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccessControllerSSLv2Login", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccessControllerSSLv2Login() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetAccessControllerSSLv2Login", New Object(-1) {})
        Return CType(results(0),EnabledDisabled)
    End Function

    Public Function BeginGetAccessControllerSSLv2Login(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetAccessControllerSSLv2Login", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Converts results(0) to EnabledDisabled the same way GetAccessControllerSSLv2Login does.
    ''' </summary>
    Public Function EndGetAccessControllerSSLv2Login(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function

    Public Overloads Sub GetAccessControllerSSLv2LoginAsync()
        Me.GetAccessControllerSSLv2LoginAsync(Nothing)
    End Sub

    Public Overloads Sub GetAccessControllerSSLv2LoginAsync(ByVal userState As Object)
        If (Me.GetAccessControllerSSLv2LoginOperationCompleted Is Nothing) Then
            Me.GetAccessControllerSSLv2LoginOperationCompleted = AddressOf Me.OnGetAccessControllerSSLv2LoginOperationCompleted
        End If
        Me.InvokeAsync("GetAccessControllerSSLv2Login", New Object(-1) {}, Me.GetAccessControllerSSLv2LoginOperationCompleted, userState)
    End Sub

    Private Sub OnGetAccessControllerSSLv2LoginOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAccessControllerSSLv2LoginCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The SSLv2 state stays inside Results for
            ' GetAccessControllerSSLv2LoginCompletedEventArgs.
            RaiseEvent GetAccessControllerSSLv2LoginCompleted(Me, New GetAccessControllerSSLv2LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes ten values, five EnabledDisabled and five Integer. The Object array below must keep
    ''' exactly this parameter order because request elements are filled by position.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdatePublicAccessWebSiteOptions", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePublicAccessWebSiteOptions(ByVal subscriptionPlanPurchase As EnabledDisabled, ByVal userAccountCreation As EnabledDisabled, ByVal maxUserAccountCreation As Integer, ByVal maxUserAccountCreationDelay As Integer, ByVal deleteInvalid As EnabledDisabled, ByVal deleteInvalidDelay As Integer, ByVal deleteNotActivated As EnabledDisabled, ByVal deleteNotActivatedDelay As Integer, ByVal freeAccessAllowed As EnabledDisabled, ByVal freeAccessValidityTimeout As Integer)
        ' All ten values are sent on every call, so this method cannot send only the option being
        ' changed. A caller who wants to keep the others can read them first with
        ' GetPublicAccessWebSiteOptions and pass them back.
        Me.Invoke("UpdatePublicAccessWebSiteOptions", New Object() {subscriptionPlanPurchase, userAccountCreation, maxUserAccountCreation, maxUserAccountCreationDelay, deleteInvalid, deleteInvalidDelay, deleteNotActivated, deleteNotActivatedDelay, freeAccessAllowed, freeAccessValidityTimeout})
    End Sub

    Public Function BeginUpdatePublicAccessWebSiteOptions(ByVal subscriptionPlanPurchase As EnabledDisabled, ByVal userAccountCreation As EnabledDisabled, ByVal maxUserAccountCreation As Integer, ByVal maxUserAccountCreationDelay As Integer, ByVal deleteInvalid As EnabledDisabled, ByVal deleteInvalidDelay As Integer, ByVal deleteNotActivated As EnabledDisabled, ByVal deleteNotActivatedDelay As Integer, ByVal freeAccessAllowed As EnabledDisabled, ByVal freeAccessValidityTimeout As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This is the second copy of the ten-element array. The blocking, Begin and Async forms
        ' each build their own copy, and all three must stay in the same order.
        Return Me.BeginInvoke("UpdatePublicAccessWebSiteOptions", New Object() {subscriptionPlanPurchase, userAccountCreation, maxUserAccountCreation, maxUserAccountCreationDelay, deleteInvalid, deleteInvalidDelay, deleteNotActivated, deleteNotActivatedDelay, freeAccessAllowed, freeAccessValidityTimeout}, callback, asyncState)
    End Function

    Public Sub EndUpdatePublicAccessWebSiteOptions(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Forwards all ten options unchanged and adds Nothing as userState.
    ''' </summary>
    Public Overloads Sub UpdatePublicAccessWebSiteOptionsAsync(ByVal subscriptionPlanPurchase As EnabledDisabled, ByVal userAccountCreation As EnabledDisabled, ByVal maxUserAccountCreation As Integer, ByVal maxUserAccountCreationDelay As Integer, ByVal deleteInvalid As EnabledDisabled, ByVal deleteInvalidDelay As Integer, ByVal deleteNotActivated As EnabledDisabled, ByVal deleteNotActivatedDelay As Integer, ByVal freeAccessAllowed As EnabledDisabled, ByVal freeAccessValidityTimeout As Integer)
        Me.UpdatePublicAccessWebSiteOptionsAsync(subscriptionPlanPurchase, userAccountCreation, maxUserAccountCreation, maxUserAccountCreationDelay, deleteInvalid, deleteInvalidDelay, deleteNotActivated, deleteNotActivatedDelay, freeAccessAllowed, freeAccessValidityTimeout, Nothing)
    End Sub

    Public Overloads Sub UpdatePublicAccessWebSiteOptionsAsync(ByVal subscriptionPlanPurchase As EnabledDisabled, ByVal userAccountCreation As EnabledDisabled, ByVal maxUserAccountCreation As Integer, ByVal maxUserAccountCreationDelay As Integer, ByVal deleteInvalid As EnabledDisabled, ByVal deleteInvalidDelay As Integer, ByVal deleteNotActivated As EnabledDisabled, ByVal deleteNotActivatedDelay As Integer, ByVal freeAccessAllowed As EnabledDisabled, ByVal freeAccessValidityTimeout As Integer, ByVal userState As Object)
        If (Me.UpdatePublicAccessWebSiteOptionsOperationCompleted Is Nothing) Then
            Me.UpdatePublicAccessWebSiteOptionsOperationCompleted = AddressOf Me.OnUpdatePublicAccessWebSiteOptionsOperationCompleted
        End If
        ' This is the third copy of the same ten-element argument array, started without blocking.
        Me.InvokeAsync("UpdatePublicAccessWebSiteOptions", New Object() {subscriptionPlanPurchase, userAccountCreation, maxUserAccountCreation, maxUserAccountCreationDelay, deleteInvalid, deleteInvalidDelay, deleteNotActivated, deleteNotActivatedDelay, freeAccessAllowed, freeAccessValidityTimeout}, Me.UpdatePublicAccessWebSiteOptionsOperationCompleted, userState)
    End Sub

    Private Sub OnUpdatePublicAccessWebSiteOptionsOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdatePublicAccessWebSiteOptionsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only Error, Cancelled and UserState, since the update returns no options.
            RaiseEvent UpdatePublicAccessWebSiteOptionsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Mirrors UpdatePublicAccessWebSiteOptions: the first option is the return value, mapped to
    ''' subscriptionPlanPurchase. The other nine come back through ByRef parameters in the same
    ''' order the update method takes them.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPublicAccessWebSiteOptions", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPublicAccessWebSiteOptions(ByRef userAccountCreation As EnabledDisabled, ByRef maxUserAccountCreation As Integer, ByRef maxUserAccountCreationDelay As Integer, ByRef deleteInvalid As EnabledDisabled, ByRef deleteInvalidDelay As Integer, ByRef deleteNotActivated As EnabledDisabled, ByRef deleteNotActivatedDelay As Integer, ByRef freeAccessAllowed As EnabledDisabled, ByRef freeAccessValidityTimeout As Integer) As <System.Xml.Serialization.XmlElementAttribute("subscriptionPlanPurchase")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetPublicAccessWebSiteOptions", New Object(-1) {})
        ' results(n), for n from 1 to 9, lines up with the nth ByRef parameter. For a response
        ' whose first three entries are A, B and 5, the method returns A, sets userAccountCreation
        ' to B and sets maxUserAccountCreation to 5.
        userAccountCreation = CType(results(1),EnabledDisabled)
        maxUserAccountCreation = CType(results(2),Integer)
        maxUserAccountCreationDelay = CType(results(3),Integer)
        deleteInvalid = CType(results(4),EnabledDisabled)
        deleteInvalidDelay = CType(results(5),Integer)
        deleteNotActivated = CType(results(6),EnabledDisabled)
        deleteNotActivatedDelay = CType(results(7),Integer)
        freeAccessAllowed = CType(results(8),EnabledDisabled)
        freeAccessValidityTimeout = CType(results(9),Integer)
        ' results(0) is read last, only for the return value, so the out parameters are already
        ' set when the caller gets the subscription-plan state.
        Return CType(results(0),EnabledDisabled)
    End Function

    ''' <summary>
    ''' Starts the read without blocking. The array EndInvoke later gives for this IAsyncResult has
    ''' the same ten-entry layout that GetPublicAccessWebSiteOptions unpacks.
    ''' </summary>
    Public Function BeginGetPublicAccessWebSiteOptions(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetPublicAccessWebSiteOptions", New Object(-1) {}, callback, asyncState)
    End Function

End Class
