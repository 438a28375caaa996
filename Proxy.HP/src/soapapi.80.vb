' Acts as a client proxy that turns method calls on soapapi into SOAP requests which read or
' change remote values such as the persistent-information backup period and state, CLI interface
' and authentication, serial port and timezone rules. Operations appear in up to three shapes: a
' blocking method that calls Invoke and casts the returned object array, a Begin/End pair over
' BeginInvoke/EndInvoke, and an event-based Async method over InvokeAsync. Each Async shape shares
' one lazily created SendOrPostCallback field per operation, which routes completion into a
' private handler that raises the matching Completed event. Because the inherited Invoke,
' BeginInvoke and InvokeAsync find the attributed method by the string name passed in, that string
' and the attributed method's name and parameter order must stay in step.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each SendOrPostCallback field in this group holds the delegate for one operation's
    ''' completion handler; it stays Nothing until the first Async call for that operation creates
    ''' it, and every later call on this instance reuses it.
    ''' </summary>
    Private UpdatePersistentInformationBackupPeriodOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPersistentInformationBackupPeriodOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdatePersistentInformationBackupStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPersistentInformationBackupStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateCLIInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCLIInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateCLIAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCLIAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSerialPortOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSerialPortOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateTimezoneRuleOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Starts the call without blocking. InvokeAsync captures the caller's synchronization context,
    ''' so the completion handler runs back on that context, for example the UI thread of a forms
    ''' app. userState comes back unchanged in the completion args and is the key CancelAsync uses
    ''' to find this call.
    ''' </summary>
    Public Overloads Sub UpdatePersistentInformationBackupPeriodAsync(ByVal period As Integer, ByVal userState As Object)
        ' The delegate is built only on the first call, so repeated calls share one callback
        ' instead of allocating a new one each time.
        If (Me.UpdatePersistentInformationBackupPeriodOperationCompleted Is Nothing) Then
            Me.UpdatePersistentInformationBackupPeriodOperationCompleted = AddressOf Me.OnUpdatePersistentInformationBackupPeriodOperationCompleted
        End If
        ' The period is boxed into a one-element argument array. The name string must match the
        ' attributed operation method, because the base class takes the SOAP action and element
        ' names from that method.
        Me.InvokeAsync("UpdatePersistentInformationBackupPeriod", New Object() {period}, Me.UpdatePersistentInformationBackupPeriodOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the InvokeCompletedEventArgs built by InvokeAsync and republishes it as plain
    ''' AsyncCompletedEventArgs. An update has no output, so Results is dropped and only Error,
    ''' Cancelled and UserState are passed on.
    ''' </summary>
    Private Sub OnUpdatePersistentInformationBackupPeriodOperationCompleted(ByVal arg As Object)
        ' UpdatePersistentInformationBackupPeriodCompletedEvent is the hidden backing field VB
        ' creates for the event. It is Nothing when nobody has subscribed, and in that case the
        ' completion, including any error it carries, is discarded without notice.
        If (Not (Me.UpdatePersistentInformationBackupPeriodCompletedEvent) Is Nothing) Then
            ' The cast holds because InvokeAsync hands its callback an InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdatePersistentInformationBackupPeriodCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Blocking call. Literal use with the Wrapped style means the request body is one element
    ''' named after the operation in the request namespace, and the response's period element is
    ''' mapped back to the Integer return value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPersistentInformationBackupPerio"& _ 
        "d", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPersistentInformationBackupPeriod() As <System.Xml.Serialization.XmlElementAttribute("period")> Integer
        ' New Object(-1) {} is an empty array (upper bound -1, so zero elements) because the
        ' operation takes no input. Invoke throws a SoapException when the service answers with a
        ' fault; otherwise it returns the deserialized response parts with the return value at
        ' index 0.
        Dim results() As Object = Me.Invoke("GetPersistentInformationBackupPeriod", New Object(-1) {})
        ' Converting an Object that is Nothing to Integer yields 0, so an empty result reads as a
        ' period of 0 rather than raising an error.
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Starts the same request for the Begin/End pattern. The callback runs when it finishes, and
    ''' asyncState is exposed on the returned IAsyncResult.
    ''' </summary>
    Public Function BeginGetPersistentInformationBackupPeriod(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetPersistentInformationBackupPeriod", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult returned by BeginGetPersistentInformationBackupPeriod.
    ''' EndInvoke waits if the call has not finished, and it rethrows any fault or transport error
    ''' here rather than in Begin.
    ''' </summary>
    Public Function EndGetPersistentInformationBackupPeriod(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Passing Nothing as user state leaves UserState empty in the completion args, and such a call
    ''' cannot be singled out later by CancelAsync.
    ''' </summary>
    Public Overloads Sub GetPersistentInformationBackupPeriodAsync()
        Me.GetPersistentInformationBackupPeriodAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetPersistentInformationBackupPeriodAsync(ByVal userState As Object)
        If (Me.GetPersistentInformationBackupPeriodOperationCompleted Is Nothing) Then
            Me.GetPersistentInformationBackupPeriodOperationCompleted = AddressOf Me.OnGetPersistentInformationBackupPeriodOperationCompleted
        End If
        Me.InvokeAsync("GetPersistentInformationBackupPeriod", New Object(-1) {}, Me.GetPersistentInformationBackupPeriodOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the update handlers, this passes invokeArgs.Results on, so the event args can expose
    ''' the returned period to subscribers.
    ''' </summary>
    Private Sub OnGetPersistentInformationBackupPeriodOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPersistentInformationBackupPeriodCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetPersistentInformationBackupPeriodCompleted(Me, New GetPersistentInformationBackupPeriodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the value as a single wrapped state element and expects an empty response. Success is
    ''' therefore simply the absence of an exception.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdatePersistentInformationBackupS"& _ 
        "tate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePersistentInformationBackupState(ByVal state As EnabledDisabled)
        ' The array that Invoke returns is ignored because this operation has no output parts.
        Me.Invoke("UpdatePersistentInformationBackupState", New Object() {state})
    End Sub
    
    ''' <summary>
    ''' Sends the same state argument array as the blocking form, so the service receives an
    ''' identical request.
    ''' </summary>
    Public Function BeginUpdatePersistentInformationBackupState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdatePersistentInformationBackupState", New Object() {state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Needed even though nothing is returned: EndInvoke rethrows any error from the request.
    ''' Skipping it means failures are never observed.
    ''' </summary>
    Public Sub EndUpdatePersistentInformationBackupState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdatePersistentInformationBackupStateAsync(ByVal state As EnabledDisabled)
        Me.UpdatePersistentInformationBackupStateAsync(state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Follows the same lazy-callback pattern as the other Async methods; the callback field is
    ''' specific to this operation, so its completions never reach another operation's event.
    ''' </summary>
    Public Overloads Sub UpdatePersistentInformationBackupStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdatePersistentInformationBackupStateOperationCompleted Is Nothing) Then
            Me.UpdatePersistentInformationBackupStateOperationCompleted = AddressOf Me.OnUpdatePersistentInformationBackupStateOperationCompleted
        End If
        Me.InvokeAsync("UpdatePersistentInformationBackupState", New Object() {state}, Me.UpdatePersistentInformationBackupStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Only the error, cancel flag and user state are forwarded, because the update yields no
    ''' value.
    ''' </summary>
    Private Sub OnUpdatePersistentInformationBackupStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdatePersistentInformationBackupStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdatePersistentInformationBackupStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response's state element is mapped to the return value; XmlSerializer converts it to
    ''' EnabledDisabled.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPersistentInformationBackupStat"& _ 
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPersistentInformationBackupState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' No input parts, so an empty argument array is sent.
        Dim results() As Object = Me.Invoke("GetPersistentInformationBackupState", New Object(-1) {})
        ' The return value sits at index 0 of the result array.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetPersistentInformationBackupState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetPersistentInformationBackupState", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the state from the finished call; any fault from the service surfaces here.
    ''' </summary>
    Public Function EndGetPersistentInformationBackupState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetPersistentInformationBackupStateAsync()
        Me.GetPersistentInformationBackupStateAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is passed through to the completion args, so a caller can tell overlapping
    ''' requests apart.
    ''' </summary>
    Public Overloads Sub GetPersistentInformationBackupStateAsync(ByVal userState As Object)
        If (Me.GetPersistentInformationBackupStateOperationCompleted Is Nothing) Then
            Me.GetPersistentInformationBackupStateOperationCompleted = AddressOf Me.OnGetPersistentInformationBackupStateOperationCompleted
        End If
        Me.InvokeAsync("GetPersistentInformationBackupState", New Object(-1) {}, Me.GetPersistentInformationBackupStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetPersistentInformationBackupStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPersistentInformationBackupStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array goes to
            ' GetPersistentInformationBackupStateCompletedEventArgs, which is how subscribers
            ' reach the returned state.
            RaiseEvent GetPersistentInformationBackupStateCompleted(Me, New GetPersistentInformationBackupStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Both states go in one request, sshState first and serialPortState second. The argument array
    ''' is matched to the attributed method's parameters by position, so swapping the entries would
    ''' send each value under the other's element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateCLIInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateCLIInterface(ByVal sshState As EnabledDisabled, ByVal serialPortState As EnabledDisabled)
        Me.Invoke("UpdateCLIInterface", New Object() {sshState, serialPortState})
    End Sub
    
    ''' <summary>
    ''' The argument order here must mirror UpdateCLIInterface, because the request is built from
    ''' that method's parameter list.
    ''' </summary>
    Public Function BeginUpdateCLIInterface(ByVal sshState As EnabledDisabled, ByVal serialPortState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateCLIInterface", New Object() {sshState, serialPortState}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateCLIInterface(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateCLIInterfaceAsync(ByVal sshState As EnabledDisabled, ByVal serialPortState As EnabledDisabled)
        Me.UpdateCLIInterfaceAsync(sshState, serialPortState, Nothing)
    End Sub
    
    ''' <summary>
    ''' The same two-entry array is used here, in the same order as the blocking form.
    ''' </summary>
    Public Overloads Sub UpdateCLIInterfaceAsync(ByVal sshState As EnabledDisabled, ByVal serialPortState As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateCLIInterfaceOperationCompleted Is Nothing) Then
            Me.UpdateCLIInterfaceOperationCompleted = AddressOf Me.OnUpdateCLIInterfaceOperationCompleted
        End If
        Me.InvokeAsync("UpdateCLIInterface", New Object() {sshState, serialPortState}, Me.UpdateCLIInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateCLIInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateCLIInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateCLIInterfaceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Two-part response: the sshState element becomes the return value, and the serialPortState
    ''' element is delivered through the ByRef parameter. The parameter's incoming value is not
    ''' sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetCLIInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCLIInterface(ByRef serialPortState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("sshState")> EnabledDisabled
        ' Invoke returns the return value first and then the ByRef parts in declaration order. For
        ' this response, results has two entries: index 0 for sshState and index 1 for
        ' serialPortState.
        Dim results() As Object = Me.Invoke("GetCLIInterface", New Object(-1) {})
        ' The ByRef argument is assigned only after Invoke succeeds; if Invoke throws, the
        ' caller's variable keeps its earlier value.
        serialPortState = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetCLIInterface(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetCLIInterface", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Uses the same index layout as GetCLIInterface: the array from EndInvoke holds sshState at 0
    ''' and serialPortState at 1.
    ''' </summary>
    Public Function EndGetCLIInterface(ByVal asyncResult As System.IAsyncResult, ByRef serialPortState As EnabledDisabled) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        serialPortState = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetCLIInterfaceAsync()
        Me.GetCLIInterfaceAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetCLIInterfaceAsync(ByVal userState As Object)
        If (Me.GetCLIInterfaceOperationCompleted Is Nothing) Then
            Me.GetCLIInterfaceOperationCompleted = AddressOf Me.OnGetCLIInterfaceOperationCompleted
        End If
        Me.InvokeAsync("GetCLIInterface", New Object(-1) {}, Me.GetCLIInterfaceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The handler forwards the full Results array, so GetCLIInterfaceCompletedEventArgs receives
    ''' both states, not just the return value.
    ''' </summary>
    Private Sub OnGetCLIInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCLIInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCLIInterfaceCompleted(Me, New GetCLIInterfaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends one wrapped method element that holds the serialized CLIAuthenticationMethod value,
    ''' and expects an empty response.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateCLIAuthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateCLIAuthentication(ByVal method As CLIAuthenticationMethod)
        Me.Invoke("UpdateCLIAuthentication", New Object() {method})
    End Sub
    
    ''' <summary>
    ''' The argument array matches UpdateCLIAuthentication, whose attribute supplies the SOAP action
    ''' and element names.
    ''' </summary>
    Public Function BeginUpdateCLIAuthentication(ByVal method As CLIAuthenticationMethod, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateCLIAuthentication", New Object() {method}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' As with the other updates, this only completes the call and rethrows any error.
    ''' </summary>
    Public Sub EndUpdateCLIAuthentication(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateCLIAuthenticationAsync(ByVal method As CLIAuthenticationMethod)
        Me.UpdateCLIAuthenticationAsync(method, Nothing)
    End Sub
    
    Public Overloads Sub UpdateCLIAuthenticationAsync(ByVal method As CLIAuthenticationMethod, ByVal userState As Object)
        If (Me.UpdateCLIAuthenticationOperationCompleted Is Nothing) Then
            Me.UpdateCLIAuthenticationOperationCompleted = AddressOf Me.OnUpdateCLIAuthenticationOperationCompleted
        End If
        Me.InvokeAsync("UpdateCLIAuthentication", New Object() {method}, Me.UpdateCLIAuthenticationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards only completion status, because the update returns nothing.
    ''' </summary>
    Private Sub OnUpdateCLIAuthenticationOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateCLIAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateCLIAuthenticationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response's method element is mapped to the CLIAuthenticationMethod return value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetCLIAuthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCLIAuthentication() As <System.Xml.Serialization.XmlElementAttribute("method")> CLIAuthenticationMethod
        Dim results() As Object = Me.Invoke("GetCLIAuthentication", New Object(-1) {})
        ' Index 0 holds the single output part.
        Return CType(results(0),CLIAuthenticationMethod)
    End Function
    
    Public Function BeginGetCLIAuthentication(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetCLIAuthentication", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Takes the IAsyncResult returned by BeginGetCLIAuthentication; passing one from another call
    ''' does not yield this operation's result.
    ''' </summary>
    Public Function EndGetCLIAuthentication(ByVal asyncResult As System.IAsyncResult) As CLIAuthenticationMethod
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),CLIAuthenticationMethod)
    End Function
    
    Public Overloads Sub GetCLIAuthenticationAsync()
        Me.GetCLIAuthenticationAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetCLIAuthenticationAsync(ByVal userState As Object)
        If (Me.GetCLIAuthenticationOperationCompleted Is Nothing) Then
            Me.GetCLIAuthenticationOperationCompleted = AddressOf Me.OnGetCLIAuthenticationOperationCompleted
        End If
        Me.InvokeAsync("GetCLIAuthentication", New Object(-1) {}, Me.GetCLIAuthenticationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes Results through so the event args can offer the returned method.
    ''' </summary>
    Private Sub OnGetCLIAuthenticationOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCLIAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCLIAuthenticationCompleted(Me, New GetCLIAuthenticationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends baudRate then hardwareFlowControlState in one wrapped request; the order matches this
    ''' method's parameters, which the base class maps by position.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSerialPort", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSerialPort(ByVal baudRate As BaudRate, ByVal hardwareFlowControlState As EnabledDisabled)
        Me.Invoke("UpdateSerialPort", New Object() {baudRate, hardwareFlowControlState})
    End Sub
    
    ''' <summary>
    ''' The argument array keeps the same two-entry order as UpdateSerialPort.
    ''' </summary>
    Public Function BeginUpdateSerialPort(ByVal baudRate As BaudRate, ByVal hardwareFlowControlState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSerialPort", New Object() {baudRate, hardwareFlowControlState}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSerialPort(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSerialPortAsync(ByVal baudRate As BaudRate, ByVal hardwareFlowControlState As EnabledDisabled)
        Me.UpdateSerialPortAsync(baudRate, hardwareFlowControlState, Nothing)
    End Sub
    
    ''' <summary>
    ''' All three shapes of this operation build the same argument array.
    ''' </summary>
    Public Overloads Sub UpdateSerialPortAsync(ByVal baudRate As BaudRate, ByVal hardwareFlowControlState As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateSerialPortOperationCompleted Is Nothing) Then
            Me.UpdateSerialPortOperationCompleted = AddressOf Me.OnUpdateSerialPortOperationCompleted
        End If
        Me.InvokeAsync("UpdateSerialPort", New Object() {baudRate, hardwareFlowControlState}, Me.UpdateSerialPortOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSerialPortOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSerialPortCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSerialPortCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Two-part response: the baudRate element is the return value, and hardwareFlowControlState
    ''' comes back through the ByRef parameter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSerialPort", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSerialPort(ByRef hardwareFlowControlState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("baudRate")> BaudRate
        ' results holds baudRate at index 0 and hardwareFlowControlState at index 1.
        Dim results() As Object = Me.Invoke("GetSerialPort", New Object(-1) {})
        ' The out value is filled in before the return value is cast; both come from the same
        ' response.
        hardwareFlowControlState = CType(results(1),EnabledDisabled)
        Return CType(results(0),BaudRate)
    End Function
    
    Public Function BeginGetSerialPort(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSerialPort", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same layout as GetSerialPort: the ByRef part is at index 1 and the return value at 0.
    ''' </summary>
    Public Function EndGetSerialPort(ByVal asyncResult As System.IAsyncResult, ByRef hardwareFlowControlState As EnabledDisabled) As BaudRate
        Dim results() As Object = Me.EndInvoke(asyncResult)
        hardwareFlowControlState = CType(results(1),EnabledDisabled)
        Return CType(results(0),BaudRate)
    End Function
    
    Public Overloads Sub GetSerialPortAsync()
        Me.GetSerialPortAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetSerialPortAsync(ByVal userState As Object)
        If (Me.GetSerialPortOperationCompleted Is Nothing) Then
            Me.GetSerialPortOperationCompleted = AddressOf Me.OnGetSerialPortOperationCompleted
        End If
        Me.InvokeAsync("GetSerialPort", New Object(-1) {}, Me.GetSerialPortOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards both returned parts inside Results to GetSerialPortCompletedEventArgs.
    ''' </summary>
    Private Sub OnGetSerialPortOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSerialPortCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetSerialPortCompleted(Me, New GetSerialPortCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Seven values go in declaration order. Because atTime carries IsNullable:=True, passing
    ''' Nothing sends an atTime element marked xsi:nil rather than leaving the element out. The
    ''' Begin and Async forms resolve to this method by name, so they get the same handling.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateTimezoneRule", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateTimezoneRule(ByVal ruleIndex As Integer, ByVal ruleFormat As TimezoneRuleFormat, ByVal month As Month, ByVal day As DayOfMonth, ByVal weekday As WeekOfDay, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal atTime As String, ByVal save As Integer)
        ' ruleIndex and save are boxed Integers, and the remaining entries go in the order of the
        ' method's parameters; the serializer pairs each array entry with the parameter at the
        ' same position.
        Me.Invoke("UpdateTimezoneRule", New Object() {ruleIndex, ruleFormat, month, day, weekday, atTime, save})
    End Sub
    
    ''' <summary>
    ''' The array order must be identical to the one in UpdateTimezoneRule, because all three shapes
    ''' share that method's serialization map.
    ''' </summary>
    Public Function BeginUpdateTimezoneRule(ByVal ruleIndex As Integer, ByVal ruleFormat As TimezoneRuleFormat, ByVal month As Month, ByVal day As DayOfMonth, ByVal weekday As WeekOfDay, ByVal atTime As String, ByVal save As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateTimezoneRule", New Object() {ruleIndex, ruleFormat, month, day, weekday, atTime, save}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke rethrows any fault, for instance one the service raises when it rejects the rule.
    ''' </summary>
    Public Sub EndUpdateTimezoneRule(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateTimezoneRuleAsync(ByVal ruleIndex As Integer, ByVal ruleFormat As TimezoneRuleFormat, ByVal month As Month, ByVal day As DayOfMonth, ByVal weekday As WeekOfDay, ByVal atTime As String, ByVal save As Integer)
        Me.UpdateTimezoneRuleAsync(ruleIndex, ruleFormat, month, day, weekday, atTime, save, Nothing)
    End Sub
    
    ''' <summary>
    ''' The lazily created callback and the seven-value array follow the same pattern as the
    ''' blocking form, with userState passed through for cancellation and matching.
    ''' </summary>
    Public Overloads Sub UpdateTimezoneRuleAsync(ByVal ruleIndex As Integer, ByVal ruleFormat As TimezoneRuleFormat, ByVal month As Month, ByVal day As DayOfMonth, ByVal weekday As WeekOfDay, ByVal atTime As String, ByVal save As Integer, ByVal userState As Object)
        If (Me.UpdateTimezoneRuleOperationCompleted Is Nothing) Then
            Me.UpdateTimezoneRuleOperationCompleted = AddressOf Me.OnUpdateTimezoneRuleOperationCompleted
        End If
        Me.InvokeAsync("UpdateTimezoneRule", New Object() {ruleIndex, ruleFormat, month, day, weekday, atTime, save}, Me.UpdateTimezoneRuleOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards only completion status, because the update has no output.
    ''' </summary>
    Private Sub OnUpdateTimezoneRuleOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateTimezoneRuleCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateTimezoneRuleCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
