' Client calls to a remote SOAP service. They read and change L2TP and PPTP server state, read and
' change a VPN address pool, add, update and delete web-server MIME type mappings, and finish an
' asynchronous station-profiles list request. Each operation comes in up to three forms: a
' blocking call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and an
' event-based call through InvokeAsync. The event-based form reports back through a cached
' SendOrPostCallback field and an On...OperationCompleted handler that raises the matching
' Completed event. Every End call must receive the IAsyncResult from its own Begin call. Reply
' arrays hold the return value first and then the ByRef values.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each callback field starts as Nothing and is filled in by the first event-based call of its
    ''' operation. It is then reused for every later call on this instance, and it always points to
    ''' the On...OperationCompleted handler of the same operation.
    ''' </summary>
    Private GetStationProfilesListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The Update, Add and Delete callbacks lead to handlers that report only Error, Cancelled and
    ''' UserState, because those operations return no values.
    ''' </summary>
    Private UpdateL2TPServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetL2TPServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdatePPTPServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPPTPServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVPNAddressPoolOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' This callback's handler passes on a six-value reply, the largest in this class.
    ''' </summary>
    Private GetVPNAddressPoolOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddWebServerMIMETypeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWebServerMIMETypeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteWebServerMIMETypeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllWebServerMIMETypesOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Sub GetStationProfilesListAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' The delegate is built once per proxy instance. Concurrent calls of this operation share
        ' it and are told apart only by their userState.
        If (Me.GetStationProfilesListOperationCompleted Is Nothing) Then
            Me.GetStationProfilesListOperationCompleted = AddressOf Me.OnGetStationProfilesListOperationCompleted
        End If
        ' InvokeAsync returns at once. The library sends the request and later posts the callback
        ' to the synchronization context captured at this call, so a call started on a UI thread
        ' finishes on that thread. deviceId is the only request parameter.
        Me.InvokeAsync("GetStationProfilesList", New Object() {deviceId}, Me.GetStationProfilesListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This handler runs on the posted context after the call ends, whether it succeeded, failed or
    ''' was cancelled. arg is the InvokeCompletedEventArgs that the library supplies.
    ''' </summary>
    Private Sub OnGetStationProfilesListOperationCompleted(ByVal arg As Object)
        ' GetStationProfilesListCompletedEvent is the backing delegate that VB creates for the
        ' event. If no handler is attached, the reply is dropped without building event arguments.
        If (Not (Me.GetStationProfilesListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array goes to the typed arguments class together with Error. Error
            ' carries any fault or transport exception, which is not thrown on this thread.
            RaiseEvent GetStationProfilesListCompleted(Me, New GetStationProfilesListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateL2TPServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateL2TPServer(ByVal state As EnabledDisabled, ByVal mode As AuthenticationMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal presharedKey As String)
        ' This blocks until the reply arrives, and a SOAP fault surfaces as a thrown
        ' SoapException. Invoke finds the method's attribute metadata by the name string, so the
        ' string must equal this method's name. The array must follow the parameter order state,
        ' mode, presharedKey. Because of IsNullable, a Nothing presharedKey is sent as a nil
        ' element rather than left out.
        Me.Invoke("UpdateL2TPServer", New Object() {state, mode, presharedKey})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateL2TPServer(ByVal state As EnabledDisabled, ByVal mode As AuthenticationMode, ByVal presharedKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This starts the same request without blocking. Errors are held until the returned
        ' IAsyncResult is handed to EndUpdateL2TPServer.
        Return Me.BeginInvoke("UpdateL2TPServer", New Object() {state, mode, presharedKey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateL2TPServer(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits if the call is still running and rethrows any failure of the request.
        ' There is nothing to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateL2TPServerAsync(ByVal state As EnabledDisabled, ByVal mode As AuthenticationMode, ByVal presharedKey As String)
        ' This overload passes Nothing as userState, so the Completed event reports a Nothing
        ' UserState. Calls made this way cannot be told apart from one another.
        Me.UpdateL2TPServerAsync(state, mode, presharedKey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateL2TPServerAsync(ByVal state As EnabledDisabled, ByVal mode As AuthenticationMode, ByVal presharedKey As String, ByVal userState As Object)
        If (Me.UpdateL2TPServerOperationCompleted Is Nothing) Then
            Me.UpdateL2TPServerOperationCompleted = AddressOf Me.OnUpdateL2TPServerOperationCompleted
        End If
        ' A userState other than Nothing must differ from the userState of any call still pending
        ' on this instance, because the library refuses a duplicate. The parameter array matches
        ' the blocking form's order.
        Me.InvokeAsync("UpdateL2TPServer", New Object() {state, mode, presharedKey}, Me.UpdateL2TPServerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This handler only relays status, because the update produces no reply values.
    ''' </summary>
    Private Sub OnUpdateL2TPServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateL2TPServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs is enough here. Handlers must check Error and
            ' Cancelled before assuming the update took effect.
            RaiseEvent UpdateL2TPServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetL2TPServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetL2TPServer(ByRef mode As AuthenticationMode) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' New Object(-1) {} has an upper bound of -1, so the request carries an empty parameter
        ' list.
        Dim results() As Object = Me.Invoke("GetL2TPServer", New Object(-1) {})
        ' In the wrapped reply, results(0) holds the element named state and results(1) holds
        ' mode, in the order the ByRef parameters are declared. mode is written before the return
        ' value is read.
        mode = CType(results(1),AuthenticationMode)
        ' CType unboxes the reply value into the enum. If the reply's order or types changed,
        ' these casts would throw InvalidCastException.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetL2TPServer(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' With no request parameters, only the callback and state are passed. Both reply values
        ' come back through EndGetL2TPServer.
        Return Me.BeginInvoke("GetL2TPServer", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetL2TPServer(ByVal asyncResult As System.IAsyncResult, ByRef mode As AuthenticationMode) As EnabledDisabled
        ' EndInvoke rethrows any request failure before the array is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This unpacks exactly as GetL2TPServer does, index 1 into mode and index 0 as the result.
        ' If the reply layout changes, both methods must change together.
        mode = CType(results(1),AuthenticationMode)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetL2TPServerAsync()
        ' This passes Nothing as userState, with the same effect as the other parameterless
        ' overloads.
        Me.GetL2TPServerAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetL2TPServerAsync(ByVal userState As Object)
        If (Me.GetL2TPServerOperationCompleted Is Nothing) Then
            Me.GetL2TPServerOperationCompleted = AddressOf Me.OnGetL2TPServerOperationCompleted
        End If
        ' The event-based path fills no ByRef mode. Both values reach handlers only through the
        ' event arguments.
        Me.InvokeAsync("GetL2TPServer", New Object(-1) {}, Me.GetL2TPServerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This handler relays the two-value reply of GetL2TPServer.
    ''' </summary>
    Private Sub OnGetL2TPServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetL2TPServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole results array, with state at index 0 and mode at index 1, goes to
            ' GetL2TPServerCompletedEventArgs unconverted. Any casting happens there, not here.
            RaiseEvent GetL2TPServerCompleted(Me, New GetL2TPServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdatePPTPServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePPTPServer(ByVal state As EnabledDisabled)
        ' The request carries one enum element, state.
        Me.Invoke("UpdatePPTPServer", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdatePPTPServer(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The returned IAsyncResult must go to EndUpdatePPTPServer, which is where failures are
        ' raised.
        Return Me.BeginInvoke("UpdatePPTPServer", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdatePPTPServer(ByVal asyncResult As System.IAsyncResult)
        ' This rethrows any failure and returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePPTPServerAsync(ByVal state As EnabledDisabled)
        ' This shorthand supplies Nothing as userState.
        Me.UpdatePPTPServerAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePPTPServerAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdatePPTPServerOperationCompleted Is Nothing) Then
            Me.UpdatePPTPServerOperationCompleted = AddressOf Me.OnUpdatePPTPServerOperationCompleted
        End If
        ' This uses the same lazily set callback and the same unique-userState rule as the other
        ' event-based calls.
        Me.InvokeAsync("UpdatePPTPServer", New Object() {state}, Me.UpdatePPTPServerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The handler relays only completion status for this update.
    ''' </summary>
    Private Sub OnUpdatePPTPServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdatePPTPServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results are passed on, so handlers read only Error, Cancelled and UserState.
            RaiseEvent UpdatePPTPServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPPTPServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPPTPServer() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' There are no request parameters, and the reply holds a single value.
        Dim results() As Object = Me.Invoke("GetPPTPServer", New Object(-1) {})
        ' results(0) is the element named state through the return-value XmlElementAttribute.
        ' There are no ByRef values.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetPPTPServer(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The result is read later with EndGetPPTPServer.
        Return Me.BeginInvoke("GetPPTPServer", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetPPTPServer(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke rethrows any failure before index 0 is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This reads the same single index as the blocking form.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetPPTPServerAsync()
        ' This passes Nothing as userState.
        Me.GetPPTPServerAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetPPTPServerAsync(ByVal userState As Object)
        If (Me.GetPPTPServerOperationCompleted Is Nothing) Then
            Me.GetPPTPServerOperationCompleted = AddressOf Me.OnGetPPTPServerOperationCompleted
        End If
        ' The reply arrives only through GetPPTPServerCompleted.
        Me.InvokeAsync("GetPPTPServer", New Object(-1) {}, Me.GetPPTPServerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This handler relays the one-value PPTP state reply.
    ''' </summary>
    Private Sub OnGetPPTPServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPPTPServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The one-element Results array is passed through unconverted.
            RaiseEvent GetPPTPServerCompleted(Me, New GetPPTPServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVPNAddressPool", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVPNAddressPool(ByVal source As VPNAddressSource, ByVal maxConnections As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal staticFirstAddress As String, ByVal port As PortId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clientId As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal externalDHCPAddress As String)
        ' Six values go in declaration order. maxConnections is an Integer, so it is always sent
        ' and can be 0 but never absent. The three strings may each go as nil elements when
        ' Nothing. Swapping two String arguments would compile without error but send the values
        ' under the wrong element names.
        Me.Invoke("UpdateVPNAddressPool", New Object() {source, maxConnections, staticFirstAddress, port, clientId, externalDHCPAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVPNAddressPool(ByVal source As VPNAddressSource, ByVal maxConnections As Integer, ByVal staticFirstAddress As String, ByVal port As PortId, ByVal clientId As String, ByVal externalDHCPAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This takes the same six values in the same order, plus callback and state. Failures
        ' appear at EndUpdateVPNAddressPool.
        Return Me.BeginInvoke("UpdateVPNAddressPool", New Object() {source, maxConnections, staticFirstAddress, port, clientId, externalDHCPAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVPNAddressPool(ByVal asyncResult As System.IAsyncResult)
        ' This rethrows any failure of the update and returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVPNAddressPoolAsync(ByVal source As VPNAddressSource, ByVal maxConnections As Integer, ByVal staticFirstAddress As String, ByVal port As PortId, ByVal clientId As String, ByVal externalDHCPAddress As String)
        ' This forwards all six values unchanged with Nothing as userState.
        Me.UpdateVPNAddressPoolAsync(source, maxConnections, staticFirstAddress, port, clientId, externalDHCPAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVPNAddressPoolAsync(ByVal source As VPNAddressSource, ByVal maxConnections As Integer, ByVal staticFirstAddress As String, ByVal port As PortId, ByVal clientId As String, ByVal externalDHCPAddress As String, ByVal userState As Object)
        If (Me.UpdateVPNAddressPoolOperationCompleted Is Nothing) Then
            Me.UpdateVPNAddressPoolOperationCompleted = AddressOf Me.OnUpdateVPNAddressPoolOperationCompleted
        End If
        ' The parameter array must keep the same order as the blocking form, because elements are
        ' matched by position.
        Me.InvokeAsync("UpdateVPNAddressPool", New Object() {source, maxConnections, staticFirstAddress, port, clientId, externalDHCPAddress}, Me.UpdateVPNAddressPoolOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This handler relays only completion status for the pool update.
    ''' </summary>
    Private Sub OnUpdateVPNAddressPoolOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVPNAddressPoolCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers must check Error before relying on the new pool settings.
            RaiseEvent UpdateVPNAddressPoolCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVPNAddressPool", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVPNAddressPool(ByRef maxConnections As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef staticFirstAddress As String, ByRef port As PortId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef clientId As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef externalDHCPAddress As String) As <System.Xml.Serialization.XmlElementAttribute("source")> VPNAddressSource
        ' A reply with source, maxConnections, staticFirstAddress, port, clientId and
        ' externalDHCPAddress arrives as a six-element array. results(0) becomes the return value,
        ' and results(1) through results(5) fill the five ByRef arguments in that order.
        Dim results() As Object = Me.Invoke("GetVPNAddressPool", New Object(-1) {})
        ' For example, if results(1) holds a boxed 50, CType unboxes it and maxConnections becomes
        ' 50.
        maxConnections = CType(results(1),Integer)
        ' Any of the three string values may come back as Nothing, because the reply marks them
        ' nillable.
        staticFirstAddress = CType(results(2),String)
        port = CType(results(3),PortId)
        clientId = CType(results(4),String)
        externalDHCPAddress = CType(results(5),String)
        ' The return value is read last, after every ByRef argument has been assigned.
        Return CType(results(0),VPNAddressSource)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVPNAddressPool(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The six reply values become available only through EndGetVPNAddressPool.
        Return Me.BeginInvoke("GetVPNAddressPool", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVPNAddressPool(ByVal asyncResult As System.IAsyncResult, ByRef maxConnections As Integer, ByRef staticFirstAddress As String, ByRef port As PortId, ByRef clientId As String, ByRef externalDHCPAddress As String) As VPNAddressSource
        ' EndInvoke rethrows any failure, so none of the ByRef arguments are touched on error.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This uses the same index-to-argument mapping as GetVPNAddressPool, indexes 1 to 5. If
        ' either method changes, the other must match.
        maxConnections = CType(results(1),Integer)
        staticFirstAddress = CType(results(2),String)
        port = CType(results(3),PortId)
        clientId = CType(results(4),String)
        externalDHCPAddress = CType(results(5),String)
        Return CType(results(0),VPNAddressSource)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVPNAddressPoolAsync()
        ' This passes Nothing as userState.
        Me.GetVPNAddressPoolAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVPNAddressPoolAsync(ByVal userState As Object)
        If (Me.GetVPNAddressPoolOperationCompleted Is Nothing) Then
            Me.GetVPNAddressPoolOperationCompleted = AddressOf Me.OnGetVPNAddressPoolOperationCompleted
        End If
        ' The event-based form fills no ByRef arguments. Handlers get all six values through
        ' GetVPNAddressPoolCompletedEventArgs.
        Me.InvokeAsync("GetVPNAddressPool", New Object(-1) {}, Me.GetVPNAddressPoolOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This handler relays the six-value pool reply.
    ''' </summary>
    Private Sub OnGetVPNAddressPoolOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVPNAddressPoolCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full six-element Results array is handed over unconverted, in the same order as
            ' the blocking reply.
            RaiseEvent GetVPNAddressPoolCompleted(Me, New GetVPNAddressPoolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddWebServerMIMEType", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddWebServerMIMEType(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal extension As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal mimeType As String, ByVal textBased As EnabledDisabled)
        ' extension and mimeType are both nillable strings, sent as nil elements when Nothing.
        ' textBased is an enum and is always present.
        Me.Invoke("AddWebServerMIMEType", New Object() {extension, mimeType, textBased})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddWebServerMIMEType(ByVal extension As String, ByVal mimeType As String, ByVal textBased As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The returned IAsyncResult must be passed to EndAddWebServerMIMEType to complete the call
        ' and surface any fault.
        Return Me.BeginInvoke("AddWebServerMIMEType", New Object() {extension, mimeType, textBased}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddWebServerMIMEType(ByVal asyncResult As System.IAsyncResult)
        ' This rethrows any failure from the add and returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddWebServerMIMETypeAsync(ByVal extension As String, ByVal mimeType As String, ByVal textBased As EnabledDisabled)
        ' This supplies Nothing as userState.
        Me.AddWebServerMIMETypeAsync(extension, mimeType, textBased, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddWebServerMIMETypeAsync(ByVal extension As String, ByVal mimeType As String, ByVal textBased As EnabledDisabled, ByVal userState As Object)
        If (Me.AddWebServerMIMETypeOperationCompleted Is Nothing) Then
            Me.AddWebServerMIMETypeOperationCompleted = AddressOf Me.OnAddWebServerMIMETypeOperationCompleted
        End If
        ' The parameter order is extension, mimeType, textBased, the same as the blocking form.
        Me.InvokeAsync("AddWebServerMIMEType", New Object() {extension, mimeType, textBased}, Me.AddWebServerMIMETypeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This handler relays only status, because adding a mapping returns nothing.
    ''' </summary>
    Private Sub OnAddWebServerMIMETypeOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddWebServerMIMETypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A rejected add shows up only in Error. Nothing is thrown to the caller of
            ' AddWebServerMIMETypeAsync.
            RaiseEvent AddWebServerMIMETypeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWebServerMIMEType", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWebServerMIMEType(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldExtension As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newExtension As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal mimeType As String, ByVal textBased As EnabledDisabled)
        ' oldExtension comes before newExtension. Both are String, so the compiler would not catch
        ' the two being swapped. All three strings are nillable.
        Me.Invoke("UpdateWebServerMIMEType", New Object() {oldExtension, newExtension, mimeType, textBased})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateWebServerMIMEType(ByVal oldExtension As String, ByVal newExtension As String, ByVal mimeType As String, ByVal textBased As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same four values in the same order as the blocking update.
        Return Me.BeginInvoke("UpdateWebServerMIMEType", New Object() {oldExtension, newExtension, mimeType, textBased}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateWebServerMIMEType(ByVal asyncResult As System.IAsyncResult)
        ' This rethrows any failure and returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWebServerMIMETypeAsync(ByVal oldExtension As String, ByVal newExtension As String, ByVal mimeType As String, ByVal textBased As EnabledDisabled)
        ' This forwards the four values with Nothing as userState.
        Me.UpdateWebServerMIMETypeAsync(oldExtension, newExtension, mimeType, textBased, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWebServerMIMETypeAsync(ByVal oldExtension As String, ByVal newExtension As String, ByVal mimeType As String, ByVal textBased As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateWebServerMIMETypeOperationCompleted Is Nothing) Then
            Me.UpdateWebServerMIMETypeOperationCompleted = AddressOf Me.OnUpdateWebServerMIMETypeOperationCompleted
        End If
        ' The array order must stay oldExtension, newExtension, mimeType, textBased.
        Me.InvokeAsync("UpdateWebServerMIMEType", New Object() {oldExtension, newExtension, mimeType, textBased}, Me.UpdateWebServerMIMETypeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This handler relays status for the MIME type update.
    ''' </summary>
    Private Sub OnUpdateWebServerMIMETypeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWebServerMIMETypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState reach handlers.
            RaiseEvent UpdateWebServerMIMETypeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteWebServerMIMEType", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteWebServerMIMEType(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal extension As String)
        ' The one nillable extension element is the whole request.
        Me.Invoke("DeleteWebServerMIMEType", New Object() {extension})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteWebServerMIMEType(ByVal extension As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Failures are raised from EndDeleteWebServerMIMEType, not here.
        Return Me.BeginInvoke("DeleteWebServerMIMEType", New Object() {extension}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteWebServerMIMEType(ByVal asyncResult As System.IAsyncResult)
        ' This rethrows any failure from the delete.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteWebServerMIMETypeAsync(ByVal extension As String)
        ' This passes Nothing as userState.
        Me.DeleteWebServerMIMETypeAsync(extension, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteWebServerMIMETypeAsync(ByVal extension As String, ByVal userState As Object)
        If (Me.DeleteWebServerMIMETypeOperationCompleted Is Nothing) Then
            Me.DeleteWebServerMIMETypeOperationCompleted = AddressOf Me.OnDeleteWebServerMIMETypeOperationCompleted
        End If
        ' This uses the same lazily created callback and userState uniqueness rule as the other
        ' event-based calls.
        Me.InvokeAsync("DeleteWebServerMIMEType", New Object() {extension}, Me.DeleteWebServerMIMETypeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This handler relays completion status for deleting one mapping.
    ''' </summary>
    Private Sub OnDeleteWebServerMIMETypeOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteWebServerMIMETypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers should check Error to learn whether the delete failed.
            RaiseEvent DeleteWebServerMIMETypeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllWebServerMIMETypes", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllWebServerMIMETypes()
        ' This call sends no parameters and expects no reply values, so only a fault can signal
        ' failure.
        Me.Invoke("DeleteAllWebServerMIMETypes", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllWebServerMIMETypes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The returned IAsyncResult is used to finish the call with
        ' EndDeleteAllWebServerMIMETypes.
        Return Me.BeginInvoke("DeleteAllWebServerMIMETypes", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllWebServerMIMETypes(ByVal asyncResult As System.IAsyncResult)
        ' This rethrows any failure and returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllWebServerMIMETypesAsync()
        ' This passes Nothing as userState.
        Me.DeleteAllWebServerMIMETypesAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllWebServerMIMETypesAsync(ByVal userState As Object)
        If (Me.DeleteAllWebServerMIMETypesOperationCompleted Is Nothing) Then
            ' Completion is routed to OnDeleteAllWebServerMIMETypesOperationCompleted through the
            ' delegate cached in this field.
            Me.DeleteAllWebServerMIMETypesOperationCompleted = AddressOf Me.OnDeleteAllWebServerMIMETypesOperationCompleted
        End If
        ' The empty parameter array matches the blocking form. A non-Nothing userState must not
        ' match one that is still pending.
        Me.InvokeAsync("DeleteAllWebServerMIMETypes", New Object(-1) {}, Me.DeleteAllWebServerMIMETypesOperationCompleted, userState)
    End Sub
    
End Class
