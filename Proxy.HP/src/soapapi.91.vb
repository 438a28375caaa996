' Client proxy methods that call a remote SOAP management API to read and change the IP address
' allocation mode, the DHCP server settings, DHCP server discovery (its on/off state and its list
' of addresses) and a logout-HTML-on-discover switch. Each operation comes in up to three forms
' that share one wire format. The blocking form uses Invoke. The Begin/End pair uses the
' IAsyncResult pattern. The Async form raises a Completed event. In the event path, each XxxAsync
' lazily caches a SendOrPostCallback in a private field and hands it to InvokeAsync with the
' caller's userState. The base class later calls the matching OnXxx handler, which turns the
' base-class arguments into event arguments and raises the event. Every result array puts the
' return value at index 0, followed by any ByRef outputs in declaration order.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each of these callback fields starts as Nothing and is filled on the first call to its
    ''' XxxAsync method. The same delegate instance is then reused for every later asynchronous call
    ''' of that operation on this proxy instance.
    ''' </summary>
    Private UpdateIPAddressAllocationModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDHCPServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateDHCPServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateDHCPServerDiscoveryStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLogoutHtmlUserOnDiscoverOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLogoutHtmlUserOnDiscoverOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDHCPServerDiscoveryStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddDHCPServerDiscoveryAddressOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteDHCPServerDiscoveryAddressOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDHCPServerDiscoveryAddressOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Sub UpdateIPAddressAllocationModeAsync(ByVal addressAllocationMode As AddressAllocationMode, ByVal userState As Object)
        ' The check means the delegate is built only once per proxy instance. Without it, each
        ' call would allocate a new delegate pointing at the same handler.
        If (Me.UpdateIPAddressAllocationModeOperationCompleted Is Nothing) Then
            Me.UpdateIPAddressAllocationModeOperationCompleted = AddressOf Me.OnUpdateIPAddressAllocationModeOperationCompleted
        End If
        ' The first argument must exactly match the name of a method on this class that carries
        ' SoapDocumentMethodAttribute, because the base class looks up the SOAP action and
        ' serialization metadata by that name. InvokeAsync returns at once. If several calls are
        ' outstanding at the same time, each needs its own userState object, since the base class
        ' rejects a non-Nothing userState that is already in use.
        Me.InvokeAsync("UpdateIPAddressAllocationMode", New Object() {addressAllocationMode}, Me.UpdateIPAddressAllocationModeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The base class calls this handler when the request finishes, through the synchronization
    ''' context captured when InvokeAsync was called. In a UI application that means it runs on the
    ''' thread that started the call.
    ''' </summary>
    Private Sub OnUpdateIPAddressAllocationModeOperationCompleted(ByVal arg As Object)
        ' UpdateIPAddressAllocationModeCompletedEvent is the backing field Visual Basic generates
        ' for the event. Testing it for Nothing skips building event arguments when no handler is
        ' attached.
        If (Not (Me.UpdateIPAddressAllocationModeCompletedEvent) Is Nothing) Then
            ' The base class supplies an InvokeCompletedEventArgs as the callback argument, so
            ' this cast matches what InvokeAsync delivers.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update returns no data, so plain AsyncCompletedEventArgs carry only the error,
            ' the cancelled flag and the caller's userState. A subscriber must check Error,
            ' because a fault is reported there instead of being thrown.
            RaiseEvent UpdateIPAddressAllocationModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDHCPServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDHCPServer(ByRef leaseDuration As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef firstIPAddressInRange As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef lastIPAddressInRange As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef subnetMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef gatewayIPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef domainNameServers As String) As <System.Xml.Serialization.XmlElementAttribute("domainName", IsNullable:=true)> String
        ' New Object(-1) {} creates a zero-length array, because Visual Basic array bounds give
        ' the upper index and -1 means no elements. The request therefore has an empty wrapper
        ' element. The reply array holds seven entries: index 0 for domainName and indices 1 to 6
        ' for the ByRef outputs.
        Dim results() As Object = Me.Invoke("GetDHCPServer", New Object(-1) {})
        ' The indices follow the order of the ByRef parameters in the signature, shifted by one
        ' because index 0 holds the return value. For example, leaseDuration is the first ByRef
        ' parameter, so it reads results(1). If a parameter is reordered, the index here must move
        ' with it.
        leaseDuration = CType(results(1),Integer)
        firstIPAddressInRange = CType(results(2),String)
        lastIPAddressInRange = CType(results(3),String)
        subnetMask = CType(results(4),String)
        gatewayIPAddress = CType(results(5),String)
        domainNameServers = CType(results(6),String)
        ' The domain name is returned last even though it sits at index 0. The function's return
        ' element is named "domainName" in the response, as the XmlElementAttribute on the return
        ' type specifies.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetDHCPServer(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This starts the request and returns immediately. The callback runs when the reply
        ' arrives, and asyncState comes back through IAsyncResult.AsyncState. Callers must pass
        ' the returned IAsyncResult to EndGetDHCPServer to collect the values.
        Return Me.BeginInvoke("GetDHCPServer", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDHCPServer(ByVal asyncResult As System.IAsyncResult, ByRef leaseDuration As Integer, ByRef firstIPAddressInRange As String, ByRef lastIPAddressInRange As String, ByRef subnetMask As String, ByRef gatewayIPAddress As String, ByRef domainNameServers As String) As String
        ' EndInvoke blocks if the request is still running and rethrows any SOAP or transport
        ' failure here. The index mapping that follows must stay identical to the one in
        ' GetDHCPServer, because both read the same response layout.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        leaseDuration = CType(results(1),Integer)
        firstIPAddressInRange = CType(results(2),String)
        lastIPAddressInRange = CType(results(3),String)
        subnetMask = CType(results(4),String)
        gatewayIPAddress = CType(results(5),String)
        domainNameServers = CType(results(6),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDHCPServerAsync()
        ' Nothing is passed as userState, so the completed event reports Nothing in UserState and
        ' handlers cannot tell overlapping GetDHCPServer calls apart.
        Me.GetDHCPServerAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDHCPServerAsync(ByVal userState As Object)
        If (Me.GetDHCPServerOperationCompleted Is Nothing) Then
            Me.GetDHCPServerOperationCompleted = AddressOf Me.OnGetDHCPServerOperationCompleted
        End If
        ' This sends the same empty argument array as the synchronous form. The outputs arrive
        ' only through the completed event's arguments, not through ByRef parameters.
        Me.InvokeAsync("GetDHCPServer", New Object(-1) {}, Me.GetDHCPServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDHCPServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDHCPServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' invokeArgs.Results has the same seven-entry layout that GetDHCPServer unpacks, and
            ' it is handed to GetDHCPServerCompletedEventArgs together with the error, cancelled
            ' flag and userState.
            RaiseEvent GetDHCPServerCompleted(Me, New GetDHCPServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateDHCPServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateDHCPServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal domainName As String, ByVal leaseDuration As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal firstIPAddressInRange As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal lastIPAddressInRange As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal subnetMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal gatewayIPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal domainNameServers As String)
        ' The array order must match this method's parameter order, because the serializer pairs
        ' array positions with the wrapped request elements. Nothing strings are sent as nil
        ' elements because of IsNullable. The empty result array returned by Invoke is ignored.
        Me.Invoke("UpdateDHCPServer", New Object() {domainName, leaseDuration, firstIPAddressInRange, lastIPAddressInRange, subnetMask, gatewayIPAddress, domainNameServers})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateDHCPServer(ByVal domainName As String, ByVal leaseDuration As Integer, ByVal firstIPAddressInRange As String, ByVal lastIPAddressInRange As String, ByVal subnetMask As String, ByVal gatewayIPAddress As String, ByVal domainNameServers As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' These parameters have no XML attributes, but serialization still follows the metadata of
        ' UpdateDHCPServer, which the base class finds by name. Because of that, the argument
        ' order here must stay the same as in the synchronous call.
        Return Me.BeginInvoke("UpdateDHCPServer", New Object() {domainName, leaseDuration, firstIPAddressInRange, lastIPAddressInRange, subnetMask, gatewayIPAddress, domainNameServers}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateDHCPServer(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke has no value to return, but it must still be called. This is where a failed
        ' update surfaces as an exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDHCPServerAsync(ByVal domainName As String, ByVal leaseDuration As Integer, ByVal firstIPAddressInRange As String, ByVal lastIPAddressInRange As String, ByVal subnetMask As String, ByVal gatewayIPAddress As String, ByVal domainNameServers As String)
        ' This overload forwards all seven settings unchanged and adds Nothing as the userState.
        Me.UpdateDHCPServerAsync(domainName, leaseDuration, firstIPAddressInRange, lastIPAddressInRange, subnetMask, gatewayIPAddress, domainNameServers, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDHCPServerAsync(ByVal domainName As String, ByVal leaseDuration As Integer, ByVal firstIPAddressInRange As String, ByVal lastIPAddressInRange As String, ByVal subnetMask As String, ByVal gatewayIPAddress As String, ByVal domainNameServers As String, ByVal userState As Object)
        ' The delegate is created only on the first asynchronous UpdateDHCPServer call and is kept
        ' in the field for reuse.
        If (Me.UpdateDHCPServerOperationCompleted Is Nothing) Then
            Me.UpdateDHCPServerOperationCompleted = AddressOf Me.OnUpdateDHCPServerOperationCompleted
        End If
        ' This uses the same argument order as UpdateDHCPServer. Passing the values in a different
        ' sequence would send them under the wrong element names.
        Me.InvokeAsync("UpdateDHCPServer", New Object() {domainName, leaseDuration, firstIPAddressInRange, lastIPAddressInRange, subnetMask, gatewayIPAddress, domainNameServers}, Me.UpdateDHCPServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateDHCPServerOperationCompleted(ByVal arg As Object)
        ' Nothing is raised unless a handler is attached to UpdateDHCPServerCompleted.
        If (Not (Me.UpdateDHCPServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result values are produced, so only the completion status and userState reach
            ' subscribers.
            RaiseEvent UpdateDHCPServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateDHCPServerDiscoveryState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateDHCPServerDiscoveryState(ByVal state As EnabledDisabled)
        ' The EnabledDisabled value is serialized as its XML enumeration name inside the wrapper
        ' element.
        Me.Invoke("UpdateDHCPServerDiscoveryState", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateDHCPServerDiscoveryState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The callback and asyncState go to the base class. Completion must be collected with
        ' EndUpdateDHCPServerDiscoveryState.
        Return Me.BeginInvoke("UpdateDHCPServerDiscoveryState", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateDHCPServerDiscoveryState(ByVal asyncResult As System.IAsyncResult)
        ' A server fault raised for this update is rethrown at this point.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDHCPServerDiscoveryStateAsync(ByVal state As EnabledDisabled)
        ' Nothing as userState means the completion carries no caller context.
        Me.UpdateDHCPServerDiscoveryStateAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDHCPServerDiscoveryStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The callback field is initialised lazily, so proxies that never use the event form never
        ' allocate the delegate.
        If (Me.UpdateDHCPServerDiscoveryStateOperationCompleted Is Nothing) Then
            Me.UpdateDHCPServerDiscoveryStateOperationCompleted = AddressOf Me.OnUpdateDHCPServerDiscoveryStateOperationCompleted
        End If
        ' The single-element array matches the one parameter of UpdateDHCPServerDiscoveryState.
        Me.InvokeAsync("UpdateDHCPServerDiscoveryState", New Object() {state}, Me.UpdateDHCPServerDiscoveryStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateDHCPServerDiscoveryStateOperationCompleted(ByVal arg As Object)
        ' The UpdateDHCPServerDiscoveryStateCompletedEvent backing field is Nothing until a
        ' handler subscribes.
        If (Not (Me.UpdateDHCPServerDiscoveryStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Subscribers learn of success or failure only through Error and Cancelled. No state
            ' is echoed back.
            RaiseEvent UpdateDHCPServerDiscoveryStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLogoutHtmlUserOnDiscove"& _ 
        "r", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLogoutHtmlUserOnDiscover(ByVal state As EnabledDisabled)
        ' The action string in the attribute above is split across two source lines and joined
        ' with &, so the SOAP action is one continuous value. Any edit must keep both pieces
        ' together.
        Me.Invoke("UpdateLogoutHtmlUserOnDiscover", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLogoutHtmlUserOnDiscover(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This form sends the same single state argument as UpdateLogoutHtmlUserOnDiscover.
        Return Me.BeginInvoke("UpdateLogoutHtmlUserOnDiscover", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLogoutHtmlUserOnDiscover(ByVal asyncResult As System.IAsyncResult)
        ' Calling EndInvoke completes the operation and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLogoutHtmlUserOnDiscoverAsync(ByVal state As EnabledDisabled)
        ' This overload forwards the state and supplies Nothing as userState.
        Me.UpdateLogoutHtmlUserOnDiscoverAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLogoutHtmlUserOnDiscoverAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created once and reused by all later calls.
        If (Me.UpdateLogoutHtmlUserOnDiscoverOperationCompleted Is Nothing) Then
            Me.UpdateLogoutHtmlUserOnDiscoverOperationCompleted = AddressOf Me.OnUpdateLogoutHtmlUserOnDiscoverOperationCompleted
        End If
        ' The operation name string must match the synchronous method's name so the base class can
        ' find its SOAP metadata.
        Me.InvokeAsync("UpdateLogoutHtmlUserOnDiscover", New Object() {state}, Me.UpdateLogoutHtmlUserOnDiscoverOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLogoutHtmlUserOnDiscoverOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLogoutHtmlUserOnDiscoverCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update has no return data, so only the error, cancelled flag and userState are
            ' raised to subscribers.
            RaiseEvent UpdateLogoutHtmlUserOnDiscoverCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLogoutHtmlUserOnDiscover", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLogoutHtmlUserOnDiscover() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The response carries a single element named "state", so the array has exactly one entry,
        ' at index 0.
        Dim results() As Object = Me.Invoke("GetLogoutHtmlUserOnDiscover", New Object(-1) {})
        ' The cast unboxes the deserialized enumeration value.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLogoutHtmlUserOnDiscover(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' No arguments are sent. The empty array yields a request with only the wrapper element.
        Return Me.BeginInvoke("GetLogoutHtmlUserOnDiscover", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLogoutHtmlUserOnDiscover(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This uses the same single-entry layout as the synchronous read.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLogoutHtmlUserOnDiscoverAsync()
        ' This overload passes Nothing as userState.
        Me.GetLogoutHtmlUserOnDiscoverAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLogoutHtmlUserOnDiscoverAsync(ByVal userState As Object)
        ' The delegate is built lazily and kept for later calls.
        If (Me.GetLogoutHtmlUserOnDiscoverOperationCompleted Is Nothing) Then
            Me.GetLogoutHtmlUserOnDiscoverOperationCompleted = AddressOf Me.OnGetLogoutHtmlUserOnDiscoverOperationCompleted
        End If
        ' The base class stores userState with the pending call and returns it in the completion
        ' arguments.
        Me.InvokeAsync("GetLogoutHtmlUserOnDiscover", New Object(-1) {}, Me.GetLogoutHtmlUserOnDiscoverOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLogoutHtmlUserOnDiscoverOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLogoutHtmlUserOnDiscoverCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The one-entry Results array is handed to
            ' GetLogoutHtmlUserOnDiscoverCompletedEventArgs, which lets subscribers read the
            ' state.
            RaiseEvent GetLogoutHtmlUserOnDiscoverCompleted(Me, New GetLogoutHtmlUserOnDiscoverCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDHCPServerDiscoveryState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDHCPServerDiscoveryState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' This follows the same pattern as GetLogoutHtmlUserOnDiscover: an empty request, with a
        ' one-element result whose element is named "state".
        Dim results() As Object = Me.Invoke("GetDHCPServerDiscoveryState", New Object(-1) {})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetDHCPServerDiscoveryState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The request starts immediately. The value is read later through
        ' EndGetDHCPServerDiscoveryState.
        Return Me.BeginInvoke("GetDHCPServerDiscoveryState", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDHCPServerDiscoveryState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 0 is the only entry and holds the deserialized EnabledDisabled value.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDHCPServerDiscoveryStateAsync()
        ' This overload supplies Nothing as userState.
        Me.GetDHCPServerDiscoveryStateAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDHCPServerDiscoveryStateAsync(ByVal userState As Object)
        ' The delegate for this operation is created on first use only.
        If (Me.GetDHCPServerDiscoveryStateOperationCompleted Is Nothing) Then
            Me.GetDHCPServerDiscoveryStateOperationCompleted = AddressOf Me.OnGetDHCPServerDiscoveryStateOperationCompleted
        End If
        ' The call returns without waiting. The value arrives through
        ' GetDHCPServerDiscoveryStateCompleted.
        Me.InvokeAsync("GetDHCPServerDiscoveryState", New Object(-1) {}, Me.GetDHCPServerDiscoveryStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDHCPServerDiscoveryStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDHCPServerDiscoveryStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array is passed on so the event arguments can expose the state to
            ' subscribers.
            RaiseEvent GetDHCPServerDiscoveryStateCompleted(Me, New GetDHCPServerDiscoveryStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddDHCPServerDiscoveryAddress", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddDHCPServerDiscoveryAddress(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String)
        ' IsNullable on ipAddress makes a Nothing value go out as a nil element instead of being
        ' left out.
        Me.Invoke("AddDHCPServerDiscoveryAddress", New Object() {ipAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddDHCPServerDiscoveryAddress(ByVal ipAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin, End and Async forms reuse the serialization metadata of
        ' AddDHCPServerDiscoveryAddress, which the base class finds by name.
        Return Me.BeginInvoke("AddDHCPServerDiscoveryAddress", New Object() {ipAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddDHCPServerDiscoveryAddress(ByVal asyncResult As System.IAsyncResult)
        ' A rejected address is reported as an exception at this point.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddDHCPServerDiscoveryAddressAsync(ByVal ipAddress As String)
        ' This overload adds Nothing as userState.
        Me.AddDHCPServerDiscoveryAddressAsync(ipAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddDHCPServerDiscoveryAddressAsync(ByVal ipAddress As String, ByVal userState As Object)
        ' The callback is built once per proxy instance.
        If (Me.AddDHCPServerDiscoveryAddressOperationCompleted Is Nothing) Then
            Me.AddDHCPServerDiscoveryAddressOperationCompleted = AddressOf Me.OnAddDHCPServerDiscoveryAddressOperationCompleted
        End If
        ' The single-element argument array must line up with the ipAddress parameter of the
        ' synchronous method.
        Me.InvokeAsync("AddDHCPServerDiscoveryAddress", New Object() {ipAddress}, Me.AddDHCPServerDiscoveryAddressOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddDHCPServerDiscoveryAddressOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddDHCPServerDiscoveryAddressCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No data comes back, so only the completion status and userState are raised.
            RaiseEvent AddDHCPServerDiscoveryAddressCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteDHCPServerDiscoveryAddr"& _ 
        "ess", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteDHCPServerDiscoveryAddress(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String)
        ' This request has the same shape as the add call. Only the operation name and SOAP action
        ' differ.
        Me.Invoke("DeleteDHCPServerDiscoveryAddress", New Object() {ipAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteDHCPServerDiscoveryAddress(ByVal ipAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Completion must be collected with EndDeleteDHCPServerDiscoveryAddress.
        Return Me.BeginInvoke("DeleteDHCPServerDiscoveryAddress", New Object() {ipAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteDHCPServerDiscoveryAddress(ByVal asyncResult As System.IAsyncResult)
        ' Failures in the delete surface here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteDHCPServerDiscoveryAddressAsync(ByVal ipAddress As String)
        ' This overload passes Nothing as userState.
        Me.DeleteDHCPServerDiscoveryAddressAsync(ipAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteDHCPServerDiscoveryAddressAsync(ByVal ipAddress As String, ByVal userState As Object)
        ' The delegate is created lazily and reused.
        If (Me.DeleteDHCPServerDiscoveryAddressOperationCompleted Is Nothing) Then
            Me.DeleteDHCPServerDiscoveryAddressOperationCompleted = AddressOf Me.OnDeleteDHCPServerDiscoveryAddressOperationCompleted
        End If
        ' Concurrent deletes need distinct userState objects if several are outstanding at the
        ' same time.
        Me.InvokeAsync("DeleteDHCPServerDiscoveryAddress", New Object() {ipAddress}, Me.DeleteDHCPServerDiscoveryAddressOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteDHCPServerDiscoveryAddressOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteDHCPServerDiscoveryAddressCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Subscribers see only the error, cancelled flag and userState.
            RaiseEvent DeleteDHCPServerDiscoveryAddressCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDHCPServerDiscoveryAddress", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDHCPServerDiscoveryAddress() As <System.Xml.Serialization.XmlArrayItemAttribute("item"), System.Xml.Serialization.XmlArrayAttribute("result")> GetDHCPServerDiscoveryAddressResponseResult()
        ' The attributes on the return type describe the response: a "result" element whose "item"
        ' children are deserialized into an array of GetDHCPServerDiscoveryAddressResponseResult.
        Dim results() As Object = Me.Invoke("GetDHCPServerDiscoveryAddress", New Object(-1) {})
        ' The whole array sits at index 0, so it is cast as an array, not per item.
        Return CType(results(0),GetDHCPServerDiscoveryAddressResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetDHCPServerDiscoveryAddress(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This starts the request. EndGetDHCPServerDiscoveryAddress returns the array later.
        Return Me.BeginInvoke("GetDHCPServerDiscoveryAddress", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDHCPServerDiscoveryAddress(ByVal asyncResult As System.IAsyncResult) As GetDHCPServerDiscoveryAddressResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This uses the same cast as the synchronous form, because both read the single-entry
        ' result layout.
        Return CType(results(0),GetDHCPServerDiscoveryAddressResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDHCPServerDiscoveryAddressAsync()
        ' This overload supplies Nothing as userState.
        Me.GetDHCPServerDiscoveryAddressAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDHCPServerDiscoveryAddressAsync(ByVal userState As Object)
        ' The callback field is filled on first use.
        If (Me.GetDHCPServerDiscoveryAddressOperationCompleted Is Nothing) Then
            Me.GetDHCPServerDiscoveryAddressOperationCompleted = AddressOf Me.OnGetDHCPServerDiscoveryAddressOperationCompleted
        End If
        ' The request is empty. The address list is delivered through the completed event.
        Me.InvokeAsync("GetDHCPServerDiscoveryAddress", New Object(-1) {}, Me.GetDHCPServerDiscoveryAddressOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDHCPServerDiscoveryAddressOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDHCPServerDiscoveryAddressCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, holding the array at index 0, is passed to
            ' GetDHCPServerDiscoveryAddressCompletedEventArgs together with the status and
            ' userState.
            RaiseEvent GetDHCPServerDiscoveryAddressCompleted(Me, New GetDHCPServerDiscoveryAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
