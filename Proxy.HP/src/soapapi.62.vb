' Calls a remote SOAP service to read and change settings for a named service: a flag for the
' unauthenticated access list, the upstream HTTP proxy, the SSL certificate URL, the configuration
' file URL, and adding or removing MAC addresses on an access list. Each operation comes in up to
' three styles: a blocking call through Invoke, a Begin/End pair over IAsyncResult, and
' event-based ...Async overloads, whose shorter form passes Nothing as userState. The event-based
' style calls InvokeAsync, which later runs a private handler through a SendOrPostCallback field
' that is created on first use; that handler raises the matching Completed event only if a handler
' is attached. Each call passes the operation name as a string, and that string must match a
' method of this class that carries SoapDocumentMethodAttribute, because the base class reads the
' SOAP metadata from that method.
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
    ''' Completion delegate for the event-based update of the unauthenticated access-list flag. It
    ''' stays Nothing until the first UpdateLocalConfigUseAccessListUnauthAsync call creates it, and
    ''' later calls on this instance reuse it.
    ''' </summary>
    Private UpdateLocalConfigUseAccessListUnauthOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate created on first use for reading that flag. Once set, it points at
    ''' OnGetLocalConfigUseAccessListUnauthOperationCompleted.
    ''' </summary>
    Private GetLocalConfigUseAccessListUnauthOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' One delegate per client instance for the upstream proxy update. Overlapping calls share it,
    ''' so the handler can tell them apart only through userState.
    ''' </summary>
    Private UpdateLocalConfigHTTPProxyUpstreamOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for reading the upstream proxy setting, created by the first
    ''' GetLocalConfigHTTPProxyUpstreamAsync call.
    ''' </summary>
    Private GetLocalConfigHTTPProxyUpstreamOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for the SSL certificate URL update, created on first use like the others.
    ''' </summary>
    Private UpdateLocalConfigSSLCertificateURLOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for reading the SSL certificate URL setting.
    ''' </summary>
    Private GetLocalConfigSSLCertificateURLOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for the configuration file URL update.
    ''' </summary>
    Private UpdateLocalConfigConfigFileURLOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for reading the configuration file URL.
    ''' </summary>
    Private GetLocalConfigConfigFileURLOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for adding a MAC address to the access list.
    ''' </summary>
    Private AddLocalConfigMACAddressAccessListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for removing a MAC address from the access list.
    ''' </summary>
    Private DeleteLocalConfigMACAddressAccessListOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigUseAccessListUnauthAsync(ByVal vscName As String, ByVal useAccessList As String, ByVal userState As Object)
        ' The delegate is built only while the field is Nothing, so each client instance allocates
        ' it once instead of once per call.
        If (Me.UpdateLocalConfigUseAccessListUnauthOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigUseAccessListUnauthOperationCompleted = AddressOf Me.OnUpdateLocalConfigUseAccessListUnauthOperationCompleted
        End If
        ' The array must list vscName and then useAccessList, matching the parameter order of the
        ' operation's SOAP metadata. InvokeAsync returns at once. The outcome arrives later
        ' through the callback, with userState handed back unchanged.
        Me.InvokeAsync("UpdateLocalConfigUseAccessListUnauth", New Object() {vscName, useAccessList}, Me.UpdateLocalConfigUseAccessListUnauthOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the InvokeCompletedEventArgs as Object, because SendOrPostCallback takes a single
    ''' Object argument. InvokeAsync posts it to the synchronization context that was current when
    ''' the call started.
    ''' </summary>
    Private Sub OnUpdateLocalConfigUseAccessListUnauthOperationCompleted(ByVal arg As Object)
        ' UpdateLocalConfigUseAccessListUnauthCompletedEvent is the hidden field Visual Basic
        ' keeps for the event. Testing it skips the cast and the allocation when nobody listens,
        ' and in that case the outcome of the call, including any error, is simply dropped.
        If (Not (Me.UpdateLocalConfigUseAccessListUnauthCompletedEvent) Is Nothing) Then
            ' The cast recovers the typed arguments from the Object that the callback signature
            ' carries.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no value, so only Error, Cancelled and UserState are passed on. A
            ' failed call reaches the listener as a non-Nothing Error rather than as a thrown
            ' exception.
            RaiseEvent UpdateLocalConfigUseAccessListUnauthCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigUseAccessListUnauth", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigUseAccessListUnauth(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("useAccessList", IsNullable:=true)> String
        ' Invoke serialises vscName into the wrapped request element and blocks until the response
        ' arrives. It throws on a SOAP fault or a transport error, so no partial result is ever
        ' returned.
        Dim results() As Object = Me.Invoke("GetLocalConfigUseAccessListUnauth", New Object() {vscName})
        ' results holds one entry per output element. Index 0 is the useAccessList element, which
        ' can be Nothing because the return value is declared nullable.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalConfigUseAccessListUnauth(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same request without blocking. callback runs when the response is in, and
        ' asyncState comes back as the AsyncState of the IAsyncResult.
        Return Me.BeginInvoke("GetLocalConfigUseAccessListUnauth", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLocalConfigUseAccessListUnauth(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke waits if the call is still running and rethrows any error it raised.
        ' asyncResult must come from BeginGetLocalConfigUseAccessListUnauth, because the response
        ' is read using that call's operation.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Extracts the first result element and casts it to String, the same way the blocking form
        ' does.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigUseAccessListUnauthAsync(ByVal vscName As String)
        ' Passing Nothing as userState means the Completed handler cannot tell this call apart
        ' from another call started the same way.
        Me.GetLocalConfigUseAccessListUnauthAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigUseAccessListUnauthAsync(ByVal vscName As String, ByVal userState As Object)
        ' Creates the completion delegate on first use and reuses it for later reads on this
        ' instance.
        If (Me.GetLocalConfigUseAccessListUnauthOperationCompleted Is Nothing) Then
            Me.GetLocalConfigUseAccessListUnauthOperationCompleted = AddressOf Me.OnGetLocalConfigUseAccessListUnauthOperationCompleted
        End If
        ' Only vscName is sent. The returned value comes back later inside invokeArgs.Results.
        Me.InvokeAsync("GetLocalConfigUseAccessListUnauth", New Object() {vscName}, Me.GetLocalConfigUseAccessListUnauthOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs once per finished read, with the boxed InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnGetLocalConfigUseAccessListUnauthOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, the returned value is discarded.
        If (Not (Me.GetLocalConfigUseAccessListUnauthCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this one passes invokeArgs.Results on so that
            ' GetLocalConfigUseAccessListUnauthCompletedEventArgs can expose the returned string.
            ' Error, Cancelled and UserState are passed along unchanged.
            RaiseEvent GetLocalConfigUseAccessListUnauthCompleted(Me, New GetLocalConfigUseAccessListUnauthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigHTTPProxyUpstream", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigHTTPProxyUpstream(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal httpProxyUpstream As String)
        ' Sends vscName and httpProxyUpstream as two child elements of the wrapped request, in
        ' that order. Both parameters are declared nullable, so passing Nothing sends an element
        ' marked nil instead of leaving the element out. Returns only after the service answers.
        Me.Invoke("UpdateLocalConfigHTTPProxyUpstream", New Object() {vscName, httpProxyUpstream})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLocalConfigHTTPProxyUpstream(ByVal vscName As String, ByVal httpProxyUpstream As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' BeginInvoke maps arguments by position, so the array must follow the blocking method's
        ' declared parameter order.
        Return Me.BeginInvoke("UpdateLocalConfigHTTPProxyUpstream", New Object() {vscName, httpProxyUpstream}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLocalConfigHTTPProxyUpstream(ByVal asyncResult As System.IAsyncResult)
        ' Called only to wait and to rethrow. An update has no result to read, but if End is
        ' skipped, any fault from the call goes unobserved.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigHTTPProxyUpstreamAsync(ByVal vscName As String, ByVal httpProxyUpstream As String)
        ' Shorter overload that forwards Nothing as userState.
        Me.UpdateLocalConfigHTTPProxyUpstreamAsync(vscName, httpProxyUpstream, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigHTTPProxyUpstreamAsync(ByVal vscName As String, ByVal httpProxyUpstream As String, ByVal userState As Object)
        ' Creates the delegate only on the first event-based proxy update.
        If (Me.UpdateLocalConfigHTTPProxyUpstreamOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigHTTPProxyUpstreamOperationCompleted = AddressOf Me.OnUpdateLocalConfigHTTPProxyUpstreamOperationCompleted
        End If
        ' Packs the same two arguments in the same order as the blocking call. The outcome arrives
        ' through OnUpdateLocalConfigHTTPProxyUpstreamOperationCompleted.
        Me.InvokeAsync("UpdateLocalConfigHTTPProxyUpstream", New Object() {vscName, httpProxyUpstream}, Me.UpdateLocalConfigHTTPProxyUpstreamOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Translates the base class's completion data into the public Completed event.
    ''' </summary>
    Private Sub OnUpdateLocalConfigHTTPProxyUpstreamOperationCompleted(ByVal arg As Object)
        ' Skips all work when no listener is attached.
        If (Not (Me.UpdateLocalConfigHTTPProxyUpstreamCompletedEvent) Is Nothing) Then
            ' Unboxes the completion data that InvokeAsync supplied.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes no Results because the operation returns nothing. A listener must check Error
            ' to find out whether the proxy setting was changed.
            RaiseEvent UpdateLocalConfigHTTPProxyUpstreamCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigHTTPProxyUpstream", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigHTTPProxyUpstream(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("httpProxyUpstream", IsNullable:=true)> String
        ' For example, a call with one vscName returns a one-element array. Its entry is the text
        ' of the httpProxyUpstream element, or Nothing if the service marked that element nil.
        Dim results() As Object = Me.Invoke("GetLocalConfigHTTPProxyUpstream", New Object() {vscName})
        ' Casts the single returned element to String. Any further result elements would be
        ' ignored here.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalConfigHTTPProxyUpstream(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form of the same read. Pair it with EndGetLocalConfigHTTPProxyUpstream to
        ' get the value.
        Return Me.BeginInvoke("GetLocalConfigHTTPProxyUpstream", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLocalConfigHTTPProxyUpstream(ByVal asyncResult As System.IAsyncResult) As String
        ' Blocks until the matching Begin call has finished and rethrows its failure, if any.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The value comes from index 0, as in the blocking read.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigHTTPProxyUpstreamAsync(ByVal vscName As String)
        ' Forwards with no userState.
        Me.GetLocalConfigHTTPProxyUpstreamAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigHTTPProxyUpstreamAsync(ByVal vscName As String, ByVal userState As Object)
        ' Creates the read delegate on first use.
        If (Me.GetLocalConfigHTTPProxyUpstreamOperationCompleted Is Nothing) Then
            ' Binds the delegate to this instance's handler, so the event is raised on this
            ' client.
            Me.GetLocalConfigHTTPProxyUpstreamOperationCompleted = AddressOf Me.OnGetLocalConfigHTTPProxyUpstreamOperationCompleted
        End If
        ' Starts the read without blocking. The proxy value is delivered later through the
        ' Completed event.
        Me.InvokeAsync("GetLocalConfigHTTPProxyUpstream", New Object() {vscName}, Me.GetLocalConfigHTTPProxyUpstreamOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion entry point for the event-based proxy read.
    ''' </summary>
    Private Sub OnGetLocalConfigHTTPProxyUpstreamOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, the returned proxy value is dropped.
        If (Not (Me.GetLocalConfigHTTPProxyUpstreamCompletedEvent) Is Nothing) Then
            ' Typed view of the completion data.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the whole Results array, so the event args class decides which element to
            ' expose.
            RaiseEvent GetLocalConfigHTTPProxyUpstreamCompleted(Me, New GetLocalConfigHTTPProxyUpstreamCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigSSLCertificateURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigSSLCertificateURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal certificate As String)
        ' Sends vscName and certificate in that order. The second element is named certificate on
        ' the wire, even though the operation name refers to a URL.
        Me.Invoke("UpdateLocalConfigSSLCertificateURL", New Object() {vscName, certificate})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLocalConfigSSLCertificateURL(ByVal vscName As String, ByVal certificate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start of the certificate update. The argument order must match the blocking
        ' form.
        Return Me.BeginInvoke("UpdateLocalConfigSSLCertificateURL", New Object() {vscName, certificate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLocalConfigSSLCertificateURL(ByVal asyncResult As System.IAsyncResult)
        ' Observes completion and rethrows any fault. There is no value to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigSSLCertificateURLAsync(ByVal vscName As String, ByVal certificate As String)
        ' userState defaults to Nothing.
        Me.UpdateLocalConfigSSLCertificateURLAsync(vscName, certificate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigSSLCertificateURLAsync(ByVal vscName As String, ByVal certificate As String, ByVal userState As Object)
        ' The certificate update delegate is created only once per instance.
        If (Me.UpdateLocalConfigSSLCertificateURLOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigSSLCertificateURLOperationCompleted = AddressOf Me.OnUpdateLocalConfigSSLCertificateURLOperationCompleted
        End If
        ' Starts the update. Its completion is routed to
        ' OnUpdateLocalConfigSSLCertificateURLOperationCompleted.
        Me.InvokeAsync("UpdateLocalConfigSSLCertificateURL", New Object() {vscName, certificate}, Me.UpdateLocalConfigSSLCertificateURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the certificate update's Completed event, if anyone is listening.
    ''' </summary>
    Private Sub OnUpdateLocalConfigSSLCertificateURLOperationCompleted(ByVal arg As Object)
        ' Checks the event's hidden backing field to find out whether a handler is attached.
        If (Not (Me.UpdateLocalConfigSSLCertificateURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs is enough, because the update returns nothing.
            RaiseEvent UpdateLocalConfigSSLCertificateURLCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigSSLCertificateURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigSSLCertificateURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("certificate", IsNullable:=true)> String
        ' Sends only vscName and blocks until the certificate element comes back.
        Dim results() As Object = Me.Invoke("GetLocalConfigSSLCertificateURL", New Object() {vscName})
        ' Index 0 holds the certificate element, which can be Nothing.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalConfigSSLCertificateURL(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the certificate read. callback and asyncState behave as in the other Begin
        ' methods.
        Return Me.BeginInvoke("GetLocalConfigSSLCertificateURL", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLocalConfigSSLCertificateURL(ByVal asyncResult As System.IAsyncResult) As String
        ' Must receive the IAsyncResult from BeginGetLocalConfigSSLCertificateURL. It rethrows any
        ' failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Casts the first response element to String.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigSSLCertificateURLAsync(ByVal vscName As String)
        ' Forwards with userState set to Nothing.
        Me.GetLocalConfigSSLCertificateURLAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigSSLCertificateURLAsync(ByVal vscName As String, ByVal userState As Object)
        ' Creates the delegate for the event-based certificate read on first use.
        If (Me.GetLocalConfigSSLCertificateURLOperationCompleted Is Nothing) Then
            Me.GetLocalConfigSSLCertificateURLOperationCompleted = AddressOf Me.OnGetLocalConfigSSLCertificateURLOperationCompleted
        End If
        ' Non-blocking certificate read. The value arrives through the Completed event.
        Me.InvokeAsync("GetLocalConfigSSLCertificateURL", New Object() {vscName}, Me.GetLocalConfigSSLCertificateURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion entry point for the certificate read.
    ''' </summary>
    Private Sub OnGetLocalConfigSSLCertificateURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigSSLCertificateURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands Results to the typed event args so that listeners can read the certificate
            ' value.
            RaiseEvent GetLocalConfigSSLCertificateURLCompleted(Me, New GetLocalConfigSSLCertificateURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigConfigFileURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigConfigFileURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal url As String)
        ' Sends vscName and url. A url of Nothing is sent as a nil element rather than being
        ' omitted.
        Me.Invoke("UpdateLocalConfigConfigFileURL", New Object() {vscName, url})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLocalConfigConfigFileURL(ByVal vscName As String, ByVal url As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form of the configuration file URL update.
        Return Me.BeginInvoke("UpdateLocalConfigConfigFileURL", New Object() {vscName, url}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLocalConfigConfigFileURL(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigConfigFileURLAsync(ByVal vscName As String, ByVal url As String)
        ' Shorter overload that passes Nothing as userState.
        Me.UpdateLocalConfigConfigFileURLAsync(vscName, url, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigConfigFileURLAsync(ByVal vscName As String, ByVal url As String, ByVal userState As Object)
        ' Creates the delegate once per client instance.
        If (Me.UpdateLocalConfigConfigFileURLOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigConfigFileURLOperationCompleted = AddressOf Me.OnUpdateLocalConfigConfigFileURLOperationCompleted
        End If
        ' Starts the update. userState comes back unchanged in the Completed event.
        Me.InvokeAsync("UpdateLocalConfigConfigFileURL", New Object() {vscName, url}, Me.UpdateLocalConfigConfigFileURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion entry point for the configuration file URL update.
    ''' </summary>
    Private Sub OnUpdateLocalConfigConfigFileURLOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached.
        If (Not (Me.UpdateLocalConfigConfigFileURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error is non-Nothing if the service rejected the new URL or the call failed.
            RaiseEvent UpdateLocalConfigConfigFileURLCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigConfigFileURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigConfigFileURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("url", IsNullable:=true)> String
        ' Blocking read of the configuration file URL for the given vscName.
        Dim results() As Object = Me.Invoke("GetLocalConfigConfigFileURL", New Object() {vscName})
        ' Returns the url element, or Nothing when the service marked it nil.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalConfigConfigFileURL(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same read asynchronously.
        Return Me.BeginInvoke("GetLocalConfigConfigFileURL", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLocalConfigConfigFileURL(ByVal asyncResult As System.IAsyncResult) As String
        ' Finishes the read started by BeginGetLocalConfigConfigFileURL and rethrows any error.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The first element of the response is the URL.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigConfigFileURLAsync(ByVal vscName As String)
        ' Defaults userState to Nothing.
        Me.GetLocalConfigConfigFileURLAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigConfigFileURLAsync(ByVal vscName As String, ByVal userState As Object)
        ' Creates the delegate on first use.
        If (Me.GetLocalConfigConfigFileURLOperationCompleted Is Nothing) Then
            Me.GetLocalConfigConfigFileURLOperationCompleted = AddressOf Me.OnGetLocalConfigConfigFileURLOperationCompleted
        End If
        ' Starts the event-based read of the URL.
        Me.InvokeAsync("GetLocalConfigConfigFileURL", New Object() {vscName}, Me.GetLocalConfigConfigFileURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the read finishes.
    ''' </summary>
    Private Sub OnGetLocalConfigConfigFileURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigConfigFileURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results, Error, Cancelled and UserState to the typed args, in the order that
            ' constructor expects.
            RaiseEvent GetLocalConfigConfigFileURLCompleted(Me, New GetLocalConfigConfigFileURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddLocalConfigMACAddressAccessList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddLocalConfigMACAddressAccessList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String)
        ' Sends vscName and macAddress in that order. The string is passed through as given, with
        ' no formatting or validation here. Any rejection comes back from the service as a thrown
        ' fault.
        Me.Invoke("AddLocalConfigMACAddressAccessList", New Object() {vscName, macAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddLocalConfigMACAddressAccessList(ByVal vscName As String, ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking add. The argument order must match the blocking form.
        Return Me.BeginInvoke("AddLocalConfigMACAddressAccessList", New Object() {vscName, macAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddLocalConfigMACAddressAccessList(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the add to finish and rethrows its fault, if any.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddLocalConfigMACAddressAccessListAsync(ByVal vscName As String, ByVal macAddress As String)
        ' Forwards with no userState.
        Me.AddLocalConfigMACAddressAccessListAsync(vscName, macAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddLocalConfigMACAddressAccessListAsync(ByVal vscName As String, ByVal macAddress As String, ByVal userState As Object)
        ' Creates the add delegate once per instance.
        If (Me.AddLocalConfigMACAddressAccessListOperationCompleted Is Nothing) Then
            Me.AddLocalConfigMACAddressAccessListOperationCompleted = AddressOf Me.OnAddLocalConfigMACAddressAccessListOperationCompleted
        End If
        ' Starts the add. Overlapping adds share one handler, so a caller that needs to tell them
        ' apart should pass a distinct userState for each.
        Me.InvokeAsync("AddLocalConfigMACAddressAccessList", New Object() {vscName, macAddress}, Me.AddLocalConfigMACAddressAccessListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion entry point for the add.
    ''' </summary>
    Private Sub OnAddLocalConfigMACAddressAccessListOperationCompleted(ByVal arg As Object)
        ' Skips the work when no handler is attached.
        If (Not (Me.AddLocalConfigMACAddressAccessListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the status of the call is reported. The add returns no value.
            RaiseEvent AddLocalConfigMACAddressAccessListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteLocalConfigMACAddressAccessList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteLocalConfigMACAddressAccessList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String)
        ' Removal takes the same two arguments as the add, in the same order.
        Me.Invoke("DeleteLocalConfigMACAddressAccessList", New Object() {vscName, macAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteLocalConfigMACAddressAccessList(ByVal vscName As String, ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking removal.
        Return Me.BeginInvoke("DeleteLocalConfigMACAddressAccessList", New Object() {vscName, macAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteLocalConfigMACAddressAccessList(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault raised by the removal.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteLocalConfigMACAddressAccessListAsync(ByVal vscName As String, ByVal macAddress As String)
        ' Passes Nothing as userState.
        Me.DeleteLocalConfigMACAddressAccessListAsync(vscName, macAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteLocalConfigMACAddressAccessListAsync(ByVal vscName As String, ByVal macAddress As String, ByVal userState As Object)
        ' Creates the removal delegate on the first event-based call.
        If (Me.DeleteLocalConfigMACAddressAccessListOperationCompleted Is Nothing) Then
            Me.DeleteLocalConfigMACAddressAccessListOperationCompleted = AddressOf Me.OnDeleteLocalConfigMACAddressAccessListOperationCompleted
        End If
        ' Starts the removal. Its outcome goes to
        ' OnDeleteLocalConfigMACAddressAccessListOperationCompleted.
        Me.InvokeAsync("DeleteLocalConfigMACAddressAccessList", New Object() {vscName, macAddress}, Me.DeleteLocalConfigMACAddressAccessListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion entry point for the removal.
    ''' </summary>
    Private Sub OnDeleteLocalConfigMACAddressAccessListOperationCompleted(ByVal arg As Object)
        ' Checks the hidden event field so that nothing is allocated when no handler is attached.
        If (Not (Me.DeleteLocalConfigMACAddressAccessListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A failed removal appears only as Error on these args. Nothing is thrown on this
            ' path.
            RaiseEvent DeleteLocalConfigMACAddressAccessListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
