' Works as a SOAP client for a remote service that reads and changes an integer accounting session
' number, two EnabledDisabled settings, a default shared secret and a list of client authorization
' entries made of an IP address, a netmask and a shared secret. Each operation reaches the base
' SoapHttpClientProtocol in up to three call styles: a blocking method over Invoke, a Begin/End
' pair over BeginInvoke and EndInvoke, and an event-based Async overload pair over InvokeAsync.
' The event-based style keeps per-operation state on the instance. That state is a completion
' delegate field, built lazily on first use and reused, plus a Completed event that a private
' handler raises when the call finishes. The SOAP action, namespaces and the document/literal
' wrapped binding come from the attribute on each blocking method. The operation name string
' passed to the base class must match that method's name, because the base class finds the
' attribute by that name.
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
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRADIUSServerProxyAc"& _ 
        "countingSessionNumber", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRADIUSServerProxyAccountingSessionNumber(ByVal accountingSessionNumber As Integer)
        ' Blocks until the reply arrives or the base class Timeout expires. The Integer is boxed
        ' into a one-element array and written as the accountingSessionNumber child of the wrapped
        ' request. A SOAP fault comes back here as an exception, and the returned array is ignored
        ' because the operation has no result.
        Me.Invoke("UpdateRADIUSServerProxyAccountingSessionNumber", New Object() {accountingSessionNumber})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRADIUSServerProxyAccountingSessionNumber(ByVal accountingSessionNumber As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and returns the IAsyncResult. The callback runs
        ' when the reply arrives, and asyncState comes back as that result's AsyncState.
        Return Me.BeginInvoke("UpdateRADIUSServerProxyAccountingSessionNumber", New Object() {accountingSessionNumber}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRADIUSServerProxyAccountingSessionNumber(ByVal asyncResult As System.IAsyncResult)
        ' Must get the IAsyncResult returned by the matching Begin call. It waits if the call is
        ' still running and rethrows any failure, so a caller that skips it never sees a server
        ' fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRADIUSServerProxyAccountingSessionNumberAsync(ByVal accountingSessionNumber As Integer)
        ' Passes Nothing as userState, so completions of calls started through this overload
        ' cannot be told apart by UserState.
        Me.UpdateRADIUSServerProxyAccountingSessionNumberAsync(accountingSessionNumber, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRADIUSServerProxyAccountingSessionNumberAsync(ByVal accountingSessionNumber As Integer, ByVal userState As Object)
        ' The delegate is built on the first event-based call and stored in the field, so later
        ' calls reuse one instance instead of creating a new one each time.
        If (Me.UpdateRADIUSServerProxyAccountingSessionNumberOperationCompleted Is Nothing) Then
            Me.UpdateRADIUSServerProxyAccountingSessionNumberOperationCompleted = AddressOf Me.OnUpdateRADIUSServerProxyAccountingSessionNumberOperationCompleted
        End If
        ' Queues the call and returns at once. When it finishes, the base class posts the callback
        ' through the synchronization context current at this point, so a call started on a UI
        ' thread raises its event back on that thread. userState is kept with the call and handed
        ' to the handler below.
        Me.InvokeAsync("UpdateRADIUSServerProxyAccountingSessionNumber", New Object() {accountingSessionNumber}, Me.UpdateRADIUSServerProxyAccountingSessionNumberOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the completion object typed as Object, because the callback is a
    ''' SendOrPostCallback. The operation returns nothing, so only error, cancellation and user
    ''' state go to subscribers.
    ''' </summary>
    Private Sub OnUpdateRADIUSServerProxyAccountingSessionNumberOperationCompleted(ByVal arg As Object)
        ' The event's backing delegate is Nothing while no handler is attached, and the whole
        ' result, Error included, is then dropped. Subscribe before starting the call to see its
        ' outcome.
        If (Not (Me.UpdateRADIUSServerProxyAccountingSessionNumberCompletedEvent) Is Nothing) Then
            ' InvokeAsync passes its callback an InvokeCompletedEventArgs, which is why this cast
            ' succeeds.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error is set when the request failed and Cancelled when CancelAsync stopped it.
            ' Handlers should check both before assuming the update reached the server.
            RaiseEvent UpdateRADIUSServerProxyAccountingSessionNumberCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSServerProxyAccount"& _ 
        "ingSessionNumber", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSServerProxyAccountingSessionNumber() As <System.Xml.Serialization.XmlElementAttribute("accountingSessionNumber")> Integer
        ' New Object(-1) {} has an upper bound of -1, which gives zero elements, so the wrapped
        ' request element has no children. The reply's accountingSessionNumber element, named on
        ' the return type, is deserialized into results(0).
        Dim results() As Object = Me.Invoke("GetRADIUSServerProxyAccountingSessionNumber", New Object(-1) {})
        ' The base class puts the return value first in the array, ahead of any out parameters,
        ' and CType unboxes it to Integer.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRADIUSServerProxyAccountingSessionNumber(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same empty parameter array as the blocking call. The number comes back only
        ' through the End method below.
        Return Me.BeginInvoke("GetRADIUSServerProxyAccountingSessionNumber", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRADIUSServerProxyAccountingSessionNumber(ByVal asyncResult As System.IAsyncResult) As Integer
        ' EndInvoke returns the same array shape as Invoke, so index 0 holds the number. If the
        ' call failed, it throws before the cast.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerProxyAccountingSessionNumberAsync()
        ' Forwards with userState Nothing, so subscribers see Nothing in the event's UserState.
        Me.GetRADIUSServerProxyAccountingSessionNumberAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerProxyAccountingSessionNumberAsync(ByVal userState As Object)
        ' Uses the same lazy delegate setup as the update operation, but in this operation's own
        ' field, so each operation's completions reach its own handler.
        If (Me.GetRADIUSServerProxyAccountingSessionNumberOperationCompleted Is Nothing) Then
            Me.GetRADIUSServerProxyAccountingSessionNumberOperationCompleted = AddressOf Me.OnGetRADIUSServerProxyAccountingSessionNumberOperationCompleted
        End If
        ' No arguments are sent. Event-based callers get the returned number only through the
        ' Completed event raised by the handler below.
        Me.InvokeAsync("GetRADIUSServerProxyAccountingSessionNumber", New Object(-1) {}, Me.GetRADIUSServerProxyAccountingSessionNumberOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the handlers for operations that return nothing, this one passes invokeArgs.Results
    ''' to a typed event-args constructor, so the fetched number travels with the event.
    ''' </summary>
    Private Sub OnGetRADIUSServerProxyAccountingSessionNumberOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRADIUSServerProxyAccountingSessionNumberCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' When Error or Cancelled is set, the call produced no usable result, so subscribers
            ' should check those first.
            RaiseEvent GetRADIUSServerProxyAccountingSessionNumberCompleted(Me, New GetRADIUSServerProxyAccountingSessionNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRADIUSServerClientAut"& _ 
        "horizationState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRADIUSServerClientAuthorizationState(ByVal state As EnabledDisabled)
        ' XmlSerializer writes the EnabledDisabled value as the text of a state element, by
        ' default using the enum member's name. Renaming an enum member therefore changes what the
        ' server receives.
        Me.Invoke("UpdateRADIUSServerClientAuthorizationState", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRADIUSServerClientAuthorizationState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the boxed enum in the same one-element array. With this Begin/End style, the
        ' callback runs on a pool thread, not on the caller's synchronization context.
        Return Me.BeginInvoke("UpdateRADIUSServerClientAuthorizationState", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRADIUSServerClientAuthorizationState(ByVal asyncResult As System.IAsyncResult)
        ' A fault from the server is rethrown here rather than when Begin is called, so this call
        ' is where failures of the state update appear.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRADIUSServerClientAuthorizationStateAsync(ByVal state As EnabledDisabled)
        ' Forwards with userState Nothing.
        Me.UpdateRADIUSServerClientAuthorizationStateAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRADIUSServerClientAuthorizationStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creates this operation's own completion delegate once; the field is not shared with any
        ' other operation.
        If (Me.UpdateRADIUSServerClientAuthorizationStateOperationCompleted Is Nothing) Then
            Me.UpdateRADIUSServerClientAuthorizationStateOperationCompleted = AddressOf Me.OnUpdateRADIUSServerClientAuthorizationStateOperationCompleted
        End If
        ' userState is carried through unchanged and returns as UserState on the Completed event.
        ' A caller running several state updates at once can use it to match each completion to
        ' its call.
        Me.InvokeAsync("UpdateRADIUSServerClientAuthorizationState", New Object() {state}, Me.UpdateRADIUSServerClientAuthorizationStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the state update. It forwards status only, because the operation
    ''' returns nothing.
    ''' </summary>
    Private Sub OnUpdateRADIUSServerClientAuthorizationStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRADIUSServerClientAuthorizationStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs is enough because there is no result to carry.
            RaiseEvent UpdateRADIUSServerClientAuthorizationStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSServerClientAuthor"& _ 
        "izationState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSServerClientAuthorizationState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The reply's state element is read into EnabledDisabled. If the text is not a value the
        ' enum defines, deserialization fails and this call throws instead of returning.
        Dim results() As Object = Me.Invoke("GetRADIUSServerClientAuthorizationState", New Object(-1) {})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRADIUSServerClientAuthorizationState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form reuses the blocking method's metadata by name, so the reply is read the
        ' same way.
        Return Me.BeginInvoke("GetRADIUSServerClientAuthorizationState", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRADIUSServerClientAuthorizationState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Any error is rethrown by EndInvoke before the cast below is reached.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerClientAuthorizationStateAsync()
        ' Forwards with userState Nothing.
        Me.GetRADIUSServerClientAuthorizationStateAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerClientAuthorizationStateAsync(ByVal userState As Object)
        If (Me.GetRADIUSServerClientAuthorizationStateOperationCompleted Is Nothing) Then
            Me.GetRADIUSServerClientAuthorizationStateOperationCompleted = AddressOf Me.OnGetRADIUSServerClientAuthorizationStateOperationCompleted
        End If
        ' No arguments are sent. The fetched state reaches subscribers only through the handler
        ' below.
        Me.InvokeAsync("GetRADIUSServerClientAuthorizationState", New Object(-1) {}, Me.GetRADIUSServerClientAuthorizationStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRADIUSServerClientAuthorizationStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRADIUSServerClientAuthorizationStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed into the typed args, so the fetched state travels with the event.
            RaiseEvent GetRADIUSServerClientAuthorizationStateCompleted(Me, New GetRADIUSServerClientAuthorizationStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddRADIUSServerClientAuthor"& _ 
        "ization", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddRADIUSServerClientAuthorization(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipNetmask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal sharedSecret As String)
        ' The three strings are written in this order as ipAddress, ipNetmask and sharedSecret
        ' elements. Because IsNullable is true, a Nothing argument is still written, as an element
        ' marked xsi:nil, rather than left out. The secret travels as element text in the request
        ' body.
        Me.Invoke("AddRADIUSServerClientAuthorization", New Object() {ipAddress, ipNetmask, sharedSecret})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddRADIUSServerClientAuthorization(ByVal ipAddress As String, ByVal ipNetmask As String, ByVal sharedSecret As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin signature lacks the IsNullable attributes, but the base class serializes with
        ' the blocking method's metadata found by name, so Nothing arguments are written the same
        ' way.
        Return Me.BeginInvoke("AddRADIUSServerClientAuthorization", New Object() {ipAddress, ipNetmask, sharedSecret}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddRADIUSServerClientAuthorization(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the add, so the End call is the only place a Begin caller learns
        ' whether the entry was accepted.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddRADIUSServerClientAuthorizationAsync(ByVal ipAddress As String, ByVal ipNetmask As String, ByVal sharedSecret As String)
        ' Forwards with userState Nothing.
        Me.AddRADIUSServerClientAuthorizationAsync(ipAddress, ipNetmask, sharedSecret, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddRADIUSServerClientAuthorizationAsync(ByVal ipAddress As String, ByVal ipNetmask As String, ByVal sharedSecret As String, ByVal userState As Object)
        ' Builds the completion delegate once per instance and reuses it on later add calls.
        If (Me.AddRADIUSServerClientAuthorizationOperationCompleted Is Nothing) Then
            Me.AddRADIUSServerClientAuthorizationOperationCompleted = AddressOf Me.OnAddRADIUSServerClientAuthorizationOperationCompleted
        End If
        ' Array order must match the blocking method's parameter order, because parameters are
        ' mapped to request elements by position, not by name.
        Me.InvokeAsync("AddRADIUSServerClientAuthorization", New Object() {ipAddress, ipNetmask, sharedSecret}, Me.AddRADIUSServerClientAuthorizationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handler for the add. There is no result, so only status and user state are forwarded.
    ''' </summary>
    Private Sub OnAddRADIUSServerClientAuthorizationOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddRADIUSServerClientAuthorizationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Subscribers must inspect Error to tell whether the server rejected the entry; the
            ' event is raised either way.
            RaiseEvent AddRADIUSServerClientAuthorizationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteRADIUSServerClientAut"& _ 
        "horization", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteRADIUSServerClientAuthorization(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipNetmask As String)
        ' Sends the same ipAddress and ipNetmask pair shape used by the add, both as nillable
        ' elements. The server decides whether an entry matches; the client does no check.
        Me.Invoke("DeleteRADIUSServerClientAuthorization", New Object() {ipAddress, ipNetmask})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteRADIUSServerClientAuthorization(ByVal ipAddress As String, ByVal ipNetmask As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Builds the same two-element array as the blocking call.
        Return Me.BeginInvoke("DeleteRADIUSServerClientAuthorization", New Object() {ipAddress, ipNetmask}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteRADIUSServerClientAuthorization(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the delete.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteRADIUSServerClientAuthorizationAsync(ByVal ipAddress As String, ByVal ipNetmask As String)
        ' Forwards with userState Nothing.
        Me.DeleteRADIUSServerClientAuthorizationAsync(ipAddress, ipNetmask, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteRADIUSServerClientAuthorizationAsync(ByVal ipAddress As String, ByVal ipNetmask As String, ByVal userState As Object)
        ' Builds the completion delegate lazily, once per instance.
        If (Me.DeleteRADIUSServerClientAuthorizationOperationCompleted Is Nothing) Then
            Me.DeleteRADIUSServerClientAuthorizationOperationCompleted = AddressOf Me.OnDeleteRADIUSServerClientAuthorizationOperationCompleted
        End If
        ' The argument order ipAddress then ipNetmask must stay aligned with the blocking method's
        ' parameters.
        Me.InvokeAsync("DeleteRADIUSServerClientAuthorization", New Object() {ipAddress, ipNetmask}, Me.DeleteRADIUSServerClientAuthorizationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handler for the delete. It forwards status only.
    ''' </summary>
    Private Sub OnDeleteRADIUSServerClientAuthorizationOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteRADIUSServerClientAuthorizationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised whether or not the delete succeeded; Error tells the two apart.
            RaiseEvent DeleteRADIUSServerClientAuthorizationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllRADIUSServerClient"& _ 
        "Authorization", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllRADIUSServerClientAuthorization()
        ' Sends an empty wrapped request. No argument narrows what is removed, and no count or
        ' confirmation comes back.
        Me.Invoke("DeleteAllRADIUSServerClientAuthorization", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllRADIUSServerClientAuthorization(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same empty parameter array as the blocking call.
        Return Me.BeginInvoke("DeleteAllRADIUSServerClientAuthorization", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllRADIUSServerClientAuthorization(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the bulk delete.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllRADIUSServerClientAuthorizationAsync()
        ' Forwards with userState Nothing.
        Me.DeleteAllRADIUSServerClientAuthorizationAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllRADIUSServerClientAuthorizationAsync(ByVal userState As Object)
        ' Builds the completion delegate lazily, once per instance.
        If (Me.DeleteAllRADIUSServerClientAuthorizationOperationCompleted Is Nothing) Then
            Me.DeleteAllRADIUSServerClientAuthorizationOperationCompleted = AddressOf Me.OnDeleteAllRADIUSServerClientAuthorizationOperationCompleted
        End If
        ' No arguments are sent; completion is reported only through the Completed event.
        Me.InvokeAsync("DeleteAllRADIUSServerClientAuthorization", New Object(-1) {}, Me.DeleteAllRADIUSServerClientAuthorizationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handler for the bulk delete. It forwards error, cancellation and user state.
    ''' </summary>
    Private Sub OnDeleteAllRADIUSServerClientAuthorizationOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllRADIUSServerClientAuthorizationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs is used because nothing is returned.
            RaiseEvent DeleteAllRADIUSServerClientAuthorizationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSServerClientAutho"& _ 
        "rizationList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSServerClientAuthorizationList() As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> GetRADIUSServerClientAuthorizationListResponseResult()
        ' The reply's result element holds the list, with one item element per entry, as the
        ' XmlArray and XmlArrayItem attributes on the return type declare. XmlSerializer builds
        ' the array from those items in document order.
        Dim results() As Object = Me.Invoke("GetRADIUSServerClientAuthorizationList", New Object(-1) {})
        ' CType here casts the deserialized array reference to its element type; it does not
        ' convert the items.
        Return CType(results(0),GetRADIUSServerClientAuthorizationListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetRADIUSServerClientAuthorizationList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The list is read with the blocking method's array mapping, looked up by this name.
        Return Me.BeginInvoke("GetRADIUSServerClientAuthorizationList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRADIUSServerClientAuthorizationList(ByVal asyncResult As System.IAsyncResult) As GetRADIUSServerClientAuthorizationListResponseResult()
        ' Index 0 holds the whole array, not its first entry.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The same reference cast as in the blocking form.
        Return CType(results(0),GetRADIUSServerClientAuthorizationListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerClientAuthorizationListAsync()
        ' Forwards with userState Nothing.
        Me.GetRADIUSServerClientAuthorizationListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerClientAuthorizationListAsync(ByVal userState As Object)
        ' Builds the completion delegate lazily, once per instance.
        If (Me.GetRADIUSServerClientAuthorizationListOperationCompleted Is Nothing) Then
            Me.GetRADIUSServerClientAuthorizationListOperationCompleted = AddressOf Me.OnGetRADIUSServerClientAuthorizationListOperationCompleted
        End If
        ' No arguments are sent. The list reaches event-based callers only through the typed event
        ' args built below.
        Me.InvokeAsync("GetRADIUSServerClientAuthorizationList", New Object(-1) {}, Me.GetRADIUSServerClientAuthorizationListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This handler carries a result, so it passes Results on instead of dropping it.
    ''' </summary>
    Private Sub OnGetRADIUSServerClientAuthorizationListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRADIUSServerClientAuthorizationListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results holds the deserialized array at index 0, and the typed event args are built
            ' from it.
            RaiseEvent GetRADIUSServerClientAuthorizationListCompleted(Me, New GetRADIUSServerClientAuthorizationListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRADIUSServerDefaultSe"& _ 
        "cretState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRADIUSServerDefaultSecretState(ByVal state As EnabledDisabled)
        ' Uses the same enum serialization as the client authorization state update, but sent
        ' under this operation's own SOAP action from the attribute above.
        Me.Invoke("UpdateRADIUSServerDefaultSecretState", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRADIUSServerDefaultSecretState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the state in a one-element array, read with the blocking method's metadata.
        Return Me.BeginInvoke("UpdateRADIUSServerDefaultSecretState", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRADIUSServerDefaultSecretState(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRADIUSServerDefaultSecretStateAsync(ByVal state As EnabledDisabled)
        ' Forwards with userState Nothing.
        Me.UpdateRADIUSServerDefaultSecretStateAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRADIUSServerDefaultSecretStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Builds the completion delegate lazily, once per instance.
        If (Me.UpdateRADIUSServerDefaultSecretStateOperationCompleted Is Nothing) Then
            Me.UpdateRADIUSServerDefaultSecretStateOperationCompleted = AddressOf Me.OnUpdateRADIUSServerDefaultSecretStateOperationCompleted
        End If
        ' userState returns as UserState on the Completed event.
        Me.InvokeAsync("UpdateRADIUSServerDefaultSecretState", New Object() {state}, Me.UpdateRADIUSServerDefaultSecretStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handler for the default secret state update. It forwards status only.
    ''' </summary>
    Private Sub OnUpdateRADIUSServerDefaultSecretStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRADIUSServerDefaultSecretStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event is raised on success and on failure; Error tells them apart.
            RaiseEvent UpdateRADIUSServerDefaultSecretStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSServerDefaultSecre"& _ 
        "tState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSServerDefaultSecretState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Reads the reply's state element into EnabledDisabled. An undefined value makes this call
        ' throw.
        Dim results() As Object = Me.Invoke("GetRADIUSServerDefaultSecretState", New Object(-1) {})
        ' CType unboxes the enum value at index 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRADIUSServerDefaultSecretState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends an empty parameter array, as the blocking form does.
        Return Me.BeginInvoke("GetRADIUSServerDefaultSecretState", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRADIUSServerDefaultSecretState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke rethrows any failure before the cast below.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerDefaultSecretStateAsync()
        ' Forwards with userState Nothing.
        Me.GetRADIUSServerDefaultSecretStateAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerDefaultSecretStateAsync(ByVal userState As Object)
        ' Builds the completion delegate lazily, once per instance.
        If (Me.GetRADIUSServerDefaultSecretStateOperationCompleted Is Nothing) Then
            Me.GetRADIUSServerDefaultSecretStateOperationCompleted = AddressOf Me.OnGetRADIUSServerDefaultSecretStateOperationCompleted
        End If
        ' The fetched state reaches subscribers only through the typed event args built in the
        ' handler below.
        Me.InvokeAsync("GetRADIUSServerDefaultSecretState", New Object(-1) {}, Me.GetRADIUSServerDefaultSecretStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes Results on so the fetched state travels with the event.
    ''' </summary>
    Private Sub OnGetRADIUSServerDefaultSecretStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRADIUSServerDefaultSecretStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Subscribers should check Error and Cancelled before reading the state from these
            ' args.
            RaiseEvent GetRADIUSServerDefaultSecretStateCompleted(Me, New GetRADIUSServerDefaultSecretStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRADIUSServerDefaultSe"& _ 
        "cret", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRADIUSServerDefaultSecret(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal sharedSecret As String)
        ' Sends one nillable sharedSecret element, so Nothing is written as xsi:nil rather than
        ' omitted. How the server treats a nil secret is decided remotely; this method does not
        ' check the value.
        Me.Invoke("UpdateRADIUSServerDefaultSecret", New Object() {sharedSecret})
    End Sub
    
End Class
