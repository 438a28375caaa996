' Exposes operations of a remote SOAP service as methods on a client proxy; each one reads or
' writes page and redirect URLs for the entry named by vscName. An operation can appear in up to
' four forms: a blocking method that carries the SOAP attributes and calls Invoke, a Begin/End
' pair built on BeginInvoke and EndInvoke, and Async overloads built on InvokeAsync that report
' through a Completed event. The Begin, End and Async forms have no attributes of their own,
' because the base class looks up the wire details by the operation name string, so that string
' must match the blocking method's name. Replies come back as an object array whose first element
' is the return value and whose later elements are the ByRef outputs, in declaration order. Each
' operation caches its completion delegate in a field, and every Async call of that operation on
' this proxy shares it.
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
    ''' Starts the update and returns at once. The seven values are sent in parameter order, vscName
    ''' first. userState comes back unchanged in the Completed event, so a caller can match several
    ''' pending calls to their outcomes or cancel one through CancelAsync. A fault does not throw
    ''' here; it arrives later as the event's Error.
    ''' </summary>
    Public Overloads Sub UpdateLocalConfigInternalPagesURLsAsync(ByVal vscName As String, ByVal loginPageURL As String, ByVal transportPageURL As String, ByVal sessionPageURL As String, ByVal failPageURL As String, ByVal logoURL As String, ByVal messagesFileURL As String, ByVal userState As Object)
        ' The delegate is built on the first call and stored, so later calls reuse one instance
        ' instead of allocating a new delegate each time.
        If (Me.UpdateLocalConfigInternalPagesURLsOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigInternalPagesURLsOperationCompleted = AddressOf Me.OnUpdateLocalConfigInternalPagesURLsOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so the callback, and the
        ' event raised from it, runs on that context (a UI thread, if called from one) once the
        ' reply or the failure arrives.
        Me.InvokeAsync("UpdateLocalConfigInternalPagesURLs", New Object() {vscName, loginPageURL, transportPageURL, sessionPageURL, failPageURL, logoURL, messagesFileURL}, Me.UpdateLocalConfigInternalPagesURLsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the framework's completion notice into the public event. The update has no return
    ''' value, so a plain AsyncCompletedEventArgs with only error, cancellation and user state
    ''' carries everything.
    ''' </summary>
    Private Sub OnUpdateLocalConfigInternalPagesURLsOperationCompleted(ByVal arg As Object)
        ' UpdateLocalConfigInternalPagesURLsCompletedEvent is the backing field Visual Basic
        ' creates for the event, and it is Nothing when no handler is attached. In that case the
        ' outcome, including any error, is dropped without notice.
        If (Not (Me.UpdateLocalConfigInternalPagesURLsCompletedEvent) Is Nothing) Then
            ' The argument is typed Object to fit the SendOrPostCallback signature; the base class
            ' passes an InvokeCompletedEventArgs here.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLocalConfigInternalPagesURLsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Blocks until the service answers. Only vscName is sent. The five ByRef parameters are
    ''' outputs only: their incoming values are ignored and overwritten. The return value maps to
    ''' the response element loginPageURL. Because IsNullable is true, a Nothing string travels as
    ''' an element marked nil instead of being left out. A SOAP fault from the service is thrown
    ''' from this call.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigInternalPagesURLs", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigInternalPagesURLs(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef transportPageURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef sessionPageURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef failPageURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef logoURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef messagesFileURL As String) As <System.Xml.Serialization.XmlElementAttribute("loginPageURL", IsNullable:=true)> String
        ' Invoke returns the response values by position. For a reply of login L, transport T,
        ' session S, fail F, logo G and messages M, results is {L, T, S, F, G, M}.
        Dim results() As Object = Me.Invoke("GetLocalConfigInternalPagesURLs", New Object() {vscName})
        ' Each index is tied to the order of the ByRef parameters, so reordering those parameters
        ' without renumbering these lines would put values into the wrong outputs. A nil element
        ' gives Nothing, not an empty string.
        transportPageURL = CType(results(1),String)
        sessionPageURL = CType(results(2),String)
        failPageURL = CType(results(3),String)
        logoURL = CType(results(4),String)
        messagesFileURL = CType(results(5),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Sends the same request as the blocking form but returns an IAsyncResult at once. callback
    ''' runs when the reply arrives, and asyncState can be read back from that result. Each Begin
    ''' call should be paired with EndGetLocalConfigInternalPagesURLs to get the values.
    ''' </summary>
    Public Function BeginGetLocalConfigInternalPagesURLs(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalConfigInternalPagesURLs", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes a Begin call. EndInvoke waits if the call is still running and rethrows any service
    ''' or transport failure here, not in Begin. The outputs are read from the same positions as in
    ''' the blocking method.
    ''' </summary>
    Public Function EndGetLocalConfigInternalPagesURLs(ByVal asyncResult As System.IAsyncResult, ByRef transportPageURL As String, ByRef sessionPageURL As String, ByRef failPageURL As String, ByRef logoURL As String, ByRef messagesFileURL As String) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        transportPageURL = CType(results(1),String)
        sessionPageURL = CType(results(2),String)
        failPageURL = CType(results(3),String)
        logoURL = CType(results(4),String)
        messagesFileURL = CType(results(5),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Starts the call with no user state, so the event's UserState will be Nothing.
    ''' </summary>
    Public Overloads Sub GetLocalConfigInternalPagesURLsAsync(ByVal vscName As String)
        Me.GetLocalConfigInternalPagesURLsAsync(vscName, Nothing)
    End Sub
    
    ''' <summary>
    ''' The six URLs are not returned by this method; they arrive in the arguments of
    ''' GetLocalConfigInternalPagesURLsCompleted.
    ''' </summary>
    Public Overloads Sub GetLocalConfigInternalPagesURLsAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetLocalConfigInternalPagesURLsOperationCompleted Is Nothing) Then
            Me.GetLocalConfigInternalPagesURLsOperationCompleted = AddressOf Me.OnGetLocalConfigInternalPagesURLsOperationCompleted
        End If
        Me.InvokeAsync("GetLocalConfigInternalPagesURLs", New Object() {vscName}, Me.GetLocalConfigInternalPagesURLsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the update completions, this one forwards the raw Results array, whose positions
    ''' match those read by the blocking method.
    ''' </summary>
    Private Sub OnGetLocalConfigInternalPagesURLsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigInternalPagesURLsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error and Cancelled travel alongside Results, so a handler should check them before
            ' reading any URL.
            RaiseEvent GetLocalConfigInternalPagesURLsCompleted(Me, New GetLocalConfigInternalPagesURLsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Replaces the custom pages URL for the named entry. Nothing is returned, so the array from
    ''' Invoke is discarded. The two concatenated pieces of the action string form one value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigCustomPagesU"& _ 
        "RL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigCustomPagesURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal customPagesURL As String)
        ' The argument order must match the parameter order, because the serializer maps values to
        ' elements by position.
        Me.Invoke("UpdateLocalConfigCustomPagesURL", New Object() {vscName, customPagesURL})
    End Sub
    
    ''' <summary>
    ''' Returns at once. Completion must still be collected with EndUpdateLocalConfigCustomPagesURL.
    ''' </summary>
    Public Function BeginUpdateLocalConfigCustomPagesURL(ByVal vscName As String, ByVal customPagesURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLocalConfigCustomPagesURL", New Object() {vscName, customPagesURL}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' There is no result, but this call is where a fault from the update is thrown, so skipping it
    ''' hides failures.
    ''' </summary>
    Public Sub EndUpdateLocalConfigCustomPagesURL(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as the user state.
    ''' </summary>
    Public Sub UpdateLocalConfigCustomPagesURLAsync(ByVal vscName As String, ByVal customPagesURL As String)
        Me.UpdateLocalConfigCustomPagesURLAsync(vscName, customPagesURL, Nothing)
    End Sub
    
    ''' <summary>
    ''' Uses the shared cached delegate. A failed update is reported only through the event's Error.
    ''' </summary>
    Public Sub UpdateLocalConfigCustomPagesURLAsync(ByVal vscName As String, ByVal customPagesURL As String, ByVal userState As Object)
        If (Me.UpdateLocalConfigCustomPagesURLOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigCustomPagesURLOperationCompleted = AddressOf Me.OnUpdateLocalConfigCustomPagesURLOperationCompleted
        End If
        Me.InvokeAsync("UpdateLocalConfigCustomPagesURL", New Object() {vscName, customPagesURL}, Me.UpdateLocalConfigCustomPagesURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the event only when a handler is attached; otherwise the outcome is lost.
    ''' </summary>
    Private Sub OnUpdateLocalConfigCustomPagesURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalConfigCustomPagesURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLocalConfigCustomPagesURLCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Asks for the one custom pages URL of the named entry. The reply element is named
    ''' customPagesURL, and a nil element yields Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigCustomPagesURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigCustomPagesURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("customPagesURL", IsNullable:=true)> String
        Dim results() As Object = Me.Invoke("GetLocalConfigCustomPagesURL", New Object() {vscName})
        ' With no ByRef outputs, the only response value is at index 0.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Same request as the blocking form, completed later through EndGetLocalConfigCustomPagesURL.
    ''' </summary>
    Public Function BeginGetLocalConfigCustomPagesURL(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalConfigCustomPagesURL", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits if the call is unfinished and rethrows any failure, then returns the value at index 0.
    ''' </summary>
    Public Function EndGetLocalConfigCustomPagesURL(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Starts the lookup with no user state.
    ''' </summary>
    Public Overloads Sub GetLocalConfigCustomPagesURLAsync(ByVal vscName As String)
        Me.GetLocalConfigCustomPagesURLAsync(vscName, Nothing)
    End Sub
    
    ''' <summary>
    ''' The URL arrives through GetLocalConfigCustomPagesURLCompleted, not as a return value.
    ''' </summary>
    Public Overloads Sub GetLocalConfigCustomPagesURLAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetLocalConfigCustomPagesURLOperationCompleted Is Nothing) Then
            Me.GetLocalConfigCustomPagesURLOperationCompleted = AddressOf Me.OnGetLocalConfigCustomPagesURLOperationCompleted
        End If
        Me.InvokeAsync("GetLocalConfigCustomPagesURL", New Object() {vscName}, Me.GetLocalConfigCustomPagesURLOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigCustomPagesURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigCustomPagesURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the Results array, whose index 0 holds the URL, together with error,
            ' cancellation and user state.
            RaiseEvent GetLocalConfigCustomPagesURLCompleted(Me, New GetLocalConfigCustomPagesURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the redirect page URL for the named entry. Passing Nothing sends a nil element instead
    ''' of omitting the field.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigRedirectPageU"& _ 
        "RL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigRedirectPageURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal redirectPageURL As String)
        ' Arguments are sent in declaration order: entry name, then URL.
        Me.Invoke("UpdateLocalConfigRedirectPageURL", New Object() {vscName, redirectPageURL})
    End Sub
    
    ''' <summary>
    ''' Returns at once. Pair it with EndUpdateLocalConfigRedirectPageURL.
    ''' </summary>
    Public Function BeginUpdateLocalConfigRedirectPageURL(ByVal vscName As String, ByVal redirectPageURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLocalConfigRedirectPageURL", New Object() {vscName, redirectPageURL}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Surfaces any fault from the update begun earlier.
    ''' </summary>
    Public Sub EndUpdateLocalConfigRedirectPageURL(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with no user state.
    ''' </summary>
    Public Sub UpdateLocalConfigRedirectPageURLAsync(ByVal vscName As String, ByVal redirectPageURL As String)
        Me.UpdateLocalConfigRedirectPageURLAsync(vscName, redirectPageURL, Nothing)
    End Sub
    
    ''' <summary>
    ''' Shares the cached completion delegate with other calls of this operation.
    ''' </summary>
    Public Sub UpdateLocalConfigRedirectPageURLAsync(ByVal vscName As String, ByVal redirectPageURL As String, ByVal userState As Object)
        If (Me.UpdateLocalConfigRedirectPageURLOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigRedirectPageURLOperationCompleted = AddressOf Me.OnUpdateLocalConfigRedirectPageURLOperationCompleted
        End If
        Me.InvokeAsync("UpdateLocalConfigRedirectPageURL", New Object() {vscName, redirectPageURL}, Me.UpdateLocalConfigRedirectPageURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports only error, cancellation and user state, since the update returns no value.
    ''' </summary>
    Private Sub OnUpdateLocalConfigRedirectPageURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalConfigRedirectPageURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLocalConfigRedirectPageURLCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the redirect page URL from the response element redirectPageURL, or Nothing when
    ''' that element is nil.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigRedirectPageURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigRedirectPageURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("redirectPageURL", IsNullable:=true)> String
        ' A single returned value, so only index 0 is read.
        Dim results() As Object = Me.Invoke("GetLocalConfigRedirectPageURL", New Object() {vscName})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Pair this with EndGetLocalConfigRedirectPageURL to obtain the URL.
    ''' </summary>
    Public Function BeginGetLocalConfigRedirectPageURL(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalConfigRedirectPageURL", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any failure of the call, otherwise returns the URL at index 0.
    ''' </summary>
    Public Function EndGetLocalConfigRedirectPageURL(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetLocalConfigRedirectPageURLAsync(ByVal vscName As String)
        Me.GetLocalConfigRedirectPageURLAsync(vscName, Nothing)
    End Sub
    
    ''' <summary>
    ''' The result comes through GetLocalConfigRedirectPageURLCompleted.
    ''' </summary>
    Public Overloads Sub GetLocalConfigRedirectPageURLAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetLocalConfigRedirectPageURLOperationCompleted Is Nothing) Then
            Me.GetLocalConfigRedirectPageURLOperationCompleted = AddressOf Me.OnGetLocalConfigRedirectPageURLOperationCompleted
        End If
        Me.InvokeAsync("GetLocalConfigRedirectPageURL", New Object() {vscName}, Me.GetLocalConfigRedirectPageURLOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigRedirectPageURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigRedirectPageURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the Results array through unchanged for the event arguments to read.
            RaiseEvent GetLocalConfigRedirectPageURLCompleted(Me, New GetLocalConfigRedirectPageURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the welcome, goodbye, login error and login URLs with the entry name in one request.
    ''' Any of them may be Nothing and is then sent as a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigExternalURLs", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigExternalURLs(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal welcomeURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal goodbyeURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal loginErrorURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal loginURL As String)
        ' This order must match the parameter list, and the Begin and Async forms repeat it
        ' exactly.
        Me.Invoke("UpdateLocalConfigExternalURLs", New Object() {vscName, welcomeURL, goodbyeURL, loginErrorURL, loginURL})
    End Sub
    
    ''' <summary>
    ''' Same five values in the same order, plus the callback and state for the asynchronous
    ''' pattern.
    ''' </summary>
    Public Function BeginUpdateLocalConfigExternalURLs(ByVal vscName As String, ByVal welcomeURL As String, ByVal goodbyeURL As String, ByVal loginErrorURL As String, ByVal loginURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLocalConfigExternalURLs", New Object() {vscName, welcomeURL, goodbyeURL, loginErrorURL, loginURL}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Collects the outcome and throws if the update failed.
    ''' </summary>
    Public Sub EndUpdateLocalConfigExternalURLs(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Starts the update with no user state.
    ''' </summary>
    Public Sub UpdateLocalConfigExternalURLsAsync(ByVal vscName As String, ByVal welcomeURL As String, ByVal goodbyeURL As String, ByVal loginErrorURL As String, ByVal loginURL As String)
        Me.UpdateLocalConfigExternalURLsAsync(vscName, welcomeURL, goodbyeURL, loginErrorURL, loginURL, Nothing)
    End Sub
    
    ''' <summary>
    ''' The cached delegate is created on first use and shared afterwards.
    ''' </summary>
    Public Sub UpdateLocalConfigExternalURLsAsync(ByVal vscName As String, ByVal welcomeURL As String, ByVal goodbyeURL As String, ByVal loginErrorURL As String, ByVal loginURL As String, ByVal userState As Object)
        If (Me.UpdateLocalConfigExternalURLsOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigExternalURLsOperationCompleted = AddressOf Me.OnUpdateLocalConfigExternalURLsOperationCompleted
        End If
        Me.InvokeAsync("UpdateLocalConfigExternalURLs", New Object() {vscName, welcomeURL, goodbyeURL, loginErrorURL, loginURL}, Me.UpdateLocalConfigExternalURLsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Signals completion without a result, since the update returns nothing.
    ''' </summary>
    Private Sub OnUpdateLocalConfigExternalURLsOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalConfigExternalURLsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLocalConfigExternalURLsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the redirect URL for the named entry; no value comes back.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigRedirectURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigRedirectURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal redirectURL As String)
        Me.Invoke("UpdateLocalConfigRedirectURL", New Object() {vscName, redirectURL})
    End Sub
    
    ''' <summary>
    ''' Pair this with EndUpdateLocalConfigRedirectURL to learn whether it succeeded.
    ''' </summary>
    Public Function BeginUpdateLocalConfigRedirectURL(ByVal vscName As String, ByVal redirectURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLocalConfigRedirectURL", New Object() {vscName, redirectURL}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' A fault from the service appears here.
    ''' </summary>
    Public Sub EndUpdateLocalConfigRedirectURL(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Sub UpdateLocalConfigRedirectURLAsync(ByVal vscName As String, ByVal redirectURL As String)
        Me.UpdateLocalConfigRedirectURLAsync(vscName, redirectURL, Nothing)
    End Sub
    
    ''' <summary>
    ''' The outcome is reported only through UpdateLocalConfigRedirectURLCompleted.
    ''' </summary>
    Public Sub UpdateLocalConfigRedirectURLAsync(ByVal vscName As String, ByVal redirectURL As String, ByVal userState As Object)
        If (Me.UpdateLocalConfigRedirectURLOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigRedirectURLOperationCompleted = AddressOf Me.OnUpdateLocalConfigRedirectURLOperationCompleted
        End If
        Me.InvokeAsync("UpdateLocalConfigRedirectURL", New Object() {vscName, redirectURL}, Me.UpdateLocalConfigRedirectURLOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalConfigRedirectURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalConfigRedirectURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An attached handler receives error, cancellation and user state only.
            RaiseEvent UpdateLocalConfigRedirectURLCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The first response element, welcomeURL, becomes the return value, and the other three fill
    ''' the ByRef parameters. A reply of W, B, E, L returns W and sets goodbyeURL to B,
    ''' loginErrorURL to E and loginURL to L.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigExternalURLs", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigExternalURLs(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef goodbyeURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef loginErrorURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef loginURL As String) As <System.Xml.Serialization.XmlElementAttribute("welcomeURL", IsNullable:=true)> String
        ' Only vscName is sent. The ByRef arguments receive values but are not transmitted.
        Dim results() As Object = Me.Invoke("GetLocalConfigExternalURLs", New Object() {vscName})
        ' Positions 1 to 3 follow the ByRef parameter order, so reordering the parameters means
        ' renumbering these reads.
        goodbyeURL = CType(results(1),String)
        loginErrorURL = CType(results(2),String)
        loginURL = CType(results(3),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Returns at once. The four URLs are obtained through EndGetLocalConfigExternalURLs.
    ''' </summary>
    Public Function BeginGetLocalConfigExternalURLs(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalConfigExternalURLs", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the call if needed, rethrows any failure, then reads the outputs from the same
    ''' positions as the blocking form.
    ''' </summary>
    Public Function EndGetLocalConfigExternalURLs(ByVal asyncResult As System.IAsyncResult, ByRef goodbyeURL As String, ByRef loginErrorURL As String, ByRef loginURL As String) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        goodbyeURL = CType(results(1),String)
        loginErrorURL = CType(results(2),String)
        loginURL = CType(results(3),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Starts the lookup with no user state.
    ''' </summary>
    Public Overloads Sub GetLocalConfigExternalURLsAsync(ByVal vscName As String)
        Me.GetLocalConfigExternalURLsAsync(vscName, Nothing)
    End Sub
    
    ''' <summary>
    ''' The four URLs arrive through GetLocalConfigExternalURLsCompleted.
    ''' </summary>
    Public Overloads Sub GetLocalConfigExternalURLsAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetLocalConfigExternalURLsOperationCompleted Is Nothing) Then
            Me.GetLocalConfigExternalURLsOperationCompleted = AddressOf Me.OnGetLocalConfigExternalURLsOperationCompleted
        End If
        Me.InvokeAsync("GetLocalConfigExternalURLs", New Object() {vscName}, Me.GetLocalConfigExternalURLsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigExternalURLsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigExternalURLsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the Results array, index 0 holding the welcome URL, with error,
            ' cancellation and user state.
            RaiseEvent GetLocalConfigExternalURLsCompleted(Me, New GetLocalConfigExternalURLsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the redirect URL for the named entry from the response element redirectURL, or
    ''' Nothing when the service sends nil.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigRedirectURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigRedirectURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("redirectURL", IsNullable:=true)> String
        ' A fault from the service is thrown here; otherwise the single value is read from index
        ' 0.
        Dim results() As Object = Me.Invoke("GetLocalConfigRedirectURL", New Object() {vscName})
        Return CType(results(0),String)
    End Function
    
End Class
