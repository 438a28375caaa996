' Sends remote DNS, DNS-logout, 802.1X timing and IP-route operations as SOAP requests over HTTP,
' with most operations offered as a blocking call, a Begin/End pair and an event-based Async call.
' Every form passes the operation name and a positional Object array to the SoapHttpClientProtocol
' base, which sends a document/literal request wrapped in an element named after the operation.
' The reply comes back as an Object array whose slot 0 is the return value and whose later slots
' are the ByRef outputs in declaration order. Event-based calls share one lazily created callback
' per operation, kept in the private fields; that callback turns the base class's
' InvokeCompletedEventArgs into the operation's Completed event. A Begin call yields nothing until
' its IAsyncResult is handed to the matching End call.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each SendOrPostCallback field holds the completion delegate for one operation's event-based
    ''' call. It stays Nothing until that operation's first Async call creates it, and the same
    ''' delegate is then reused for every later call on this instance.
    ''' </summary>
    Private UpdateDNSServersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDNSServersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateDNSLogoutSettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDNSLogoutSettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSecurity8021XOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSecurity8021XOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddIPRouteOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteIPRouteOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllIPRoutesOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Sub UpdateDNSServersAsync(ByVal overrideState As EnabledDisabled, ByVal ipServer1 As String, ByVal ipServer2 As String, ByVal ipServer3 As String, ByVal dnsCacheState As EnabledDisabled, ByVal dnsSwitchOnServFail As EnabledDisabled, ByVal dnsSwitchOver As EnabledDisabled, ByVal dnsInterceptionState As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created on first use and kept, so repeated calls do not allocate a new
        ' one each time.
        If (Me.UpdateDNSServersOperationCompleted Is Nothing) Then
            Me.UpdateDNSServersOperationCompleted = AddressOf Me.OnUpdateDNSServersOperationCompleted
        End If
        ' The eight values are sent positionally and must stay in the order of the wrapped request
        ' element: overrideState, the three server addresses, then the four state flags.
        ' InvokeAsync returns at once, and the completion delegate later runs on the
        ' synchronization context captured here. userState travels back unchanged in the event
        ' args and identifies this call to CancelAsync.
        Me.InvokeAsync("UpdateDNSServers", New Object() {overrideState, ipServer1, ipServer2, ipServer3, dnsCacheState, dnsSwitchOnServFail, dnsSwitchOver, dnsInterceptionState}, Me.UpdateDNSServersOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the base class's InvokeCompletedEventArgs boxed as Object. Because this update
    ''' returns no data, only Error, Cancelled and UserState are forwarded, through a plain
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    Private Sub OnUpdateDNSServersOperationCompleted(ByVal arg As Object)
        ' UpdateDNSServersCompletedEvent is the hidden backing delegate of the
        ' UpdateDNSServersCompleted event. Checking it means no args are built when no handler is
        ' attached, so an outcome with no subscriber is simply dropped.
        If (Not (Me.UpdateDNSServersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A SOAP fault or transport failure arrives here in Error instead of being thrown, so
            ' handlers must check Error and Cancelled before treating the update as applied.
            RaiseEvent UpdateDNSServersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDNSServers", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDNSServers(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ipServer1 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ipServer2 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ipServer3 As String, ByRef dnsCacheState As EnabledDisabled, ByRef dnsSwitchOnServFail As EnabledDisabled, ByRef dnsSwitchOver As EnabledDisabled, ByRef dnsInterceptionState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("overrideState")> EnabledDisabled
        ' Invoke finds this method's SoapDocumentMethodAttribute through the name string, so the
        ' string must match the method name. The request is an empty GetDNSServers element, and
        ' the call blocks until the reply; a SOAP fault surfaces as a SoapException. For example,
        ' results(0) holds overrideState and results(3) holds the third server address.
        Dim results() As Object = Me.Invoke("GetDNSServers", New Object(-1) {})
        ' Casting Nothing to String yields Nothing, so an address element sent as nil reaches the
        ' caller as Nothing.
        ipServer1 = CType(results(1),String)
        ipServer2 = CType(results(2),String)
        ipServer3 = CType(results(3),String)
        ' Slots 4 to 7 hold the four state flags. Moving or adding a parameter shifts every later
        ' index, both here and in EndGetDNSServers.
        dnsCacheState = CType(results(4),EnabledDisabled)
        dnsSwitchOnServFail = CType(results(5),EnabledDisabled)
        dnsSwitchOver = CType(results(6),EnabledDisabled)
        dnsInterceptionState = CType(results(7),EnabledDisabled)
        ' The function's own return value is the overrideState element, which the wrapped reply
        ' puts in slot 0, so it is read last but indexed first.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetDNSServers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The outputs and any exception only appear when
        ' the returned IAsyncResult is passed to EndGetDNSServers; callback, if given, is invoked
        ' once the call finishes.
        Return Me.BeginInvoke("GetDNSServers", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDNSServers(ByVal asyncResult As System.IAsyncResult, ByRef ipServer1 As String, ByRef ipServer2 As String, ByRef ipServer3 As String, ByRef dnsCacheState As EnabledDisabled, ByRef dnsSwitchOnServFail As EnabledDisabled, ByRef dnsSwitchOver As EnabledDisabled, ByRef dnsInterceptionState As EnabledDisabled) As EnabledDisabled
        ' EndInvoke waits if the call is still running and rethrows any fault. It returns the same
        ' array layout as the synchronous Invoke, so the unpacking below matches GetDNSServers
        ' index for index.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ipServer1 = CType(results(1),String)
        ipServer2 = CType(results(2),String)
        ipServer3 = CType(results(3),String)
        dnsCacheState = CType(results(4),EnabledDisabled)
        dnsSwitchOnServFail = CType(results(5),EnabledDisabled)
        dnsSwitchOver = CType(results(6),EnabledDisabled)
        dnsInterceptionState = CType(results(7),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDNSServersAsync()
        ' Passing Nothing as userState means handlers see Nothing in the event's UserState.
        Me.GetDNSServersAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDNSServersAsync(ByVal userState As Object)
        If (Me.GetDNSServersOperationCompleted Is Nothing) Then
            Me.GetDNSServersOperationCompleted = AddressOf Me.OnGetDNSServersOperationCompleted
        End If
        ' No arguments are sent; the eight reply values arrive later inside
        ' InvokeCompletedEventArgs.Results.
        Me.InvokeAsync("GetDNSServers", New Object(-1) {}, Me.GetDNSServersOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDNSServersOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDNSServersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update callbacks, this one passes the raw Results array to
            ' GetDNSServersCompletedEventArgs, so handlers receive the reply values in the same
            ' slot order that Invoke returns.
            RaiseEvent GetDNSServersCompleted(Me, New GetDNSServersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateDNSLogoutSettings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateDNSLogoutSettings(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal hostName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String)
        ' IsNullable on both strings means a Nothing value is sent as an element marked nil
        ' instead of being left out. The reply carries no values, so the array from Invoke is
        ' discarded, and only a thrown exception signals failure.
        Me.Invoke("UpdateDNSLogoutSettings", New Object() {hostName, ipAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateDNSLogoutSettings(ByVal hostName As String, ByVal ipAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument order, hostName then ipAddress, must match the synchronous call and the
        ' request element order.
        Return Me.BeginInvoke("UpdateDNSLogoutSettings", New Object() {hostName, ipAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateDNSLogoutSettings(ByVal asyncResult As System.IAsyncResult)
        ' Call this once for each BeginUpdateDNSLogoutSettings. Since the operation returns
        ' nothing, this is the only place where a failure of that call surfaces.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDNSLogoutSettingsAsync(ByVal hostName As String, ByVal ipAddress As String)
        ' Forwards to the userState overload, so both overloads complete through the same
        ' callback.
        Me.UpdateDNSLogoutSettingsAsync(hostName, ipAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDNSLogoutSettingsAsync(ByVal hostName As String, ByVal ipAddress As String, ByVal userState As Object)
        If (Me.UpdateDNSLogoutSettingsOperationCompleted Is Nothing) Then
            Me.UpdateDNSLogoutSettingsOperationCompleted = AddressOf Me.OnUpdateDNSLogoutSettingsOperationCompleted
        End If
        ' Completion runs through OnUpdateDNSLogoutSettingsOperationCompleted, which raises
        ' UpdateDNSLogoutSettingsCompleted carrying the userState given here.
        Me.InvokeAsync("UpdateDNSLogoutSettings", New Object() {hostName, ipAddress}, Me.UpdateDNSLogoutSettingsOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateDNSLogoutSettingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateDNSLogoutSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' As with the other update operations, only Error, Cancelled and UserState reach the
            ' handler because the reply carries no data.
            RaiseEvent UpdateDNSLogoutSettingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDNSLogoutSettings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDNSLogoutSettings(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ipAddress As String) As <System.Xml.Serialization.XmlElementAttribute("hostName", IsNullable:=true)> String
        ' The reply has two values. results(0) is the hostName element returned by the function,
        ' and results(1) is ipAddress, written back through the ByRef parameter. Either may be
        ' Nothing because both elements are nillable.
        Dim results() As Object = Me.Invoke("GetDNSLogoutSettings", New Object(-1) {})
        ipAddress = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetDNSLogoutSettings(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Pair with EndGetDNSLogoutSettings to receive hostName and ipAddress.
        Return Me.BeginInvoke("GetDNSLogoutSettings", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDNSLogoutSettings(ByVal asyncResult As System.IAsyncResult, ByRef ipAddress As String) As String
        ' Unpacks the same layout as GetDNSLogoutSettings: slot 1 goes to ipAddress and slot 0
        ' becomes the return value.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ipAddress = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDNSLogoutSettingsAsync()
        Me.GetDNSLogoutSettingsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDNSLogoutSettingsAsync(ByVal userState As Object)
        If (Me.GetDNSLogoutSettingsOperationCompleted Is Nothing) Then
            Me.GetDNSLogoutSettingsOperationCompleted = AddressOf Me.OnGetDNSLogoutSettingsOperationCompleted
        End If
        ' The request carries no arguments; the two reply values reach the handler through the
        ' Completed event.
        Me.InvokeAsync("GetDNSLogoutSettings", New Object(-1) {}, Me.GetDNSLogoutSettingsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDNSLogoutSettingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDNSLogoutSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array is passed on, so handlers find hostName in slot 0 and
            ' ipAddress in slot 1.
            RaiseEvent GetDNSLogoutSettingsCompleted(Me, New GetDNSLogoutSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSecurity8021X", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSecurity8021X(ByVal keyGroupeState As EnabledDisabled, ByVal keyInterval As SecurityInterval, ByVal reAuthState As EnabledDisabled, ByVal reAuthInterval As SecurityInterval, ByVal reAuthTerminationState As EnabledDisabled, ByVal supplicantTimeout As Integer, ByVal quietPeriod As Integer)
        ' Seven values go out in request order: a state and interval pair for the key, another for
        ' re-authentication, the termination flag, then the two Integer settings supplicantTimeout
        ' and quietPeriod. The enums and Integers are boxed into the Object array and sent as
        ' given, with no range check in this method.
        Me.Invoke("UpdateSecurity8021X", New Object() {keyGroupeState, keyInterval, reAuthState, reAuthInterval, reAuthTerminationState, supplicantTimeout, quietPeriod})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSecurity8021X(ByVal keyGroupeState As EnabledDisabled, ByVal keyInterval As SecurityInterval, ByVal reAuthState As EnabledDisabled, ByVal reAuthInterval As SecurityInterval, ByVal reAuthTerminationState As EnabledDisabled, ByVal supplicantTimeout As Integer, ByVal quietPeriod As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Builds the same array as UpdateSecurity8021X, so any change in parameter order must be
        ' made in the synchronous, Begin and Async forms alike.
        Return Me.BeginInvoke("UpdateSecurity8021X", New Object() {keyGroupeState, keyInterval, reAuthState, reAuthInterval, reAuthTerminationState, supplicantTimeout, quietPeriod}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSecurity8021X(ByVal asyncResult As System.IAsyncResult)
        ' Completes the Begin call and rethrows any fault it produced.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSecurity8021XAsync(ByVal keyGroupeState As EnabledDisabled, ByVal keyInterval As SecurityInterval, ByVal reAuthState As EnabledDisabled, ByVal reAuthInterval As SecurityInterval, ByVal reAuthTerminationState As EnabledDisabled, ByVal supplicantTimeout As Integer, ByVal quietPeriod As Integer)
        ' Forwards with Nothing as userState, so handlers see Nothing in UserState.
        Me.UpdateSecurity8021XAsync(keyGroupeState, keyInterval, reAuthState, reAuthInterval, reAuthTerminationState, supplicantTimeout, quietPeriod, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSecurity8021XAsync(ByVal keyGroupeState As EnabledDisabled, ByVal keyInterval As SecurityInterval, ByVal reAuthState As EnabledDisabled, ByVal reAuthInterval As SecurityInterval, ByVal reAuthTerminationState As EnabledDisabled, ByVal supplicantTimeout As Integer, ByVal quietPeriod As Integer, ByVal userState As Object)
        If (Me.UpdateSecurity8021XOperationCompleted Is Nothing) Then
            Me.UpdateSecurity8021XOperationCompleted = AddressOf Me.OnUpdateSecurity8021XOperationCompleted
        End If
        ' InvokeAsync starts the request and returns at once; the outcome is reported through
        ' UpdateSecurity8021XCompleted with this userState.
        Me.InvokeAsync("UpdateSecurity8021X", New Object() {keyGroupeState, keyInterval, reAuthState, reAuthInterval, reAuthTerminationState, supplicantTimeout, quietPeriod}, Me.UpdateSecurity8021XOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSecurity8021XOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSecurity8021XCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSecurity8021XCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSecurity8021X", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSecurity8021X(ByRef keyInterval As SecurityInterval, ByRef reAuthState As EnabledDisabled, ByRef reAuthInterval As SecurityInterval, ByRef reAuthTerminationState As EnabledDisabled, ByRef supplicantTimeout As Integer, ByRef quietPeriod As Integer) As <System.Xml.Serialization.XmlElementAttribute("keyGroupeState")> EnabledDisabled
        ' The reply has seven slots: 0 keyGroupeState (the return value), 1 keyInterval, 2
        ' reAuthState, 3 reAuthInterval, 4 reAuthTerminationState, 5 supplicantTimeout and 6
        ' quietPeriod.
        Dim results() As Object = Me.Invoke("GetSecurity8021X", New Object(-1) {})
        keyInterval = CType(results(1),SecurityInterval)
        reAuthState = CType(results(2),EnabledDisabled)
        reAuthInterval = CType(results(3),SecurityInterval)
        reAuthTerminationState = CType(results(4),EnabledDisabled)
        ' Slots 5 and 6 are the only numeric outputs, and CType unboxes each stored Integer
        ' directly.
        supplicantTimeout = CType(results(5),Integer)
        quietPeriod = CType(results(6),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSecurity8021X(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The request has no arguments; all seven values come back only through
        ' EndGetSecurity8021X.
        Return Me.BeginInvoke("GetSecurity8021X", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSecurity8021X(ByVal asyncResult As System.IAsyncResult, ByRef keyInterval As SecurityInterval, ByRef reAuthState As EnabledDisabled, ByRef reAuthInterval As SecurityInterval, ByRef reAuthTerminationState As EnabledDisabled, ByRef supplicantTimeout As Integer, ByRef quietPeriod As Integer) As EnabledDisabled
        ' Matches GetSecurity8021X slot for slot, and EndInvoke also rethrows any fault raised
        ' while the call ran.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        keyInterval = CType(results(1),SecurityInterval)
        reAuthState = CType(results(2),EnabledDisabled)
        reAuthInterval = CType(results(3),SecurityInterval)
        reAuthTerminationState = CType(results(4),EnabledDisabled)
        supplicantTimeout = CType(results(5),Integer)
        quietPeriod = CType(results(6),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSecurity8021XAsync()
        Me.GetSecurity8021XAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSecurity8021XAsync(ByVal userState As Object)
        If (Me.GetSecurity8021XOperationCompleted Is Nothing) Then
            Me.GetSecurity8021XOperationCompleted = AddressOf Me.OnGetSecurity8021XOperationCompleted
        End If
        ' The request carries no arguments; completion goes through
        ' OnGetSecurity8021XOperationCompleted.
        Me.InvokeAsync("GetSecurity8021X", New Object(-1) {}, Me.GetSecurity8021XOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSecurity8021XOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSecurity8021XCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed on unchanged, so handlers read the seven values in the slot order
            ' listed for GetSecurity8021X.
            RaiseEvent GetSecurity8021XCompleted(Me, New GetSecurity8021XCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddIPRoute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddIPRoute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipGateway As String, ByVal ipMetric As Integer)
        ' ipAddress, ipMask and ipGateway are nillable strings sent as text with no format check
        ' here. ipMetric, an Integer, is always present in the request. The four values become
        ' child elements of an AddIPRoute element in exactly this order.
        Me.Invoke("AddIPRoute", New Object() {ipAddress, ipMask, ipGateway, ipMetric})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddIPRoute(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal ipMetric As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Builds the same four-value array as AddIPRoute; the matching EndAddIPRoute is where a
        ' failure shows up.
        Return Me.BeginInvoke("AddIPRoute", New Object() {ipAddress, ipMask, ipGateway, ipMetric}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddIPRoute(ByVal asyncResult As System.IAsyncResult)
        ' The operation returns nothing, so this only completes the call and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddIPRouteAsync(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal ipMetric As Integer)
        ' Forwards with Nothing as userState to the overload that owns the completion delegate.
        Me.AddIPRouteAsync(ipAddress, ipMask, ipGateway, ipMetric, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddIPRouteAsync(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal ipMetric As Integer, ByVal userState As Object)
        If (Me.AddIPRouteOperationCompleted Is Nothing) Then
            Me.AddIPRouteOperationCompleted = AddressOf Me.OnAddIPRouteOperationCompleted
        End If
        ' The outcome is reported through AddIPRouteCompleted with this userState; errors arrive
        ' in Error rather than being thrown.
        Me.InvokeAsync("AddIPRoute", New Object() {ipAddress, ipMask, ipGateway, ipMetric}, Me.AddIPRouteOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddIPRouteOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddIPRouteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are forwarded, because adding a route returns no
            ' data.
            RaiseEvent AddIPRouteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteIPRoute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteIPRoute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipGateway As String, ByVal ipMetric As Integer)
        ' Sends the same four fields in the same order as AddIPRoute, wrapped in a DeleteIPRoute
        ' element; a fault surfaces as a thrown exception.
        Me.Invoke("DeleteIPRoute", New Object() {ipAddress, ipMask, ipGateway, ipMetric})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteIPRoute(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal ipMetric As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array must stay identical in order to the synchronous DeleteIPRoute.
        Return Me.BeginInvoke("DeleteIPRoute", New Object() {ipAddress, ipMask, ipGateway, ipMetric}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteIPRoute(ByVal asyncResult As System.IAsyncResult)
        ' Call this once for each BeginDeleteIPRoute; it is where a failure of that call is
        ' rethrown.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteIPRouteAsync(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal ipMetric As Integer)
        Me.DeleteIPRouteAsync(ipAddress, ipMask, ipGateway, ipMetric, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteIPRouteAsync(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal ipMetric As Integer, ByVal userState As Object)
        If (Me.DeleteIPRouteOperationCompleted Is Nothing) Then
            Me.DeleteIPRouteOperationCompleted = AddressOf Me.OnDeleteIPRouteOperationCompleted
        End If
        ' Completion is reported through DeleteIPRouteCompleted carrying the userState given here.
        Me.InvokeAsync("DeleteIPRoute", New Object() {ipAddress, ipMask, ipGateway, ipMetric}, Me.DeleteIPRouteOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteIPRouteOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteIPRouteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No reply data exists, so handlers can only learn about success or failure through
            ' Error and Cancelled.
            RaiseEvent DeleteIPRouteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllIPRoutes", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllIPRoutes()
        ' Sends an empty DeleteAllIPRoutes request; New Object(-1) {} is a zero-length array,
        ' because the operation takes no arguments.
        Me.Invoke("DeleteAllIPRoutes", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllIPRoutes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Pair with EndDeleteAllIPRoutes, which rethrows any fault from the asynchronous call.
        Return Me.BeginInvoke("DeleteAllIPRoutes", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllIPRoutes(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllIPRoutesAsync()
        Me.DeleteAllIPRoutesAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllIPRoutesAsync(ByVal userState As Object)
        If (Me.DeleteAllIPRoutesOperationCompleted Is Nothing) Then
            Me.DeleteAllIPRoutesOperationCompleted = AddressOf Me.OnDeleteAllIPRoutesOperationCompleted
        End If
        ' The call completes through OnDeleteAllIPRoutesOperationCompleted, which raises
        ' DeleteAllIPRoutesCompleted.
        Me.InvokeAsync("DeleteAllIPRoutes", New Object(-1) {}, Me.DeleteAllIPRoutesOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllIPRoutesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllIPRoutesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' As with the other updates, only Error, Cancelled and UserState are passed to
            ' handlers.
            RaiseEvent DeleteAllIPRoutesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIPRouteList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIPRouteList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetIPRouteListResponseResult()
        ' XmlArray "result" with XmlArrayItem "item" means the reply's result element holds a run
        ' of item elements, each deserialized into one GetIPRouteListResponseResult. The whole
        ' array is stored in slot 0.
        Dim results() As Object = Me.Invoke("GetIPRouteList", New Object(-1) {})
        ' If slot 0 holds Nothing, the cast returns Nothing rather than an empty array.
        Return CType(results(0),GetIPRouteListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetIPRouteList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The request carries no arguments; the route array is only available from
        ' EndGetIPRouteList.
        Return Me.BeginInvoke("GetIPRouteList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetIPRouteList(ByVal asyncResult As System.IAsyncResult) As GetIPRouteListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unpacks the same slot 0 as GetIPRouteList, after EndInvoke has rethrown any fault.
        Return CType(results(0),GetIPRouteListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetIPRouteListAsync()
        ' Forwards with Nothing as userState, so handlers of the completion see Nothing in
        ' UserState.
        Me.GetIPRouteListAsync(Nothing)
    End Sub
    
End Class
