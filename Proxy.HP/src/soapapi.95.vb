' Client-side calls to a remote SOAP service over HTTP, with one group of members per remote
' operation: a blocking call, a Begin/End pair for the IAsyncResult pattern, and an XxxAsync
' overload pair that reports through an XxxCompleted event. Every variant funnels into the base
' SoapHttpClientProtocol's Invoke, BeginInvoke/EndInvoke or InvokeAsync. Each names the operation
' by a string that must equal the name of the synchronous method carrying the SoapDocumentMethod
' attribute, because that method's metadata drives serialization. Results come back as an object
' array: element 0 is the return value and later elements are ByRef outputs. The event path lazily
' caches one callback delegate per operation and raises the event only when a handler is attached.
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
    ''' Completes a call started by the matching BeginGetAutomationHTTPServer; pass only the
    ''' IAsyncResult from that call. A SOAP fault or transport error raised during the call is
    ''' thrown from here, not from the Begin method.
    ''' </summary>
    Public Overloads Function EndGetAutomationHTTPServer(ByVal asyncResult As System.IAsyncResult, ByRef automationHTTPServerPort As Integer) As String
        ' EndInvoke returns the response values in declaration order. For this operation that is
        ' the string return value followed by the port output.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The port is the second response value, so it sits at index 1 and is copied into the
        ' ByRef argument before the string at index 0 is returned. Swapping these indexes would
        ' make both casts fail at run time.
        automationHTTPServerPort = CType(results(1),Integer)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' This overload passes Nothing as the user state. Completion handlers then receive Nothing in
    ''' UserState and cannot tell concurrent calls apart by that value.
    ''' </summary>
    Public Overloads Sub GetAutomationHTTPServerAsync()
        Me.GetAutomationHTTPServerAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based variant: returns at once, and the outcome arrives later through
    ''' GetAutomationHTTPServerCompleted. userState travels unchanged to the handler's UserState and
    ''' can be passed to the base CancelAsync to cancel this pending call.
    ''' </summary>
    Public Overloads Sub GetAutomationHTTPServerAsync(ByVal userState As Object)
        ' The delegate is created on the first call only and reused for every later call, so
        ' repeated requests do not allocate a new callback each time.
        If (Me.GetAutomationHTTPServerOperationCompleted Is Nothing) Then
            Me.GetAutomationHTTPServerOperationCompleted = AddressOf Me.OnGetAutomationHTTPServerOperationCompleted
        End If
        ' New Object(-1) {} is an empty array in Visual Basic (upper bound -1), meaning the
        ' operation takes no input parameters. InvokeAsync later calls the cached delegate with an
        ' InvokeCompletedEventArgs.
        Me.InvokeAsync("GetAutomationHTTPServer", New Object(-1) {}, Me.GetAutomationHTTPServerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the base class's completion notification and translates it into the public
    ''' completed event.
    ''' </summary>
    Private Overloads Sub OnGetAutomationHTTPServerOperationCompleted(ByVal arg As Object)
        ' If no handler is subscribed, the result, any error and the cancellation flag are dropped
        ' silently, and no event args are built.
        If (Not (Me.GetAutomationHTTPServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array goes to the operation-specific event args type together with
            ' Error, Cancelled and UserState. The handler should inspect Error and Cancelled
            ' before reading results.
            RaiseEvent GetAutomationHTTPServerCompleted(Me, New GetAutomationHTTPServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Document/literal, wrapped style: the parameters are serialized as child elements of a
    ''' wrapper element named after the operation, in the request namespace, without SOAP encoding.
    ''' The responses follow the same wrapping in the response namespace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRADIUSCalledStationIdP"& _ 
        "ort", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRADIUSCalledStationIdPort(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal port As String)
        ' Blocks until the response arrives. A server fault surfaces as an exception from Invoke.
        ' Nothing is read from the returned array because this operation has no outputs.
        Me.Invoke("UpdateRADIUSCalledStationIdPort", New Object() {port})
    End Sub
    
    ''' <summary>
    ''' The port is packed into the argument array in the same position it has in the synchronous
    ''' signature. The serializer maps the array to parameters by position, so the order must match.
    ''' </summary>
    Public Function BeginUpdateRADIUSCalledStationIdPort(ByVal port As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRADIUSCalledStationIdPort", New Object() {port}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke is still required even without a return value. It is where a fault or transport
    ''' error from the call is rethrown, and skipping it hides failures.
    ''' </summary>
    Public Sub EndUpdateRADIUSCalledStationIdPort(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' This overload supplies Nothing as the user state.
    ''' </summary>
    Public Overloads Sub UpdateRADIUSCalledStationIdPortAsync(ByVal port As String)
        Me.UpdateRADIUSCalledStationIdPortAsync(port, Nothing)
    End Sub
    
    ''' <summary>
    ''' Sends the port without blocking. Because the parameter is marked IsNullable, a Nothing port
    ''' goes out as an element flagged xsi:nil rather than being omitted.
    ''' </summary>
    Public Overloads Sub UpdateRADIUSCalledStationIdPortAsync(ByVal port As String, ByVal userState As Object)
        If (Me.UpdateRADIUSCalledStationIdPortOperationCompleted Is Nothing) Then
            Me.UpdateRADIUSCalledStationIdPortOperationCompleted = AddressOf Me.OnUpdateRADIUSCalledStationIdPortOperationCompleted
        End If
        ' The same cached delegate serves every call of this operation. Calls are told apart only
        ' by userState.
        Me.InvokeAsync("UpdateRADIUSCalledStationIdPort", New Object() {port}, Me.UpdateRADIUSCalledStationIdPortOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Update operations return no data, so this handler builds a plain AsyncCompletedEventArgs
    ''' instead of a type that carries results.
    ''' </summary>
    Private Overloads Sub OnUpdateRADIUSCalledStationIdPortOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRADIUSCalledStationIdPortCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are forwarded; invokeArgs.Results is ignored
            ' because the response carries no values.
            RaiseEvent UpdateRADIUSCalledStationIdPortCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return type's XmlElement attribute names the response element "port" and marks it
    ''' nullable, so a nil element deserializes to Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSCalledStationIdPort"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSCalledStationIdPort() As <System.Xml.Serialization.XmlElementAttribute("port", IsNullable:=true)> String
        ' An empty argument array is sent because the operation has no inputs.
        Dim results() As Object = Me.Invoke("GetRADIUSCalledStationIdPort", New Object(-1) {})
        ' Element 0 is the port string. It can be Nothing when the server returns a nil element.
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetRADIUSCalledStationIdPort(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRADIUSCalledStationIdPort", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Pairs with BeginGetRADIUSCalledStationIdPort and returns the same value as the blocking
    ''' call. Any error stored during the call is thrown here.
    ''' </summary>
    Public Function EndGetRADIUSCalledStationIdPort(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetRADIUSCalledStationIdPortAsync()
        Me.GetRADIUSCalledStationIdPortAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' The result is delivered through GetRADIUSCalledStationIdPortCompleted; the port is not
    ''' returned from this Sub.
    ''' </summary>
    Public Overloads Sub GetRADIUSCalledStationIdPortAsync(ByVal userState As Object)
        If (Me.GetRADIUSCalledStationIdPortOperationCompleted Is Nothing) Then
            Me.GetRADIUSCalledStationIdPortOperationCompleted = AddressOf Me.OnGetRADIUSCalledStationIdPortOperationCompleted
        End If
        Me.InvokeAsync("GetRADIUSCalledStationIdPort", New Object(-1) {}, Me.GetRADIUSCalledStationIdPortOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards completion only when at least one handler is attached.
    ''' </summary>
    Private Overloads Sub OnGetRADIUSCalledStationIdPortOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRADIUSCalledStationIdPortCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array is handed over whole; element 0 holds the port string.
            RaiseEvent GetRADIUSCalledStationIdPortCompleted(Me, New GetRADIUSCalledStationIdPortCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The input is an EnabledDisabled value serialized as a child element of the wrapper, in the
    ''' request namespace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateNOCAuthenticationMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateNOCAuthenticationMode(ByVal state As EnabledDisabled)
        ' The enum value is boxed into the argument array. The serializer writes it using the XML
        ' form defined for the EnabledDisabled type.
        Me.Invoke("UpdateNOCAuthenticationMode", New Object() {state})
    End Sub
    
    ''' <summary>
    ''' Same argument packing as the blocking call, so the request body is identical. Only the
    ''' completion mechanism differs.
    ''' </summary>
    Public Function BeginUpdateNOCAuthenticationMode(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateNOCAuthenticationMode", New Object() {state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateNOCAuthenticationMode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateNOCAuthenticationModeAsync(ByVal state As EnabledDisabled)
        Me.UpdateNOCAuthenticationModeAsync(state, Nothing)
    End Sub
    
    ''' <summary>
    ''' The lazy delegate setup here follows the same pattern as every other XxxAsync method in the
    ''' class.
    ''' </summary>
    Public Overloads Sub UpdateNOCAuthenticationModeAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateNOCAuthenticationModeOperationCompleted Is Nothing) Then
            Me.UpdateNOCAuthenticationModeOperationCompleted = AddressOf Me.OnUpdateNOCAuthenticationModeOperationCompleted
        End If
        Me.InvokeAsync("UpdateNOCAuthenticationMode", New Object() {state}, Me.UpdateNOCAuthenticationModeOperationCompleted, userState)
    End Sub
    
    Private Overloads Sub OnUpdateNOCAuthenticationModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateNOCAuthenticationModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateNOCAuthenticationModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response element is named "state" and is not nullable, so the returned value is always
    ''' an EnabledDisabled member rather than Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetNOCAuthenticationMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetNOCAuthenticationMode() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetNOCAuthenticationMode", New Object(-1) {})
        ' The boxed enum in element 0 is unboxed directly with CType.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetNOCAuthenticationMode(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetNOCAuthenticationMode", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unboxes element 0 exactly as the synchronous GetNOCAuthenticationMode does, after EndInvoke
    ''' has rethrown any stored error.
    ''' </summary>
    Public Function EndGetNOCAuthenticationMode(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetNOCAuthenticationModeAsync()
        Me.GetNOCAuthenticationModeAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Reuses the cached completion delegate and passes an empty argument array, because the
    ''' operation takes no inputs.
    ''' </summary>
    Public Overloads Sub GetNOCAuthenticationModeAsync(ByVal userState As Object)
        If (Me.GetNOCAuthenticationModeOperationCompleted Is Nothing) Then
            Me.GetNOCAuthenticationModeOperationCompleted = AddressOf Me.OnGetNOCAuthenticationModeOperationCompleted
        End If
        Me.InvokeAsync("GetNOCAuthenticationMode", New Object(-1) {}, Me.GetNOCAuthenticationModeOperationCompleted, userState)
    End Sub
    
    Private Overloads Sub OnGetNOCAuthenticationModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetNOCAuthenticationModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raw results are wrapped in the operation-specific args type. Element 0 holds the
            ' EnabledDisabled value.
            RaiseEvent GetNOCAuthenticationModeCompleted(Me, New GetNOCAuthenticationModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The revision is a ULong, so values from 0 up to the full unsigned 64-bit range can be sent.
    ''' Negative numbers cannot be expressed at this call site.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateCoordinatedModeConfigRe"& _ 
        "vision", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateCoordinatedModeConfigRevision(ByVal configRevision As ULong)
        ' The ULong is boxed into the argument array and written by the serializer as the
        ' configRevision element.
        Me.Invoke("UpdateCoordinatedModeConfigRevision", New Object() {configRevision})
    End Sub
    
    Public Function BeginUpdateCoordinatedModeConfigRevision(ByVal configRevision As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateCoordinatedModeConfigRevision", New Object() {configRevision}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateCoordinatedModeConfigRevision(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateCoordinatedModeConfigRevisionAsync(ByVal configRevision As ULong)
        Me.UpdateCoordinatedModeConfigRevisionAsync(configRevision, Nothing)
    End Sub
    
    ''' <summary>
    ''' Non-blocking send of the revision number; the outcome arrives through
    ''' UpdateCoordinatedModeConfigRevisionCompleted.
    ''' </summary>
    Public Overloads Sub UpdateCoordinatedModeConfigRevisionAsync(ByVal configRevision As ULong, ByVal userState As Object)
        If (Me.UpdateCoordinatedModeConfigRevisionOperationCompleted Is Nothing) Then
            Me.UpdateCoordinatedModeConfigRevisionOperationCompleted = AddressOf Me.OnUpdateCoordinatedModeConfigRevisionOperationCompleted
        End If
        Me.InvokeAsync("UpdateCoordinatedModeConfigRevision", New Object() {configRevision}, Me.UpdateCoordinatedModeConfigRevisionOperationCompleted, userState)
    End Sub
    
    Private Overloads Sub OnUpdateCoordinatedModeConfigRevisionOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateCoordinatedModeConfigRevisionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateCoordinatedModeConfigRevisionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response element is named "configRevision" and carries an unsigned 64-bit value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetCoordinatedModeConfigRevis"& _ 
        "ion", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCoordinatedModeConfigRevision() As <System.Xml.Serialization.XmlElementAttribute("configRevision")> ULong
        Dim results() As Object = Me.Invoke("GetCoordinatedModeConfigRevision", New Object(-1) {})
        ' Element 0 is unboxed back to ULong. A value written to the server by
        ' UpdateCoordinatedModeConfigRevision would come back through here unchanged only if the
        ' server stores it as is.
        Return CType(results(0),ULong)
    End Function
    
    Public Function BeginGetCoordinatedModeConfigRevision(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetCoordinatedModeConfigRevision", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the Begin call and unboxes element 0 to ULong, rethrowing any error captured
    ''' during the call.
    ''' </summary>
    Public Function EndGetCoordinatedModeConfigRevision(ByVal asyncResult As System.IAsyncResult) As ULong
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ULong)
    End Function
    
    Public Overloads Sub GetCoordinatedModeConfigRevisionAsync()
        Me.GetCoordinatedModeConfigRevisionAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetCoordinatedModeConfigRevisionAsync(ByVal userState As Object)
        If (Me.GetCoordinatedModeConfigRevisionOperationCompleted Is Nothing) Then
            Me.GetCoordinatedModeConfigRevisionOperationCompleted = AddressOf Me.OnGetCoordinatedModeConfigRevisionOperationCompleted
        End If
        Me.InvokeAsync("GetCoordinatedModeConfigRevision", New Object(-1) {}, Me.GetCoordinatedModeConfigRevisionOperationCompleted, userState)
    End Sub
    
    Private Overloads Sub OnGetCoordinatedModeConfigRevisionOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCoordinatedModeConfigRevisionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCoordinatedModeConfigRevisionCompleted(Me, New GetCoordinatedModeConfigRevisionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' There is only a Get operation for this state in the class; nothing here updates it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetControlledOperationalModeSt"& _ 
        "ate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetControlledOperationalModeState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetControlledOperationalModeState", New Object(-1) {})
        ' The result is unboxed from element 0 just like the other EnabledDisabled getters.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetControlledOperationalModeState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetControlledOperationalModeState", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetControlledOperationalModeState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetControlledOperationalModeStateAsync()
        Me.GetControlledOperationalModeStateAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetControlledOperationalModeStateAsync(ByVal userState As Object)
        If (Me.GetControlledOperationalModeStateOperationCompleted Is Nothing) Then
            Me.GetControlledOperationalModeStateOperationCompleted = AddressOf Me.OnGetControlledOperationalModeStateOperationCompleted
        End If
        Me.InvokeAsync("GetControlledOperationalModeState", New Object(-1) {}, Me.GetControlledOperationalModeStateOperationCompleted, userState)
    End Sub
    
    Private Overloads Sub OnGetControlledOperationalModeStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetControlledOperationalModeStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Element 0 of the forwarded Results array holds the EnabledDisabled state.
            RaiseEvent GetControlledOperationalModeStateCompleted(Me, New GetControlledOperationalModeStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' An action with neither inputs nor outputs: the request is an empty wrapper element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteApplyRadioConfiguratio"& _ 
        "n", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteApplyRadioConfiguration()
        ' Blocks until the server acknowledges the request. A failure surfaces as an exception
        ' because there is no return value to check.
        Me.Invoke("ExecuteApplyRadioConfiguration", New Object(-1) {})
    End Sub
    
    Public Function BeginExecuteApplyRadioConfiguration(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExecuteApplyRadioConfiguration", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndExecuteApplyRadioConfiguration(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' This overload passes Nothing as the user state.
    ''' </summary>
    Public Overloads Sub ExecuteApplyRadioConfigurationAsync()
        Me.ExecuteApplyRadioConfigurationAsync(Nothing)
    End Sub
    
    Public Overloads Sub ExecuteApplyRadioConfigurationAsync(ByVal userState As Object)
        If (Me.ExecuteApplyRadioConfigurationOperationCompleted Is Nothing) Then
            Me.ExecuteApplyRadioConfigurationOperationCompleted = AddressOf Me.OnExecuteApplyRadioConfigurationOperationCompleted
        End If
        Me.InvokeAsync("ExecuteApplyRadioConfiguration", New Object(-1) {}, Me.ExecuteApplyRadioConfigurationOperationCompleted, userState)
    End Sub
    
    Private Overloads Sub OnExecuteApplyRadioConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteApplyRadioConfigurationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Success is signalled only by Error being Nothing and Cancelled being False in the
            ' event args.
            RaiseEvent ExecuteApplyRadioConfigurationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A parameterless action, built the same way as ExecuteApplyRadioConfiguration.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteSwitchOperationalMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteSwitchOperationalMode()
        ' Sends an empty argument array and waits for the reply.
        Me.Invoke("ExecuteSwitchOperationalMode", New Object(-1) {})
    End Sub
    
    Public Function BeginExecuteSwitchOperationalMode(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExecuteSwitchOperationalMode", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndExecuteSwitchOperationalMode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ExecuteSwitchOperationalModeAsync()
        Me.ExecuteSwitchOperationalModeAsync(Nothing)
    End Sub
    
    Public Overloads Sub ExecuteSwitchOperationalModeAsync(ByVal userState As Object)
        If (Me.ExecuteSwitchOperationalModeOperationCompleted Is Nothing) Then
            Me.ExecuteSwitchOperationalModeOperationCompleted = AddressOf Me.OnExecuteSwitchOperationalModeOperationCompleted
        End If
        Me.InvokeAsync("ExecuteSwitchOperationalMode", New Object(-1) {}, Me.ExecuteSwitchOperationalModeOperationCompleted, userState)
    End Sub
    
    Private Overloads Sub OnExecuteSwitchOperationalModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteSwitchOperationalModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only the error, cancellation and user state, since the operation returns
            ' nothing.
            RaiseEvent ExecuteSwitchOperationalModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes two inputs: vscName, which is nullable and written as xsi:nil when Nothing, and an
    ''' EnabledDisabled state.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCL2FastAuthentic"& _ 
        "ation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCL2FastAuthentication(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' The argument order vscName, state must match the parameter order of this method, because
        ' the serializer maps the array by position.
        Me.Invoke("UpdateVirtualSCL2FastAuthentication", New Object() {vscName, state})
    End Sub
    
    Public Function BeginUpdateVirtualSCL2FastAuthentication(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateVirtualSCL2FastAuthentication", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCL2FastAuthentication(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCL2FastAuthenticationAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        Me.UpdateVirtualSCL2FastAuthenticationAsync(vscName, state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Both inputs are packed in the same order as the synchronous call. userState is forwarded to
    ''' the completion event.
    ''' </summary>
    Public Overloads Sub UpdateVirtualSCL2FastAuthenticationAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateVirtualSCL2FastAuthenticationOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCL2FastAuthenticationOperationCompleted = AddressOf Me.OnUpdateVirtualSCL2FastAuthenticationOperationCompleted
        End If
        Me.InvokeAsync("UpdateVirtualSCL2FastAuthentication", New Object() {vscName, state}, Me.UpdateVirtualSCL2FastAuthenticationOperationCompleted, userState)
    End Sub
    
    Private Overloads Sub OnUpdateVirtualSCL2FastAuthenticationOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCL2FastAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs is raised because the update returns no values.
            RaiseEvent UpdateVirtualSCL2FastAuthenticationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Has the same shape as UpdateVirtualSCL2FastAuthentication: a nullable vscName string
    ''' followed by an EnabledDisabled state.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCL3MobilityState"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCL3MobilityState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Positional packing again: vscName first, then state.
        Me.Invoke("UpdateVirtualSCL3MobilityState", New Object() {vscName, state})
    End Sub
    
    ''' <summary>
    ''' The APM start for this update. Finish it with EndUpdateVirtualSCL3MobilityState so that any
    ''' fault is observed.
    ''' </summary>
    Public Function BeginUpdateVirtualSCL3MobilityState(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateVirtualSCL3MobilityState", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCL3MobilityState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Convenience overload without a user state.
    ''' </summary>
    Public Overloads Sub UpdateVirtualSCL3MobilityStateAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Delegates to the three-argument overload with Nothing. That overload sets up the cached
        ' delegate and starts the call.
        Me.UpdateVirtualSCL3MobilityStateAsync(vscName, state, Nothing)
    End Sub
    
End Class
