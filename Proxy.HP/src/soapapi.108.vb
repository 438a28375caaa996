' Client-side SOAP calls that read and change provisioning settings on a controlled network
' (discovery state, DNS and IP service states, domain name and service DNS names), each addressed
' by a ControlledNetworkLevel and an entity name. Each operation comes in three forms that all go
' through the SoapHttpClientProtocol base class: a blocking call through Invoke, a Begin/End pair
' through BeginInvoke and EndInvoke, and an event-based Async call through InvokeAsync. The Async
' form uses one SendOrPostCallback field per operation, created on first use; the base class calls
' it when the call finishes, and its handler turns the InvokeCompletedEventArgs into a Completed
' event. Get operations take their single value from element 0 of the results array, while Update,
' Add and Delete operations return nothing. Option Strict Off allows late binding and implicit
' narrowing, but every conversion here is written out with CType.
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
    ''' Completion callback passed to InvokeAsync for the discovery-state read. It stays Nothing
    ''' until the first Async call creates it, and that same delegate is reused for every later
    ''' call.
    ''' </summary>
    Private ControlledNetworkGetProvisioningDiscoveryStateOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Completion callback for the asynchronous DNS service state update, created on first use by
    ''' the four-argument Async overload.
    ''' </summary>
    Private ControlledNetworkUpdateProvisioningServiceDNSStateOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Completion callback for the asynchronous DNS service state read, created on first use and
    ''' then reused.
    ''' </summary>
    Private ControlledNetworkGetProvisioningServiceDNSStateOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Completion callback for the asynchronous IP service state update, created on first use and
    ''' then reused.
    ''' </summary>
    Private ControlledNetworkUpdateProvisioningServiceIPStateOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Completion callback for the asynchronous IP service state read, created on first use and
    ''' then reused.
    ''' </summary>
    Private ControlledNetworkGetProvisioningServiceIPStateOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Completion callback for the asynchronous domain name update, created on first use and then
    ''' reused.
    ''' </summary>
    Private ControlledNetworkUpdateProvisioningDomainNameOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Completion callback for the asynchronous domain name read, created on first use and then
    ''' reused.
    ''' </summary>
    Private ControlledNetworkGetProvisioningDomainNameOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Completion callback for the asynchronous add of a service DNS name, created on first use and
    ''' then reused.
    ''' </summary>
    Private ControlledNetworkAddProvisioningServiceDNSNameOperationCompleted As System.Threading.SendOrPostCallback

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisioningD" & _
        "iscoveryState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ControlledNetworkGetProvisioningDiscoveryState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Invoke finds the operation by this string among the methods marked with
        ' SoapDocumentMethodAttribute, so the string must match this method's own name. The array
        ' must list the arguments in the declared parameter order. A SOAP fault returned by the
        ' server is thrown here as a SoapException.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningDiscoveryState", New Object() {level, entityName})
        ' The return value comes first in results. With no ByRef parameters it is the only entry,
        ' already deserialized from the state element as EnabledDisabled, so the CType only
        ' unboxes it.
        Return CType(results(0), EnabledDisabled)
    End Function

    '''<remarks/>
    Public Function BeginControlledNetworkGetProvisioningDiscoveryState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The callback runs when the response arrives,
        ' and asyncState comes back through IAsyncResult.AsyncState. The value can only be read
        ' through the matching End method.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningDiscoveryState", New Object() {level, entityName}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndControlledNetworkGetProvisioningDiscoveryState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke waits if the call has not finished yet. It rethrows any fault or transport
        ' error from the call, so errors appear here and not in the Begin call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unboxes element 0 in the same way as the blocking call.
        Return CType(results(0), EnabledDisabled)
    End Function

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningDiscoveryStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' With Nothing as userState, a Completed handler sees Nothing in UserState and cannot tell
        ' apart calls that overlap.
        Me.ControlledNetworkGetProvisioningDiscoveryStateAsync(level, entityName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningDiscoveryStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The delegate is built once and kept in the field, so repeated Async calls share one
        ' callback and do not allocate a new one each time.
        If (Me.ControlledNetworkGetProvisioningDiscoveryStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetProvisioningDiscoveryStateOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningDiscoveryStateOperationCompleted
        End If
        ' InvokeAsync returns at once. When the response or an error arrives, the base class posts
        ' the cached callback through the synchronization context captured at this call, so a UI
        ' caller receives its event on the UI thread.
        Me.InvokeAsync("ControlledNetworkGetProvisioningDiscoveryState", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningDiscoveryStateOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Runs once for each completed Async call. It wraps the base-class arguments in the
    ''' operation's own event-argument type, which keeps Results so the handler can read the state.
    ''' </summary>
    Private Sub OnControlledNetworkGetProvisioningDiscoveryStateOperationCompleted(ByVal arg As Object)
        ' VB keeps an event's subscribers in a hidden field named after the event plus Event. When
        ' no handler is attached, that field is Nothing and the outcome is dropped, including any
        ' error.
        If (Not (Me.ControlledNetworkGetProvisioningDiscoveryStateCompletedEvent) Is Nothing) Then
            ' The parameter is typed Object because SendOrPostCallback requires it. CType throws
            ' InvalidCastException if anything other than InvokeCompletedEventArgs arrives.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed on even when Error is set or Cancelled is True, so a handler must
            ' check those two before it uses the state.
            RaiseEvent ControlledNetworkGetProvisioningDiscoveryStateCompleted(Me, New ControlledNetworkGetProvisioningDiscoveryStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateProvisionin" & _
        "gServiceDNSState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkUpdateProvisioningServiceDNSState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' An update returns nothing, so the results array from Invoke is discarded. Success means
        ' the call returned without an exception, and state is sent as its enum name in the XML.
        Me.Invoke("ControlledNetworkUpdateProvisioningServiceDNSState", New Object() {level, entityName, state})
    End Sub

    '''<remarks/>
    Public Function BeginControlledNetworkUpdateProvisioningServiceDNSState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same three-element argument order as the blocking call. Any other order would
        ' pair the values with the wrong parameters.
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningServiceDNSState", New Object() {level, entityName, state}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndControlledNetworkUpdateProvisioningServiceDNSState(ByVal asyncResult As System.IAsyncResult)
        ' Must still be called even though there is no return value, because it is the only place
        ' where a fault from the Begin call is rethrown.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningServiceDNSStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Passes Nothing as userState, so the Completed handler cannot tell overlapping update
        ' calls apart.
        Me.ControlledNetworkUpdateProvisioningServiceDNSStateAsync(level, entityName, state, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningServiceDNSStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The callback is created lazily, only when this field is still Nothing.
        If (Me.ControlledNetworkUpdateProvisioningServiceDNSStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateProvisioningServiceDNSStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningServiceDNSStateOperationCompleted
        End If
        ' Sends level, entityName and state in declared parameter order, which is the order the
        ' wrapped request element lists them.
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningServiceDNSState", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateProvisioningServiceDNSStateOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' An update returns no value, so this handler raises the plain AsyncCompletedEventArgs and not
    ''' a typed one with Results.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateProvisioningServiceDNSStateOperationCompleted(ByVal arg As Object)
        ' Without subscribers the completion is ignored, and a failed update then goes unnoticed.
        If (Not (Me.ControlledNetworkUpdateProvisioningServiceDNSStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are passed on, and invokeArgs.Results is not
            ' used.
            RaiseEvent ControlledNetworkUpdateProvisioningServiceDNSStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisioningS" & _
        "erviceDNSState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ControlledNetworkGetProvisioningServiceDNSState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' A null entityName is sent as an element marked xsi:nil, because the parameter is
        ' IsNullable. If the response holds a state value that EnabledDisabled does not name,
        ' XmlSerializer cannot read it and Invoke throws InvalidOperationException.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningServiceDNSState", New Object() {level, entityName})
        ' Element 0 is the deserialized state element, unboxed to EnabledDisabled.
        Return CType(results(0), EnabledDisabled)
    End Function

    '''<remarks/>
    Public Function BeginControlledNetworkGetProvisioningServiceDNSState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the DNS state read. The result is read only through
        ' EndControlledNetworkGetProvisioningServiceDNSState with the returned IAsyncResult.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningServiceDNSState", New Object() {level, entityName}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndControlledNetworkGetProvisioningServiceDNSState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Blocks until the call completes, and rethrows a fault or transport error from the
        ' request.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), EnabledDisabled)
    End Function

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningServiceDNSStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkGetProvisioningServiceDNSStateAsync(level, entityName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningServiceDNSStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Builds the completion delegate only on the first Async call of this operation.
        If (Me.ControlledNetworkGetProvisioningServiceDNSStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetProvisioningServiceDNSStateOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningServiceDNSStateOperationCompleted
        End If
        ' The operation name string must match the attributed blocking method, because InvokeAsync
        ' takes its SOAP metadata from that method.
        Me.InvokeAsync("ControlledNetworkGetProvisioningServiceDNSState", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningServiceDNSStateOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Handles the completion of the asynchronous DNS state read and passes Results on to
    ''' subscribers.
    ''' </summary>
    Private Sub OnControlledNetworkGetProvisioningServiceDNSStateOperationCompleted(ByVal arg As Object)
        ' Checks the hidden event field, so nothing is raised when no handler is attached.
        If (Not (Me.ControlledNetworkGetProvisioningServiceDNSStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed on unchanged even when the call failed, so a handler should check
            ' Error first.
            RaiseEvent ControlledNetworkGetProvisioningServiceDNSStateCompleted(Me, New ControlledNetworkGetProvisioningServiceDNSStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateProvisionin" & _
        "gServiceIPState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkUpdateProvisioningServiceIPState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Same request shape as the DNS state update, but it names the IP service state operation.
        ' An exception is the only sign that the update failed.
        Me.Invoke("ControlledNetworkUpdateProvisioningServiceIPState", New Object() {level, entityName, state})
    End Sub

    '''<remarks/>
    Public Function BeginControlledNetworkUpdateProvisioningServiceIPState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the IP state update. The result can be ignored, but
        ' EndControlledNetworkUpdateProvisioningServiceIPState is still needed to see errors.
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningServiceIPState", New Object() {level, entityName, state}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndControlledNetworkUpdateProvisioningServiceIPState(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure from the asynchronous update, and otherwise returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningServiceIPStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkUpdateProvisioningServiceIPStateAsync(level, entityName, state, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningServiceIPStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate lazily and then reuses it.
        If (Me.ControlledNetworkUpdateProvisioningServiceIPStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateProvisioningServiceIPStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningServiceIPStateOperationCompleted
        End If
        ' Arguments are listed in declared parameter order: level, entityName, state.
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningServiceIPState", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateProvisioningServiceIPStateOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' An update has no result, so only the completion status is passed on to subscribers.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateProvisioningServiceIPStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateProvisioningServiceIPStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses the plain AsyncCompletedEventArgs, because Results is not used for this
            ' operation.
            RaiseEvent ControlledNetworkUpdateProvisioningServiceIPStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisioningS" & _
        "erviceIPState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ControlledNetworkGetProvisioningServiceIPState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Blocking read of the IP service state. The response element named state must hold a name
        ' defined in EnabledDisabled, or deserialization fails.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningServiceIPState", New Object() {level, entityName})
        ' Unboxes the single return value.
        Return CType(results(0), EnabledDisabled)
    End Function

    '''<remarks/>
    Public Function BeginControlledNetworkGetProvisioningServiceIPState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the IP state read. The same operation name string ties it to the
        ' attributed blocking method.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningServiceIPState", New Object() {level, entityName}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndControlledNetworkGetProvisioningServiceIPState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Waits for completion and rethrows any error, then takes element 0 as the return value.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), EnabledDisabled)
    End Function

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningServiceIPStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkGetProvisioningServiceIPStateAsync(level, entityName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningServiceIPStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The callback is built only once for this operation.
        If (Me.ControlledNetworkGetProvisioningServiceIPStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetProvisioningServiceIPStateOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningServiceIPStateOperationCompleted
        End If
        ' Passes the cached callback and userState to InvokeAsync, which returns before the
        ' response arrives.
        Me.InvokeAsync("ControlledNetworkGetProvisioningServiceIPState", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningServiceIPStateOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises the typed completion event for the IP state read.
    ''' </summary>
    Private Sub OnControlledNetworkGetProvisioningServiceIPStateOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached.
        If (Not (Me.ControlledNetworkGetProvisioningServiceIPStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are copied across as received.
            RaiseEvent ControlledNetworkGetProvisioningServiceIPStateCompleted(Me, New ControlledNetworkGetProvisioningServiceIPStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateProvisionin" & _
        "gDomainName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkUpdateProvisioningDomainName(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal domainName As String)
        ' Both strings are IsNullable, so Nothing is sent as an element with xsi:nil and is not
        ' left out.
        Me.Invoke("ControlledNetworkUpdateProvisioningDomainName", New Object() {level, entityName, domainName})
    End Sub

    '''<remarks/>
    Public Function BeginControlledNetworkUpdateProvisioningDomainName(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal domainName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the domain name update, using the same three-element argument order.
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningDomainName", New Object() {level, entityName, domainName}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndControlledNetworkUpdateProvisioningDomainName(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure from the asynchronous update.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningDomainNameAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal domainName As String)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkUpdateProvisioningDomainNameAsync(level, entityName, domainName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningDomainNameAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal domainName As String, ByVal userState As Object)
        ' Creates the completion delegate only on first use.
        If (Me.ControlledNetworkUpdateProvisioningDomainNameOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateProvisioningDomainNameOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningDomainNameOperationCompleted
        End If
        ' Sends level, entityName and domainName in declared parameter order.
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningDomainName", New Object() {level, entityName, domainName}, Me.ControlledNetworkUpdateProvisioningDomainNameOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' The domain name update returns no value, so subscribers receive only the completion status.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateProvisioningDomainNameOperationCompleted(ByVal arg As Object)
        ' The completion is ignored when nothing is subscribed.
        If (Not (Me.ControlledNetworkUpdateProvisioningDomainNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses AsyncCompletedEventArgs, because there is no result to pass on.
            RaiseEvent ControlledNetworkUpdateProvisioningDomainNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisioningD" & _
        "omainName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ControlledNetworkGetProvisioningDomainName(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String) As <System.Xml.Serialization.XmlElementAttribute("domainName", IsNullable:=True)> String
        ' The return element domainName is IsNullable, so a nil element in the response comes back
        ' as Nothing.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningDomainName", New Object() {level, entityName})
        ' CType of Nothing to String gives Nothing and not an error, so callers must be ready for
        ' a null domain name.
        Return CType(results(0), String)
    End Function

    '''<remarks/>
    Public Function BeginControlledNetworkGetProvisioningDomainName(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the domain name read.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningDomainName", New Object() {level, entityName}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndControlledNetworkGetProvisioningDomainName(ByVal asyncResult As System.IAsyncResult) As String
        ' Blocks until the call is done and rethrows any error it raised.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' May return Nothing, just as the blocking call can.
        Return CType(results(0), String)
    End Function

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningDomainNameAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkGetProvisioningDomainNameAsync(level, entityName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningDomainNameAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Creates the callback delegate lazily and then reuses it.
        If (Me.ControlledNetworkGetProvisioningDomainNameOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetProvisioningDomainNameOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningDomainNameOperationCompleted
        End If
        ' Starts the domain name read and returns at once.
        Me.InvokeAsync("ControlledNetworkGetProvisioningDomainName", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningDomainNameOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Passes the domain name result to subscribers wrapped in the operation's typed event
    ''' arguments.
    ''' </summary>
    Private Sub OnControlledNetworkGetProvisioningDomainNameOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, the result is discarded.
        If (Not (Me.ControlledNetworkGetProvisioningDomainNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed on unchanged. When Error is set, the value it holds should not be
            ' used.
            RaiseEvent ControlledNetworkGetProvisioningDomainNameCompleted(Me, New ControlledNetworkGetProvisioningDomainNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkAddProvisioningS" & _
        "erviceDNSName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkAddProvisioningServiceDNSName(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal dnsName As String)
        ' Add operation for one service DNS name. A null dnsName is sent as a nil element, and
        ' failures surface only as exceptions.
        Me.Invoke("ControlledNetworkAddProvisioningServiceDNSName", New Object() {level, entityName, dnsName})
    End Sub

    '''<remarks/>
    Public Function BeginControlledNetworkAddProvisioningServiceDNSName(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal dnsName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of adding a DNS name. The arguments must stay in declared order.
        Return Me.BeginInvoke("ControlledNetworkAddProvisioningServiceDNSName", New Object() {level, entityName, dnsName}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndControlledNetworkAddProvisioningServiceDNSName(ByVal asyncResult As System.IAsyncResult)
        ' Call this to observe whether the add succeeded, because errors are rethrown here.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddProvisioningServiceDNSNameAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal dnsName As String)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkAddProvisioningServiceDNSNameAsync(level, entityName, dnsName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddProvisioningServiceDNSNameAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal dnsName As String, ByVal userState As Object)
        ' Builds the completion delegate once and keeps it in the field.
        If (Me.ControlledNetworkAddProvisioningServiceDNSNameOperationCompleted Is Nothing) Then
            Me.ControlledNetworkAddProvisioningServiceDNSNameOperationCompleted = AddressOf Me.OnControlledNetworkAddProvisioningServiceDNSNameOperationCompleted
        End If
        ' Starts the add without blocking, passing the cached callback and userState.
        Me.InvokeAsync("ControlledNetworkAddProvisioningServiceDNSName", New Object() {level, entityName, dnsName}, Me.ControlledNetworkAddProvisioningServiceDNSNameOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' The add has no return value, so only the completion status is passed on.
    ''' </summary>
    Private Sub OnControlledNetworkAddProvisioningServiceDNSNameOperationCompleted(ByVal arg As Object)
        ' When there are no subscribers, a failed add is not reported.
        If (Not (Me.ControlledNetworkAddProvisioningServiceDNSNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error, Cancelled and UserState are copied from the base-class arguments.
            RaiseEvent ControlledNetworkAddProvisioningServiceDNSNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteProvisioning" & _
        "ServiceDNSName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkDeleteProvisioningServiceDNSName(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal dnsName As String)
        ' Delete counterpart of the add call, with the same level, entityName and dnsName
        ' arguments in the same order.
        Me.Invoke("ControlledNetworkDeleteProvisioningServiceDNSName", New Object() {level, entityName, dnsName})
    End Sub

    '''<remarks/>
    Public Function BeginControlledNetworkDeleteProvisioningServiceDNSName(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal dnsName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of deleting a DNS name. The operation name string must match the blocking
        ' method.
        Return Me.BeginInvoke("ControlledNetworkDeleteProvisioningServiceDNSName", New Object() {level, entityName, dnsName}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndControlledNetworkDeleteProvisioningServiceDNSName(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure from the asynchronous delete.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteProvisioningServiceDNSNameAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal dnsName As String)
        ' Forwards to the overload that also takes userState, passing Nothing, so overlapping
        ' deletes cannot be told apart in the completion event.
        Me.ControlledNetworkDeleteProvisioningServiceDNSNameAsync(level, entityName, dnsName, Nothing)
    End Sub

End Class
