' Wraps eleven remote SOAP operations on the base SoapHttpClientProtocol: Update operations send
' values and expect no result, while Get operations send nothing and read values back. Every
' operation comes in three call styles: a blocking method over Invoke, a Begin/End pair over
' BeginInvoke and EndInvoke, and Async overloads over InvokeAsync that later raise a matching
' Completed event through a private On…OperationCompleted handler. The method-name string given to
' the base class names the attributed blocking method, whose SoapDocumentMethodAttribute supplies
' the action and namespaces for a wrapped literal message. Responses arrive as an Object array
' with the return value at index 0 and any ByRef values after it, in signature order. The only
' state the calls share is one lazily created completion delegate per operation, which every later
' Async call of that operation reuses.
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
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetControlledAPRADIUSAuthenticationList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetControlledAPRADIUSAuthenticationList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef radiusProfile As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef username As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Sends an empty argument array, so radiusProfile and username act only as outputs:
        ' whatever the caller passes in is neither serialized nor kept. Invoke blocks until the
        ' response is parsed and throws, for example a SoapException for a server fault, instead
        ' of returning.
        Dim results() As Object = Me.Invoke("GetControlledAPRADIUSAuthenticationList", New Object(-1) {})
        ' results(0) holds the state return value and the two ByRef values follow at indices 1 and
        ' 2 in signature order; reordering the parameters would swap what the caller receives.
        radiusProfile = CType(results(1),String)
        username = CType(results(2),String)
        ' The return value is converted last, after both ByRef values are set; with Option Strict
        ' Off, CType on an Object is a runtime conversion and throws InvalidCastException if the
        ' boxed value does not match.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetControlledAPRADIUSAuthenticationList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' No arguments are sent here either; the ByRef values appear only on the End method, which
        ' must be called with the IAsyncResult returned here to get the results.
        Return Me.BeginInvoke("GetControlledAPRADIUSAuthenticationList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetControlledAPRADIUSAuthenticationList(ByVal asyncResult As System.IAsyncResult, ByRef radiusProfile As String, ByRef username As String) As EnabledDisabled
        ' EndInvoke waits if the call is still running and rethrows any error from it, so the
        ' assignments below run only for a successful response.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same layout as the blocking call: a results array of {state, "profileA", "user1"} sets
        ' radiusProfile to "profileA" and username to "user1", then returns state.
        radiusProfile = CType(results(1),String)
        username = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetControlledAPRADIUSAuthenticationListAsync()
        ' Supplies Nothing as userState, so the completion event carries no caller token to tell
        ' overlapping requests apart.
        Me.GetControlledAPRADIUSAuthenticationListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetControlledAPRADIUSAuthenticationListAsync(ByVal userState As Object)
        ' The completion delegate is created on first use and cached in the field, so later calls
        ' reuse the same callback instead of building a new one each time.
        If (Me.GetControlledAPRADIUSAuthenticationListOperationCompleted Is Nothing) Then
            Me.GetControlledAPRADIUSAuthenticationListOperationCompleted = AddressOf Me.OnGetControlledAPRADIUSAuthenticationListOperationCompleted
        End If
        ' InvokeAsync returns at once; when the response or an error arrives, the cached delegate
        ' is called through the synchronization context captured at this call, such as a UI
        ' thread. userState comes back unchanged and is also the key that CancelAsync takes.
        Me.InvokeAsync("GetControlledAPRADIUSAuthenticationList", New Object(-1) {}, Me.GetControlledAPRADIUSAuthenticationListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Adapts the base class's completion callback to this class's typed event, once for each
    ''' finished GetControlledAPRADIUSAuthenticationListAsync call.
    ''' </summary>
    Private Sub OnGetControlledAPRADIUSAuthenticationListOperationCompleted(ByVal arg As Object)
        ' The CompletedEvent field is the delegate Visual Basic keeps behind the event; when it is
        ' Nothing no handler is attached and the outcome, including any error, is dropped.
        If (Not (Me.GetControlledAPRADIUSAuthenticationListCompletedEvent) Is Nothing) Then
            ' The base class passes an InvokeCompletedEventArgs to this callback, whose Results
            ' array has the same layout that Invoke returns.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are forwarded as they are, so in this style
            ' failures reach handlers through Error instead of being thrown.
            RaiseEvent GetControlledAPRADIUSAuthenticationListCompleted(Me, New GetControlledAPRADIUSAuthenticationListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateControlledAPProvisionin"& _ 
        "g", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateControlledAPProvisioning(ByVal state As EnabledDisabled)
        ' The argument array holds only state; because this operation has no result, the array
        ' Invoke returns is ignored and the method either completes or throws.
        Me.Invoke("UpdateControlledAPProvisioning", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateControlledAPProvisioning(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Boxes state into a one-element array as the blocking call does; array positions are
        ' matched to the parameters of UpdateControlledAPProvisioning, which carries the message
        ' metadata.
        Return Me.BeginInvoke("UpdateControlledAPProvisioning", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateControlledAPProvisioning(ByVal asyncResult As System.IAsyncResult)
        ' Nothing is returned, but EndInvoke still has to be called to wait for completion and to
        ' surface any server or transport error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateControlledAPProvisioningAsync(ByVal state As EnabledDisabled)
        ' All work happens in the two-argument overload; this one only fills in a Nothing
        ' userState.
        Me.UpdateControlledAPProvisioningAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateControlledAPProvisioningAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Each operation has its own cached delegate field, so a completion is routed only to its
        ' own operation's handler and event.
        If (Me.UpdateControlledAPProvisioningOperationCompleted Is Nothing) Then
            Me.UpdateControlledAPProvisioningOperationCompleted = AddressOf Me.OnUpdateControlledAPProvisioningOperationCompleted
        End If
        ' The same one-element array as the blocking call goes to InvokeAsync together with the
        ' cached callback.
        Me.InvokeAsync("UpdateControlledAPProvisioning", New Object() {state}, Me.UpdateControlledAPProvisioningOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateControlledAPProvisioningOperationCompleted(ByVal arg As Object)
        ' Raising the event without a handler attached would do nothing useful, so the check skips
        ' building the event arguments.
        If (Not (Me.UpdateControlledAPProvisioningCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Update operations have no result, so the plain AsyncCompletedEventArgs is raised
            ' with only Error, Cancelled and UserState; invokeArgs.Results is not used.
            RaiseEvent UpdateControlledAPProvisioningCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetControlledAPProvisioning", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetControlledAPProvisioning() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' No arguments are sent; the single response element, named state by the return attribute,
        ' becomes results(0).
        Dim results() As Object = Me.Invoke("GetControlledAPProvisioning", New Object(-1) {})
        ' With no ByRef parameters, index 0 is the only slot read; a boxed value of another type
        ' makes CType throw InvalidCastException.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetControlledAPProvisioning(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The callback fires on a thread chosen by the base class when the call finishes;
        ' asyncState comes back in the IAsyncResult.
        Return Me.BeginInvoke("GetControlledAPProvisioning", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetControlledAPProvisioning(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke rethrows any failure here, so the cast below runs only on a successful
        ' response.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetControlledAPProvisioningAsync()
        ' Forwards a Nothing userState to the overload that does the work.
        Me.GetControlledAPProvisioningAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetControlledAPProvisioningAsync(ByVal userState As Object)
        ' Same lazy creation and caching of the completion delegate as the other Async methods.
        If (Me.GetControlledAPProvisioningOperationCompleted Is Nothing) Then
            Me.GetControlledAPProvisioningOperationCompleted = AddressOf Me.OnGetControlledAPProvisioningOperationCompleted
        End If
        ' An empty argument array is sent, exactly as in the blocking and Begin forms.
        Me.InvokeAsync("GetControlledAPProvisioning", New Object(-1) {}, Me.GetControlledAPProvisioningOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetControlledAPProvisioningOperationCompleted(ByVal arg As Object)
        ' Without an attached handler the finished call is ignored.
        If (Not (Me.GetControlledAPProvisioningCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the Update handlers, this one hands invokeArgs.Results to
            ' GetControlledAPProvisioningCompletedEventArgs together with the error, cancel and
            ' userState fields.
            RaiseEvent GetControlledAPProvisioningCompleted(Me, New GetControlledAPProvisioningCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateControlledAPLimit", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateControlledAPLimit(ByVal apLimit As Integer)
        ' apLimit is boxed and sent as is; no range or sign check is made here, so zero or a
        ' negative number goes to the server unchanged.
        Me.Invoke("UpdateControlledAPLimit", New Object() {apLimit})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateControlledAPLimit(ByVal apLimit As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array must match the blocking method's single Integer parameter; the
        ' callback runs when the response or an error is in.
        Return Me.BeginInvoke("UpdateControlledAPLimit", New Object() {apLimit}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateControlledAPLimit(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke must receive the IAsyncResult from BeginUpdateControlledAPLimit; this is where
        ' any fault from the call is thrown.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateControlledAPLimitAsync(ByVal apLimit As Integer)
        ' Forwards apLimit with a Nothing userState.
        Me.UpdateControlledAPLimitAsync(apLimit, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateControlledAPLimitAsync(ByVal apLimit As Integer, ByVal userState As Object)
        ' The cached delegate is created once and reused by every later
        ' UpdateControlledAPLimitAsync call.
        If (Me.UpdateControlledAPLimitOperationCompleted Is Nothing) Then
            Me.UpdateControlledAPLimitOperationCompleted = AddressOf Me.OnUpdateControlledAPLimitOperationCompleted
        End If
        ' apLimit goes into the same one-element array the blocking call sends.
        Me.InvokeAsync("UpdateControlledAPLimit", New Object() {apLimit}, Me.UpdateControlledAPLimitOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateControlledAPLimitOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateControlledAPLimitCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result to carry, so only Error, Cancelled and UserState reach handlers.
            RaiseEvent UpdateControlledAPLimitCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetControlledAPLimit", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetControlledAPLimit() As <System.Xml.Serialization.XmlElementAttribute("apLimit")> Integer
        ' The response element is named apLimit by the return attribute and arrives at results(0).
        Dim results() As Object = Me.Invoke("GetControlledAPLimit", New Object(-1) {})
        ' With Option Strict Off this is a runtime conversion of the boxed value; a response
        ' carrying 25 returns 25.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetControlledAPLimit(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends no arguments; the limit is read only in EndGetControlledAPLimit.
        Return Me.BeginInvoke("GetControlledAPLimit", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetControlledAPLimit(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same index-0 conversion as the blocking call, reached only if EndInvoke did not throw.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetControlledAPLimitAsync()
        ' Forwards a Nothing userState to the overload that does the work.
        Me.GetControlledAPLimitAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetControlledAPLimitAsync(ByVal userState As Object)
        If (Me.GetControlledAPLimitOperationCompleted Is Nothing) Then
            Me.GetControlledAPLimitOperationCompleted = AddressOf Me.OnGetControlledAPLimitOperationCompleted
        End If
        ' Completion goes through the cached delegate to OnGetControlledAPLimitOperationCompleted.
        Me.InvokeAsync("GetControlledAPLimit", New Object(-1) {}, Me.GetControlledAPLimitOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetControlledAPLimitOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetControlledAPLimitCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' invokeArgs.Results is passed on so the typed event arguments get the same array
            ' layout that Invoke returns.
            RaiseEvent GetControlledAPLimitCompleted(Me, New GetControlledAPLimitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateControlledAPClientDataT"& _ 
        "unnel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateControlledAPClientDataTunnel(ByVal tunnelSecurity As TunnelSecurity)
        ' The TunnelSecurity value is serialized according to its own type definition under the
        ' element name of this parameter.
        Me.Invoke("UpdateControlledAPClientDataTunnel", New Object() {tunnelSecurity})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateControlledAPClientDataTunnel(ByVal tunnelSecurity As TunnelSecurity, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Array order must follow UpdateControlledAPClientDataTunnel's single parameter, since
        ' that method's metadata drives serialization.
        Return Me.BeginInvoke("UpdateControlledAPClientDataTunnel", New Object() {tunnelSecurity}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateControlledAPClientDataTunnel(ByVal asyncResult As System.IAsyncResult)
        ' Call only with the IAsyncResult from BeginUpdateControlledAPClientDataTunnel; errors
        ' surface here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateControlledAPClientDataTunnelAsync(ByVal tunnelSecurity As TunnelSecurity)
        ' Supplies Nothing as userState to the two-argument overload.
        Me.UpdateControlledAPClientDataTunnelAsync(tunnelSecurity, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateControlledAPClientDataTunnelAsync(ByVal tunnelSecurity As TunnelSecurity, ByVal userState As Object)
        If (Me.UpdateControlledAPClientDataTunnelOperationCompleted Is Nothing) Then
            ' The delegate is cached in its own field, separate from every other operation's.
            Me.UpdateControlledAPClientDataTunnelOperationCompleted = AddressOf Me.OnUpdateControlledAPClientDataTunnelOperationCompleted
        End If
        Me.InvokeAsync("UpdateControlledAPClientDataTunnel", New Object() {tunnelSecurity}, Me.UpdateControlledAPClientDataTunnelOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateControlledAPClientDataTunnelOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateControlledAPClientDataTunnelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised with the plain AsyncCompletedEventArgs because the operation returns nothing.
            RaiseEvent UpdateControlledAPClientDataTunnelCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetControlledAPClientDataTunn"& _ 
        "el", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetControlledAPClientDataTunnel() As <System.Xml.Serialization.XmlElementAttribute("tunnelSecurity")> TunnelSecurity
        ' The response element named tunnelSecurity is deserialized into a TunnelSecurity value at
        ' results(0).
        Dim results() As Object = Me.Invoke("GetControlledAPClientDataTunnel", New Object(-1) {})
        ' CType checks the boxed value at run time and throws InvalidCastException on a mismatch.
        Return CType(results(0),TunnelSecurity)
    End Function
    
    '''<remarks/>
    Public Function BeginGetControlledAPClientDataTunnel(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetControlledAPClientDataTunnel", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetControlledAPClientDataTunnel(ByVal asyncResult As System.IAsyncResult) As TunnelSecurity
        ' EndInvoke rethrows any failure before the cast is reached.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),TunnelSecurity)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetControlledAPClientDataTunnelAsync()
        ' Forwards a Nothing userState.
        Me.GetControlledAPClientDataTunnelAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetControlledAPClientDataTunnelAsync(ByVal userState As Object)
        If (Me.GetControlledAPClientDataTunnelOperationCompleted Is Nothing) Then
            Me.GetControlledAPClientDataTunnelOperationCompleted = AddressOf Me.OnGetControlledAPClientDataTunnelOperationCompleted
        End If
        ' Starts the call and returns at once; the cached delegate handles the finish.
        Me.InvokeAsync("GetControlledAPClientDataTunnel", New Object(-1) {}, Me.GetControlledAPClientDataTunnelOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetControlledAPClientDataTunnelOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetControlledAPClientDataTunnelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results go on to GetControlledAPClientDataTunnelCompletedEventArgs alongside the
            ' status fields.
            RaiseEvent GetControlledAPClientDataTunnelCompleted(Me, New GetControlledAPClientDataTunnelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAdsPresentation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAdsPresentation(ByVal adsPresentationState As EnabledDisabled, ByVal adsPresentationInterval As Integer)
        ' Two arguments are sent in this order, state then interval; swapping them in the array
        ' would misalign the values with the parameters of UpdateAdsPresentation.
        Me.Invoke("UpdateAdsPresentation", New Object() {adsPresentationState, adsPresentationInterval})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateAdsPresentation(ByVal adsPresentationState As EnabledDisabled, ByVal adsPresentationInterval As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same two-element array, in the same order, as the blocking call.
        Return Me.BeginInvoke("UpdateAdsPresentation", New Object() {adsPresentationState, adsPresentationInterval}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateAdsPresentation(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke must still be called to wait for the call and to surface any error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAdsPresentationAsync(ByVal adsPresentationState As EnabledDisabled, ByVal adsPresentationInterval As Integer)
        ' The three-argument overload does the work; this one only adds a Nothing userState.
        Me.UpdateAdsPresentationAsync(adsPresentationState, adsPresentationInterval, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAdsPresentationAsync(ByVal adsPresentationState As EnabledDisabled, ByVal adsPresentationInterval As Integer, ByVal userState As Object)
        If (Me.UpdateAdsPresentationOperationCompleted Is Nothing) Then
            Me.UpdateAdsPresentationOperationCompleted = AddressOf Me.OnUpdateAdsPresentationOperationCompleted
        End If
        ' The same ordered pair of state and interval is sent asynchronously.
        Me.InvokeAsync("UpdateAdsPresentation", New Object() {adsPresentationState, adsPresentationInterval}, Me.UpdateAdsPresentationOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateAdsPresentationOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAdsPresentationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result array is forwarded, only the error, cancel and userState fields.
            RaiseEvent UpdateAdsPresentationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAdsPresentation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAdsPresentation(ByRef adsPresentationInterval As Integer) As <System.Xml.Serialization.XmlElementAttribute("adsPresentationState")> EnabledDisabled
        ' Unlike the other Get operations, two values come back: the state as the return value at
        ' index 0 and the interval at index 1.
        Dim results() As Object = Me.Invoke("GetAdsPresentation", New Object(-1) {})
        ' A results array of {state, 30} sets adsPresentationInterval to 30 before the state is
        ' returned; the caller's incoming interval is never sent.
        adsPresentationInterval = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetAdsPresentation(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetAdsPresentation", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAdsPresentation(ByVal asyncResult As System.IAsyncResult, ByRef adsPresentationInterval As Integer) As EnabledDisabled
        ' Same two-slot layout as the blocking call, read only after EndInvoke succeeds.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        adsPresentationInterval = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAdsPresentationAsync()
        ' Forwards a Nothing userState.
        Me.GetAdsPresentationAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAdsPresentationAsync(ByVal userState As Object)
        If (Me.GetAdsPresentationOperationCompleted Is Nothing) Then
            Me.GetAdsPresentationOperationCompleted = AddressOf Me.OnGetAdsPresentationOperationCompleted
        End If
        ' An empty argument array is sent; the interval becomes available to handlers through the
        ' results forwarded on completion.
        Me.InvokeAsync("GetAdsPresentation", New Object(-1) {}, Me.GetAdsPresentationOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAdsPresentationOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAdsPresentationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full Results array, holding the state and the interval, goes to
            ' GetAdsPresentationCompletedEventArgs.
            RaiseEvent GetAdsPresentationCompleted(Me, New GetAdsPresentationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRedirectToAdsFrame", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRedirectToAdsFrame(ByVal useFrameForAdsRedirectState As EnabledDisabled)
        ' A single EnabledDisabled value is sent; no result is read back.
        Me.Invoke("UpdateRedirectToAdsFrame", New Object() {useFrameForAdsRedirectState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRedirectToAdsFrame(ByVal useFrameForAdsRedirectState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same one-element array as the blocking call.
        Return Me.BeginInvoke("UpdateRedirectToAdsFrame", New Object() {useFrameForAdsRedirectState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRedirectToAdsFrame(ByVal asyncResult As System.IAsyncResult)
        ' Errors from the asynchronous call are thrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRedirectToAdsFrameAsync(ByVal useFrameForAdsRedirectState As EnabledDisabled)
        ' Supplies Nothing as userState.
        Me.UpdateRedirectToAdsFrameAsync(useFrameForAdsRedirectState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRedirectToAdsFrameAsync(ByVal useFrameForAdsRedirectState As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateRedirectToAdsFrameOperationCompleted Is Nothing) Then
            Me.UpdateRedirectToAdsFrameOperationCompleted = AddressOf Me.OnUpdateRedirectToAdsFrameOperationCompleted
        End If
        ' The cached delegate routes completion to OnUpdateRedirectToAdsFrameOperationCompleted.
        Me.InvokeAsync("UpdateRedirectToAdsFrame", New Object() {useFrameForAdsRedirectState}, Me.UpdateRedirectToAdsFrameOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRedirectToAdsFrameOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRedirectToAdsFrameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs, since this operation has no result.
            RaiseEvent UpdateRedirectToAdsFrameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRedirectToAdsFrame", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRedirectToAdsFrame() As <System.Xml.Serialization.XmlElementAttribute("useFrameForAdsRedirectState")> EnabledDisabled
        ' The response element is named useFrameForAdsRedirectState by the return attribute and
        ' arrives at results(0).
        Dim results() As Object = Me.Invoke("GetRedirectToAdsFrame", New Object(-1) {})
        ' Only index 0 is read; a mismatched boxed type makes CType throw InvalidCastException.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRedirectToAdsFrame(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The state is read only in EndGetRedirectToAdsFrame.
        Return Me.BeginInvoke("GetRedirectToAdsFrame", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRedirectToAdsFrame(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Reached only when EndInvoke did not rethrow a failure.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRedirectToAdsFrameAsync()
        ' Forwards a Nothing userState to the overload that does the work.
        Me.GetRedirectToAdsFrameAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRedirectToAdsFrameAsync(ByVal userState As Object)
        If (Me.GetRedirectToAdsFrameOperationCompleted Is Nothing) Then
            Me.GetRedirectToAdsFrameOperationCompleted = AddressOf Me.OnGetRedirectToAdsFrameOperationCompleted
        End If
        ' Sends an empty argument array and returns at once.
        Me.InvokeAsync("GetRedirectToAdsFrame", New Object(-1) {}, Me.GetRedirectToAdsFrameOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRedirectToAdsFrameOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRedirectToAdsFrameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards Results so GetRedirectToAdsFrameCompletedEventArgs gets the same index-0
            ' layout as the blocking call.
            RaiseEvent GetRedirectToAdsFrameCompleted(Me, New GetRedirectToAdsFrameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
