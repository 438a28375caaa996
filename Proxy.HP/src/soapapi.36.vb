' Provides SOAP calls that read and change the security settings of a virtual SC named by vscName.
' These cover MAC-based authentication, WEP keys, wireless protection with its authentication and
' RADIUS options, and a pre-shared key. Most operations come in three forms: a blocking call
' through Invoke, a Begin/End pair over BeginInvoke and EndInvoke, and an XxxAsync method whose
' completion raises an XxxCompleted event. Every form sends the same argument array in the same
' order. Read operations receive an object array: element 0 is the declared return value, and the
' later elements fill the ByRef parameters in order. The SendOrPostCallback fields are the only
' state declared here; each is created on first asynchronous use and reused afterwards.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion delegate for UpdateVirtualSCMACBasedAuthAsync. It stays Nothing until that method
    ''' first runs, and every later call then passes this same delegate to InvokeAsync.
    ''' </summary>
    Private UpdateVirtualSCMACBasedAuthOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetVirtualSCMACBasedAuthAsync, created lazily on first use like the
    ''' others.
    ''' </summary>
    Private GetVirtualSCMACBasedAuthOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for UpdateVirtualSCWEPAsync, created lazily on first use.
    ''' </summary>
    Private UpdateVirtualSCWEPOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetVirtualSCWEPAsync, created lazily on first use.
    ''' </summary>
    Private GetVirtualSCWEPOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for UpdateVirtualSCSecurityAsync, created lazily on first use.
    ''' </summary>
    Private UpdateVirtualSCSecurityOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetVirtualSCSecurityAsync, created lazily on first use.
    ''' </summary>
    Private GetVirtualSCSecurityOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for UpdateVirtualSCPSKAsync, created lazily on first use.
    ''' </summary>
    Private UpdateVirtualSCPSKOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCMACBasedAuth(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal localAuthState As EnabledDisabled, ByVal radiusAuthState As EnabledDisabled, ByVal authenticationRadiusName As String, ByVal radiusAccountingState As EnabledDisabled, ByVal accountingRadiusName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the update without blocking; callback and asyncState go to BeginInvoke unchanged.
        ' The returned IAsyncResult must be handed to EndUpdateVirtualSCMACBasedAuth to finish the
        ' call and surface any fault. The seven values are sent in the order the wrapped request
        ' expects: name, overall state, local auth, RADIUS auth, its server name, accounting
        ' state, accounting server name.
        Return Me.BeginInvoke("UpdateVirtualSCMACBasedAuth", New Object() {vscName, state, localAuthState, radiusAuthState, authenticationRadiusName, radiusAccountingState, accountingRadiusName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCMACBasedAuth(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke blocks until the reply arrives and rethrows any transport error or SOAP fault;
        ' its result array is dropped because this update returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCMACBasedAuthAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal localAuthState As EnabledDisabled, ByVal radiusAuthState As EnabledDisabled, ByVal authenticationRadiusName As String, ByVal radiusAccountingState As EnabledDisabled, ByVal accountingRadiusName As String)
        ' Passes Nothing as userState, so a completion handler sees UserState as Nothing and
        ' cannot tell this call apart from another started the same way.
        Me.UpdateVirtualSCMACBasedAuthAsync(vscName, state, localAuthState, radiusAuthState, authenticationRadiusName, radiusAccountingState, accountingRadiusName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCMACBasedAuthAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal localAuthState As EnabledDisabled, ByVal radiusAuthState As EnabledDisabled, ByVal authenticationRadiusName As String, ByVal radiusAccountingState As EnabledDisabled, ByVal accountingRadiusName As String, ByVal userState As Object)
        ' Builds the delegate only on first use. If two threads race here, each assigns an
        ' equivalent delegate to the same handler, so the outcome is the same.
        If (Me.UpdateVirtualSCMACBasedAuthOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCMACBasedAuthOperationCompleted = AddressOf Me.OnUpdateVirtualSCMACBasedAuthOperationCompleted
        End If
        ' InvokeAsync sends the request in the background and, when it ends, calls the handler
        ' through the SendOrPostCallback on the synchronization context current when the call
        ' began, such as a UI thread. userState comes back unchanged in the event's UserState.
        Me.InvokeAsync("UpdateVirtualSCMACBasedAuth", New Object() {vscName, state, localAuthState, radiusAuthState, authenticationRadiusName, radiusAccountingState, accountingRadiusName}, Me.UpdateVirtualSCMACBasedAuthOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the library's completion data into the public UpdateVirtualSCMACBasedAuthCompleted
    ''' event. UpdateVirtualSCMACBasedAuthCompletedEvent is the backing field VB creates for that
    ''' event, and testing it skips building event arguments when no handler is attached.
    ''' </summary>
    Private Sub OnUpdateVirtualSCMACBasedAuthOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCMACBasedAuthCompletedEvent) Is Nothing) Then
            ' The cast is sound because InvokeAsync passes an InvokeCompletedEventArgs to its
            ' callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are forwarded, since an update has no results.
            ' Handlers should check Error before treating the change as applied.
            RaiseEvent UpdateVirtualSCMACBasedAuthCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCMACBasedAuth", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCMACBasedAuth(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef localAuthState As EnabledDisabled, ByRef radiusAuthState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef authenticationRadiusName As String, ByRef radiusAccountingState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef accountingRadiusName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Sends only vscName and reads six values from the wrapped response. Invoke throws on a
        ' SOAP fault before any ByRef parameter is assigned, so callers keep their old values in
        ' that case.
        Dim results() As Object = Me.Invoke("GetVirtualSCMACBasedAuth", New Object() {vscName})
        ' Indexes follow the response elements after the return value: 1 is localAuthState and 5
        ' is accountingRadiusName. Keep them in step with the response order if the parameter list
        ' changes.
        localAuthState = CType(results(1),EnabledDisabled)
        radiusAuthState = CType(results(2),EnabledDisabled)
        authenticationRadiusName = CType(results(3),String)
        radiusAccountingState = CType(results(4),EnabledDisabled)
        accountingRadiusName = CType(results(5),String)
        ' Element 0 is the response element named state, returned as the function value rather
        ' than through a parameter.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCMACBasedAuth(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same single-argument request as the blocking call; EndGetVirtualSCMACBasedAuth
        ' must be called with the returned IAsyncResult to get the values.
        Return Me.BeginInvoke("GetVirtualSCMACBasedAuth", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCMACBasedAuth(ByVal asyncResult As System.IAsyncResult, ByRef localAuthState As EnabledDisabled, ByRef radiusAuthState As EnabledDisabled, ByRef authenticationRadiusName As String, ByRef radiusAccountingState As EnabledDisabled, ByRef accountingRadiusName As String) As EnabledDisabled
        ' Unpacks exactly as the blocking call does. A fault is rethrown by EndInvoke, so none of
        ' the ByRef parameters change then.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        localAuthState = CType(results(1),EnabledDisabled)
        radiusAuthState = CType(results(2),EnabledDisabled)
        authenticationRadiusName = CType(results(3),String)
        radiusAccountingState = CType(results(4),EnabledDisabled)
        accountingRadiusName = CType(results(5),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCMACBasedAuthAsync(ByVal vscName As String)
        ' Delegates with a Nothing userState; see the update overload for what that means to a
        ' handler.
        Me.GetVirtualSCMACBasedAuthAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCMACBasedAuthAsync(ByVal vscName As String, ByVal userState As Object)
        ' Lazily creates the completion delegate, which is reused on later calls.
        If (Me.GetVirtualSCMACBasedAuthOperationCompleted Is Nothing) Then
            Me.GetVirtualSCMACBasedAuthOperationCompleted = AddressOf Me.OnGetVirtualSCMACBasedAuthOperationCompleted
        End If
        ' Completion arrives at OnGetVirtualSCMACBasedAuthOperationCompleted on the captured
        ' synchronization context.
        Me.InvokeAsync("GetVirtualSCMACBasedAuth", New Object() {vscName}, Me.GetVirtualSCMACBasedAuthOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetVirtualSCMACBasedAuthCompleted only when a handler is attached to the event's
    ''' backing field.
    ''' </summary>
    Private Sub OnGetVirtualSCMACBasedAuthOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCMACBasedAuthCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this passes the raw Results array to
            ' GetVirtualSCMACBasedAuthCompletedEventArgs, so handlers can reach the same six
            ' values the blocking call unpacks.
            RaiseEvent GetVirtualSCMACBasedAuthCompleted(Me, New GetVirtualSCMACBasedAuthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCWEP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCWEP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal key1 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal key2 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal key3 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal key4 As String, ByVal transmissionKey As Integer, ByVal format As KeyFormat)
        ' The request always carries all four key slots plus transmissionKey and format. A key
        ' left as Nothing is sent as a nil element because of IsNullable, not omitted; what the
        ' service does with it is decided on its side.
        Me.Invoke("UpdateVirtualSCWEP", New Object() {vscName, key1, key2, key3, key4, transmissionKey, format})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCWEP(ByVal vscName As String, ByVal key1 As String, ByVal key2 As String, ByVal key3 As String, ByVal key4 As String, ByVal transmissionKey As Integer, ByVal format As KeyFormat, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Builds the same seven-element argument array as the blocking call; finish with
        ' EndUpdateVirtualSCWEP.
        Return Me.BeginInvoke("UpdateVirtualSCWEP", New Object() {vscName, key1, key2, key3, key4, transmissionKey, format}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCWEP(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the reply and rethrows any fault; there are no results to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCWEPAsync(ByVal vscName As String, ByVal key1 As String, ByVal key2 As String, ByVal key3 As String, ByVal key4 As String, ByVal transmissionKey As Integer, ByVal format As KeyFormat)
        ' Uses a Nothing userState.
        Me.UpdateVirtualSCWEPAsync(vscName, key1, key2, key3, key4, transmissionKey, format, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCWEPAsync(ByVal vscName As String, ByVal key1 As String, ByVal key2 As String, ByVal key3 As String, ByVal key4 As String, ByVal transmissionKey As Integer, ByVal format As KeyFormat, ByVal userState As Object)
        ' Creates the completion delegate once and reuses it.
        If (Me.UpdateVirtualSCWEPOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCWEPOperationCompleted = AddressOf Me.OnUpdateVirtualSCWEPOperationCompleted
        End If
        ' The argument order here must stay identical to UpdateVirtualSCWEP and
        ' BeginUpdateVirtualSCWEP, since all three feed the same request.
        Me.InvokeAsync("UpdateVirtualSCWEP", New Object() {vscName, key1, key2, key3, key4, transmissionKey, format}, Me.UpdateVirtualSCWEPOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateVirtualSCWEPCompleted only when a handler is attached.
    ''' </summary>
    Private Sub OnUpdateVirtualSCWEPOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCWEPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only error, cancellation and user state, as the update returns no values.
            RaiseEvent UpdateVirtualSCWEPCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCWEP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCWEP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef key2 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef key3 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef key4 As String, ByRef transmissionKey As Integer, ByRef format As KeyFormat) As <System.Xml.Serialization.XmlElementAttribute("key1", IsNullable:=true)> String
        ' key1 is the declared return value, so it sits at index 0. key2 to key4 follow at 1 to 3,
        ' then transmissionKey at 4 and format at 5. A caller wanting all four keys must read the
        ' return value as well as the ByRef parameters.
        Dim results() As Object = Me.Invoke("GetVirtualSCWEP", New Object() {vscName})
        key2 = CType(results(1),String)
        key3 = CType(results(2),String)
        key4 = CType(results(3),String)
        ' Unboxes the integer as sent; no range check is made on it here.
        transmissionKey = CType(results(4),Integer)
        format = CType(results(5),KeyFormat)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCWEP(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read; the values come back through EndGetVirtualSCWEP.
        Return Me.BeginInvoke("GetVirtualSCWEP", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCWEP(ByVal asyncResult As System.IAsyncResult, ByRef key2 As String, ByRef key3 As String, ByRef key4 As String, ByRef transmissionKey As Integer, ByRef format As KeyFormat) As String
        ' Same index mapping as GetVirtualSCWEP, with key1 as the return value.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        key2 = CType(results(1),String)
        key3 = CType(results(2),String)
        key4 = CType(results(3),String)
        transmissionKey = CType(results(4),Integer)
        format = CType(results(5),KeyFormat)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCWEPAsync(ByVal vscName As String)
        ' Uses a Nothing userState.
        Me.GetVirtualSCWEPAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCWEPAsync(ByVal vscName As String, ByVal userState As Object)
        ' Lazily creates the completion delegate.
        If (Me.GetVirtualSCWEPOperationCompleted Is Nothing) Then
            Me.GetVirtualSCWEPOperationCompleted = AddressOf Me.OnGetVirtualSCWEPOperationCompleted
        End If
        ' Completion arrives at OnGetVirtualSCWEPOperationCompleted on the captured
        ' synchronization context.
        Me.InvokeAsync("GetVirtualSCWEP", New Object() {vscName}, Me.GetVirtualSCWEPOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetVirtualSCWEPCompleted when a handler is attached.
    ''' </summary>
    Private Sub OnGetVirtualSCWEPOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCWEPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw six-element Results array through to
            ' GetVirtualSCWEPCompletedEventArgs.
            RaiseEvent GetVirtualSCWEPCompleted(Me, New GetVirtualSCWEPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCSecurity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCSecurity(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal wirelessProtection As WirelessProtection, ByVal authenticationState As EnabledDisabled, ByVal localAuthenticationState As EnabledDisabled, ByVal activeDirectoryAuthenticationState As EnabledDisabled, ByVal radiusAuthenticationState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal radiusAuthenticationServer As String, ByVal radiusAccountingState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal radiusAccountingServer As String)
        ' Sends nine values in one request. Every EnabledDisabled flag and both server names are
        ' always included, so an update must supply the full set even when only one setting
        ' changes.
        Me.Invoke("UpdateVirtualSCSecurity", New Object() {vscName, wirelessProtection, authenticationState, localAuthenticationState, activeDirectoryAuthenticationState, radiusAuthenticationState, radiusAuthenticationServer, radiusAccountingState, radiusAccountingServer})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCSecurity(ByVal vscName As String, ByVal wirelessProtection As WirelessProtection, ByVal authenticationState As EnabledDisabled, ByVal localAuthenticationState As EnabledDisabled, ByVal activeDirectoryAuthenticationState As EnabledDisabled, ByVal radiusAuthenticationState As EnabledDisabled, ByVal radiusAuthenticationServer As String, ByVal radiusAccountingState As EnabledDisabled, ByVal radiusAccountingServer As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same nine-element argument array as the blocking call; finish with
        ' EndUpdateVirtualSCSecurity.
        Return Me.BeginInvoke("UpdateVirtualSCSecurity", New Object() {vscName, wirelessProtection, authenticationState, localAuthenticationState, activeDirectoryAuthenticationState, radiusAuthenticationState, radiusAuthenticationServer, radiusAccountingState, radiusAccountingServer}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCSecurity(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the reply and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCSecurityAsync(ByVal vscName As String, ByVal wirelessProtection As WirelessProtection, ByVal authenticationState As EnabledDisabled, ByVal localAuthenticationState As EnabledDisabled, ByVal activeDirectoryAuthenticationState As EnabledDisabled, ByVal radiusAuthenticationState As EnabledDisabled, ByVal radiusAuthenticationServer As String, ByVal radiusAccountingState As EnabledDisabled, ByVal radiusAccountingServer As String)
        ' Uses a Nothing userState.
        Me.UpdateVirtualSCSecurityAsync(vscName, wirelessProtection, authenticationState, localAuthenticationState, activeDirectoryAuthenticationState, radiusAuthenticationState, radiusAuthenticationServer, radiusAccountingState, radiusAccountingServer, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCSecurityAsync(ByVal vscName As String, ByVal wirelessProtection As WirelessProtection, ByVal authenticationState As EnabledDisabled, ByVal localAuthenticationState As EnabledDisabled, ByVal activeDirectoryAuthenticationState As EnabledDisabled, ByVal radiusAuthenticationState As EnabledDisabled, ByVal radiusAuthenticationServer As String, ByVal radiusAccountingState As EnabledDisabled, ByVal radiusAccountingServer As String, ByVal userState As Object)
        ' Lazily creates the completion delegate.
        If (Me.UpdateVirtualSCSecurityOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCSecurityOperationCompleted = AddressOf Me.OnUpdateVirtualSCSecurityOperationCompleted
        End If
        ' Argument order must match UpdateVirtualSCSecurity exactly.
        Me.InvokeAsync("UpdateVirtualSCSecurity", New Object() {vscName, wirelessProtection, authenticationState, localAuthenticationState, activeDirectoryAuthenticationState, radiusAuthenticationState, radiusAuthenticationServer, radiusAccountingState, radiusAccountingServer}, Me.UpdateVirtualSCSecurityOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateVirtualSCSecurityCompleted when a handler is attached.
    ''' </summary>
    Private Sub OnUpdateVirtualSCSecurityOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCSecurityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only error, cancellation and user state.
            RaiseEvent UpdateVirtualSCSecurityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCSecurity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCSecurity(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef authenticationState As EnabledDisabled, ByRef localAuthenticationState As EnabledDisabled, ByRef activeDirectoryAuthenticationState As EnabledDisabled, ByRef radiusAuthenticationState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef radiusAuthenticationServer As String, ByRef radiusAccountingState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef radiusAccountingServer As String) As <System.Xml.Serialization.XmlElementAttribute("wirelessProtection")> WirelessProtection
        ' The reply has eight elements. Index 0 is wirelessProtection, returned as the function
        ' value, and 1 to 7 fill authenticationState through radiusAccountingServer. So
        ' wirelessProtection is a parameter on the update but the return value on this read.
        Dim results() As Object = Me.Invoke("GetVirtualSCSecurity", New Object() {vscName})
        ' Indexes here are one less than each value's argument position in
        ' UpdateVirtualSCSecurity, whose first argument is vscName. For example,
        ' radiusAuthenticationServer is argument 6 there and index 5 here.
        authenticationState = CType(results(1),EnabledDisabled)
        localAuthenticationState = CType(results(2),EnabledDisabled)
        activeDirectoryAuthenticationState = CType(results(3),EnabledDisabled)
        radiusAuthenticationState = CType(results(4),EnabledDisabled)
        radiusAuthenticationServer = CType(results(5),String)
        radiusAccountingState = CType(results(6),EnabledDisabled)
        radiusAccountingServer = CType(results(7),String)
        ' Unboxes element 0 to WirelessProtection.
        Return CType(results(0),WirelessProtection)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCSecurity(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read; values come back through EndGetVirtualSCSecurity.
        Return Me.BeginInvoke("GetVirtualSCSecurity", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCSecurity(ByVal asyncResult As System.IAsyncResult, ByRef authenticationState As EnabledDisabled, ByRef localAuthenticationState As EnabledDisabled, ByRef activeDirectoryAuthenticationState As EnabledDisabled, ByRef radiusAuthenticationState As EnabledDisabled, ByRef radiusAuthenticationServer As String, ByRef radiusAccountingState As EnabledDisabled, ByRef radiusAccountingServer As String) As WirelessProtection
        ' Same eight-element mapping as the blocking call; a fault is rethrown before any
        ' parameter is set.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        authenticationState = CType(results(1),EnabledDisabled)
        localAuthenticationState = CType(results(2),EnabledDisabled)
        activeDirectoryAuthenticationState = CType(results(3),EnabledDisabled)
        radiusAuthenticationState = CType(results(4),EnabledDisabled)
        radiusAuthenticationServer = CType(results(5),String)
        radiusAccountingState = CType(results(6),EnabledDisabled)
        radiusAccountingServer = CType(results(7),String)
        Return CType(results(0),WirelessProtection)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCSecurityAsync(ByVal vscName As String)
        ' Uses a Nothing userState.
        Me.GetVirtualSCSecurityAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCSecurityAsync(ByVal vscName As String, ByVal userState As Object)
        ' Lazily creates the completion delegate.
        If (Me.GetVirtualSCSecurityOperationCompleted Is Nothing) Then
            Me.GetVirtualSCSecurityOperationCompleted = AddressOf Me.OnGetVirtualSCSecurityOperationCompleted
        End If
        ' Completion arrives at OnGetVirtualSCSecurityOperationCompleted on the captured
        ' synchronization context.
        Me.InvokeAsync("GetVirtualSCSecurity", New Object() {vscName}, Me.GetVirtualSCSecurityOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetVirtualSCSecurityCompleted when a handler is attached.
    ''' </summary>
    Private Sub OnGetVirtualSCSecurityOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCSecurityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array through to GetVirtualSCSecurityCompletedEventArgs.
            RaiseEvent GetVirtualSCSecurityCompleted(Me, New GetVirtualSCSecurityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCPSK", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCPSK(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal psk As String)
        ' The key travels as a plain string element in the SOAP body; Nothing is sent as a nil
        ' element.
        Me.Invoke("UpdateVirtualSCPSK", New Object() {vscName, psk})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCPSK(ByVal vscName As String, ByVal psk As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element argument array as the blocking call; finish with EndUpdateVirtualSCPSK.
        Return Me.BeginInvoke("UpdateVirtualSCPSK", New Object() {vscName, psk}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCPSK(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the reply and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCPSKAsync(ByVal vscName As String, ByVal psk As String)
        ' Uses a Nothing userState.
        Me.UpdateVirtualSCPSKAsync(vscName, psk, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCPSKAsync(ByVal vscName As String, ByVal psk As String, ByVal userState As Object)
        ' Lazily creates the completion delegate.
        If (Me.UpdateVirtualSCPSKOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCPSKOperationCompleted = AddressOf Me.OnUpdateVirtualSCPSKOperationCompleted
        End If
        ' Completion arrives at OnUpdateVirtualSCPSKOperationCompleted on the captured
        ' synchronization context.
        Me.InvokeAsync("UpdateVirtualSCPSK", New Object() {vscName, psk}, Me.UpdateVirtualSCPSKOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateVirtualSCPSKCompleted when a handler is attached.
    ''' </summary>
    Private Sub OnUpdateVirtualSCPSKOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCPSKCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only error, cancellation and user state.
            RaiseEvent UpdateVirtualSCPSKCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCPSK", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCPSK(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("psk", IsNullable:=true)> String
        ' The response holds one element, the key, at index 0. Because the return element is
        ' nullable, a nil reply comes back as Nothing rather than raising.
        Dim results() As Object = Me.Invoke("GetVirtualSCPSK", New Object() {vscName})
        Return CType(results(0),String)
    End Function
    
End Class
