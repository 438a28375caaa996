' Exposes a group of LLDP setting operations on a remote SOAP service as client methods of the
' partial soapapi class, which inherits SoapHttpClientProtocol to serialize each call and send it
' over HTTP. Operations are offered in up to three calling styles, and all of them reach the base
' class by operation name: a blocking call through Invoke, a Begin/End pair through BeginInvoke
' and EndInvoke, and event-based ...Async overloads through InvokeAsync. The event-based path
' creates one completion delegate per operation on first use and stores it in a class field. That
' delegate turns the base class's InvokeCompletedEventArgs into the operation's Completed event,
' and it raises the event only when a handler is attached. Get operations read their single result
' from element 0 of the returned Object array, while Update operations return nothing and report
' only error, cancellation and user state.
Option Explicit On
Option Strict On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Starts GetLLDPHoldtimeMultiplier without blocking and sends no parameters. userState comes
    ''' back unchanged in the completion event args, so callers can match each result to its
    ''' request. It is also the token that CancelAsync takes to cancel a pending call.
    ''' </summary>
    Public Overloads Sub GetLLDPHoldtimeMultiplierAsync(ByVal userState As Object)
        ' The delegate is created on the first call and kept in the field, so every later call
        ' reuses the same delegate instead of building a new one.
        If (Me.GetLLDPHoldtimeMultiplierOperationCompleted Is Nothing) Then
            Me.GetLLDPHoldtimeMultiplierOperationCompleted = AddressOf Me.OnGetLLDPHoldtimeMultiplierOperationCompleted
        End If
        ' InvokeAsync returns at once. When the reply or a failure arrives, the base class calls
        ' the stored delegate with an InvokeCompletedEventArgs, and it routes that call through
        ' the event-based async machinery, so a caller with a synchronization context gets the
        ' callback on that context.
        Me.InvokeAsync("GetLLDPHoldtimeMultiplier", New Object(-1) {}, Me.GetLLDPHoldtimeMultiplierOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Adapts the base class callback to the public event. The typed args take the raw Results
    ''' array, so the returned value can be read from it later, alongside Error, Cancelled and
    ''' UserState.
    ''' </summary>
    Private Sub OnGetLLDPHoldtimeMultiplierOperationCompleted(ByVal arg As Object)
        ' This reads the event's backing delegate, which is Nothing while no handler is attached.
        ' In that case the outcome, including any error, is dropped without anyone seeing it.
        If (Not (Me.GetLLDPHoldtimeMultiplierCompletedEvent) Is Nothing) Then
            ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so the cast succeeds.
            ' Calling this method with any other object would throw InvalidCastException.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLLDPHoldtimeMultiplierCompleted(Me, New GetLLDPHoldtimeMultiplierCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The first argument becomes the SOAPAction header, and the two pieces joined by the line
    ''' continuation form one exact string. Document/literal with Wrapped parameters means the
    ''' request body is one element named after the operation in RequestNamespace. That element
    ''' holds one child per parameter, named after the parameter, which here is holdtime.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPHoldtimeMultiplie"& _ 
        "r", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPHoldtimeMultiplier(ByVal holdtime As Integer)
        ' Blocks until the reply arrives. A SOAP fault is thrown here as an exception rather than
        ' returned. The name string must equal this method's own name, because the base class
        ' looks up the attribute metadata under it.
        Me.Invoke("UpdateLLDPHoldtimeMultiplier", New Object() {holdtime})
    End Sub
    
    ''' <summary>
    ''' Begin half of the same exchange. The operation name string, not this method, selects the
    ''' metadata of the attributed synchronous method, so the two must stay in step. The
    ''' IAsyncResult returned here is what the End method needs.
    ''' </summary>
    Public Function BeginUpdateLLDPHoldtimeMultiplier(ByVal holdtime As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLLDPHoldtimeMultiplier", New Object() {holdtime}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke waits if the call is still running and rethrows any failure from the exchange.
    ''' Even though the operation returns no value, this is where its errors surface.
    ''' </summary>
    Public Sub EndUpdateLLDPHoldtimeMultiplier(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState, so the completion args carry no
    ''' caller token.
    ''' </summary>
    Public Overloads Sub UpdateLLDPHoldtimeMultiplierAsync(ByVal holdtime As Integer)
        Me.UpdateLLDPHoldtimeMultiplierAsync(holdtime, Nothing)
    End Sub
    
    ''' <summary>
    ''' holdtime is boxed into the parameter array when the call is made. The request therefore
    ''' carries the value as it was at this moment, whatever the caller does with its variable
    ''' afterwards.
    ''' </summary>
    Public Overloads Sub UpdateLLDPHoldtimeMultiplierAsync(ByVal holdtime As Integer, ByVal userState As Object)
        If (Me.UpdateLLDPHoldtimeMultiplierOperationCompleted Is Nothing) Then
            Me.UpdateLLDPHoldtimeMultiplierOperationCompleted = AddressOf Me.OnUpdateLLDPHoldtimeMultiplierOperationCompleted
        End If
        Me.InvokeAsync("UpdateLLDPHoldtimeMultiplier", New Object() {holdtime}, Me.UpdateLLDPHoldtimeMultiplierOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Update operations have no result, so the plain AsyncCompletedEventArgs is enough and the
    ''' base args' Results is not passed on.
    ''' </summary>
    Private Sub OnUpdateLLDPHoldtimeMultiplierOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPHoldtimeMultiplierCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A failure arrives in Error rather than being thrown. Handlers must check Error and
            ' Cancelled to learn whether the update was applied.
            RaiseEvent UpdateLLDPHoldtimeMultiplierCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The parameter is the enum type EnabledDisabled. XmlSerializer writes it as the text name of
    ''' the enum value inside the state element, unless that type maps its values otherwise.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPDynamicNameState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPDynamicNameState(ByVal state As EnabledDisabled)
        ' The single-element array matches the one child element that the wrapped request expects.
        Me.Invoke("UpdateLLDPDynamicNameState", New Object() {state})
    End Sub
    
    ''' <summary>
    ''' Begin form for the enum update. It carries the same boxed value and operation name as the
    ''' blocking call.
    ''' </summary>
    Public Function BeginUpdateLLDPDynamicNameState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLLDPDynamicNameState", New Object() {state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Throws here if the exchange failed. Skipping this call leaves such an error unobserved.
    ''' </summary>
    Public Sub EndUpdateLLDPDynamicNameState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with no user state, so completion args cannot be told apart by token.
    ''' </summary>
    Public Overloads Sub UpdateLLDPDynamicNameStateAsync(ByVal state As EnabledDisabled)
        Me.UpdateLLDPDynamicNameStateAsync(state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Shares the lazy-delegate pattern. The field is tied to this operation only, so completions
    ''' of different operations never cross over.
    ''' </summary>
    Public Overloads Sub UpdateLLDPDynamicNameStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateLLDPDynamicNameStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPDynamicNameStateOperationCompleted = AddressOf Me.OnUpdateLLDPDynamicNameStateOperationCompleted
        End If
        Me.InvokeAsync("UpdateLLDPDynamicNameState", New Object() {state}, Me.UpdateLLDPDynamicNameStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateLLDPDynamicNameStateCompleted only if something is subscribed. Otherwise the
    ''' result of the update is discarded.
    ''' </summary>
    Private Sub OnUpdateLLDPDynamicNameStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPDynamicNameStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and user state are forwarded, because the update sends back
            ' no value.
            RaiseEvent UpdateLLDPDynamicNameStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return value attribute names the reply's child element state. With Wrapped style the
    ''' base class unwraps the reply element and returns its children in order, so the state value
    ''' lands at index 0.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPDynamicNameState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLLDPDynamicNameState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' New Object(-1) {} is an empty array: an upper bound of -1 means zero elements, which
        ' matches an operation with no inputs.
        Dim results() As Object = Me.Invoke("GetLLDPDynamicNameState", New Object(-1) {})
        ' Option Strict On demands this explicit conversion from Object. CType unboxes the
        ' deserialized value to EnabledDisabled.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' No inputs, so the Begin form passes the empty array plus the callback and state that reach
    ''' the caller's AsyncCallback.
    ''' </summary>
    Public Function BeginGetLLDPDynamicNameState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLLDPDynamicNameState", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetLLDPDynamicNameState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke rethrows failures before the cast runs, so a faulted call never reaches
        ' results(0).
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetLLDPDynamicNameStateAsync()
        Me.GetLLDPDynamicNameStateAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Empty parameter array, as in the blocking Get.
    ''' </summary>
    Public Overloads Sub GetLLDPDynamicNameStateAsync(ByVal userState As Object)
        If (Me.GetLLDPDynamicNameStateOperationCompleted Is Nothing) Then
            Me.GetLLDPDynamicNameStateOperationCompleted = AddressOf Me.OnGetLLDPDynamicNameStateOperationCompleted
        End If
        Me.InvokeAsync("GetLLDPDynamicNameState", New Object(-1) {}, Me.GetLLDPDynamicNameStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Hands the Results array to the typed args instead of converting it here. The value is
    ''' therefore read from the array only when a handler asks for it.
    ''' </summary>
    Private Sub OnGetLLDPDynamicNameStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLLDPDynamicNameStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLLDPDynamicNameStateCompleted(Me, New GetLLDPDynamicNameStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action string is split across two literals that concatenate to the exact operation name.
    ''' The request element holds one child named time.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPDynamicNameRefres"& _ 
        "hTime", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPDynamicNameRefreshTime(ByVal time As Integer)
        ' The Integer is boxed into the array and serialized as the time element.
        Me.Invoke("UpdateLLDPDynamicNameRefreshTime", New Object() {time})
    End Sub
    
    ''' <summary>
    ''' Begin half of the refresh-time update. The name string must stay identical to the
    ''' synchronous method's name.
    ''' </summary>
    Public Function BeginUpdateLLDPDynamicNameRefreshTime(ByVal time As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLLDPDynamicNameRefreshTime", New Object() {time}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPDynamicNameRefreshTime(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPDynamicNameRefreshTimeAsync(ByVal time As Integer)
        ' No user state is attached to this call.
        Me.UpdateLLDPDynamicNameRefreshTimeAsync(time, Nothing)
    End Sub
    
    ''' <summary>
    ''' Reuses or creates the stored completion delegate, then starts the call with time as its only
    ''' parameter.
    ''' </summary>
    Public Overloads Sub UpdateLLDPDynamicNameRefreshTimeAsync(ByVal time As Integer, ByVal userState As Object)
        If (Me.UpdateLLDPDynamicNameRefreshTimeOperationCompleted Is Nothing) Then
            Me.UpdateLLDPDynamicNameRefreshTimeOperationCompleted = AddressOf Me.OnUpdateLLDPDynamicNameRefreshTimeOperationCompleted
        End If
        Me.InvokeAsync("UpdateLLDPDynamicNameRefreshTime", New Object() {time}, Me.UpdateLLDPDynamicNameRefreshTimeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the base callback argument and raises the refresh-time event only for subscribers.
    ''' </summary>
    Private Sub OnUpdateLLDPDynamicNameRefreshTimeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPDynamicNameRefreshTimeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPDynamicNameRefreshTimeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The reply carries the value in a child element named time, as set by the return value
    ''' attribute.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPDynamicNameRefreshTim"& _ 
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLLDPDynamicNameRefreshTime() As <System.Xml.Serialization.XmlElementAttribute("time")> Integer
        ' The blocking call throws on a SOAP fault. Otherwise the array holds the unwrapped reply
        ' children in order.
        Dim results() As Object = Me.Invoke("GetLLDPDynamicNameRefreshTime", New Object(-1) {})
        ' Option Strict requires the explicit unboxing from Object to Integer.
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetLLDPDynamicNameRefreshTime(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLLDPDynamicNameRefreshTime", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke either throws or returns the reply array, whose first entry is the time value.
    ''' </summary>
    Public Function EndGetLLDPDynamicNameRefreshTime(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Convenience overload without a caller token.
    ''' </summary>
    Public Overloads Sub GetLLDPDynamicNameRefreshTimeAsync()
        Me.GetLLDPDynamicNameRefreshTimeAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy delegate setup. The call is sent with zero parameters.
    ''' </summary>
    Public Overloads Sub GetLLDPDynamicNameRefreshTimeAsync(ByVal userState As Object)
        If (Me.GetLLDPDynamicNameRefreshTimeOperationCompleted Is Nothing) Then
            Me.GetLLDPDynamicNameRefreshTimeOperationCompleted = AddressOf Me.OnGetLLDPDynamicNameRefreshTimeOperationCompleted
        End If
        Me.InvokeAsync("GetLLDPDynamicNameRefreshTime", New Object(-1) {}, Me.GetLLDPDynamicNameRefreshTimeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes Results through so the typed args can expose the Integer.
    ''' </summary>
    Private Sub OnGetLLDPDynamicNameRefreshTimeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLLDPDynamicNameRefreshTimeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLLDPDynamicNameRefreshTimeCompleted(Me, New GetLLDPDynamicNameRefreshTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' IsNullable:=true makes a Nothing userstring go out as an element marked xsi:nil instead of
    ''' being left out of the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPDynamicNameUserStri"& _ 
        "ng", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPDynamicNameUserString(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userstring As String)
        ' The string reference goes into the array as is, and a Nothing value is serialized as
        ' nil.
        Me.Invoke("UpdateLLDPDynamicNameUserString", New Object() {userstring})
    End Sub
    
    ''' <summary>
    ''' The Begin and Async forms carry no XmlElementAttribute of their own. The nullable setting
    ''' still applies, because serialization uses the attribute metadata of the synchronous method
    ''' named in the call.
    ''' </summary>
    Public Function BeginUpdateLLDPDynamicNameUserString(ByVal userstring As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLLDPDynamicNameUserString", New Object() {userstring}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPDynamicNameUserString(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the user string update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPDynamicNameUserStringAsync(ByVal userstring As String)
        ' No user state is attached.
        Me.UpdateLLDPDynamicNameUserStringAsync(userstring, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the user string update through the stored delegate. A Nothing userstring is sent as
    ''' nil, as in the blocking form.
    ''' </summary>
    Public Overloads Sub UpdateLLDPDynamicNameUserStringAsync(ByVal userstring As String, ByVal userState As Object)
        If (Me.UpdateLLDPDynamicNameUserStringOperationCompleted Is Nothing) Then
            Me.UpdateLLDPDynamicNameUserStringOperationCompleted = AddressOf Me.OnUpdateLLDPDynamicNameUserStringOperationCompleted
        End If
        Me.InvokeAsync("UpdateLLDPDynamicNameUserString", New Object() {userstring}, Me.UpdateLLDPDynamicNameUserStringOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion adapter for the user string update. It forwards only status fields.
    ''' </summary>
    Private Sub OnUpdateLLDPDynamicNameUserStringOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPDynamicNameUserStringCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPDynamicNameUserStringCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The reply element userstring is nullable, so a nil element in the reply deserializes to
    ''' Nothing. Callers must handle a Nothing result.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPDynamicNameUserStrin"& _ 
        "g", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLLDPDynamicNameUserString() As <System.Xml.Serialization.XmlElementAttribute("userstring", IsNullable:=true)> String
        Dim results() As Object = Me.Invoke("GetLLDPDynamicNameUserString", New Object(-1) {})
        ' CType from Object to String passes Nothing through unchanged rather than failing.
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetLLDPDynamicNameUserString(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLLDPDynamicNameUserString", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' The String cast after EndInvoke has the same Nothing behavior as the blocking form.
    ''' </summary>
    Public Function EndGetLLDPDynamicNameUserString(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetLLDPDynamicNameUserStringAsync()
        Me.GetLLDPDynamicNameUserStringAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the user string read with no parameters.
    ''' </summary>
    Public Overloads Sub GetLLDPDynamicNameUserStringAsync(ByVal userState As Object)
        If (Me.GetLLDPDynamicNameUserStringOperationCompleted Is Nothing) Then
            Me.GetLLDPDynamicNameUserStringOperationCompleted = AddressOf Me.OnGetLLDPDynamicNameUserStringOperationCompleted
        End If
        Me.InvokeAsync("GetLLDPDynamicNameUserString", New Object(-1) {}, Me.GetLLDPDynamicNameUserStringOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the user string event with the Results array only when a handler is attached.
    ''' </summary>
    Private Sub OnGetLLDPDynamicNameUserStringOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLLDPDynamicNameUserStringCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLLDPDynamicNameUserStringCompleted(Me, New GetLLDPDynamicNameUserStringCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' With Wrapped style the parameter name itself becomes the element name on the wire, so this
    ''' value is sent as interval. Renaming the parameter changes the request the service receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPFastStartCount", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPFastStartCount(ByVal interval As Integer)
        ' Boxes the Integer into the single-element array for the interval element.
        Me.Invoke("UpdateLLDPFastStartCount", New Object() {interval})
    End Sub
    
    ''' <summary>
    ''' The Begin form must use the same operation name and parameter order as the blocking call.
    ''' </summary>
    Public Function BeginUpdateLLDPFastStartCount(ByVal interval As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLLDPFastStartCount", New Object() {interval}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPFastStartCount(ByVal asyncResult As System.IAsyncResult)
        ' Surfaces any failure of the count update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPFastStartCountAsync(ByVal interval As Integer)
        ' Passes Nothing as the caller token.
        Me.UpdateLLDPFastStartCountAsync(interval, Nothing)
    End Sub
    
    ''' <summary>
    ''' Lazily creates the stored delegate, then sends interval asynchronously.
    ''' </summary>
    Public Overloads Sub UpdateLLDPFastStartCountAsync(ByVal interval As Integer, ByVal userState As Object)
        If (Me.UpdateLLDPFastStartCountOperationCompleted Is Nothing) Then
            Me.UpdateLLDPFastStartCountOperationCompleted = AddressOf Me.OnUpdateLLDPFastStartCountOperationCompleted
        End If
        Me.InvokeAsync("UpdateLLDPFastStartCount", New Object() {interval}, Me.UpdateLLDPFastStartCountOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The count update returns nothing, so only Error, Cancelled and UserState reach subscribers.
    ''' </summary>
    Private Sub OnUpdateLLDPFastStartCountOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPFastStartCountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPFastStartCountCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The reply value is read from a child element named interval, the same name that the update
    ''' sends.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPFastStartCount", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLLDPFastStartCount() As <System.Xml.Serialization.XmlElementAttribute("interval")> Integer
        ' Zero inputs. The reply's unwrapped children come back in the results array.
        Dim results() As Object = Me.Invoke("GetLLDPFastStartCount", New Object(-1) {})
        ' Unboxes the first reply child to Integer.
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetLLDPFastStartCount(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLLDPFastStartCount", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Throws on failure. Otherwise it unboxes index 0 as the blocking form does.
    ''' </summary>
    Public Function EndGetLLDPFastStartCount(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Calls the userState overload with Nothing.
    ''' </summary>
    Public Overloads Sub GetLLDPFastStartCountAsync()
        Me.GetLLDPFastStartCountAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the count read without blocking.
    ''' </summary>
    Public Overloads Sub GetLLDPFastStartCountAsync(ByVal userState As Object)
        If (Me.GetLLDPFastStartCountOperationCompleted Is Nothing) Then
            Me.GetLLDPFastStartCountOperationCompleted = AddressOf Me.OnGetLLDPFastStartCountOperationCompleted
        End If
        Me.InvokeAsync("GetLLDPFastStartCount", New Object(-1) {}, Me.GetLLDPFastStartCountOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes the raw Results array on to the typed args.
    ''' </summary>
    Private Sub OnGetLLDPFastStartCountOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLLDPFastStartCountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLLDPFastStartCountCompleted(Me, New GetLLDPFastStartCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Nullable string parameter: a Nothing location is written as a nil location element rather
    ''' than omitted.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPMEDELINLocation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPMEDELINLocation(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal location As String)
        ' Sends location as the only child of the wrapped request.
        Me.Invoke("UpdateLLDPMEDELINLocation", New Object() {location})
    End Sub
    
    ''' <summary>
    ''' Begin form. The nullable rule comes from the attributed synchronous method that the name
    ''' string refers to.
    ''' </summary>
    Public Function BeginUpdateLLDPMEDELINLocation(ByVal location As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLLDPMEDELINLocation", New Object() {location}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPMEDELINLocation(ByVal asyncResult As System.IAsyncResult)
        ' Completes the location update and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPMEDELINLocationAsync(ByVal location As String)
        ' No user state is attached to this call.
        Me.UpdateLLDPMEDELINLocationAsync(location, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy delegate setup, specific to the location update.
    ''' </summary>
    Public Overloads Sub UpdateLLDPMEDELINLocationAsync(ByVal location As String, ByVal userState As Object)
        If (Me.UpdateLLDPMEDELINLocationOperationCompleted Is Nothing) Then
            Me.UpdateLLDPMEDELINLocationOperationCompleted = AddressOf Me.OnUpdateLLDPMEDELINLocationOperationCompleted
        End If
        Me.InvokeAsync("UpdateLLDPMEDELINLocation", New Object() {location}, Me.UpdateLLDPMEDELINLocationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the status of the location update to subscribers, if there are any.
    ''' </summary>
    Private Sub OnUpdateLLDPMEDELINLocationOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLLDPMEDELINLocationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPMEDELINLocationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The two literals join into one SOAPAction string. The request wraps a single state child in
    ''' the API namespace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPOverLocalMeshSta"& _ 
        "te", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPOverLocalMeshState(ByVal state As EnabledDisabled)
        ' The enum value is boxed and serialized by name under the state element.
        Me.Invoke("UpdateLLDPOverLocalMeshState", New Object() {state})
    End Sub
    
    Public Function BeginUpdateLLDPOverLocalMeshState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form for the mesh state update. It passes the caller's callback and state through
        ' unchanged.
        Return Me.BeginInvoke("UpdateLLDPOverLocalMeshState", New Object() {state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPOverLocalMeshState(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion if needed and rethrows any error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPOverLocalMeshStateAsync(ByVal state As EnabledDisabled)
        ' Forwards to the overload that takes a caller token, passing Nothing.
        Me.UpdateLLDPOverLocalMeshStateAsync(state, Nothing)
    End Sub
    
End Class
