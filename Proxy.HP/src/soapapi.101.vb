' Wraps a set of remote SOAP operations that manage virtual SC bindings on a group and run actions
' on a level, an entity or an AP list. Each operation can be called in up to four ways on one
' proxy object. The synchronous method sends the request through Invoke and blocks. The Begin/End
' pair uses the IAsyncResult pattern. The Async overloads use InvokeAsync and report back through
' a completion event for that operation. Every calling style for an operation passes the same
' operation name and the same ordered argument array, and the only state kept is one completion
' delegate per operation, cached on first use.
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
    ''' Each of these SendOrPostCallback fields holds the delegate handed to InvokeAsync for one
    ''' operation. It starts as Nothing, is created on the first Async call and is then reused, so
    ''' later calls build no new delegate. The base class runs it on the synchronization context
    ''' captured when InvokeAsync was called, so in a UI application the completion event fires on
    ''' the UI thread.
    ''' </summary>
    Private ControlledNetworkGetAPOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Shared by both AddVirtualSCBinding Async overloads. The overload without userState forwards
    ''' to the one with it, so this field is filled by whichever path runs first.
    ''' </summary>
    Private ControlledNetworkAddVirtualSCBindingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateVirtualSCBindingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteVirtualSCBindingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteAllVirtualSCBindingsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetVirtualSCBindingOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Serves the list query, whose completion carries an array result rather than no result.
    ''' </summary>
    Private ControlledNetworkGetVirtualSCBindingListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkExecuteActionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkExecuteActionOnAPListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Starts the GetAP call without blocking, with macAddr as the only request argument. userState
    ''' identifies this call in the completion event and in CancelAsync. While a call is pending,
    ''' starting another with the same non-Nothing userState makes the base class throw, so
    ''' concurrent calls need distinct tokens.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetAPAsync(ByVal macAddr As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetAPOperationCompleted Is Nothing) Then
            ' AddressOf binds the handler to this instance, and the result is stored so that
            ' repeated GetAP calls share one delegate.
            Me.ControlledNetworkGetAPOperationCompleted = AddressOf Me.OnControlledNetworkGetAPOperationCompleted
        End If
        ' The base class serializes the array by position against the parameters of the web method
        ' registered under this operation name. A reordered or shorter array would send values
        ' under the wrong elements or fail.
        Me.InvokeAsync("ControlledNetworkGetAP", New Object() {macAddr}, Me.ControlledNetworkGetAPOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs after the GetAP exchange ends, whether it succeeded, faulted or was cancelled. arg is
    ''' the InvokeCompletedEventArgs the base class built, and it is copied field by field into the
    ''' typed args for handlers.
    ''' </summary>
    Private Sub OnControlledNetworkGetAPOperationCompleted(ByVal arg As Object)
        ' ControlledNetworkGetAPCompletedEvent is the backing field VB creates for the event.
        ' Testing it skips the cast and the allocation when nobody has subscribed, and in that
        ' case the finished result is dropped.
        If (Not (Me.ControlledNetworkGetAPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error carries any transport error or SOAP fault. A failed Async call therefore shows
            ' up here, not as an exception from the Async method.
            RaiseEvent ControlledNetworkGetAPCompleted(Me, New ControlledNetworkGetAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action URI is one constant split across two lines with &amp; only for width. The joined
    ''' value is sent as the SOAPAction header and must stay exact. Literal use with the Wrapped
    ''' style puts one element named after the operation into the request body, with each parameter
    ''' as a child element in declaration order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkAddVirtualSCBindin"& _ 
        "g", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkAddVirtualSCBinding(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal grpName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscProfile As String, ByVal egressNetworkState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal networkProfileName As String, ByVal activeRadio As VSCRadioBinding, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal locationAwareGroup As String)
        ' Blocks until the server replies. A SOAP fault is thrown from Invoke as an exception, and
        ' the returned array is ignored because the operation has no output. IsNullable on the
        ' string parameters sends a Nothing argument as an element marked xsi:nil instead of
        ' leaving it out, while the two enum values are always sent.
        Me.Invoke("ControlledNetworkAddVirtualSCBinding", New Object() {grpName, vscProfile, egressNetworkState, networkProfileName, activeRadio, locationAwareGroup})
    End Sub
    
    ''' <summary>
    ''' Queues the same request and returns at once. callback is invoked when the request finishes,
    ''' and asyncState comes back through the returned IAsyncResult. The call must be paired with
    ''' EndControlledNetworkAddVirtualSCBinding.
    ''' </summary>
    Public Function BeginControlledNetworkAddVirtualSCBinding(ByVal grpName As String, ByVal vscProfile As String, ByVal egressNetworkState As EnabledDisabled, ByVal networkProfileName As String, ByVal activeRadio As VSCRadioBinding, ByVal locationAwareGroup As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkAddVirtualSCBinding", New Object() {grpName, vscProfile, egressNetworkState, networkProfileName, activeRadio, locationAwareGroup}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke waits if the call is still running and rethrows any fault the request produced.
    ''' Calling it is the only way a Begin caller learns of a failure.
    ''' </summary>
    Public Sub EndControlledNetworkAddVirtualSCBinding(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState. Such a call cannot be told apart from others in the completion
    ''' event.
    ''' </summary>
    Public Overloads Sub ControlledNetworkAddVirtualSCBindingAsync(ByVal grpName As String, ByVal vscProfile As String, ByVal egressNetworkState As EnabledDisabled, ByVal networkProfileName As String, ByVal activeRadio As VSCRadioBinding, ByVal locationAwareGroup As String)
        Me.ControlledNetworkAddVirtualSCBindingAsync(grpName, vscProfile, egressNetworkState, networkProfileName, activeRadio, locationAwareGroup, Nothing)
    End Sub
    
    ''' <summary>
    ''' Binds the completion delegate if needed and then queues the request. The method returns
    ''' before the network exchange completes, and the outcome arrives only through
    ''' ControlledNetworkAddVirtualSCBindingCompleted.
    ''' </summary>
    Public Overloads Sub ControlledNetworkAddVirtualSCBindingAsync(ByVal grpName As String, ByVal vscProfile As String, ByVal egressNetworkState As EnabledDisabled, ByVal networkProfileName As String, ByVal activeRadio As VSCRadioBinding, ByVal locationAwareGroup As String, ByVal userState As Object)
        If (Me.ControlledNetworkAddVirtualSCBindingOperationCompleted Is Nothing) Then
            Me.ControlledNetworkAddVirtualSCBindingOperationCompleted = AddressOf Me.OnControlledNetworkAddVirtualSCBindingOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkAddVirtualSCBinding", New Object() {grpName, vscProfile, egressNetworkState, networkProfileName, activeRadio, locationAwareGroup}, Me.ControlledNetworkAddVirtualSCBindingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The operation has no output values, so handlers get plain AsyncCompletedEventArgs and can
    ''' inspect only Error, Cancelled and UserState.
    ''' </summary>
    Private Sub OnControlledNetworkAddVirtualSCBindingOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkAddVirtualSCBindingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkAddVirtualSCBindingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Uses the add operation's six parameters and encoding. Only the action URI and the operation
    ''' name differ.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateVirtualSCBindin"& _ 
        "g", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateVirtualSCBinding(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal grpName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscProfile As String, ByVal egressNetworkState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal networkProfileName As String, ByVal activeRadio As VSCRadioBinding, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal locationAwareGroup As String)
        ' Invoke finds the web method's metadata by this name. The string must equal the name of a
        ' method carrying SoapDocumentMethodAttribute, or the call fails before anything is sent.
        Me.Invoke("ControlledNetworkUpdateVirtualSCBinding", New Object() {grpName, vscProfile, egressNetworkState, networkProfileName, activeRadio, locationAwareGroup})
    End Sub
    
    Public Function BeginControlledNetworkUpdateVirtualSCBinding(ByVal grpName As String, ByVal vscProfile As String, ByVal egressNetworkState As EnabledDisabled, ByVal networkProfileName As String, ByVal activeRadio As VSCRadioBinding, ByVal locationAwareGroup As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This argument array must match the one in the synchronous method, because both are
        ' serialized by position against the same parameter list.
        Return Me.BeginInvoke("ControlledNetworkUpdateVirtualSCBinding", New Object() {grpName, vscProfile, egressNetworkState, networkProfileName, activeRadio, locationAwareGroup}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns nothing, but the call is still needed to surface a fault raised by the update
    ''' request.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateVirtualSCBinding(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateVirtualSCBindingAsync(ByVal grpName As String, ByVal vscProfile As String, ByVal egressNetworkState As EnabledDisabled, ByVal networkProfileName As String, ByVal activeRadio As VSCRadioBinding, ByVal locationAwareGroup As String)
        Me.ControlledNetworkUpdateVirtualSCBindingAsync(grpName, vscProfile, egressNetworkState, networkProfileName, activeRadio, locationAwareGroup, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in the completion args, so a handler can tell which of
    ''' several pending updates has finished.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateVirtualSCBindingAsync(ByVal grpName As String, ByVal vscProfile As String, ByVal egressNetworkState As EnabledDisabled, ByVal networkProfileName As String, ByVal activeRadio As VSCRadioBinding, ByVal locationAwareGroup As String, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateVirtualSCBindingOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateVirtualSCBindingOperationCompleted = AddressOf Me.OnControlledNetworkUpdateVirtualSCBindingOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateVirtualSCBinding", New Object() {grpName, vscProfile, egressNetworkState, networkProfileName, activeRadio, locationAwareGroup}, Me.ControlledNetworkUpdateVirtualSCBindingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports only completion, error or cancellation, because an update returns no values.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateVirtualSCBindingOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateVirtualSCBindingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateVirtualSCBindingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends only grpName and vscProfile, the same pair that forms the whole request of the get
    ''' operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteVirtualSCBindin"& _ 
        "g", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteVirtualSCBinding(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal grpName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscProfile As String)
        ' Either string may be Nothing, in which case it is sent as a nil element. Any fault the
        ' server returns is thrown from Invoke.
        Me.Invoke("ControlledNetworkDeleteVirtualSCBinding", New Object() {grpName, vscProfile})
    End Sub
    
    ''' <summary>
    ''' Queues the two-value delete request. The outcome is known only after
    ''' EndControlledNetworkDeleteVirtualSCBinding runs.
    ''' </summary>
    Public Function BeginControlledNetworkDeleteVirtualSCBinding(ByVal grpName As String, ByVal vscProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkDeleteVirtualSCBinding", New Object() {grpName, vscProfile}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows a fault from the delete request, which is otherwise lost for Begin callers.
    ''' </summary>
    Public Sub EndControlledNetworkDeleteVirtualSCBinding(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkDeleteVirtualSCBindingAsync(ByVal grpName As String, ByVal vscProfile As String)
        Me.ControlledNetworkDeleteVirtualSCBindingAsync(grpName, vscProfile, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the delete and returns immediately. Success or failure is reported only through
    ''' ControlledNetworkDeleteVirtualSCBindingCompleted.
    ''' </summary>
    Public Overloads Sub ControlledNetworkDeleteVirtualSCBindingAsync(ByVal grpName As String, ByVal vscProfile As String, ByVal userState As Object)
        If (Me.ControlledNetworkDeleteVirtualSCBindingOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteVirtualSCBindingOperationCompleted = AddressOf Me.OnControlledNetworkDeleteVirtualSCBindingOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkDeleteVirtualSCBinding", New Object() {grpName, vscProfile}, Me.ControlledNetworkDeleteVirtualSCBindingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handlers tell success from failure by checking Error, because no result values exist.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteVirtualSCBindingOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkDeleteVirtualSCBindingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkDeleteVirtualSCBindingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes only grpName, so the request carries a single child element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteAllVirtualSCBin"& _ 
        "dings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteAllVirtualSCBindings(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal grpName As String)
        ' Blocks until the server replies, and any fault is thrown as an exception. There is no
        ' return value.
        Me.Invoke("ControlledNetworkDeleteAllVirtualSCBindings", New Object() {grpName})
    End Sub
    
    Public Function BeginControlledNetworkDeleteAllVirtualSCBindings(ByVal grpName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The one-element array must stay in step with the synchronous method's array.
        Return Me.BeginInvoke("ControlledNetworkDeleteAllVirtualSCBindings", New Object() {grpName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must be called to observe a failure of the delete-all request.
    ''' </summary>
    Public Sub EndControlledNetworkDeleteAllVirtualSCBindings(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkDeleteAllVirtualSCBindingsAsync(ByVal grpName As String)
        Me.ControlledNetworkDeleteAllVirtualSCBindingsAsync(grpName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same queuing pattern as the other Async overloads, keyed by this operation's own cached
    ''' delegate.
    ''' </summary>
    Public Overloads Sub ControlledNetworkDeleteAllVirtualSCBindingsAsync(ByVal grpName As String, ByVal userState As Object)
        If (Me.ControlledNetworkDeleteAllVirtualSCBindingsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteAllVirtualSCBindingsOperationCompleted = AddressOf Me.OnControlledNetworkDeleteAllVirtualSCBindingsOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkDeleteAllVirtualSCBindings", New Object() {grpName}, Me.ControlledNetworkDeleteAllVirtualSCBindingsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the event only when it has at least one subscriber, with plain
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteAllVirtualSCBindingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkDeleteAllVirtualSCBindingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkDeleteAllVirtualSCBindingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends two values and receives four. The return value maps to the egressNetworkState response
    ''' element, and the three ByRef parameters receive the remaining response elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetVirtualSCBindin"& _ 
        "g", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetVirtualSCBinding(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal grpName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscProfile As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef networkProfileName As String, ByRef activeRadio As VSCRadioBinding, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef locationAwareGroup As String) As <System.Xml.Serialization.XmlElementAttribute("egressNetworkState")> EnabledDisabled
        ' Only grpName and vscProfile go into the request array. The ByRef parameters are pure
        ' outputs, so whatever the caller passed in them is never sent and is overwritten. Invoke
        ' returns the return value first, followed by the out values in parameter order.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetVirtualSCBinding", New Object() {grpName, vscProfile})
        ' Example: if Invoke returns {e, "np1", r, "lag1"}, then networkProfileName becomes "np1",
        ' activeRadio becomes r, locationAwareGroup becomes "lag1", and the function returns e.
        networkProfileName = CType(results(1),String)
        ' CType to an enum unboxes the element. If that slot held Nothing, the result would be the
        ' enum's default value rather than an error.
        activeRadio = CType(results(2),VSCRadioBinding)
        locationAwareGroup = CType(results(3),String)
        ' The return value is read last, after all outputs are assigned. The outputs are therefore
        ' set even though the caller only sees them once the function returns.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Takes no ByRef parameters. The outputs are delivered only by
    ''' EndControlledNetworkGetVirtualSCBinding.
    ''' </summary>
    Public Function BeginControlledNetworkGetVirtualSCBinding(ByVal grpName As String, ByVal vscProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetVirtualSCBinding", New Object() {grpName, vscProfile}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the array EndInvoke returns with the same layout as the synchronous method: index 0
    ''' is the return value and indexes 1 to 3 are the outputs. Both methods must change together if
    ''' the response shape changes.
    ''' </summary>
    Public Function EndControlledNetworkGetVirtualSCBinding(ByVal asyncResult As System.IAsyncResult, ByRef networkProfileName As String, ByRef activeRadio As VSCRadioBinding, ByRef locationAwareGroup As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        networkProfileName = CType(results(1),String)
        activeRadio = CType(results(2),VSCRadioBinding)
        locationAwareGroup = CType(results(3),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub ControlledNetworkGetVirtualSCBindingAsync(ByVal grpName As String, ByVal vscProfile As String)
        Me.ControlledNetworkGetVirtualSCBindingAsync(grpName, vscProfile, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the get request. The four response values are delivered only through the completion
    ''' event.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetVirtualSCBindingAsync(ByVal grpName As String, ByVal vscProfile As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetVirtualSCBindingOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetVirtualSCBindingOperationCompleted = AddressOf Me.OnControlledNetworkGetVirtualSCBindingOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetVirtualSCBinding", New Object() {grpName, vscProfile}, Me.ControlledNetworkGetVirtualSCBindingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes the raw Results array, in return-value-then-outputs order, into the typed event args.
    ''' </summary>
    Private Sub OnControlledNetworkGetVirtualSCBindingOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetVirtualSCBindingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetVirtualSCBindingCompleted(Me, New ControlledNetworkGetVirtualSCBindingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response holds a result element that wraps item elements, and each item is deserialized
    ''' as one ControlledNetworkGetVirtualSCBindingListResponseResult.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetVirtualSCBindin"& _ 
        "gList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetVirtualSCBindingList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal grpName As String) As <System.Xml.Serialization.XmlArrayItemAttribute("item"), System.Xml.Serialization.XmlArrayAttribute("result")> ControlledNetworkGetVirtualSCBindingListResponseResult()
        ' Only grpName is sent. The operation has no out values, so the returned array holds just
        ' the deserialized list at index 0.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetVirtualSCBindingList", New Object() {grpName})
        ' The cast expects an array of the item type. A response shaped differently would fail
        ' during deserialization inside Invoke rather than here.
        Return CType(results(0),ControlledNetworkGetVirtualSCBindingListResponseResult())
    End Function
    
    ''' <summary>
    ''' Queues the list request. The array is obtained only through
    ''' EndControlledNetworkGetVirtualSCBindingList.
    ''' </summary>
    Public Function BeginControlledNetworkGetVirtualSCBindingList(ByVal grpName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetVirtualSCBindingList", New Object() {grpName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Reads index 0 of EndInvoke's result, as the synchronous method does, and rethrows any fault
    ''' from the request.
    ''' </summary>
    Public Function EndControlledNetworkGetVirtualSCBindingList(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetVirtualSCBindingListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetVirtualSCBindingListResponseResult())
    End Function
    
    Public Overloads Sub ControlledNetworkGetVirtualSCBindingListAsync(ByVal grpName As String)
        Me.ControlledNetworkGetVirtualSCBindingListAsync(grpName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the list request. The array reaches handlers through the typed args built on
    ''' completion.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetVirtualSCBindingListAsync(ByVal grpName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetVirtualSCBindingListOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetVirtualSCBindingListOperationCompleted = AddressOf Me.OnControlledNetworkGetVirtualSCBindingListOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetVirtualSCBindingList", New Object() {grpName}, Me.ControlledNetworkGetVirtualSCBindingListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Hands the whole Results array, whose first element is the list, to the typed completion
    ''' args.
    ''' </summary>
    Private Sub OnControlledNetworkGetVirtualSCBindingListOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetVirtualSCBindingListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetVirtualSCBindingListCompleted(Me, New ControlledNetworkGetVirtualSCBindingListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends a level enum, an entity name and an action enum. Only entityName is nullable, so the
    ''' two enums are always present in the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkExecuteAction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkExecuteAction(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal action As ControlledNetworkAction)
        ' The order level, entityName, action must match the parameter order, because each value
        ' is serialized under the element at the same position.
        Me.Invoke("ControlledNetworkExecuteAction", New Object() {level, entityName, action})
    End Sub
    
    ''' <summary>
    ''' Same three values in the same order as the synchronous call.
    ''' </summary>
    Public Function BeginControlledNetworkExecuteAction(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal action As ControlledNetworkAction, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkExecuteAction", New Object() {level, entityName, action}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any fault from the action request. The call has no return value.
    ''' </summary>
    Public Sub EndControlledNetworkExecuteAction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkExecuteActionAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal action As ControlledNetworkAction)
        Me.ControlledNetworkExecuteActionAsync(level, entityName, action, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the action and returns. Its outcome is reported only through
    ''' ControlledNetworkExecuteActionCompleted.
    ''' </summary>
    Public Overloads Sub ControlledNetworkExecuteActionAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal action As ControlledNetworkAction, ByVal userState As Object)
        If (Me.ControlledNetworkExecuteActionOperationCompleted Is Nothing) Then
            Me.ControlledNetworkExecuteActionOperationCompleted = AddressOf Me.OnControlledNetworkExecuteActionOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkExecuteAction", New Object() {level, entityName, action}, Me.ControlledNetworkExecuteActionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the event with plain AsyncCompletedEventArgs, because running an action returns no
    ''' values.
    ''' </summary>
    Private Sub OnControlledNetworkExecuteActionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkExecuteActionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkExecuteActionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends macList as a single string element together with one action enum. The string is passed
    ''' through unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkExecuteActionOnAP"& _ 
        "List", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkExecuteActionOnAPList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macList As String, ByVal action As ControlledNetworkAction)
        ' Blocks until the reply arrives, and any fault is thrown as an exception.
        Me.Invoke("ControlledNetworkExecuteActionOnAPList", New Object() {macList, action})
    End Sub
    
    Public Function BeginControlledNetworkExecuteActionOnAPList(ByVal macList As String, ByVal action As ControlledNetworkAction, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The two-value array must match the synchronous method's order so that both calls
        ' serialize identically.
        Return Me.BeginInvoke("ControlledNetworkExecuteActionOnAPList", New Object() {macList, action}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Needed to observe a failure of the AP list action, since no value is returned.
    ''' </summary>
    Public Sub EndControlledNetworkExecuteActionOnAPList(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkExecuteActionOnAPListAsync(ByVal macList As String, ByVal action As ControlledNetworkAction)
        Me.ControlledNetworkExecuteActionOnAPListAsync(macList, action, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the request with the cached delegate. The same userState uniqueness rule applies
    ''' while a call is pending.
    ''' </summary>
    Public Overloads Sub ControlledNetworkExecuteActionOnAPListAsync(ByVal macList As String, ByVal action As ControlledNetworkAction, ByVal userState As Object)
        If (Me.ControlledNetworkExecuteActionOnAPListOperationCompleted Is Nothing) Then
            Me.ControlledNetworkExecuteActionOnAPListOperationCompleted = AddressOf Me.OnControlledNetworkExecuteActionOnAPListOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkExecuteActionOnAPList", New Object() {macList, action}, Me.ControlledNetworkExecuteActionOnAPListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports only completion, error or cancellation for the AP list action, and only when the
    ''' event has subscribers.
    ''' </summary>
    Private Sub OnControlledNetworkExecuteActionOnAPListOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkExecuteActionOnAPListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkExecuteActionOnAPListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
