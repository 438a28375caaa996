' Exposes a remote SOAP service's virtual service controller settings as client methods built on
' SoapHttpClientProtocol. The settings covered are HTML redirect, access control, use for
' authentication, use of an access controller and HTML authentication. Most operations come in
' three styles that all name the same operation string: a blocking call through Invoke, a
' Begin/End pair over BeginInvoke and EndInvoke, and an event-based ...Async pair over
' InvokeAsync. The event-based style sends completion through a per-operation SendOrPostCallback
' field, filled on first use, into a private handler that raises the public Completed event.
' Arguments travel as a positional object array, and replies come back as an object array whose
' first slot is the return value.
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
    ''' Completion delegate handed to InvokeAsync for GetVirtualSCHTMLRedirect. It stays Nothing
    ''' until the first ...Async call fills it, and later calls reuse the same delegate instead of
    ''' building a new one.
    ''' </summary>
    Private GetVirtualSCHTMLRedirectOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback slot used only by the UpdateVirtualSCAccessControl ...Async path; it points at that
    ''' operation's private completion handler.
    ''' </summary>
    Private UpdateVirtualSCAccessControlOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback slot for GetVirtualSCAccessControlAsync. It must point at the handler that builds
    ''' the typed result args, not the plain completion args used by the update operations.
    ''' </summary>
    Private GetVirtualSCAccessControlOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback slot for the UpdateVirtualSCUseForAuthentication ...Async path. Each operation
    ''' keeps its own slot, so a completion never reaches another operation's event.
    ''' </summary>
    Private UpdateVirtualSCUseForAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback slot for GetVirtualSCUseForAuthenticationAsync, filled on first use.
    ''' </summary>
    Private GetVirtualSCUseForAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback slot for UpdateVirtualSCUseAccessControllerAsync, filled on first use.
    ''' </summary>
    Private UpdateVirtualSCUseAccessControllerOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback slot for GetVirtualSCUseAccessControllerAsync, filled on first use.
    ''' </summary>
    Private GetVirtualSCUseAccessControllerOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback slot for UpdateVirtualSCHTMLAuthenticationAsync, filled on first use.
    ''' </summary>
    Private UpdateVirtualSCHTMLAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCHTMLRedirect", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCHTMLRedirect(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Invoke finds the SOAP attribute on the method with this exact name and serializes the
        ' array positionally as the wrapped request. It then blocks until the reply arrives, and a
        ' SOAP fault from the server is thrown here as a SoapException.
        Dim results() As Object = Me.Invoke("GetVirtualSCHTMLRedirect", New Object() {vscName})
        ' The reply's single "state" element lands in results(0) and is unboxed to
        ' EnabledDisabled; the enum travels as its XML name and the serializer maps it back.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCHTMLRedirect(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The callback runs when the reply or an error
        ' arrives, and asyncState rides on the returned IAsyncResult so the caller can recognise
        ' the call.
        Return Me.BeginInvoke("GetVirtualSCHTMLRedirect", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCHTMLRedirect(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Must be given the IAsyncResult from BeginGetVirtualSCHTMLRedirect. EndInvoke waits if
        ' the call is still running and rethrows any error from it, so failures of the Begin form
        ' surface only here.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCHTMLRedirectAsync(ByVal vscName As String)
        ' Passes Nothing as the user state, so the Completed event's UserState is Nothing and
        ' concurrent calls cannot be told apart by it.
        Me.GetVirtualSCHTMLRedirectAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCHTMLRedirectAsync(ByVal vscName As String, ByVal userState As Object)
        ' Creates the completion delegate on first use only; every later call reuses it.
        If (Me.GetVirtualSCHTMLRedirectOperationCompleted Is Nothing) Then
            Me.GetVirtualSCHTMLRedirectOperationCompleted = AddressOf Me.OnGetVirtualSCHTMLRedirectOperationCompleted
        End If
        ' InvokeAsync returns at once and later hands completion to the stored callback on the
        ' synchronization context captured when this method ran. A call started from a UI thread
        ' is therefore called back on that thread.
        Me.InvokeAsync("GetVirtualSCHTMLRedirect", New Object() {vscName}, Me.GetVirtualSCHTMLRedirectOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when GetVirtualSCHTMLRedirect finishes by any path: success, error or cancellation all
    ''' arrive as one InvokeCompletedEventArgs boxed as Object.
    ''' </summary>
    Private Sub OnGetVirtualSCHTMLRedirectOperationCompleted(ByVal arg As Object)
        ' GetVirtualSCHTMLRedirectCompletedEvent is the hidden delegate field Visual Basic creates
        ' behind the event. When no handler is attached, the result and any error are dropped
        ' without notice.
        If (Not (Me.GetVirtualSCHTMLRedirectCompletedEvent) Is Nothing) Then
            ' InvokeAsync passes InvokeCompletedEventArgs to its callback, so this cast matches
            ' what arrives.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw results array is passed on so the typed args class can expose the returned
            ' state; Error, Cancelled and UserState are forwarded unchanged.
            RaiseEvent GetVirtualSCHTMLRedirectCompleted(Me, New GetVirtualSCHTMLRedirectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCAccessControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCAccessControl(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' The reply carries no values, so Invoke's result array is ignored; a server fault still
        ' throws from here.
        Me.Invoke("UpdateVirtualSCAccessControl", New Object() {vscName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCAccessControl(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument order must match the blocking method's parameters, because the request is
        ' built positionally from this array.
        Return Me.BeginInvoke("UpdateVirtualSCAccessControl", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCAccessControl(ByVal asyncResult As System.IAsyncResult)
        ' Returns nothing but still has to be called, since this is where a failed update is
        ' rethrown.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCAccessControlAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Forwards the call with Nothing as the user state.
        Me.UpdateVirtualSCAccessControlAsync(vscName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCAccessControlAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate lazily, in the same way as the other ...Async methods
        ' but using this operation's own slot.
        If (Me.UpdateVirtualSCAccessControlOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCAccessControlOperationCompleted = AddressOf Me.OnUpdateVirtualSCAccessControlOperationCompleted
        End If
        ' Both the name and the new state go into the argument array. The stored delegate later
        ' routes completion to OnUpdateVirtualSCAccessControlOperationCompleted.
        Me.InvokeAsync("UpdateVirtualSCAccessControl", New Object() {vscName, state}, Me.UpdateVirtualSCAccessControlOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the access control update.
    ''' </summary>
    Private Sub OnUpdateVirtualSCAccessControlOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the completion and any error go unseen.
        If (Not (Me.UpdateVirtualSCAccessControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses plain AsyncCompletedEventArgs because the update returns no value. Only Error,
            ' Cancelled and UserState are forwarded, and invokeArgs.Results is not used.
            RaiseEvent UpdateVirtualSCAccessControlCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCAccessControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCAccessControl(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Reads the access control state for the named controller; the reply's "state" element is
        ' its only result, in results(0).
        Dim results() As Object = Me.Invoke("GetVirtualSCAccessControl", New Object() {vscName})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCAccessControl(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the access control read, to be paired with
        ' EndGetVirtualSCAccessControl.
        Return Me.BeginInvoke("GetVirtualSCAccessControl", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCAccessControl(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Waits for and unwraps the reply, and rethrows the call's error if it failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCAccessControlAsync(ByVal vscName As String)
        ' Forwards the call with Nothing as the user state.
        Me.GetVirtualSCAccessControlAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCAccessControlAsync(ByVal vscName As String, ByVal userState As Object)
        ' The first call fills the callback slot.
        If (Me.GetVirtualSCAccessControlOperationCompleted Is Nothing) Then
            Me.GetVirtualSCAccessControlOperationCompleted = AddressOf Me.OnGetVirtualSCAccessControlOperationCompleted
        End If
        ' Runs asynchronously, and the result reaches callers only through
        ' GetVirtualSCAccessControlCompleted.
        Me.InvokeAsync("GetVirtualSCAccessControl", New Object() {vscName}, Me.GetVirtualSCAccessControlOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's completion into the typed access control event.
    ''' </summary>
    Private Sub OnGetVirtualSCAccessControlOperationCompleted(ByVal arg As Object)
        ' Skips the event when nobody has subscribed.
        If (Not (Me.GetVirtualSCAccessControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results go to the typed args class, which reads the returned state from them.
            RaiseEvent GetVirtualSCAccessControlCompleted(Me, New GetVirtualSCAccessControlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCUseForAuthenti"& _ 
        "cation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCUseForAuthentication(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Sets whether the named controller is used for authentication. Nothing comes back, and
        ' faults throw.
        Me.Invoke("UpdateVirtualSCUseForAuthentication", New Object() {vscName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCUseForAuthentication(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts that update without blocking; the callback fires on completion.
        Return Me.BeginInvoke("UpdateVirtualSCUseForAuthentication", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCUseForAuthentication(ByVal asyncResult As System.IAsyncResult)
        ' Call this with the Begin result to finish the update and see any error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCUseForAuthenticationAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Overload without a user state.
        Me.UpdateVirtualSCUseForAuthenticationAsync(vscName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCUseForAuthenticationAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Lazy setup of this operation's callback.
        If (Me.UpdateVirtualSCUseForAuthenticationOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCUseForAuthenticationOperationCompleted = AddressOf Me.OnUpdateVirtualSCUseForAuthenticationOperationCompleted
        End If
        ' Queues the update, whose end is reported through the UseForAuthentication completion
        ' event.
        Me.InvokeAsync("UpdateVirtualSCUseForAuthentication", New Object() {vscName, state}, Me.UpdateVirtualSCUseForAuthenticationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the authentication-use update.
    ''' </summary>
    Private Sub OnUpdateVirtualSCUseForAuthenticationOperationCompleted(ByVal arg As Object)
        ' Drops the completion when no handler is attached.
        If (Not (Me.UpdateVirtualSCUseForAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses plain completion args because there is no value to report.
            RaiseEvent UpdateVirtualSCUseForAuthenticationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCUseForAuthenticat"& _ 
        "ion", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCUseForAuthentication(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Returns the authentication-use state taken from results(0).
        Dim results() As Object = Me.Invoke("GetVirtualSCUseForAuthentication", New Object() {vscName})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCUseForAuthentication(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins reading the authentication-use state.
        Return Me.BeginInvoke("GetVirtualSCUseForAuthentication", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCUseForAuthentication(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Finishes the read started by the Begin method, and errors are rethrown here.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCUseForAuthenticationAsync(ByVal vscName As String)
        ' Passes Nothing as the user state.
        Me.GetVirtualSCUseForAuthenticationAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCUseForAuthenticationAsync(ByVal vscName As String, ByVal userState As Object)
        ' Lazy setup of the callback.
        If (Me.GetVirtualSCUseForAuthenticationOperationCompleted Is Nothing) Then
            Me.GetVirtualSCUseForAuthenticationOperationCompleted = AddressOf Me.OnGetVirtualSCUseForAuthenticationOperationCompleted
        End If
        ' Starts the read, and the value arrives in the Completed event's args.
        Me.InvokeAsync("GetVirtualSCUseForAuthentication", New Object() {vscName}, Me.GetVirtualSCUseForAuthenticationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Routes the finished read to its typed event.
    ''' </summary>
    Private Sub OnGetVirtualSCUseForAuthenticationOperationCompleted(ByVal arg As Object)
        ' Raised only when there is a subscriber.
        If (Not (Me.GetVirtualSCUseForAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results on so the typed args can read the state from them.
            RaiseEvent GetVirtualSCUseForAuthenticationCompleted(Me, New GetVirtualSCUseForAuthenticationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCUseAccessControl"& _ 
        "ler", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCUseAccessController(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Sets whether the named controller uses an access controller, with a blocking call that
        ' returns nothing.
        Me.Invoke("UpdateVirtualSCUseAccessController", New Object() {vscName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCUseAccessController(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form of the same update, using the same positional argument order.
        Return Me.BeginInvoke("UpdateVirtualSCUseAccessController", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCUseAccessController(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCUseAccessControllerAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Forwards the call with Nothing as the user state.
        Me.UpdateVirtualSCUseAccessControllerAsync(vscName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCUseAccessControllerAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Fills this operation's callback slot on first use.
        If (Me.UpdateVirtualSCUseAccessControllerOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCUseAccessControllerOperationCompleted = AddressOf Me.OnUpdateVirtualSCUseAccessControllerOperationCompleted
        End If
        ' Queues the update, and completion is delivered through
        ' UpdateVirtualSCUseAccessControllerCompleted.
        Me.InvokeAsync("UpdateVirtualSCUseAccessController", New Object() {vscName, state}, Me.UpdateVirtualSCUseAccessControllerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the access-controller update.
    ''' </summary>
    Private Sub OnUpdateVirtualSCUseAccessControllerOperationCompleted(ByVal arg As Object)
        ' Ignores the completion when the event has no handlers.
        If (Not (Me.UpdateVirtualSCUseAccessControllerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses plain completion args because no value comes back.
            RaiseEvent UpdateVirtualSCUseAccessControllerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCUseAccessControll"& _ 
        "er", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCUseAccessController(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Reads whether the named controller uses an access controller, from results(0).
        Dim results() As Object = Me.Invoke("GetVirtualSCUseAccessController", New Object() {vscName})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCUseAccessController(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read without blocking.
        Return Me.BeginInvoke("GetVirtualSCUseAccessController", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCUseAccessController(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Ends the read and rethrows any error from it.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCUseAccessControllerAsync(ByVal vscName As String)
        ' Passes Nothing as the user state.
        Me.GetVirtualSCUseAccessControllerAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCUseAccessControllerAsync(ByVal vscName As String, ByVal userState As Object)
        ' Lazy callback setup for this read.
        If (Me.GetVirtualSCUseAccessControllerOperationCompleted Is Nothing) Then
            Me.GetVirtualSCUseAccessControllerOperationCompleted = AddressOf Me.OnGetVirtualSCUseAccessControllerOperationCompleted
        End If
        ' Starts the read, and the value is delivered only through the Completed event.
        Me.InvokeAsync("GetVirtualSCUseAccessController", New Object() {vscName}, Me.GetVirtualSCUseAccessControllerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Routes the finished read to its typed event.
    ''' </summary>
    Private Sub OnGetVirtualSCUseAccessControllerOperationCompleted(ByVal arg As Object)
        ' Raised only when subscribed.
        If (Not (Me.GetVirtualSCUseAccessControllerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards Results so the typed args can expose the returned state.
            RaiseEvent GetVirtualSCUseAccessControllerCompleted(Me, New GetVirtualSCUseAccessControllerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCHTMLAuthenticat"& _ 
        "ion", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCHTMLAuthentication(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal htmlState As EnabledDisabled, ByVal localHTMLState As EnabledDisabled, ByVal radiusHTMLState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal authenticationRadiusName As String, ByVal authenticationTimeout As Integer, ByVal radiusAccountingState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal accountingRadiusName As String, ByVal activeDirectoryHTMLState As EnabledDisabled)
        ' All nine values are sent positionally in parameter-list order. The three strings may be
        ' Nothing because they are marked nullable, while the enums and the Integer timeout always
        ' carry a value.
        Me.Invoke("UpdateVirtualSCHTMLAuthentication", New Object() {vscName, htmlState, localHTMLState, radiusHTMLState, authenticationRadiusName, authenticationTimeout, radiusAccountingState, accountingRadiusName, activeDirectoryHTMLState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCHTMLAuthentication(ByVal vscName As String, ByVal htmlState As EnabledDisabled, ByVal localHTMLState As EnabledDisabled, ByVal radiusHTMLState As EnabledDisabled, ByVal authenticationRadiusName As String, ByVal authenticationTimeout As Integer, ByVal radiusAccountingState As EnabledDisabled, ByVal accountingRadiusName As String, ByVal activeDirectoryHTMLState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This array must mirror the blocking method's order exactly. Swapping two EnabledDisabled
        ' values would still compile and would quietly change which setting is sent.
        Return Me.BeginInvoke("UpdateVirtualSCHTMLAuthentication", New Object() {vscName, htmlState, localHTMLState, radiusHTMLState, authenticationRadiusName, authenticationTimeout, radiusAccountingState, accountingRadiusName, activeDirectoryHTMLState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCHTMLAuthentication(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the update and rethrows its error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCHTMLAuthenticationAsync(ByVal vscName As String, ByVal htmlState As EnabledDisabled, ByVal localHTMLState As EnabledDisabled, ByVal radiusHTMLState As EnabledDisabled, ByVal authenticationRadiusName As String, ByVal authenticationTimeout As Integer, ByVal radiusAccountingState As EnabledDisabled, ByVal accountingRadiusName As String, ByVal activeDirectoryHTMLState As EnabledDisabled)
        ' Forwards all nine settings with Nothing as the user state.
        Me.UpdateVirtualSCHTMLAuthenticationAsync(vscName, htmlState, localHTMLState, radiusHTMLState, authenticationRadiusName, authenticationTimeout, radiusAccountingState, accountingRadiusName, activeDirectoryHTMLState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCHTMLAuthenticationAsync(ByVal vscName As String, ByVal htmlState As EnabledDisabled, ByVal localHTMLState As EnabledDisabled, ByVal radiusHTMLState As EnabledDisabled, ByVal authenticationRadiusName As String, ByVal authenticationTimeout As Integer, ByVal radiusAccountingState As EnabledDisabled, ByVal accountingRadiusName As String, ByVal activeDirectoryHTMLState As EnabledDisabled, ByVal userState As Object)
        ' Lazy setup of the callback.
        If (Me.UpdateVirtualSCHTMLAuthenticationOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCHTMLAuthenticationOperationCompleted = AddressOf Me.OnUpdateVirtualSCHTMLAuthenticationOperationCompleted
        End If
        ' Built in the same order as the other two forms, so all three send identical requests.
        Me.InvokeAsync("UpdateVirtualSCHTMLAuthentication", New Object() {vscName, htmlState, localHTMLState, radiusHTMLState, authenticationRadiusName, authenticationTimeout, radiusAccountingState, accountingRadiusName, activeDirectoryHTMLState}, Me.UpdateVirtualSCHTMLAuthenticationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the HTML authentication update.
    ''' </summary>
    Private Sub OnUpdateVirtualSCHTMLAuthenticationOperationCompleted(ByVal arg As Object)
        ' Skipped when there is no handler.
        If (Not (Me.UpdateVirtualSCHTMLAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses plain completion args because the update has no result.
            RaiseEvent UpdateVirtualSCHTMLAuthenticationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCHTMLAuthenticatio"& _ 
        "n", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCHTMLAuthentication(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef localHTMLState As EnabledDisabled, ByRef radiusHTMLState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef authenticationRadiusName As String, ByRef authenticationTimeout As Integer, ByRef radiusAccountingState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef accountingRadiusName As String, ByRef activeDirectoryHTMLState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("htmlState")> EnabledDisabled
        ' Only the controller name is sent. The other parameters are ByRef and receive the reply's
        ' values, so whatever the caller passed in for them is overwritten.
        Dim results() As Object = Me.Invoke("GetVirtualSCHTMLAuthentication", New Object() {vscName})
        ' The reply array mirrors the out parameters: results(0) is the returned htmlState, and
        ' results(1) to results(7) follow the ByRef parameters in declaration order. For example,
        ' results(4) is the Integer timeout.
        localHTMLState = CType(results(1),EnabledDisabled)
        radiusHTMLState = CType(results(2),EnabledDisabled)
        ' A nil radius name element in the reply leaves authenticationRadiusName as Nothing, since
        ' that element is nullable.
        authenticationRadiusName = CType(results(3),String)
        authenticationTimeout = CType(results(4),Integer)
        radiusAccountingState = CType(results(5),EnabledDisabled)
        ' The accounting radius name is nullable in the same way and can come back as Nothing.
        accountingRadiusName = CType(results(6),String)
        activeDirectoryHTMLState = CType(results(7),EnabledDisabled)
        ' The htmlState return is read last but lives at index 0, ahead of the out values.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCHTMLAuthentication(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form sends only the name. The seven extra values come back later in the
        ' EndInvoke results array with the same index layout as the blocking call.
        Return Me.BeginInvoke("GetVirtualSCHTMLAuthentication", New Object() {vscName}, callback, asyncState)
    End Function
    
End Class
