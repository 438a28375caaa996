' Client proxy methods that send SOAP requests to read, add, delete or replace the
' provisioning-service DNS names, IP addresses and DNS servers of a controlled-network entity,
' named by a level and an entity name. Each operation comes in up to four forms, all built on the
' base SoapHttpClientProtocol: a blocking call through Invoke, a Begin/End pair over BeginInvoke
' and EndInvoke, and an event-based Async call through InvokeAsync. When an Async call finishes, a
' private handler raises the matching Completed event. The Begin and Async forms pass only the
' operation name string, so the base class takes the SOAP action, namespaces and parameter mapping
' from the synchronous method of that name. Each Async form keeps its completion delegate in a
' field that is set on first use and shared by later calls on the same instance.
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
    Public Overloads Sub ControlledNetworkDeleteProvisioningServiceDNSNameAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal dnsName As String, ByVal userState As Object)
        ' The completion delegate is created only once per proxy instance, and later Async calls
        ' reuse the same field, so starting another call never swaps the handler of one already in
        ' flight.
        If (Me.ControlledNetworkDeleteProvisioningServiceDNSNameOperationCompleted Is Nothing) Then
            ' AddressOf binds the handler to this instance, so the completion raises its event on
            ' the proxy that started the call.
            Me.ControlledNetworkDeleteProvisioningServiceDNSNameOperationCompleted = AddressOf Me.OnControlledNetworkDeleteProvisioningServiceDNSNameOperationCompleted
        End If
        ' The array order must follow the parameters of the synchronous operation of this name,
        ' because the base class maps the values by position. userState is handed back in the
        ' completed event args, and the base class rejects a non-Nothing userState that is still
        ' pending on another call.
        Me.InvokeAsync("ControlledNetworkDeleteProvisioningServiceDNSName", New Object() {level, entityName, dnsName}, Me.ControlledNetworkDeleteProvisioningServiceDNSNameOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The base class calls this when InvokeAsync ends, whether it succeeded, failed or was
    ''' cancelled. arg is always an InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteProvisioningServiceDNSNameOperationCompleted(ByVal arg As Object)
        ' CompletedEvent is the hidden backing field of the event. With no handler attached, no
        ' args object is built and the outcome is silently dropped.
        If (Not (Me.ControlledNetworkDeleteProvisioningServiceDNSNameCompletedEvent) Is Nothing) Then
            ' The cast cannot fail for arguments supplied by InvokeAsync.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A delete returns no data, so only Error, Cancelled and UserState are forwarded. A
            ' SOAP fault reaches subscribers in Error instead of being thrown.
            RaiseEvent ControlledNetworkDeleteProvisioningServiceDNSNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteAllProvi"& _ 
        "sioningServiceDNSNames", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteAllProvisioningServiceDNSNames(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String)
        ' Wrapped literal style makes level and entityName child elements of one request element.
        ' IsNullable means a Nothing entityName is sent as a nil element rather than left out. The
        ' call blocks until the reply arrives and throws SOAP faults as exceptions. Invoke's
        ' result array is discarded because the operation returns nothing.
        Me.Invoke("ControlledNetworkDeleteAllProvisioningServiceDNSNames", New Object() {level, entityName})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteAllProvisioningServiceDNSNames(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The callback fires when it ends, and
        ' asyncState is available on the returned IAsyncResult.
        Return Me.BeginInvoke("ControlledNetworkDeleteAllProvisioningServiceDNSNames", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteAllProvisioningServiceDNSNames(ByVal asyncResult As System.IAsyncResult)
        ' Needs the IAsyncResult from the matching Begin call. It waits if the request is still
        ' running, then rethrows any fault or transport error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllProvisioningServiceDNSNamesAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Passing Nothing as userState lets several such calls run at once, but none of them can
        ' be singled out for cancellation.
        Me.ControlledNetworkDeleteAllProvisioningServiceDNSNamesAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllProvisioningServiceDNSNamesAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' This uses the same lazy, once-per-instance delegate setup as the other Async forms.
        If (Me.ControlledNetworkDeleteAllProvisioningServiceDNSNamesOperationCompleted Is Nothing) Then
            ' The handler here raises only the DeleteAll DNS-names event, so each operation's
            ' completions stay on their own event.
            Me.ControlledNetworkDeleteAllProvisioningServiceDNSNamesOperationCompleted = AddressOf Me.OnControlledNetworkDeleteAllProvisioningServiceDNSNamesOperationCompleted
        End If
        ' The two-element array matches the synchronous DeleteAll signature: level, then
        ' entityName.
        Me.InvokeAsync("ControlledNetworkDeleteAllProvisioningServiceDNSNames", New Object() {level, entityName}, Me.ControlledNetworkDeleteAllProvisioningServiceDNSNamesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This converts the base-class completion into the public event for this operation.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteAllProvisioningServiceDNSNamesOperationCompleted(ByVal arg As Object)
        ' No subscriber means nothing is raised and any error from the call goes unseen.
        If (Not (Me.ControlledNetworkDeleteAllProvisioningServiceDNSNamesCompletedEvent) Is Nothing) Then
            ' The cast turns the untyped arg into InvokeCompletedEventArgs to reach Error,
            ' Cancelled and UserState.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the outcome is forwarded, because this operation returns no data.
            RaiseEvent ControlledNetworkDeleteAllProvisioningServiceDNSNamesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisioning"& _ 
        "ServiceDNSName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetProvisioningServiceDNSName(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> ControlledNetworkGetProvisioningServiceDNSNameResponseResult()
        ' Invoke returns the deserialized reply in order: the return value first, then any ByRef
        ' values. This operation has only the return value, so the array holds one element.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningServiceDNSName", New Object() {level, entityName})
        ' results(0) is the array read from the "result" element, with one entry per "item" child.
        ' The CType fails at run time if the reply deserialized to another type.
        Return CType(results(0),ControlledNetworkGetProvisioningServiceDNSNameResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetProvisioningServiceDNSName(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same request as the blocking Get, started in the background. The array comes back only
        ' through the End call.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningServiceDNSName", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetProvisioningServiceDNSName(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetProvisioningServiceDNSNameResponseResult()
        ' EndInvoke waits for completion if needed and rethrows any error before a result array is
        ' produced.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' As in the synchronous form, the returned array sits at index 0.
        Return CType(results(0),ControlledNetworkGetProvisioningServiceDNSNameResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningServiceDNSNameAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' This is the convenience overload with no userState, forwarding Nothing.
        Me.ControlledNetworkGetProvisioningServiceDNSNameAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningServiceDNSNameAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The delegate is built on first use; later calls reuse it.
        If (Me.ControlledNetworkGetProvisioningServiceDNSNameOperationCompleted Is Nothing) Then
            ' The handler below turns the base-class completion into a typed event that carries
            ' the results.
            Me.ControlledNetworkGetProvisioningServiceDNSNameOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningServiceDNSNameOperationCompleted
        End If
        ' Only level and entityName are sent. The result arrives later through the Completed event
        ' rather than a return value.
        Me.InvokeAsync("ControlledNetworkGetProvisioningServiceDNSName", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningServiceDNSNameOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This is the completion handler for the Get DNS-name Async call.
    ''' </summary>
    Private Sub OnControlledNetworkGetProvisioningServiceDNSNameOperationCompleted(ByVal arg As Object)
        ' The args and the event are skipped entirely when nobody is listening.
        If (Not (Me.ControlledNetworkGetProvisioningServiceDNSNameCompletedEvent) Is Nothing) Then
            ' invokeArgs.Results holds the deserialized reply in the same order Invoke would
            ' return it.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the delete handlers, this one passes invokeArgs.Results on, so subscribers
            ' can read the returned array from the typed event args.
            RaiseEvent ControlledNetworkGetProvisioningServiceDNSNameCompleted(Me, New ControlledNetworkGetProvisioningServiceDNSNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkAddProvisionin"& _ 
        "gServiceIPAddress", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkAddProvisioningServiceIPAddress(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String)
        ' Three values go out as wrapped child elements: level, entityName and ipAddress. With
        ' IsNullable, a Nothing ipAddress is sent as a nil element. Nothing is read from the
        ' reply, but faults are thrown.
        Me.Invoke("ControlledNetworkAddProvisioningServiceIPAddress", New Object() {level, entityName, ipAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkAddProvisioningServiceIPAddress(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal ipAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The non-blocking start uses the same three-value array, in the same order as the
        ' synchronous method.
        Return Me.BeginInvoke("ControlledNetworkAddProvisioningServiceIPAddress", New Object() {level, entityName, ipAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkAddProvisioningServiceIPAddress(ByVal asyncResult As System.IAsyncResult)
        ' This completes the Begin call and surfaces any error. Calling it with a result from
        ' another operation's Begin is not guarded here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddProvisioningServiceIPAddressAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal ipAddress As String)
        ' The overload without userState forwards Nothing.
        Me.ControlledNetworkAddProvisioningServiceIPAddressAsync(level, entityName, ipAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddProvisioningServiceIPAddressAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal ipAddress As String, ByVal userState As Object)
        ' The delegate field for Add IP is filled once and reused.
        If (Me.ControlledNetworkAddProvisioningServiceIPAddressOperationCompleted Is Nothing) Then
            ' It points at the Add IP completion handler on this instance.
            Me.ControlledNetworkAddProvisioningServiceIPAddressOperationCompleted = AddressOf Me.OnControlledNetworkAddProvisioningServiceIPAddressOperationCompleted
        End If
        ' The argument order has to match the synchronous Add IP signature, or values would land
        ' in the wrong elements.
        Me.InvokeAsync("ControlledNetworkAddProvisioningServiceIPAddress", New Object() {level, entityName, ipAddress}, Me.ControlledNetworkAddProvisioningServiceIPAddressOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the Add IP Async call finishes in any state.
    ''' </summary>
    Private Sub OnControlledNetworkAddProvisioningServiceIPAddressOperationCompleted(ByVal arg As Object)
        ' The check ensures the args object is only built when at least one handler is attached.
        If (Not (Me.ControlledNetworkAddProvisioningServiceIPAddressCompletedEvent) Is Nothing) Then
            ' This cast reads the outcome fields supplied by the base class.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No data is returned, so plain AsyncCompletedEventArgs carries just error,
            ' cancellation and userState.
            RaiseEvent ControlledNetworkAddProvisioningServiceIPAddressCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteProvisio"& _ 
        "ningServiceIPAddress", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteProvisioningServiceIPAddress(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String)
        ' The request layout is the same as Add IP, with entityName and ipAddress nullable.
        ' Success is signalled only by no exception being thrown.
        Me.Invoke("ControlledNetworkDeleteProvisioningServiceIPAddress", New Object() {level, entityName, ipAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteProvisioningServiceIPAddress(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal ipAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The non-blocking form of the IP delete takes the same three values plus callback and
        ' state.
        Return Me.BeginInvoke("ControlledNetworkDeleteProvisioningServiceIPAddress", New Object() {level, entityName, ipAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteProvisioningServiceIPAddress(ByVal asyncResult As System.IAsyncResult)
        ' This waits for and finishes the Begin call, rethrowing any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteProvisioningServiceIPAddressAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal ipAddress As String)
        ' Nothing is supplied as userState.
        Me.ControlledNetworkDeleteProvisioningServiceIPAddressAsync(level, entityName, ipAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteProvisioningServiceIPAddressAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal ipAddress As String, ByVal userState As Object)
        ' The Delete IP completion delegate is set up lazily, once per instance.
        If (Me.ControlledNetworkDeleteProvisioningServiceIPAddressOperationCompleted Is Nothing) Then
            ' It binds to the Delete IP completion handler below.
            Me.ControlledNetworkDeleteProvisioningServiceIPAddressOperationCompleted = AddressOf Me.OnControlledNetworkDeleteProvisioningServiceIPAddressOperationCompleted
        End If
        ' The three values are sent in signature order, with userState kept for the event.
        Me.InvokeAsync("ControlledNetworkDeleteProvisioningServiceIPAddress", New Object() {level, entityName, ipAddress}, Me.ControlledNetworkDeleteProvisioningServiceIPAddressOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This raises the Delete IP completed event from the base-class callback.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteProvisioningServiceIPAddressOperationCompleted(ByVal arg As Object)
        ' Without subscribers, the completion is ignored.
        If (Not (Me.ControlledNetworkDeleteProvisioningServiceIPAddressCompletedEvent) Is Nothing) Then
            ' The outcome fields are read from the InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error, Cancelled and UserState are forwarded, and there are no results to pass on.
            RaiseEvent ControlledNetworkDeleteProvisioningServiceIPAddressCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteAllProvi"& _ 
        "sioningServiceIPAddresses", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteAllProvisioningServiceIPAddresses(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String)
        ' Only level and entityName are sent, with no address list. The blocking call throws on a
        ' fault.
        Me.Invoke("ControlledNetworkDeleteAllProvisioningServiceIPAddresses", New Object() {level, entityName})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteAllProvisioningServiceIPAddresses(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the delete-all request for IP addresses in the background.
        Return Me.BeginInvoke("ControlledNetworkDeleteAllProvisioningServiceIPAddresses", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteAllProvisioningServiceIPAddresses(ByVal asyncResult As System.IAsyncResult)
        ' Finishes it and rethrows any error raised during the call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllProvisioningServiceIPAddressesAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' The overload without state passes Nothing.
        Me.ControlledNetworkDeleteAllProvisioningServiceIPAddressesAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllProvisioningServiceIPAddressesAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The completion delegate for DeleteAll IP addresses is created on first use.
        If (Me.ControlledNetworkDeleteAllProvisioningServiceIPAddressesOperationCompleted Is Nothing) Then
            ' It points at the matching handler, so this event stays separate from the DNS-name
            ' DeleteAll event.
            Me.ControlledNetworkDeleteAllProvisioningServiceIPAddressesOperationCompleted = AddressOf Me.OnControlledNetworkDeleteAllProvisioningServiceIPAddressesOperationCompleted
        End If
        ' The two-element array is level, then entityName.
        Me.InvokeAsync("ControlledNetworkDeleteAllProvisioningServiceIPAddresses", New Object() {level, entityName}, Me.ControlledNetworkDeleteAllProvisioningServiceIPAddressesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This is the completion handler for the delete-all IP request.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteAllProvisioningServiceIPAddressesOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, nothing is raised.
        If (Not (Me.ControlledNetworkDeleteAllProvisioningServiceIPAddressesCompletedEvent) Is Nothing) Then
            ' The cast exposes Error, Cancelled and UserState.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the outcome is forwarded.
            RaiseEvent ControlledNetworkDeleteAllProvisioningServiceIPAddressesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisioning"& _ 
        "ServiceIPAddress", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetProvisioningServiceIPAddress(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> ControlledNetworkGetProvisioningServiceIPAddressResponseResult()
        ' The single-element result array holds the deserialized return value.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningServiceIPAddress", New Object() {level, entityName})
        ' The "result" array with its "item" entries is cast to the IP result type, and the cast
        ' throws if the types differ.
        Return CType(results(0),ControlledNetworkGetProvisioningServiceIPAddressResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetProvisioningServiceIPAddress(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The background start of the Get IP request passes the same two values.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningServiceIPAddress", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetProvisioningServiceIPAddress(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetProvisioningServiceIPAddressResponseResult()
        ' EndInvoke blocks until done and throws on failure before any cast happens.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The returned array is at index 0.
        Return CType(results(0),ControlledNetworkGetProvisioningServiceIPAddressResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningServiceIPAddressAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Nothing is forwarded as userState.
        Me.ControlledNetworkGetProvisioningServiceIPAddressAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningServiceIPAddressAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The delegate is filled once and reused by later calls.
        If (Me.ControlledNetworkGetProvisioningServiceIPAddressOperationCompleted Is Nothing) Then
            ' It binds the Get IP completion handler below.
            Me.ControlledNetworkGetProvisioningServiceIPAddressOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningServiceIPAddressOperationCompleted
        End If
        ' The result reaches callers only through the Completed event args.
        Me.InvokeAsync("ControlledNetworkGetProvisioningServiceIPAddress", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningServiceIPAddressOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This turns the base-class completion into the typed Get IP event.
    ''' </summary>
    Private Sub OnControlledNetworkGetProvisioningServiceIPAddressOperationCompleted(ByVal arg As Object)
        ' Results are not built or delivered without a subscriber.
        If (Not (Me.ControlledNetworkGetProvisioningServiceIPAddressCompletedEvent) Is Nothing) Then
            ' The cast gives access to Results and the outcome fields.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are passed along so subscribers can read the IP array from the typed args.
            RaiseEvent ControlledNetworkGetProvisioningServiceIPAddressCompleted(Me, New ControlledNetworkGetProvisioningServiceIPAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateProvision"& _ 
        "ingServiceDNSServers", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateProvisioningServiceDNSServers(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal primaryDNS As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal secondaryDNS As String)
        ' Four values are sent in order: level, entityName, primaryDNS and secondaryDNS. Each
        ' string is nullable, so a Nothing server goes out as a nil element. The blocking call
        ' throws on a fault.
        Me.Invoke("ControlledNetworkUpdateProvisioningServiceDNSServers", New Object() {level, entityName, primaryDNS, secondaryDNS})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateProvisioningServiceDNSServers(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal primaryDNS As String, ByVal secondaryDNS As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The non-blocking start carries the same four values in the same order.
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningServiceDNSServers", New Object() {level, entityName, primaryDNS, secondaryDNS}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateProvisioningServiceDNSServers(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update and rethrows any error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningServiceDNSServersAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal primaryDNS As String, ByVal secondaryDNS As String)
        ' The overload without userState forwards Nothing.
        Me.ControlledNetworkUpdateProvisioningServiceDNSServersAsync(level, entityName, primaryDNS, secondaryDNS, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningServiceDNSServersAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal primaryDNS As String, ByVal secondaryDNS As String, ByVal userState As Object)
        ' The Update DNS-servers completion delegate is created once per instance.
        If (Me.ControlledNetworkUpdateProvisioningServiceDNSServersOperationCompleted Is Nothing) Then
            ' It binds to the Update DNS-servers handler below.
            Me.ControlledNetworkUpdateProvisioningServiceDNSServersOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningServiceDNSServersOperationCompleted
        End If
        ' The four-element array mirrors the synchronous signature.
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningServiceDNSServers", New Object() {level, entityName, primaryDNS, secondaryDNS}, Me.ControlledNetworkUpdateProvisioningServiceDNSServersOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This raises the Update DNS-servers completed event.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateProvisioningServiceDNSServersOperationCompleted(ByVal arg As Object)
        ' With no subscribers, the completion is dropped.
        If (Not (Me.ControlledNetworkUpdateProvisioningServiceDNSServersCompletedEvent) Is Nothing) Then
            ' The cast reads the outcome provided by the base class.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No values are returned, so only error, cancellation and state are forwarded.
            RaiseEvent ControlledNetworkUpdateProvisioningServiceDNSServersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisioning"& _ 
        "ServiceDNSServers", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetProvisioningServiceDNSServers(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef secondaryDNS As String) As <System.Xml.Serialization.XmlElementAttribute("primaryDNS", IsNullable:=true)> String
        ' Only level and entityName are sent. secondaryDNS is ByRef and serves purely as an
        ' output, so whatever value the caller passes in is never serialized.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningServiceDNSServers", New Object() {level, entityName})
        ' results(1) holds the ByRef output. For a reply with primaryDNS "a" and secondaryDNS "b",
        ' results is {"a", "b"}, so secondaryDNS becomes "b". A nil element yields Nothing.
        secondaryDNS = CType(results(1),String)
        ' results(0) is the return value, read from the primaryDNS element named in the return
        ' attribute.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetProvisioningServiceDNSServers(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' secondaryDNS is not a parameter here; both servers come back only from the End call.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningServiceDNSServers", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetProvisioningServiceDNSServers(ByVal asyncResult As System.IAsyncResult, ByRef secondaryDNS As String) As String
        ' EndInvoke returns the same two-element array that Invoke would.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The ByRef secondaryDNS is filled from index 1 before returning.
        secondaryDNS = CType(results(1),String)
        ' The primary server is returned from index 0.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningServiceDNSServersAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' The overload without userState passes Nothing.
        Me.ControlledNetworkGetProvisioningServiceDNSServersAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningServiceDNSServersAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The Get DNS-servers completion delegate is created on first use and reused afterwards.
        If (Me.ControlledNetworkGetProvisioningServiceDNSServersOperationCompleted Is Nothing) Then
            ' It binds to this instance's completion handler for the Get DNS-servers operation.
            Me.ControlledNetworkGetProvisioningServiceDNSServersOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningServiceDNSServersOperationCompleted
        End If
        ' Only the two input values are sent. Both server strings come back later through whatever
        ' the completion delegate raises.
        Me.InvokeAsync("ControlledNetworkGetProvisioningServiceDNSServers", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningServiceDNSServersOperationCompleted, userState)
    End Sub
    
End Class
