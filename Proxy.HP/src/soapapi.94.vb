' Client-side SOAP stubs for a remote service that reads and changes these settings: the HTTP and
' SMTP proxy states for client station security, the NOC reply message state, the MAC
' authentication timeouts, and the automation HTTP server address and port. Most operations can be
' called three ways, and each way goes through the inherited SoapHttpClientProtocol. The first is
' a blocking method over Invoke. The second is a Begin/End pair over BeginInvoke and EndInvoke.
' The third is an event-based ...Async method over InvokeAsync, which later raises a ...Completed
' event through a private On...OperationCompleted handler. Arguments go out as an Object array
' whose order must match the wire parameters, and replies are read back by position from the
' returned Object array. The event-based path caches one callback delegate per operation on the
' instance, creates it on first use and reuses it after that.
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
    ''' Completion handler for the event-based update of the HTTP proxy setting; InvokeAsync hands
    ''' it an InvokeCompletedEventArgs typed as Object. The check reads the implicit event backing
    ''' field that VB creates for the event, so nothing is built when no handler is attached. In
    ''' that case the outcome, including any error, is dropped. An update returns no data, so only
    ''' the error, the cancel flag and the caller's userState are forwarded, in a plain
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    Private Sub OnUpdateClientStationSecurityHttpProxyOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateClientStationSecurityHttpProxyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateClientStationSecurityHttpProxyCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetClientStationSecurityHttpP"& _ 
        "roxy", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetClientStationSecurityHttpProxy(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef httpProxyForHTMLOnlyState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("httpProxyState")> EnabledDisabled
        ' Blocking call: Invoke serializes vscName inside the wrapped request element and waits
        ' for the reply. A SOAP fault surfaces here as an exception, so the casts below run only
        ' on a successful reply. The Object array follows the order of the response elements:
        ' index 0 is httpProxyState (the return value) and index 1 is httpProxyForHTMLOnlyState.
        Dim results() As Object = Me.Invoke("GetClientStationSecurityHttpProxy", New Object() {vscName})
        ' The ByRef output is set before the return, so the caller gets both values from one
        ' reply. Both have the EnabledDisabled type, so swapping the indexes would silently
        ' exchange the two states instead of failing.
        httpProxyForHTMLOnlyState = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetClientStationSecurityHttpProxy(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The IAsyncResult it returns must be passed to
        ' EndGetClientStationSecurityHttpProxy, which is the only place the two states, or a
        ' fault, can be read on this path.
        Return Me.BeginInvoke("GetClientStationSecurityHttpProxy", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetClientStationSecurityHttpProxy(ByVal asyncResult As System.IAsyncResult, ByRef httpProxyForHTMLOnlyState As EnabledDisabled) As EnabledDisabled
        ' EndInvoke waits if the call is still running and rethrows any failure from it. It then
        ' yields the same positional array as the blocking form, so this index mapping must stay
        ' in step with GetClientStationSecurityHttpProxy.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        httpProxyForHTMLOnlyState = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetClientStationSecurityHttpProxyAsync(ByVal vscName As String)
        ' Convenience overload with no caller state; handlers of
        ' GetClientStationSecurityHttpProxyCompleted then see Nothing as UserState.
        Me.GetClientStationSecurityHttpProxyAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetClientStationSecurityHttpProxyAsync(ByVal vscName As String, ByVal userState As Object)
        ' The completion delegate is created only on the first async call and stored on the
        ' instance, so later calls reuse it instead of building a new one each time.
        If (Me.GetClientStationSecurityHttpProxyOperationCompleted Is Nothing) Then
            Me.GetClientStationSecurityHttpProxyOperationCompleted = AddressOf Me.OnGetClientStationSecurityHttpProxyOperationCompleted
        End If
        ' InvokeAsync returns at once. Results, a fault or a cancellation arrive later through the
        ' cached delegate as data on the event args; none of them is thrown to this caller.
        Me.InvokeAsync("GetClientStationSecurityHttpProxy", New Object() {vscName}, Me.GetClientStationSecurityHttpProxyOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetClientStationSecurityHttpProxyCompleted only when a handler is attached. Unlike
    ''' the update handlers, it forwards invokeArgs.Results, so the event args can expose both
    ''' returned states from the same positional array that the blocking call reads.
    ''' </summary>
    Private Sub OnGetClientStationSecurityHttpProxyOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetClientStationSecurityHttpProxyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetClientStationSecurityHttpProxyCompleted(Me, New GetClientStationSecurityHttpProxyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateClientStationSecurityS"& _ 
        "mtpProxy", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateClientStationSecuritySmtpProxy(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal smtpProxyState As EnabledDisabled)
        ' The update has no response values, so the Invoke result is discarded and success is
        ' shown only by the absence of an exception. The array order, vscName then smtpProxyState,
        ' must match the order of the request elements.
        Me.Invoke("UpdateClientStationSecuritySmtpProxy", New Object() {vscName, smtpProxyState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateClientStationSecuritySmtpProxy(ByVal vscName As String, ByVal smtpProxyState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start of the SMTP proxy update. EndUpdateClientStationSecuritySmtpProxy
        ' must be called with the returned IAsyncResult to learn whether the call failed.
        Return Me.BeginInvoke("UpdateClientStationSecuritySmtpProxy", New Object() {vscName, smtpProxyState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateClientStationSecuritySmtpProxy(ByVal asyncResult As System.IAsyncResult)
        ' The returned array is ignored; this call exists to wait for completion and to rethrow
        ' any error from the request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateClientStationSecuritySmtpProxyAsync(ByVal vscName As String, ByVal smtpProxyState As EnabledDisabled)
        ' Delegates to the three-argument overload with Nothing as userState.
        Me.UpdateClientStationSecuritySmtpProxyAsync(vscName, smtpProxyState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateClientStationSecuritySmtpProxyAsync(ByVal vscName As String, ByVal smtpProxyState As EnabledDisabled, ByVal userState As Object)
        ' Same lazy, one-time delegate caching as the other async operations, held in this
        ' operation's own field.
        If (Me.UpdateClientStationSecuritySmtpProxyOperationCompleted Is Nothing) Then
            Me.UpdateClientStationSecuritySmtpProxyOperationCompleted = AddressOf Me.OnUpdateClientStationSecuritySmtpProxyOperationCompleted
        End If
        ' Sends vscName and smtpProxyState in the same order as the blocking form; the outcome
        ' comes back through OnUpdateClientStationSecuritySmtpProxyOperationCompleted.
        Me.InvokeAsync("UpdateClientStationSecuritySmtpProxy", New Object() {vscName, smtpProxyState}, Me.UpdateClientStationSecuritySmtpProxyOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards only the error, cancellation and user state, because the SMTP update reply carries
    ''' no values; with no handler attached, a failure here goes unnoticed.
    ''' </summary>
    Private Sub OnUpdateClientStationSecuritySmtpProxyOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateClientStationSecuritySmtpProxyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateClientStationSecuritySmtpProxyCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetClientStationSecuritySmtpP"& _ 
        "roxy", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetClientStationSecuritySmtpProxy(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("smtpProxyState")> EnabledDisabled
        ' Only one response element is mapped for this operation, so index 0 holds smtpProxyState,
        ' named by the XmlElement attribute on the return type.
        Dim results() As Object = Me.Invoke("GetClientStationSecuritySmtpProxy", New Object() {vscName})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetClientStationSecuritySmtpProxy(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetClientStationSecuritySmtpProxy", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetClientStationSecuritySmtpProxy(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Waits for the call to end and rethrows any failure, then reads index 0 in the same way
        ' as GetClientStationSecuritySmtpProxy.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetClientStationSecuritySmtpProxyAsync(ByVal vscName As String)
        ' No-state overload; completion handlers receive Nothing as UserState.
        Me.GetClientStationSecuritySmtpProxyAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetClientStationSecuritySmtpProxyAsync(ByVal vscName As String, ByVal userState As Object)
        ' The callback delegate is built once per instance and reused by later
        ' GetClientStationSecuritySmtpProxyAsync calls.
        If (Me.GetClientStationSecuritySmtpProxyOperationCompleted Is Nothing) Then
            Me.GetClientStationSecuritySmtpProxyOperationCompleted = AddressOf Me.OnGetClientStationSecuritySmtpProxyOperationCompleted
        End If
        ' Returns at once; the state, or an error, arrives in
        ' GetClientStationSecuritySmtpProxyCompleted.
        Me.InvokeAsync("GetClientStationSecuritySmtpProxy", New Object() {vscName}, Me.GetClientStationSecuritySmtpProxyOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes the raw Results array to GetClientStationSecuritySmtpProxyCompletedEventArgs, which
    ''' reads the state from it; nothing is built when no handler is attached.
    ''' </summary>
    Private Sub OnGetClientStationSecuritySmtpProxyOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetClientStationSecuritySmtpProxyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetClientStationSecuritySmtpProxyCompleted(Me, New GetClientStationSecuritySmtpProxyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateNOCReplyMessageState",  _
        RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal,  _
        ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateNOCReplyMessageState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal nocReplyMessageState As EnabledDisabled)
        ' Sends vscName and nocReplyMessageState. Because of IsNullable, a vscName of Nothing goes
        ' out as an explicit nil element instead of being left out of the request.
        Me.Invoke("UpdateNOCReplyMessageState", New Object() {vscName, nocReplyMessageState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateNOCReplyMessageState(ByVal vscName As String, ByVal nocReplyMessageState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the NOC reply state update asynchronously; pair it with
        ' EndUpdateNOCReplyMessageState to surface any fault.
        Return Me.BeginInvoke("UpdateNOCReplyMessageState", New Object() {vscName, nocReplyMessageState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateNOCReplyMessageState(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the update to finish and rethrows any error; there are no results to read.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateNOCReplyMessageStateAsync(ByVal vscName As String, ByVal nocReplyMessageState As EnabledDisabled)
        ' No-state overload of the event-based update.
        Me.UpdateNOCReplyMessageStateAsync(vscName, nocReplyMessageState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateNOCReplyMessageStateAsync(ByVal vscName As String, ByVal nocReplyMessageState As EnabledDisabled, ByVal userState As Object)
        ' One cached delegate per instance, created on first use.
        If (Me.UpdateNOCReplyMessageStateOperationCompleted Is Nothing) Then
            Me.UpdateNOCReplyMessageStateOperationCompleted = AddressOf Me.OnUpdateNOCReplyMessageStateOperationCompleted
        End If
        ' Argument order must match the blocking form, with vscName first and nocReplyMessageState
        ' second.
        Me.InvokeAsync("UpdateNOCReplyMessageState", New Object() {vscName, nocReplyMessageState}, Me.UpdateNOCReplyMessageStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateNOCReplyMessageStateCompleted with just the error, cancel flag and user state;
    ''' no handler means the outcome is dropped.
    ''' </summary>
    Private Sub OnUpdateNOCReplyMessageStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateNOCReplyMessageStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateNOCReplyMessageStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetNOCReplyMessageState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetNOCReplyMessageState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("nocReplyMessageState")> EnabledDisabled
        ' Reads nocReplyMessageState from index 0 of the reply, the only mapped response element.
        Dim results() As Object = Me.Invoke("GetNOCReplyMessageState", New Object() {vscName})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetNOCReplyMessageState(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start of the NOC reply state read.
        Return Me.BeginInvoke("GetNOCReplyMessageState", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetNOCReplyMessageState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Same index 0 read as the blocking form, after EndInvoke waits and rethrows any failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetNOCReplyMessageStateAsync(ByVal vscName As String)
        ' No-state overload; UserState will be Nothing in the completion event.
        Me.GetNOCReplyMessageStateAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetNOCReplyMessageStateAsync(ByVal vscName As String, ByVal userState As Object)
        ' Lazily creates and caches the completion callback for this operation.
        If (Me.GetNOCReplyMessageStateOperationCompleted Is Nothing) Then
            Me.GetNOCReplyMessageStateOperationCompleted = AddressOf Me.OnGetNOCReplyMessageStateOperationCompleted
        End If
        ' Queues the read; the result arrives through OnGetNOCReplyMessageStateOperationCompleted.
        Me.InvokeAsync("GetNOCReplyMessageState", New Object() {vscName}, Me.GetNOCReplyMessageStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the positional Results array in GetNOCReplyMessageStateCompletedEventArgs, and only
    ''' when a handler is subscribed.
    ''' </summary>
    Private Sub OnGetNOCReplyMessageStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetNOCReplyMessageStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetNOCReplyMessageStateCompleted(Me, New GetNOCReplyMessageStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCMACAuthTimeout", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCMACAuthTimeout(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal macAuthTimeout As Integer)
        ' macAuthTimeout is sent as a plain Integer. This layer applies no range check, so any
        ' Integer value, zero or negative included, reaches the service unchanged, and any
        ' rejection comes back as an exception from Invoke.
        Me.Invoke("UpdateVirtualSCMACAuthTimeout", New Object() {vscName, macAuthTimeout})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCMACAuthTimeout(ByVal vscName As String, ByVal macAuthTimeout As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the timeout update asynchronously; the same two arguments, in the same order, as
        ' the blocking call.
        Return Me.BeginInvoke("UpdateVirtualSCMACAuthTimeout", New Object() {vscName, macAuthTimeout}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCMACAuthTimeout(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any error from the update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCMACAuthTimeoutAsync(ByVal vscName As String, ByVal macAuthTimeout As Integer)
        ' No-state overload of the event-based timeout update.
        Me.UpdateVirtualSCMACAuthTimeoutAsync(vscName, macAuthTimeout, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCMACAuthTimeoutAsync(ByVal vscName As String, ByVal macAuthTimeout As Integer, ByVal userState As Object)
        ' Delegate is created on the first call and reused after that.
        If (Me.UpdateVirtualSCMACAuthTimeoutOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCMACAuthTimeoutOperationCompleted = AddressOf Me.OnUpdateVirtualSCMACAuthTimeoutOperationCompleted
        End If
        ' Queues the update; the outcome comes back through
        ' OnUpdateVirtualSCMACAuthTimeoutOperationCompleted.
        Me.InvokeAsync("UpdateVirtualSCMACAuthTimeout", New Object() {vscName, macAuthTimeout}, Me.UpdateVirtualSCMACAuthTimeoutOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards only the error, cancellation and user state, because the timeout update returns no
    ''' values.
    ''' </summary>
    Private Sub OnUpdateVirtualSCMACAuthTimeoutOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCMACAuthTimeoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVirtualSCMACAuthTimeoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCMACAuthTimeout",  _
        RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal,  _
        ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCMACAuthTimeout(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("macAuthTimeout")> Integer
        ' The timeout comes back boxed in index 0 and is unboxed to Integer by CType; for example,
        ' a reply element of 30 yields the Integer 30.
        Dim results() As Object = Me.Invoke("GetVirtualSCMACAuthTimeout", New Object() {vscName})
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCMACAuthTimeout(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start of the timeout read.
        Return Me.BeginInvoke("GetVirtualSCMACAuthTimeout", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCMACAuthTimeout(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Index 0 is unboxed exactly as in the blocking form, after EndInvoke waits and rethrows
        ' any failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCMACAuthTimeoutAsync(ByVal vscName As String)
        ' No-state overload; completion handlers see Nothing as UserState.
        Me.GetVirtualSCMACAuthTimeoutAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCMACAuthTimeoutAsync(ByVal vscName As String, ByVal userState As Object)
        ' Caches the completion delegate for this operation on first use.
        If (Me.GetVirtualSCMACAuthTimeoutOperationCompleted Is Nothing) Then
            Me.GetVirtualSCMACAuthTimeoutOperationCompleted = AddressOf Me.OnGetVirtualSCMACAuthTimeoutOperationCompleted
        End If
        ' Queues the read; the timeout arrives in GetVirtualSCMACAuthTimeoutCompleted.
        Me.InvokeAsync("GetVirtualSCMACAuthTimeout", New Object() {vscName}, Me.GetVirtualSCMACAuthTimeoutOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes the Results array to GetVirtualSCMACAuthTimeoutCompletedEventArgs, which reads the
    ''' timeout from it, when a handler is attached.
    ''' </summary>
    Private Sub OnGetVirtualSCMACAuthTimeoutOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCMACAuthTimeoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetVirtualSCMACAuthTimeoutCompleted(Me, New GetVirtualSCMACAuthTimeoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetMACAuthTimeout", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetMACAuthTimeout(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("macAuthTimeout")> Integer
        ' Uses its own SOAP action, but the same shape as GetVirtualSCMACAuthTimeout: vscName goes
        ' in, and macAuthTimeout comes back at index 0. Mixing up the two methods would still
        ' compile and run, but would call a different operation on the service.
        Dim results() As Object = Me.Invoke("GetMACAuthTimeout", New Object() {vscName})
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetMACAuthTimeout(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start of the GetMACAuthTimeout operation.
        Return Me.BeginInvoke("GetMACAuthTimeout", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetMACAuthTimeout(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Waits, rethrows any failure, and unboxes index 0 as in the blocking form.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetMACAuthTimeoutAsync(ByVal vscName As String)
        ' No-state overload of the event-based read.
        Me.GetMACAuthTimeoutAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetMACAuthTimeoutAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is built once and then reused for this operation.
        If (Me.GetMACAuthTimeoutOperationCompleted Is Nothing) Then
            Me.GetMACAuthTimeoutOperationCompleted = AddressOf Me.OnGetMACAuthTimeoutOperationCompleted
        End If
        ' Queues the read; the outcome comes back through OnGetMACAuthTimeoutOperationCompleted.
        Me.InvokeAsync("GetMACAuthTimeout", New Object() {vscName}, Me.GetMACAuthTimeoutOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps Results in GetMACAuthTimeoutCompletedEventArgs, only when GetMACAuthTimeoutCompleted
    ''' has subscribers.
    ''' </summary>
    Private Sub OnGetMACAuthTimeoutOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetMACAuthTimeoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetMACAuthTimeoutCompleted(Me, New GetMACAuthTimeoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAutomationHTTPServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAutomationHTTPServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal automationHTTPServerIPAddress As String, ByVal automationHTTPServerPort As Integer)
        ' Sends the server address as a string and the port as an Integer, in that order. Neither
        ' is checked here, so a port such as 70000 or a badly formed address is passed to the
        ' service as it is. Because of IsNullable, a Nothing address goes out as a nil element.
        Me.Invoke("UpdateAutomationHTTPServer", New Object() {automationHTTPServerIPAddress, automationHTTPServerPort})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateAutomationHTTPServer(ByVal automationHTTPServerIPAddress As String, ByVal automationHTTPServerPort As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the server update asynchronously with the same argument order as the blocking
        ' call.
        Return Me.BeginInvoke("UpdateAutomationHTTPServer", New Object() {automationHTTPServerIPAddress, automationHTTPServerPort}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateAutomationHTTPServer(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the update and rethrows any error; no values are returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAutomationHTTPServerAsync(ByVal automationHTTPServerIPAddress As String, ByVal automationHTTPServerPort As Integer)
        ' No-state overload of the event-based server update.
        Me.UpdateAutomationHTTPServerAsync(automationHTTPServerIPAddress, automationHTTPServerPort, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAutomationHTTPServerAsync(ByVal automationHTTPServerIPAddress As String, ByVal automationHTTPServerPort As Integer, ByVal userState As Object)
        ' Lazily creates and caches the completion delegate for this operation.
        If (Me.UpdateAutomationHTTPServerOperationCompleted Is Nothing) Then
            Me.UpdateAutomationHTTPServerOperationCompleted = AddressOf Me.OnUpdateAutomationHTTPServerOperationCompleted
        End If
        ' Queues the update; the outcome comes back through
        ' OnUpdateAutomationHTTPServerOperationCompleted.
        Me.InvokeAsync("UpdateAutomationHTTPServer", New Object() {automationHTTPServerIPAddress, automationHTTPServerPort}, Me.UpdateAutomationHTTPServerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateAutomationHTTPServerCompleted with only the error, cancel flag and user state,
    ''' because the reply carries no values.
    ''' </summary>
    Private Sub OnUpdateAutomationHTTPServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAutomationHTTPServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateAutomationHTTPServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAutomationHTTPServer",  _
        RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal,  _
        ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAutomationHTTPServer(ByRef automationHTTPServerPort As Integer) As <System.Xml.Serialization.XmlElementAttribute("automationHTTPServerIPAddress", IsNullable:=true)> String
        ' The operation takes no arguments, so an empty array (upper bound -1) is passed instead
        ' of Nothing. The reply holds the address at index 0 and the port at index 1.
        Dim results() As Object = Me.Invoke("GetAutomationHTTPServer", New Object(-1) {})
        ' The port is written to the ByRef argument before the address is returned, so the caller
        ' gets both from one reply.
        automationHTTPServerPort = CType(results(1),Integer)
        ' The address element is marked nullable, so this cast can yield Nothing, and callers need
        ' to handle that case.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetAutomationHTTPServer(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the argument-free request asynchronously, with the same empty parameter array as
        ' the blocking form.
        Return Me.BeginInvoke("GetAutomationHTTPServer", New Object(-1) {}, callback, asyncState)
    End Function
    
End Class
