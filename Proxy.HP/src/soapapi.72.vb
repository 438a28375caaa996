' Wraps a set of SOAP operations on a remote web server's settings (ports, admin and operator
' login kick-out, admin authentication, auto-refresh and inactivity logout) as methods of a
' partial client class built on SoapHttpClientProtocol. Each operation has a blocking call that
' sends its arguments through Invoke and unpacks the returned object array, plus a Begin/End pair
' over BeginInvoke and EndInvoke. Most operations also have an event-based Async form that routes
' completion through a private handler into a public Completed event. Replies are positional:
' index 0 holds the return value and later indexes hold the ByRef outputs in declaration order.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Document/literal wrapped binding: the request body is one element named after the operation
    ''' in the request namespace, and the first string is sent as the SOAP action. Renaming this
    ''' method or editing the action string changes what goes over the wire.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWEBServerPort", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWEBServerPort(ByRef httpPort As Integer) As <System.Xml.Serialization.XmlElementAttribute("httpsPort")> Integer
        ' An array with upper bound -1 is empty, so the request carries no parameters. Invoke
        ' throws on a SOAP fault or transport error, so the unpacking below only runs for a
        ' successful reply.
        Dim results() As Object = Me.Invoke("GetWEBServerPort", New Object(-1) {})
        ' The attribute on the return type names the first response element httpsPort, so it sits
        ' at index 0 and httpPort at index 1. For a reply holding 8443 then 8080, the function
        ' returns 8443 and httpPort becomes 8080; swapping the indexes would silently exchange the
        ' two ports.
        httpPort = CType(results(1),Integer)
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking. The returned IAsyncResult must be passed to
    ''' EndGetWEBServerPort to get the values and any error.
    ''' </summary>
    Public Function BeginGetWEBServerPort(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWEBServerPort", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWEBServerPort(ByVal asyncResult As System.IAsyncResult, ByRef httpPort As Integer) As Integer
        ' EndInvoke blocks until the call finishes and rethrows any failure from the request, so
        ' the output parameter is only assigned when the reply succeeded.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same index order as the blocking call: index 1 is httpPort and index 0 is the
        ' returned httpsPort.
        httpPort = CType(results(1),Integer)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetWEBServerPortAsync()
        ' Passing Nothing as user state gives the completion args no token, so a caller running
        ' several of these requests at once cannot tell their results apart.
        Me.GetWEBServerPortAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetWEBServerPortAsync(ByVal userState As Object)
        ' The completion delegate is created on the first Async call and cached in this field, so
        ' later calls reuse one callback instead of allocating a new delegate each time.
        If (Me.GetWEBServerPortOperationCompleted Is Nothing) Then
            Me.GetWEBServerPortOperationCompleted = AddressOf Me.OnGetWEBServerPortOperationCompleted
        End If
        ' InvokeAsync returns at once. When the reply arrives, the cached delegate runs
        ' OnGetWEBServerPortOperationCompleted with an InvokeCompletedEventArgs as its argument.
        Me.InvokeAsync("GetWEBServerPort", New Object(-1) {}, Me.GetWEBServerPortOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWEBServerPortOperationCompleted(ByVal arg As Object)
        ' GetWEBServerPortCompletedEvent is the backing delegate of the GetWEBServerPortCompleted
        ' event. When no handler is attached, the result is dropped and no args object is built.
        If (Not (Me.GetWEBServerPortCompletedEvent) Is Nothing) Then
            ' The callback parameter is typed Object, so it is cast back to the
            ' InvokeCompletedEventArgs that InvokeAsync supplies.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array is handed on unparsed, and the event args type reads the ports
            ' from it. For a failed or cancelled call, Error or Cancelled carries the outcome
            ' instead.
            RaiseEvent GetWEBServerPortCompleted(Me, New GetWEBServerPortCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' An update operation with one input element and no output elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWEBServerLoginControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWEBServerLoginControl(ByVal AdminKickOutAllowed As EnabledDisabled)
        ' The value is sent as the only child of the wrapper element. The reply carries nothing,
        ' so the array Invoke returns is ignored.
        Me.Invoke("UpdateWEBServerLoginControl", New Object() {AdminKickOutAllowed})
    End Sub
    
    Public Function BeginUpdateWEBServerLoginControl(ByVal AdminKickOutAllowed As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateWEBServerLoginControl", New Object() {AdminKickOutAllowed}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateWEBServerLoginControl(ByVal asyncResult As System.IAsyncResult)
        ' Called only to finish the request and surface any fault as an exception; there is no
        ' value to unpack.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateWEBServerLoginControlAsync(ByVal AdminKickOutAllowed As EnabledDisabled)
        ' Forwards with Nothing as user state, so the completion event cannot distinguish
        ' overlapping calls started this way.
        Me.UpdateWEBServerLoginControlAsync(AdminKickOutAllowed, Nothing)
    End Sub
    
    Public Overloads Sub UpdateWEBServerLoginControlAsync(ByVal AdminKickOutAllowed As EnabledDisabled, ByVal userState As Object)
        ' The callback is cached on first use, in the same way as for the other Async methods.
        If (Me.UpdateWEBServerLoginControlOperationCompleted Is Nothing) Then
            Me.UpdateWEBServerLoginControlOperationCompleted = AddressOf Me.OnUpdateWEBServerLoginControlOperationCompleted
        End If
        Me.InvokeAsync("UpdateWEBServerLoginControl", New Object() {AdminKickOutAllowed}, Me.UpdateWEBServerLoginControlOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWEBServerLoginControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWEBServerLoginControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Update operations have no results, so plain AsyncCompletedEventArgs carrying only
            ' the error, the cancel flag and the user state is enough.
            RaiseEvent UpdateWEBServerLoginControlCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A read operation with no inputs whose single response element is named by the attribute on
    ''' the return type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWEBServerLoginControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWEBServerLoginControl() As <System.Xml.Serialization.XmlElementAttribute("AdminKickOutAllowed")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetWEBServerLoginControl", New Object(-1) {})
        ' AdminKickOutAllowed is the only response element, so it is at index 0. CType unboxes it
        ' to the enum; a reply that did not yield that type would make the cast throw.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetWEBServerLoginControl(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWEBServerLoginControl", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWEBServerLoginControl(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same single-element unpacking as the blocking call, done after EndInvoke has rethrown
        ' any failure.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetWEBServerLoginControlAsync()
        Me.GetWEBServerLoginControlAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetWEBServerLoginControlAsync(ByVal userState As Object)
        If (Me.GetWEBServerLoginControlOperationCompleted Is Nothing) Then
            Me.GetWEBServerLoginControlOperationCompleted = AddressOf Me.OnGetWEBServerLoginControlOperationCompleted
        End If
        Me.InvokeAsync("GetWEBServerLoginControl", New Object(-1) {}, Me.GetWEBServerLoginControlOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWEBServerLoginControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWEBServerLoginControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results to the operation-specific args type, which exposes the enum
            ' value to handlers.
            RaiseEvent GetWEBServerLoginControlCompleted(Me, New GetWEBServerLoginControlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Mirrors the admin kick-out update but for operators. The request element is named after the
    ''' operation and its child after the parameter, operatorKickOutAllowed.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWEBServerOperatorLoginControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWEBServerOperatorLoginControl(ByVal operatorKickOutAllowed As EnabledDisabled)
        ' The parameter name becomes the XML element name in the wrapped request, so renaming
        ' operatorKickOutAllowed changes the message the server receives.
        Me.Invoke("UpdateWEBServerOperatorLoginControl", New Object() {operatorKickOutAllowed})
    End Sub
    
    Public Function BeginUpdateWEBServerOperatorLoginControl(ByVal operatorKickOutAllowed As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateWEBServerOperatorLoginControl", New Object() {operatorKickOutAllowed}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateWEBServerOperatorLoginControl(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateWEBServerOperatorLoginControlAsync(ByVal operatorKickOutAllowed As EnabledDisabled)
        Me.UpdateWEBServerOperatorLoginControlAsync(operatorKickOutAllowed, Nothing)
    End Sub
    
    Public Overloads Sub UpdateWEBServerOperatorLoginControlAsync(ByVal operatorKickOutAllowed As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateWEBServerOperatorLoginControlOperationCompleted Is Nothing) Then
            Me.UpdateWEBServerOperatorLoginControlOperationCompleted = AddressOf Me.OnUpdateWEBServerOperatorLoginControlOperationCompleted
        End If
        Me.InvokeAsync("UpdateWEBServerOperatorLoginControl", New Object() {operatorKickOutAllowed}, Me.UpdateWEBServerOperatorLoginControlOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWEBServerOperatorLoginControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWEBServerOperatorLoginControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results to carry, so handlers get only the error, the cancel flag and the user
            ' state.
            RaiseEvent UpdateWEBServerOperatorLoginControlCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response element operatorKickOutAllowed is read back as the single return value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWEBServerOperatorLoginControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWEBServerOperatorLoginControl() As <System.Xml.Serialization.XmlElementAttribute("operatorKickOutAllowed")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetWEBServerOperatorLoginControl", New Object(-1) {})
        ' Index 0 is the only response element here; there are no ByRef outputs.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetWEBServerOperatorLoginControl(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWEBServerOperatorLoginControl", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWEBServerOperatorLoginControl(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetWEBServerOperatorLoginControlAsync()
        Me.GetWEBServerOperatorLoginControlAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetWEBServerOperatorLoginControlAsync(ByVal userState As Object)
        If (Me.GetWEBServerOperatorLoginControlOperationCompleted Is Nothing) Then
            Me.GetWEBServerOperatorLoginControlOperationCompleted = AddressOf Me.OnGetWEBServerOperatorLoginControlOperationCompleted
        End If
        Me.InvokeAsync("GetWEBServerOperatorLoginControl", New Object(-1) {}, Me.GetWEBServerOperatorLoginControlOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWEBServerOperatorLoginControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWEBServerOperatorLoginControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation-specific args wrap Results so handlers can read the operator kick-out
            ' state.
            RaiseEvent GetWEBServerOperatorLoginControlCompleted(Me, New GetWEBServerOperatorLoginControlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' IsNullable on the RADIUS name means Nothing is sent as an element marked nil rather than
    ''' being left out. The server therefore always receives an authenticationRadiusName element,
    ''' even when no name is given.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAdminAuthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAdminAuthentication(ByVal localAuthState As EnabledDisabled, ByVal radiusAuthState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal authenticationRadiusName As String)
        ' The array order must match this method's parameter order, because the serializer maps
        ' arguments by position: local state, RADIUS state, then the name.
        Me.Invoke("UpdateAdminAuthentication", New Object() {localAuthState, radiusAuthState, authenticationRadiusName})
    End Sub
    
    Public Function BeginUpdateAdminAuthentication(ByVal localAuthState As EnabledDisabled, ByVal radiusAuthState As EnabledDisabled, ByVal authenticationRadiusName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin and Async variants pass the same operation name, so they use the SOAP mapping
        ' of the blocking method above, including the nullable name element, even though their own
        ' parameters carry no attribute.
        Return Me.BeginInvoke("UpdateAdminAuthentication", New Object() {localAuthState, radiusAuthState, authenticationRadiusName}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateAdminAuthentication(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateAdminAuthenticationAsync(ByVal localAuthState As EnabledDisabled, ByVal radiusAuthState As EnabledDisabled, ByVal authenticationRadiusName As String)
        Me.UpdateAdminAuthenticationAsync(localAuthState, radiusAuthState, authenticationRadiusName, Nothing)
    End Sub
    
    Public Overloads Sub UpdateAdminAuthenticationAsync(ByVal localAuthState As EnabledDisabled, ByVal radiusAuthState As EnabledDisabled, ByVal authenticationRadiusName As String, ByVal userState As Object)
        If (Me.UpdateAdminAuthenticationOperationCompleted Is Nothing) Then
            Me.UpdateAdminAuthenticationOperationCompleted = AddressOf Me.OnUpdateAdminAuthenticationOperationCompleted
        End If
        ' The three values go into the array in the same order as in the blocking call, so the
        ' positional mapping stays aligned.
        Me.InvokeAsync("UpdateAdminAuthentication", New Object() {localAuthState, radiusAuthState, authenticationRadiusName}, Me.UpdateAdminAuthenticationOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateAdminAuthenticationOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAdminAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results to carry, so the base args type is used.
            RaiseEvent UpdateAdminAuthenticationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The reply has three elements: localAuthState as the return value, then radiusAuthState and
    ''' the nullable RADIUS name as ByRef outputs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAdminAuthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAdminAuthentication(ByRef radiusAuthState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef authenticationRadiusName As String) As <System.Xml.Serialization.XmlElementAttribute("localAuthState")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetAdminAuthentication", New Object(-1) {})
        ' Index 1 is the second response element, radiusAuthState. The return value always
        ' occupies index 0, so outputs start at 1.
        radiusAuthState = CType(results(1),EnabledDisabled)
        ' CType to String accepts Nothing, so a nil name comes back as Nothing instead of raising.
        ' For a reply of values A, B and a nil name, the function returns A, radiusAuthState
        ' becomes B and the name is Nothing.
        authenticationRadiusName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetAdminAuthentication(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetAdminAuthentication", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetAdminAuthentication(ByVal asyncResult As System.IAsyncResult, ByRef radiusAuthState As EnabledDisabled, ByRef authenticationRadiusName As String) As EnabledDisabled
        ' EndInvoke rethrows any failure before the outputs are assigned, so on error the ByRef
        ' arguments keep whatever the caller passed in.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        radiusAuthState = CType(results(1),EnabledDisabled)
        authenticationRadiusName = CType(results(2),String)
        ' Uses the same three-slot layout as the blocking call: 0 local state, 1 RADIUS state, 2
        ' name.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetAdminAuthenticationAsync()
        Me.GetAdminAuthenticationAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetAdminAuthenticationAsync(ByVal userState As Object)
        If (Me.GetAdminAuthenticationOperationCompleted Is Nothing) Then
            Me.GetAdminAuthenticationOperationCompleted = AddressOf Me.OnGetAdminAuthenticationOperationCompleted
        End If
        Me.InvokeAsync("GetAdminAuthentication", New Object(-1) {}, Me.GetAdminAuthenticationOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAdminAuthenticationOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAdminAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation-specific args type receives the whole three-element Results array and
            ' exposes it to handlers.
            RaiseEvent GetAdminAuthenticationCompleted(Me, New GetAdminAuthenticationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the on/off state and the refresh interval together in one request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWEBServerAutoRefresh", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWEBServerAutoRefresh(ByVal state As EnabledDisabled, ByVal interval As Integer)
        ' The state comes before the interval to match parameter order. The interval is not
        ' range-checked here, so any limit on it is enforced only by the server.
        Me.Invoke("UpdateWEBServerAutoRefresh", New Object() {state, interval})
    End Sub
    
    Public Function BeginUpdateWEBServerAutoRefresh(ByVal state As EnabledDisabled, ByVal interval As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateWEBServerAutoRefresh", New Object() {state, interval}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateWEBServerAutoRefresh(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateWEBServerAutoRefreshAsync(ByVal state As EnabledDisabled, ByVal interval As Integer)
        Me.UpdateWEBServerAutoRefreshAsync(state, interval, Nothing)
    End Sub
    
    Public Overloads Sub UpdateWEBServerAutoRefreshAsync(ByVal state As EnabledDisabled, ByVal interval As Integer, ByVal userState As Object)
        If (Me.UpdateWEBServerAutoRefreshOperationCompleted Is Nothing) Then
            Me.UpdateWEBServerAutoRefreshOperationCompleted = AddressOf Me.OnUpdateWEBServerAutoRefreshOperationCompleted
        End If
        ' The array is ordered state then interval, the same as the blocking call.
        Me.InvokeAsync("UpdateWEBServerAutoRefresh", New Object() {state, interval}, Me.UpdateWEBServerAutoRefreshOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWEBServerAutoRefreshOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWEBServerAutoRefreshCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results to carry, so the base args type is used.
            RaiseEvent UpdateWEBServerAutoRefreshCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response element state is the return value, and the interval arrives as the second
    ''' element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWEBServerAutoRefresh", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWEBServerAutoRefresh(ByRef interval As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetWEBServerAutoRefresh", New Object(-1) {})
        ' Index 1 is the interval and index 0 the state. A reply of an enabled state and 30
        ' returns that state and sets interval to 30.
        interval = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetWEBServerAutoRefresh(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWEBServerAutoRefresh", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWEBServerAutoRefresh(ByVal asyncResult As System.IAsyncResult, ByRef interval As Integer) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same two-slot unpacking as the blocking call, done after EndInvoke has surfaced any
        ' error.
        interval = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetWEBServerAutoRefreshAsync()
        Me.GetWEBServerAutoRefreshAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetWEBServerAutoRefreshAsync(ByVal userState As Object)
        If (Me.GetWEBServerAutoRefreshOperationCompleted Is Nothing) Then
            Me.GetWEBServerAutoRefreshOperationCompleted = AddressOf Me.OnGetWEBServerAutoRefreshOperationCompleted
        End If
        Me.InvokeAsync("GetWEBServerAutoRefresh", New Object(-1) {}, Me.GetWEBServerAutoRefreshOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWEBServerAutoRefreshOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWEBServerAutoRefreshCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation-specific args type receives the two-element Results array and exposes
            ' it to handlers.
            RaiseEvent GetWEBServerAutoRefreshCompleted(Me, New GetWEBServerAutoRefreshCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the on/off state and the inactivity timeout together, in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWEBServerInactivityLogout", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWEBServerInactivityLogout(ByVal state As EnabledDisabled, ByVal timeout As Integer)
        ' The timeout is passed as given; zero or negative values are not filtered here, so any
        ' check on them is the server's.
        Me.Invoke("UpdateWEBServerInactivityLogout", New Object() {state, timeout})
    End Sub
    
    Public Function BeginUpdateWEBServerInactivityLogout(ByVal state As EnabledDisabled, ByVal timeout As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateWEBServerInactivityLogout", New Object() {state, timeout}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateWEBServerInactivityLogout(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateWEBServerInactivityLogoutAsync(ByVal state As EnabledDisabled, ByVal timeout As Integer)
        Me.UpdateWEBServerInactivityLogoutAsync(state, timeout, Nothing)
    End Sub
    
    Public Overloads Sub UpdateWEBServerInactivityLogoutAsync(ByVal state As EnabledDisabled, ByVal timeout As Integer, ByVal userState As Object)
        If (Me.UpdateWEBServerInactivityLogoutOperationCompleted Is Nothing) Then
            Me.UpdateWEBServerInactivityLogoutOperationCompleted = AddressOf Me.OnUpdateWEBServerInactivityLogoutOperationCompleted
        End If
        ' The array order matches the blocking call: state, then timeout.
        Me.InvokeAsync("UpdateWEBServerInactivityLogout", New Object() {state, timeout}, Me.UpdateWEBServerInactivityLogoutOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWEBServerInactivityLogoutOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWEBServerInactivityLogoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results to carry, so the base args type is used.
            RaiseEvent UpdateWEBServerInactivityLogoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the state element, with the timeout as the second response element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWEBServerInactivityLogout", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWEBServerInactivityLogout(ByRef timeout As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetWEBServerInactivityLogout", New Object(-1) {})
        ' Index 1 holds the timeout and index 0 the state. A reply of a disabled state and 15
        ' returns that state and sets timeout to 15.
        timeout = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetWEBServerInactivityLogout(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWEBServerInactivityLogout", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWEBServerInactivityLogout(ByVal asyncResult As System.IAsyncResult, ByRef timeout As Integer) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' EndInvoke rethrows any failure first, so the timeout is only written for a successful
        ' reply and otherwise keeps the caller's value.
        timeout = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
End Class
