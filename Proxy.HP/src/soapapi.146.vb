' Exposes remote SOAP operations over HTTP as methods of a client proxy, and offers each operation
' in three calling styles that all route through the base protocol class. The blocking method
' passes the operation name and an argument array to Invoke. Invoke serializes them using the
' attributes on that same method and returns the response parts as an object array. The Begin/End
' pair does the same work through BeginInvoke and EndInvoke. The Async overloads call InvokeAsync
' with a callback delegate cached in a per-operation field, and the matching private handler turns
' the base completion arguments into the public Completed event.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion handler for the GetDiscoveredSCDevices event-based call. InvokeAsync hands it the
    ''' base completion arguments typed only as Object.
    ''' </summary>
    Private Sub OnGetDiscoveredSCDevicesOperationCompleted(ByVal arg As Object)
        ' GetDiscoveredSCDevicesCompletedEvent is the hidden backing delegate of the VB event, so
        ' it is Nothing when no handler is attached. In that case the outcome, including any
        ' error, is dropped without notice.
        If (Not (Me.GetDiscoveredSCDevicesCompletedEvent) Is Nothing) Then
            ' InvokeAsync delivers an InvokeCompletedEventArgs, so the direct cast recovers
            ' Results, Error, Cancelled and UserState in one object.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is passed on so the typed event args can expose the decoded
            ' response. Error and Cancelled tell the subscriber whether that response is usable.
            RaiseEvent GetDiscoveredSCDevicesCompleted(Me, New GetDiscoveredSCDevicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The attribute supplies the SOAPAction header and the request and response namespaces.
    ''' Literal use with Wrapped style means the body is a single element named after the operation,
    ''' with one child per parameter, here none.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteOpenGlobalTransaction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteOpenGlobalTransaction()
        ' New Object(-1) {} is a zero-length array, because an upper bound of -1 in VB gives no
        ' elements. The name string must match this method's own name, since Invoke reads the SOAP
        ' attributes from the method with that name. A SOAP fault from the service comes back as a
        ' thrown exception.
        Me.Invoke("ExecuteOpenGlobalTransaction", New Object(-1) {})
    End Sub
    
    ''' <summary>
    ''' Sends the same request without blocking. The callback runs when the response arrives, and
    ''' asyncState is returned through the IAsyncResult.
    ''' </summary>
    Public Function BeginExecuteOpenGlobalTransaction(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExecuteOpenGlobalTransaction", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Expects the IAsyncResult produced by BeginExecuteOpenGlobalTransaction. It waits if the call
    ''' is still running and rethrows any failure, so it should be called even though nothing is
    ''' returned.
    ''' </summary>
    Public Sub EndExecuteOpenGlobalTransaction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Shorthand that starts the event-based call with no user state, so handlers see Nothing in
    ''' UserState.
    ''' </summary>
    Public Overloads Sub ExecuteOpenGlobalTransactionAsync()
        Me.ExecuteOpenGlobalTransactionAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Returns immediately and reports the outcome through ExecuteOpenGlobalTransactionCompleted
    ''' instead of a return value.
    ''' </summary>
    Public Overloads Sub ExecuteOpenGlobalTransactionAsync(ByVal userState As Object)
        ' The callback delegate is created on first use and kept in the field, so later calls
        ' reuse one delegate instead of allocating a new one each time.
        If (Me.ExecuteOpenGlobalTransactionOperationCompleted Is Nothing) Then
            Me.ExecuteOpenGlobalTransactionOperationCompleted = AddressOf Me.OnExecuteOpenGlobalTransactionOperationCompleted
        End If
        ' userState travels unchanged to the completion handler, which lets a caller that starts
        ' several calls tell their completions apart.
        Me.InvokeAsync("ExecuteOpenGlobalTransaction", New Object(-1) {}, Me.ExecuteOpenGlobalTransactionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The operation returns no value, so this handler forwards only the error, the cancellation
    ''' flag and the user state.
    ''' </summary>
    Private Sub OnExecuteOpenGlobalTransactionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteOpenGlobalTransactionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' AsyncCompletedEventArgs is used rather than a typed subclass because there is no
            ' response value to carry, and invokeArgs.Results is not read.
            RaiseEvent ExecuteOpenGlobalTransactionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' One parameter, so the wrapped request holds a single child element named transactionClose
    ''' inside the operation element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteCloseGlobalTransaction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteCloseGlobalTransaction(ByVal transactionClose As TransactionClose)
        ' The one-element array must line up with the parameter list above. Adding or reordering
        ' parameters needs the same change here and in the Begin and Async variants.
        Me.Invoke("ExecuteCloseGlobalTransaction", New Object() {transactionClose})
    End Sub
    
    ''' <summary>
    ''' Builds the argument array exactly as the blocking call does, so the message sent is
    ''' identical and only the waiting differs.
    ''' </summary>
    Public Function BeginExecuteCloseGlobalTransaction(ByVal transactionClose As TransactionClose, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExecuteCloseGlobalTransaction", New Object() {transactionClose}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes a call started by BeginExecuteCloseGlobalTransaction. Exceptions from the request
    ''' surface here, not in the Begin call.
    ''' </summary>
    Public Sub EndExecuteCloseGlobalTransaction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards to the full overload with a Nothing user state.
    ''' </summary>
    Public Overloads Sub ExecuteCloseGlobalTransactionAsync(ByVal transactionClose As TransactionClose)
        Me.ExecuteCloseGlobalTransactionAsync(transactionClose, Nothing)
    End Sub
    
    ''' <summary>
    ''' Uses the same lazy delegate caching as every other Async method in the class, then queues
    ''' the request with transactionClose as its only argument.
    ''' </summary>
    Public Overloads Sub ExecuteCloseGlobalTransactionAsync(ByVal transactionClose As TransactionClose, ByVal userState As Object)
        If (Me.ExecuteCloseGlobalTransactionOperationCompleted Is Nothing) Then
            Me.ExecuteCloseGlobalTransactionOperationCompleted = AddressOf Me.OnExecuteCloseGlobalTransactionOperationCompleted
        End If
        Me.InvokeAsync("ExecuteCloseGlobalTransaction", New Object() {transactionClose}, Me.ExecuteCloseGlobalTransactionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises ExecuteCloseGlobalTransactionCompleted only when at least one handler is subscribed.
    ''' </summary>
    Private Sub OnExecuteCloseGlobalTransactionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteCloseGlobalTransactionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteCloseGlobalTransactionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Parameterless, like ExecuteOpenGlobalTransaction, but with its own action and operation
    ''' element name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteResetGlobalTransaction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteResetGlobalTransaction()
        ' Sends an empty argument array. The response carries no value, so the array Invoke
        ' returns is discarded.
        Me.Invoke("ExecuteResetGlobalTransaction", New Object(-1) {})
    End Sub
    
    ''' <summary>
    ''' Starts the reset request asynchronously with the same empty argument array.
    ''' </summary>
    Public Function BeginExecuteResetGlobalTransaction(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExecuteResetGlobalTransaction", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for and completes the reset call. This is where a fault raised by the service is
    ''' rethrown.
    ''' </summary>
    Public Sub EndExecuteResetGlobalTransaction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as the user state to the two-argument overload.
    ''' </summary>
    Public Overloads Sub ExecuteResetGlobalTransactionAsync()
        Me.ExecuteResetGlobalTransactionAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches OnExecuteResetGlobalTransactionOperationCompleted in its field on first use and then
    ''' queues the request.
    ''' </summary>
    Public Overloads Sub ExecuteResetGlobalTransactionAsync(ByVal userState As Object)
        If (Me.ExecuteResetGlobalTransactionOperationCompleted Is Nothing) Then
            Me.ExecuteResetGlobalTransactionOperationCompleted = AddressOf Me.OnExecuteResetGlobalTransactionOperationCompleted
        End If
        Me.InvokeAsync("ExecuteResetGlobalTransaction", New Object(-1) {}, Me.ExecuteResetGlobalTransactionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports only completion status, because the reset operation returns nothing.
    ''' </summary>
    Private Sub OnExecuteResetGlobalTransactionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteResetGlobalTransactionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteResetGlobalTransactionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' ledsOperatingMode is serialized as the single child element of the wrapped
    ''' UpdateLEDsOperatingMode request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLEDsOperatingMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLEDsOperatingMode(ByVal ledsOperatingMode As LEDsOperatingMode)
        ' The array order here defines the order of child elements in the request.
        Me.Invoke("UpdateLEDsOperatingMode", New Object() {ledsOperatingMode})
    End Sub
    
    ''' <summary>
    ''' Uses the same one-element argument array as the blocking call.
    ''' </summary>
    Public Function BeginUpdateLEDsOperatingMode(ByVal ledsOperatingMode As LEDsOperatingMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLEDsOperatingMode", New Object() {ledsOperatingMode}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the update call. Nothing is returned, but failures are rethrown here.
    ''' </summary>
    Public Sub EndUpdateLEDsOperatingMode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Starts the update with a Nothing user state.
    ''' </summary>
    Public Overloads Sub UpdateLEDsOperatingModeAsync(ByVal ledsOperatingMode As LEDsOperatingMode)
        Me.UpdateLEDsOperatingModeAsync(ledsOperatingMode, Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches the completion delegate once, then starts the request without blocking.
    ''' </summary>
    Public Overloads Sub UpdateLEDsOperatingModeAsync(ByVal ledsOperatingMode As LEDsOperatingMode, ByVal userState As Object)
        If (Me.UpdateLEDsOperatingModeOperationCompleted Is Nothing) Then
            Me.UpdateLEDsOperatingModeOperationCompleted = AddressOf Me.OnUpdateLEDsOperatingModeOperationCompleted
        End If
        Me.InvokeAsync("UpdateLEDsOperatingMode", New Object() {ledsOperatingMode}, Me.UpdateLEDsOperatingModeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The update has no result, so the handler builds plain AsyncCompletedEventArgs.
    ''' </summary>
    Private Sub OnUpdateLEDsOperatingModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLEDsOperatingModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLEDsOperatingModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The XmlElementAttribute on the return type tells the deserializer to read the result from a
    ''' response element named ledsOperatingMode.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLEDsOperatingMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLEDsOperatingMode() As <System.Xml.Serialization.XmlElementAttribute("ledsOperatingMode")> LEDsOperatingMode
        ' The request is empty. With a return value and no ByRef parameters, the returned array
        ' holds just that one value.
        Dim results() As Object = Me.Invoke("GetLEDsOperatingMode", New Object(-1) {})
        ' results(0) is the return value, and CType converts it from Object back to
        ' LEDsOperatingMode.
        Return CType(results(0),LEDsOperatingMode)
    End Function
    
    ''' <summary>
    ''' Same empty request as the blocking call, started without waiting.
    ''' </summary>
    Public Function BeginGetLEDsOperatingMode(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLEDsOperatingMode", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' After EndInvoke has waited and rethrown any failure, reads results(0) just as the blocking
    ''' call does.
    ''' </summary>
    Public Function EndGetLEDsOperatingMode(ByVal asyncResult As System.IAsyncResult) As LEDsOperatingMode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),LEDsOperatingMode)
    End Function
    
    ''' <summary>
    ''' Shorthand with a Nothing user state.
    ''' </summary>
    Public Overloads Sub GetLEDsOperatingModeAsync()
        Me.GetLEDsOperatingModeAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' The mode is not returned here; it arrives later in GetLEDsOperatingModeCompleted.
    ''' </summary>
    Public Overloads Sub GetLEDsOperatingModeAsync(ByVal userState As Object)
        If (Me.GetLEDsOperatingModeOperationCompleted Is Nothing) Then
            Me.GetLEDsOperatingModeOperationCompleted = AddressOf Me.OnGetLEDsOperatingModeOperationCompleted
        End If
        Me.InvokeAsync("GetLEDsOperatingMode", New Object(-1) {}, Me.GetLEDsOperatingModeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handler for the read operation, which, unlike the void operations, has a result to pass on.
    ''' </summary>
    Private Sub OnGetLEDsOperatingModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLEDsOperatingModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' GetLEDsOperatingModeCompletedEventArgs receives the whole Results array, so
            ' subscribers read the mode from the event args rather than from a return value.
            RaiseEvent GetLEDsOperatingModeCompleted(Me, New GetLEDsOperatingModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action string is split over two lines with &amp; _, and the joined text must still equal
    ''' the full action for this operation. IsNullable on entityName means a Nothing name is sent as
    ''' an element marked nil instead of being left out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateLEDsOperatingM"& _ 
        "ode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateLEDsOperatingMode(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal ledsOperatingMode As LEDsOperatingMode)
        ' Three arguments in signature order: level, entityName, then ledsOperatingMode.
        Me.Invoke("ControlledNetworkUpdateLEDsOperatingMode", New Object() {level, entityName, ledsOperatingMode})
    End Sub
    
    ''' <summary>
    ''' Sends the same three-element array as the blocking call, without blocking.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateLEDsOperatingMode(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal ledsOperatingMode As LEDsOperatingMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateLEDsOperatingMode", New Object() {level, entityName, ledsOperatingMode}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the call started by BeginControlledNetworkUpdateLEDsOperatingMode and rethrows any
    ''' failure.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateLEDsOperatingMode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Adds a Nothing user state and forwards the three arguments unchanged.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateLEDsOperatingModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal ledsOperatingMode As LEDsOperatingMode)
        Me.ControlledNetworkUpdateLEDsOperatingModeAsync(level, entityName, ledsOperatingMode, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same caching and dispatch as the other Async methods, with the three-argument array.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateLEDsOperatingModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal ledsOperatingMode As LEDsOperatingMode, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateLEDsOperatingModeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateLEDsOperatingModeOperationCompleted = AddressOf Me.OnControlledNetworkUpdateLEDsOperatingModeOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateLEDsOperatingMode", New Object() {level, entityName, ledsOperatingMode}, Me.ControlledNetworkUpdateLEDsOperatingModeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Void operation, so the handler forwards only status and user state.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateLEDsOperatingModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateLEDsOperatingModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateLEDsOperatingModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends level and a nillable entityName, and returns the mode found in the ledsOperatingMode
    ''' response element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetLEDsOperatingMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetLEDsOperatingMode(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlElementAttribute("ledsOperatingMode")> LEDsOperatingMode
        ' Only the two inputs go into the request array.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetLEDsOperatingMode", New Object() {level, entityName})
        Return CType(results(0),LEDsOperatingMode)
    End Function
    
    ''' <summary>
    ''' Starts the same two-argument request asynchronously.
    ''' </summary>
    Public Function BeginControlledNetworkGetLEDsOperatingMode(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetLEDsOperatingMode", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the response and converts results(0) to the mode.
    ''' </summary>
    Public Function EndControlledNetworkGetLEDsOperatingMode(ByVal asyncResult As System.IAsyncResult) As LEDsOperatingMode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),LEDsOperatingMode)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing user state.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetLEDsOperatingModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetLEDsOperatingModeAsync(level, entityName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches the delegate on first use and queues the two-argument request.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetLEDsOperatingModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetLEDsOperatingModeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetLEDsOperatingModeOperationCompleted = AddressOf Me.OnControlledNetworkGetLEDsOperatingModeOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetLEDsOperatingMode", New Object() {level, entityName}, Me.ControlledNetworkGetLEDsOperatingModeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This handler carries a result, unlike the update handlers.
    ''' </summary>
    Private Sub OnControlledNetworkGetLEDsOperatingModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetLEDsOperatingModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args get the full Results array, from which the subscriber reads the
            ' returned mode.
            RaiseEvent ControlledNetworkGetLEDsOperatingModeCompleted(Me, New ControlledNetworkGetLEDsOperatingModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action is again joined from two literals. The request carries level, a nillable
    ''' entityName and an EnabledDisabled state.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateLEDsOperatingM"& _ 
        "odeInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateLEDsOperatingModeInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' The argument order matches the signature: level, entityName, state.
        Me.Invoke("ControlledNetworkUpdateLEDsOperatingModeInheritance", New Object() {level, entityName, state})
    End Sub
    
    ''' <summary>
    ''' Builds the same three-element array for the non-blocking start.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateLEDsOperatingModeInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateLEDsOperatingModeInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes the call and rethrows any error from the service.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateLEDsOperatingModeInheritance(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Supplies Nothing as the user state.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateLEDsOperatingModeInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        Me.ControlledNetworkUpdateLEDsOperatingModeInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Uses the lazily created delegate for this operation, then queues the request.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateLEDsOperatingModeInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateLEDsOperatingModeInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateLEDsOperatingModeInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateLEDsOperatingModeInheritanceOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateLEDsOperatingModeInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateLEDsOperatingModeInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' No return value, so only the completion status and user state reach subscribers.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateLEDsOperatingModeInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateLEDsOperatingModeInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateLEDsOperatingModeInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response carries three parts: the state is the return value, and fromLevel and
    ''' parentName are ByRef outputs. Only level and entityName appear in the request array, so the
    ''' values passed in for the ByRef parameters are never sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetLEDsOperatingMode"& _ 
        "Inheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetLEDsOperatingModeInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Whatever the caller stored in fromLevel and parentName before the call is ignored,
        ' because only level and entityName are placed in the request.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetLEDsOperatingModeInheritance", New Object() {level, entityName})
        ' The response array puts the return value first and the outputs after it in declaration
        ' order. For a three-element results array {state, level, name}, fromLevel takes index 1
        ' and parentName takes index 2.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        ' The return value at index 0 is converted last, after both ByRef outputs have been
        ' assigned.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' The Begin call takes no ByRef outputs; the caller supplies them later to the End method.
    ''' </summary>
    Public Function BeginControlledNetworkGetLEDsOperatingModeInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetLEDsOperatingModeInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the same three-part layout as the blocking call: results(1) goes to fromLevel,
    ''' results(2) goes to parentName, and results(0) is returned.
    ''' </summary>
    Public Function EndControlledNetworkGetLEDsOperatingModeInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Starts the inheritance query with a Nothing user state.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetLEDsOperatingModeInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetLEDsOperatingModeInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    ''' <summary>
    ''' The outputs are not returned here; they reach subscribers through the Completed event.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetLEDsOperatingModeInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetLEDsOperatingModeInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetLEDsOperatingModeInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetLEDsOperatingModeInheritanceOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetLEDsOperatingModeInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetLEDsOperatingModeInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handler for the three-part inheritance response.
    ''' </summary>
    Private Sub OnControlledNetworkGetLEDsOperatingModeInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetLEDsOperatingModeInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full Results array is passed on, so the typed args can reach the state and both
            ' output values.
            RaiseEvent ControlledNetworkGetLEDsOperatingModeInheritanceCompleted(Me, New ControlledNetworkGetLEDsOperatingModeInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' listName and macList are both nillable strings, so Nothing sends nil elements. The macList
    ''' text is not checked or parsed here and is sent exactly as given.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddMACList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddMACList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal listName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macList As String)
        ' The two strings are sent in signature order.
        Me.Invoke("AddMACList", New Object() {listName, macList})
    End Sub
    
    ''' <summary>
    ''' Sends the same two strings asynchronously.
    ''' </summary>
    Public Function BeginAddMACList(ByVal listName As String, ByVal macList As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddMACList", New Object() {listName, macList}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the add and rethrows any fault returned by the service.
    ''' </summary>
    Public Sub EndAddMACList(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing user state.
    ''' </summary>
    Public Overloads Sub AddMACListAsync(ByVal listName As String, ByVal macList As String)
        Me.AddMACListAsync(listName, macList, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based add, reported through the operation's Completed event.
    ''' </summary>
    Public Overloads Sub AddMACListAsync(ByVal listName As String, ByVal macList As String, ByVal userState As Object)
        If (Me.AddMACListOperationCompleted Is Nothing) Then
            Me.AddMACListOperationCompleted = AddressOf Me.OnAddMACListOperationCompleted
        End If
        ' Passes the delegate cached just above, together with userState, so the completion
        ' handler can raise the event later.
        Me.InvokeAsync("AddMACList", New Object() {listName, macList}, Me.AddMACListOperationCompleted, userState)
    End Sub
    
End Class
