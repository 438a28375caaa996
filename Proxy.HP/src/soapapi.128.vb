' Client-side calls to a document/literal SOAP service: each remote operation reads or updates one
' device setting such as RF identification, public IP subnet state, remember-and-reauthenticate
' state, or payment service settings. Most operations come as a blocking call, a Begin/End pair
' built on the IAsyncResult pattern, and event-based Async overloads, all of which pass the
' operation name and an ordered argument array to the inherited SoapHttpClientProtocol machinery.
' Get operations send an empty argument array and unpack a positional results array, where slot 0
' is the declared return element and later slots fill the ByRef parameters in order. The Async
' overloads cache one completion delegate per operation in an instance field, and that delegate's
' handler turns the base class's InvokeCompletedEventArgs into the matching Completed event.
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
    ''' Receives the InvokeCompletedEventArgs that the base class posts once an InvokeAsync call for
    ''' GetMobilityControllerDiscovery ends, whether it succeeded, failed or was cancelled.
    ''' </summary>
    Private Sub OnGetMobilityControllerDiscoveryOperationCompleted(ByVal arg As Object)
        ' VB backs a declared event with a hidden field named after the event plus "Event".
        ' Testing it for Nothing skips building event args when no handler is attached, so the
        ' results are simply dropped.
        If (Not (Me.GetMobilityControllerDiscoveryCompletedEvent) Is Nothing) Then
            ' Option Strict Off would allow implicit conversion here, but the explicit CType makes
            ' the expected runtime type clear. A different argument type would throw
            ' InvalidCastException.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the Update callbacks, this one passes the Results array so that the typed
            ' args class can expose the returned values. Error, Cancelled and UserState are
            ' forwarded unchanged.
            RaiseEvent GetMobilityControllerDiscoveryCompleted(Me, New GetMobilityControllerDiscoveryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRFIdentification", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRFIdentification(ByVal aeroscoutState As EnabledDisabled)
        ' The string must match this method's name, because the base class finds the SOAP action
        ' and namespaces from the attribute on the method with that name. Renaming the method
        ' without changing the string breaks the call. A SOAP fault comes back as an exception
        ' thrown from Invoke.
        Me.Invoke("UpdateRFIdentification", New Object() {aeroscoutState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRFIdentification(ByVal aeroscoutState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin method has no SoapDocumentMethod attribute of its own. It reuses the metadata
        ' of the synchronous method through the shared operation name and returns immediately with
        ' an IAsyncResult for EndUpdateRFIdentification.
        Return Me.BeginInvoke("UpdateRFIdentification", New Object() {aeroscoutState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRFIdentification(ByVal asyncResult As System.IAsyncResult)
        ' Must be given the IAsyncResult from the matching Begin call. It blocks until the request
        ' finishes and rethrows any fault or transport error, which is the only way a failure
        ' shows up in the Begin/End path.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRFIdentificationAsync(ByVal aeroscoutState As EnabledDisabled)
        ' Passing Nothing as userState means the completion args carry no caller token, so
        ' overlapping calls started through this overload cannot be told apart in the handler.
        Me.UpdateRFIdentificationAsync(aeroscoutState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRFIdentificationAsync(ByVal aeroscoutState As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created on first use and stored, so later calls reuse one instance
        ' instead of allocating a new delegate for each request.
        If (Me.UpdateRFIdentificationOperationCompleted Is Nothing) Then
            Me.UpdateRFIdentificationOperationCompleted = AddressOf Me.OnUpdateRFIdentificationOperationCompleted
        End If
        ' Returns without waiting. The base class captures the caller's synchronization context
        ' and later invokes the cached delegate there with an InvokeCompletedEventArgs, which
        ' OnUpdateRFIdentificationOperationCompleted unpacks.
        Me.InvokeAsync("UpdateRFIdentification", New Object() {aeroscoutState}, Me.UpdateRFIdentificationOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRFIdentificationOperationCompleted(ByVal arg As Object)
        ' With no subscriber, a failure of this asynchronous call is never surfaced, because the
        ' Error value is only reachable through the raised event.
        If (Not (Me.UpdateRFIdentificationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A Sub operation has no return values, so plain AsyncCompletedEventArgs is enough and
            ' invokeArgs.Results is ignored.
            RaiseEvent UpdateRFIdentificationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRFIdentification", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRFIdentification() As <System.Xml.Serialization.XmlElementAttribute("aeroscoutState")> EnabledDisabled
        ' New Object(-1) {} is a zero-length array: the request body is just the wrapper element
        ' with no parameters.
        Dim results() As Object = Me.Invoke("GetRFIdentification", New Object(-1) {})
        ' Slot 0 holds the deserialized element named by the XmlElement attribute on the return
        ' type; with Wrapped style that element sits inside the response wrapper.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRFIdentification(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' With no parameters, only the callback and the caller's state object go to BeginInvoke.
        ' The state comes back as AsyncState on the IAsyncResult.
        Return Me.BeginInvoke("GetRFIdentification", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRFIdentification(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke yields the same positional results array as the synchronous Invoke, so the
        ' unpacking below mirrors GetRFIdentification.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRFIdentificationAsync()
        ' Forwards to the userState overload with Nothing, as the other parameterless Async
        ' overloads in this class do.
        Me.GetRFIdentificationAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRFIdentificationAsync(ByVal userState As Object)
        ' This cache is kept separately from the Update operation's delegate, so each operation's
        ' completion is routed to its own handler.
        If (Me.GetRFIdentificationOperationCompleted Is Nothing) Then
            Me.GetRFIdentificationOperationCompleted = AddressOf Me.OnGetRFIdentificationOperationCompleted
        End If
        ' The empty array matches the synchronous call. Any value returned by the service reaches
        ' the caller only through GetRFIdentificationCompleted.
        Me.InvokeAsync("GetRFIdentification", New Object(-1) {}, Me.GetRFIdentificationOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRFIdentificationOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRFIdentificationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed on so the typed args can read slot 0 after completion; the cast to
            ' EnabledDisabled happens there rather than here.
            RaiseEvent GetRFIdentificationCompleted(Me, New GetRFIdentificationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdatePublicIPSubnetState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePublicIPSubnetState(ByVal publicIPSubnetState As EnabledDisabled, ByVal publicIPSubnetLeaseDuration As Integer)
        ' Arguments are serialized in array order as child elements of the request wrapper, so the
        ' order must match the parameter list of the attributed method.
        Me.Invoke("UpdatePublicIPSubnetState", New Object() {publicIPSubnetState, publicIPSubnetLeaseDuration})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdatePublicIPSubnetState(ByVal publicIPSubnetState As EnabledDisabled, ByVal publicIPSubnetLeaseDuration As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array is built exactly as in the synchronous call. The Begin and sync paths
        ' must be kept in step if a parameter is added.
        Return Me.BeginInvoke("UpdatePublicIPSubnetState", New Object() {publicIPSubnetState, publicIPSubnetLeaseDuration}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdatePublicIPSubnetState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePublicIPSubnetStateAsync(ByVal publicIPSubnetState As EnabledDisabled, ByVal publicIPSubnetLeaseDuration As Integer)
        ' Adds only a Nothing userState; the two setting values pass through untouched.
        Me.UpdatePublicIPSubnetStateAsync(publicIPSubnetState, publicIPSubnetLeaseDuration, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePublicIPSubnetStateAsync(ByVal publicIPSubnetState As EnabledDisabled, ByVal publicIPSubnetLeaseDuration As Integer, ByVal userState As Object)
        ' Same lazy, once-per-instance delegate caching as the other Async overloads.
        If (Me.UpdatePublicIPSubnetStateOperationCompleted Is Nothing) Then
            Me.UpdatePublicIPSubnetStateOperationCompleted = AddressOf Me.OnUpdatePublicIPSubnetStateOperationCompleted
        End If
        ' The lease duration is boxed into the Object array as an Integer; the serializer writes
        ' it as an element alongside the state value.
        Me.InvokeAsync("UpdatePublicIPSubnetState", New Object() {publicIPSubnetState, publicIPSubnetLeaseDuration}, Me.UpdatePublicIPSubnetStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdatePublicIPSubnetStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdatePublicIPSubnetStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results are read, even though the base class supplies a Results array, because
            ' the operation returns nothing.
            RaiseEvent UpdatePublicIPSubnetStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPublicIPSubnetState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPublicIPSubnetState(ByRef publicIPSubnetLeaseDuration As Integer) As <System.Xml.Serialization.XmlElementAttribute("publicIPSubnetState")> EnabledDisabled
        ' The ByRef parameter is output only: its incoming value is never read or sent, because
        ' the request array is empty.
        Dim results() As Object = Me.Invoke("GetPublicIPSubnetState", New Object(-1) {})
        ' Slot 1 is the second response element, the lease duration. In VB, CType of Nothing to
        ' Integer gives 0, so a missing value reads as zero rather than failing.
        publicIPSubnetLeaseDuration = CType(results(1),Integer)
        ' Slot 0 is the publicIPSubnetState element. For example, a response {state, 3600} sets
        ' publicIPSubnetLeaseDuration to 3600 before returning the state.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetPublicIPSubnetState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' No ByRef slot appears here; the lease duration is only recovered in
        ' EndGetPublicIPSubnetState.
        Return Me.BeginInvoke("GetPublicIPSubnetState", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetPublicIPSubnetState(ByVal asyncResult As System.IAsyncResult, ByRef publicIPSubnetLeaseDuration As Integer) As EnabledDisabled
        ' The outputs are split across the return value and a ByRef argument, so the caller must
        ' supply a variable for the duration when ending the call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same index mapping as the synchronous call: slot 1 is the duration and slot 0
        ' is the state.
        publicIPSubnetLeaseDuration = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetPublicIPSubnetStateAsync()
        ' Delegates to the userState overload with Nothing.
        Me.GetPublicIPSubnetStateAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetPublicIPSubnetStateAsync(ByVal userState As Object)
        If (Me.GetPublicIPSubnetStateOperationCompleted Is Nothing) Then
            ' The handler reference is stored so that repeated GetPublicIPSubnetStateAsync calls
            ' share one callback.
            Me.GetPublicIPSubnetStateOperationCompleted = AddressOf Me.OnGetPublicIPSubnetStateOperationCompleted
        End If
        ' Both outputs reach the subscriber inside the Results array carried by the completion
        ' args, not through any ByRef parameter.
        Me.InvokeAsync("GetPublicIPSubnetState", New Object(-1) {}, Me.GetPublicIPSubnetStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetPublicIPSubnetStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPublicIPSubnetStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args receive the whole two-element Results array and are left to pick out
            ' the state and the duration.
            RaiseEvent GetPublicIPSubnetStateCompleted(Me, New GetPublicIPSubnetStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRememberAndAutoReauthent"& _ 
        "icateState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRememberAndAutoReauthenticateState(ByVal state As EnabledDisabled, ByVal delay As Integer)
        ' The state and the delay go out as two ordered wrapper children. The delay is an Integer,
        ' and nothing here checks its range before sending.
        Me.Invoke("UpdateRememberAndAutoReauthenticateState", New Object() {state, delay})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRememberAndAutoReauthenticateState(ByVal state As EnabledDisabled, ByVal delay As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Mirrors the synchronous argument order: state first, delay second.
        Return Me.BeginInvoke("UpdateRememberAndAutoReauthenticateState", New Object() {state, delay}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRememberAndAutoReauthenticateState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRememberAndAutoReauthenticateStateAsync(ByVal state As EnabledDisabled, ByVal delay As Integer)
        ' Fills in Nothing for userState and otherwise passes the arguments straight through.
        Me.UpdateRememberAndAutoReauthenticateStateAsync(state, delay, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRememberAndAutoReauthenticateStateAsync(ByVal state As EnabledDisabled, ByVal delay As Integer, ByVal userState As Object)
        If (Me.UpdateRememberAndAutoReauthenticateStateOperationCompleted Is Nothing) Then
            Me.UpdateRememberAndAutoReauthenticateStateOperationCompleted = AddressOf Me.OnUpdateRememberAndAutoReauthenticateStateOperationCompleted
        End If
        ' Starts the request on the base class's asynchronous path. Completion is signalled
        ' through OnUpdateRememberAndAutoReauthenticateStateOperationCompleted.
        Me.InvokeAsync("UpdateRememberAndAutoReauthenticateState", New Object() {state, delay}, Me.UpdateRememberAndAutoReauthenticateStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRememberAndAutoReauthenticateStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRememberAndAutoReauthenticateStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Error of a failed update reaches the caller only through the Error property of
            ' these args.
            RaiseEvent UpdateRememberAndAutoReauthenticateStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRememberAndAutoReauthentica"& _ 
        "teState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRememberAndAutoReauthenticateState(ByRef delay As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' As with the other Get calls, the ByRef delay is filled from the response rather than
        ' sent.
        Dim results() As Object = Me.Invoke("GetRememberAndAutoReauthenticateState", New Object(-1) {})
        ' Slot 1 is the delay element that follows state in the response wrapper. An absent value
        ' converts to 0.
        delay = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRememberAndAutoReauthenticateState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The delay output is deferred to the End call, since Begin returns only an IAsyncResult.
        Return Me.BeginInvoke("GetRememberAndAutoReauthenticateState", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRememberAndAutoReauthenticateState(ByVal asyncResult As System.IAsyncResult, ByRef delay As Integer) As EnabledDisabled
        ' Blocks if the call is still running, then unpacks the same two slots as the synchronous
        ' version.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        delay = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRememberAndAutoReauthenticateStateAsync()
        ' Forwards with a Nothing userState.
        Me.GetRememberAndAutoReauthenticateStateAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRememberAndAutoReauthenticateStateAsync(ByVal userState As Object)
        If (Me.GetRememberAndAutoReauthenticateStateOperationCompleted Is Nothing) Then
            Me.GetRememberAndAutoReauthenticateStateOperationCompleted = AddressOf Me.OnGetRememberAndAutoReauthenticateStateOperationCompleted
        End If
        ' The results, state and delay, are delivered later through
        ' GetRememberAndAutoReauthenticateStateCompleted.
        Me.InvokeAsync("GetRememberAndAutoReauthenticateState", New Object(-1) {}, Me.GetRememberAndAutoReauthenticateStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRememberAndAutoReauthenticateStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRememberAndAutoReauthenticateStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args get the raw Results array, so slot 0 is the state and slot 1 is the
            ' delay, matching the synchronous unpacking.
            RaiseEvent GetRememberAndAutoReauthenticateStateCompleted(Me, New GetRememberAndAutoReauthenticateStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdatePaymentService", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePaymentService(ByVal creditCardState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal currency As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal taxRate As String, ByVal serviceType As PaymentServiceType)
        ' Four ordered arguments are sent. Because currency and taxRate are marked IsNullable,
        ' Nothing is written as a nil element rather than the element being left out. The tax rate
        ' travels as a String, so any numeric parsing happens on the service side.
        Me.Invoke("UpdatePaymentService", New Object() {creditCardState, currency, taxRate, serviceType})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdatePaymentService(ByVal creditCardState As EnabledDisabled, ByVal currency As String, ByVal taxRate As String, ByVal serviceType As PaymentServiceType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This signature carries no IsNullable attributes; serialization follows the attributed
        ' UpdatePaymentService through the shared operation name.
        Return Me.BeginInvoke("UpdatePaymentService", New Object() {creditCardState, currency, taxRate, serviceType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdatePaymentService(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call and rethrows any fault; there is no return value to extract.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePaymentServiceAsync(ByVal creditCardState As EnabledDisabled, ByVal currency As String, ByVal taxRate As String, ByVal serviceType As PaymentServiceType)
        ' Adds Nothing as userState to the four payment arguments.
        Me.UpdatePaymentServiceAsync(creditCardState, currency, taxRate, serviceType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePaymentServiceAsync(ByVal creditCardState As EnabledDisabled, ByVal currency As String, ByVal taxRate As String, ByVal serviceType As PaymentServiceType, ByVal userState As Object)
        If (Me.UpdatePaymentServiceOperationCompleted Is Nothing) Then
            Me.UpdatePaymentServiceOperationCompleted = AddressOf Me.OnUpdatePaymentServiceOperationCompleted
        End If
        ' The argument array must keep the same order as the synchronous call, because the
        ' serializer maps array positions to the attributed method's parameters.
        Me.InvokeAsync("UpdatePaymentService", New Object() {creditCardState, currency, taxRate, serviceType}, Me.UpdatePaymentServiceOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdatePaymentServiceOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdatePaymentServiceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Update operations report only error, cancellation and user state, so plain
            ' AsyncCompletedEventArgs is used.
            RaiseEvent UpdatePaymentServiceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPaymentService", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPaymentService(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef currency As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef taxRate As String, ByRef serviceType As PaymentServiceType) As <System.Xml.Serialization.XmlElementAttribute("creditCardState")> EnabledDisabled
        ' The three ByRef parameters are outputs only; none of their incoming values is sent.
        Dim results() As Object = Me.Invoke("GetPaymentService", New Object(-1) {})
        ' Slot 1 is currency. Because the element is nullable, a nil response gives Nothing, which
        ' CType passes through for a String.
        currency = CType(results(1),String)
        taxRate = CType(results(2),String)
        ' Slot 3 is the service type, the last response element. For example, results {state,
        ' "USD", "0.05", type} set currency to "USD" and taxRate to "0.05".
        serviceType = CType(results(3),PaymentServiceType)
        ' Slot 0, the creditCardState element, is returned last, after every ByRef output has been
        ' assigned.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetPaymentService(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the callback and state are passed; all four values come back through
        ' EndGetPaymentService.
        Return Me.BeginInvoke("GetPaymentService", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetPaymentService(ByVal asyncResult As System.IAsyncResult, ByRef currency As String, ByRef taxRate As String, ByRef serviceType As PaymentServiceType) As EnabledDisabled
        ' The ByRef outputs here use the same slot indices, 1 to 3, as the synchronous
        ' GetPaymentService. The two mappings must be changed together.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        currency = CType(results(1),String)
        taxRate = CType(results(2),String)
        serviceType = CType(results(3),PaymentServiceType)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetPaymentServiceAsync()
        ' Forwards with Nothing as the user state.
        Me.GetPaymentServiceAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetPaymentServiceAsync(ByVal userState As Object)
        If (Me.GetPaymentServiceOperationCompleted Is Nothing) Then
            Me.GetPaymentServiceOperationCompleted = AddressOf Me.OnGetPaymentServiceOperationCompleted
        End If
        ' The four-value result reaches subscribers through the Results array in
        ' GetPaymentServiceCompletedEventArgs.
        Me.InvokeAsync("GetPaymentService", New Object(-1) {}, Me.GetPaymentServiceOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetPaymentServiceOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPaymentServiceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the full four-slot Results array on, so the typed args' slot mapping must
            ' match the synchronous unpacking.
            RaiseEvent GetPaymentServiceCompleted(Me, New GetPaymentServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAuthorizeNetPaymentServic"& _ 
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAuthorizeNetPaymentService(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal paymentURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal loginID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal transactionKey As String)
        ' All three strings are marked IsNullable, so any of them may be sent as a nil element.
        ' The transaction key and login are sent as plain request elements with no separate
        ' handling here.
        Me.Invoke("UpdateAuthorizeNetPaymentService", New Object() {paymentURL, loginID, transactionKey})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateAuthorizeNetPaymentService(ByVal paymentURL As String, ByVal loginID As String, ByVal transactionKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The order paymentURL, loginID, transactionKey must match the synchronous argument array.
        Return Me.BeginInvoke("UpdateAuthorizeNetPaymentService", New Object() {paymentURL, loginID, transactionKey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateAuthorizeNetPaymentService(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update and surfaces any SOAP fault as an exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAuthorizeNetPaymentServiceAsync(ByVal paymentURL As String, ByVal loginID As String, ByVal transactionKey As String)
        ' Adds a Nothing user state; the three strings pass through unchanged.
        Me.UpdateAuthorizeNetPaymentServiceAsync(paymentURL, loginID, transactionKey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAuthorizeNetPaymentServiceAsync(ByVal paymentURL As String, ByVal loginID As String, ByVal transactionKey As String, ByVal userState As Object)
        If (Me.UpdateAuthorizeNetPaymentServiceOperationCompleted Is Nothing) Then
            Me.UpdateAuthorizeNetPaymentServiceOperationCompleted = AddressOf Me.OnUpdateAuthorizeNetPaymentServiceOperationCompleted
        End If
        ' The completion delegate cached just above is handed to InvokeAsync, so the update's
        ' outcome arrives through UpdateAuthorizeNetPaymentServiceCompleted.
        Me.InvokeAsync("UpdateAuthorizeNetPaymentService", New Object() {paymentURL, loginID, transactionKey}, Me.UpdateAuthorizeNetPaymentServiceOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateAuthorizeNetPaymentServiceOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAuthorizeNetPaymentServiceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Returns no values, so only Error, Cancelled and UserState are forwarded.
            RaiseEvent UpdateAuthorizeNetPaymentServiceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAuthorizeNetPaymentService", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAuthorizeNetPaymentService(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef loginID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef transactionKey As String) As <System.Xml.Serialization.XmlElementAttribute("paymentURL", IsNullable:=true)> String
        ' The two ByRef strings are filled from the response and never sent; the request body is
        ' empty.
        Dim results() As Object = Me.Invoke("GetAuthorizeNetPaymentService", New Object(-1) {})
        loginID = CType(results(1),String)
        transactionKey = CType(results(2),String)
        ' Slot 0 is the nullable paymentURL element, so the return value can be Nothing when the
        ' service sends nil.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetAuthorizeNetPaymentService(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' loginID and transactionKey are only recovered later through
        ' EndGetAuthorizeNetPaymentService.
        Return Me.BeginInvoke("GetAuthorizeNetPaymentService", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAuthorizeNetPaymentService(ByVal asyncResult As System.IAsyncResult, ByRef loginID As String, ByRef transactionKey As String) As String
        ' Unpacks slots 1 and 2 into the ByRef strings, then returns slot 0, the same as the
        ' synchronous call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        loginID = CType(results(1),String)
        transactionKey = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAuthorizeNetPaymentServiceAsync()
        ' Forwards with Nothing as the user state.
        Me.GetAuthorizeNetPaymentServiceAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAuthorizeNetPaymentServiceAsync(ByVal userState As Object)
        If (Me.GetAuthorizeNetPaymentServiceOperationCompleted Is Nothing) Then
            Me.GetAuthorizeNetPaymentServiceOperationCompleted = AddressOf Me.OnGetAuthorizeNetPaymentServiceOperationCompleted
        End If
        ' Starts the request; its three string results are delivered later through the cached
        ' completion delegate rather than returned here.
        Me.InvokeAsync("GetAuthorizeNetPaymentService", New Object(-1) {}, Me.GetAuthorizeNetPaymentServiceOperationCompleted, userState)
    End Sub
    
End Class
