' Acts as a client for a remote SOAP service, turning ordinary method calls into document/literal
' requests and returning the response values as .NET strings. Most operations come in four forms:
' a blocking call through Invoke, a Begin/End pair around an IAsyncResult, and event-based
' XxxAsync overloads that report through an XxxCompleted event. The response comes back as an
' object array whose slot 0 is the return value and whose later slots are ByRef outputs in
' parameter order. The event-based forms share one completion delegate field per operation,
' created on first use and reused after that. A Begin call must be paired with the matching End
' call on the IAsyncResult it returned.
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
    ''' Starts the update without blocking and returns at once. userState is handed back unchanged
    ''' in the completion event's arguments, so a caller with several updates in flight can tell
    ''' them apart.
    ''' </summary>
    Public Overloads Sub UpdateLocalConfigWispRoamingAccessProcedureAsync(ByVal vscName As String, ByVal accessProcedure As String, ByVal userState As Object)
        ' The completion delegate is built only on the first call for this proxy instance. Later
        ' calls reuse it, so the callback is not allocated again for each request.
        If (Me.UpdateLocalConfigWispRoamingAccessProcedureOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigWispRoamingAccessProcedureOperationCompleted = AddressOf Me.OnUpdateLocalConfigWispRoamingAccessProcedureOperationCompleted
        End If
        ' The argument array must hold vscName and then accessProcedure, matching the parameter
        ' order the operation serializes. When the response arrives, the stored delegate is run
        ' with the call's InvokeCompletedEventArgs.
        Me.InvokeAsync("UpdateLocalConfigWispRoamingAccessProcedure", New Object() {vscName, accessProcedure}, Me.UpdateLocalConfigWispRoamingAccessProcedureOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous update finishes. This operation returns no value, so only the
    ''' error, cancellation flag and userState are passed on, in a plain AsyncCompletedEventArgs. If
    ''' no handler is attached, nothing is raised and the outcome in arg goes unobserved.
    ''' </summary>
    Private Sub OnUpdateLocalConfigWispRoamingAccessProcedureOperationCompleted(ByVal arg As Object)
        ' In Visual Basic, an event named XxxCompleted has a hidden backing field named
        ' XxxCompletedEvent. It is Nothing when no handler is subscribed.
        If (Not (Me.UpdateLocalConfigWispRoamingAccessProcedureCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLocalConfigWispRoamingAccessProcedureCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Document/literal wrapped binding: the request is one element named after the operation, with
    ''' its parameters as child elements, and the first string is the SOAPAction header value.
    ''' IsNullable on vscName sends Nothing as an explicit nil element instead of leaving it out.
    ''' The returned string is read from the "accessProcedure" response element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigWispRoamingAccessP"& _ 
        "rocedure", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigWispRoamingAccessProcedure(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("accessProcedure", IsNullable:=true)> String
        ' Invoke finds the attribute metadata by method name, so this string has to match this
        ' method's own name. It blocks until the response is deserialized. A SOAP fault or
        ' transport failure comes back as an exception instead of a results array.
        Dim results() As Object = Me.Invoke("GetLocalConfigWispRoamingAccessProcedure", New Object() {vscName})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Sends the request and returns straight away. The caller either waits on the returned
    ''' IAsyncResult or gets called back through callback, and then passes that same IAsyncResult to
    ''' EndGetLocalConfigWispRoamingAccessProcedure.
    ''' </summary>
    Public Function BeginGetLocalConfigWispRoamingAccessProcedure(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalConfigWispRoamingAccessProcedure", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the call started by the Begin method if it has not finished yet. A failure from
    ''' that call is raised here, and on success slot 0 holds the access procedure string.
    ''' </summary>
    Public Function EndGetLocalConfigWispRoamingAccessProcedure(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState. Completion handlers therefore see a
    ''' Nothing UserState for calls made this way.
    ''' </summary>
    Public Overloads Sub GetLocalConfigWispRoamingAccessProcedureAsync(ByVal vscName As String)
        Me.GetLocalConfigWispRoamingAccessProcedureAsync(vscName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based read. The string result reaches subscribers through the Result-bearing arguments
    ''' built in the completion callback below, not through a return value.
    ''' </summary>
    Public Overloads Sub GetLocalConfigWispRoamingAccessProcedureAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetLocalConfigWispRoamingAccessProcedureOperationCompleted Is Nothing) Then
            Me.GetLocalConfigWispRoamingAccessProcedureOperationCompleted = AddressOf Me.OnGetLocalConfigWispRoamingAccessProcedureOperationCompleted
        End If
        Me.InvokeAsync("GetLocalConfigWispRoamingAccessProcedure", New Object() {vscName}, Me.GetLocalConfigWispRoamingAccessProcedureOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the update callbacks, this one passes the whole Results array into a dedicated
    ''' event-args type, so handlers can read the returned string as well as Error and Cancelled.
    ''' </summary>
    Private Sub OnGetLocalConfigWispRoamingAccessProcedureOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigWispRoamingAccessProcedureCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLocalConfigWispRoamingAccessProcedureCompleted(Me, New GetLocalConfigWispRoamingAccessProcedureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The SOAPAction string is split over two source lines and joined with &amp;, giving a single
    ''' action value. The binding settings match the other operations in this class.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigUHHIHeaderConten"& _ 
        "t", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigUHHIHeaderContent(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uhhiHeader As String)
        ' The response has no value for this operation, so the array that Invoke returns is
        ' ignored. A failure still surfaces as an exception from Invoke.
        Me.Invoke("UpdateLocalConfigUHHIHeaderContent", New Object() {vscName, uhhiHeader})
    End Sub
    
    ''' <summary>
    ''' Both arguments go into the request in declaration order, vscName first and then uhhiHeader,
    ''' as with the blocking form.
    ''' </summary>
    Public Function BeginUpdateLocalConfigUHHIHeaderContent(ByVal vscName As String, ByVal uhhiHeader As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLocalConfigUHHIHeaderContent", New Object() {vscName, uhhiHeader}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Gives no value back. It exists so the caller can wait for completion and see any error from
    ''' the call started by BeginUpdateLocalConfigUHHIHeaderContent.
    ''' </summary>
    Public Sub EndUpdateLocalConfigUHHIHeaderContent(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState to the three-argument overload, which holds the delegate
    ''' setup.
    ''' </summary>
    Public Overloads Sub UpdateLocalConfigUHHIHeaderContentAsync(ByVal vscName As String, ByVal uhhiHeader As String)
        Me.UpdateLocalConfigUHHIHeaderContentAsync(vscName, uhhiHeader, Nothing)
    End Sub
    
    ''' <summary>
    ''' Sets up the shared completion delegate on first use, then queues the request. Completion is
    ''' reported through UpdateLocalConfigUHHIHeaderContentCompleted.
    ''' </summary>
    Public Overloads Sub UpdateLocalConfigUHHIHeaderContentAsync(ByVal vscName As String, ByVal uhhiHeader As String, ByVal userState As Object)
        If (Me.UpdateLocalConfigUHHIHeaderContentOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigUHHIHeaderContentOperationCompleted = AddressOf Me.OnUpdateLocalConfigUHHIHeaderContentOperationCompleted
        End If
        Me.InvokeAsync("UpdateLocalConfigUHHIHeaderContent", New Object() {vscName, uhhiHeader}, Me.UpdateLocalConfigUHHIHeaderContentOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports completion with no result payload, only the error, cancellation flag and userState,
    ''' because this update returns nothing.
    ''' </summary>
    Private Sub OnUpdateLocalConfigUHHIHeaderContentOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalConfigUHHIHeaderContentCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLocalConfigUHHIHeaderContentCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the same per-VSC value that UpdateLocalConfigUHHIHeaderContent writes. The response
    ''' element is named "uhhiHeader", the same name as that method's second parameter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigUHHIHeaderContent", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigUHHIHeaderContent(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("uhhiHeader", IsNullable:=true)> String
        ' Slot 0 of the results is the "uhhiHeader" element, converted to String. A nil element
        ' comes back as Nothing.
        Dim results() As Object = Me.Invoke("GetLocalConfigUHHIHeaderContent", New Object() {vscName})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Asynchronous start of the header read. The result is collected only by calling
    ''' EndGetLocalConfigUHHIHeaderContent with the returned IAsyncResult.
    ''' </summary>
    Public Function BeginGetLocalConfigUHHIHeaderContent(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalConfigUHHIHeaderContent", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until done if needed, then takes slot 0 as the header string, the same conversion the
    ''' blocking form uses.
    ''' </summary>
    Public Function EndGetLocalConfigUHHIHeaderContent(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Delegates with userState Nothing.
    ''' </summary>
    Public Overloads Sub GetLocalConfigUHHIHeaderContentAsync(ByVal vscName As String)
        Me.GetLocalConfigUHHIHeaderContentAsync(vscName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Uses its own completion delegate field, separate from the one for the update of the same
    ''' setting, so both kinds of call can be pending at the same time.
    ''' </summary>
    Public Overloads Sub GetLocalConfigUHHIHeaderContentAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetLocalConfigUHHIHeaderContentOperationCompleted Is Nothing) Then
            Me.GetLocalConfigUHHIHeaderContentOperationCompleted = AddressOf Me.OnGetLocalConfigUHHIHeaderContentOperationCompleted
        End If
        Me.InvokeAsync("GetLocalConfigUHHIHeaderContent", New Object() {vscName}, Me.GetLocalConfigUHHIHeaderContentOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps Results in the operation-specific args type, so a subscriber reads the header string
    ''' from the event arguments.
    ''' </summary>
    Private Sub OnGetLocalConfigUHHIHeaderContentOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigUHHIHeaderContentCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLocalConfigUHHIHeaderContentCompleted(Me, New GetLocalConfigUHHIHeaderContentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no request arguments and fills four ByRef outputs. XmlSerializer treats ByRef
    ''' parameters as response elements, which is why they are marked nillable like input strings.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSystemInfo", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSystemInfo(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef firmwareRevision As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef bootRevision As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef serialNumber As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef hardwareRevision As String) As <System.Xml.Serialization.XmlElementAttribute("productName", IsNullable:=true)> String
        ' New Object(-1) {} is an empty array, because an upper bound of -1 gives zero elements,
        ' and the request therefore carries no child elements. The response array has five slots:
        ' index 0 for productName and indexes 1 to 4 for the ByRef parameters in declaration
        ' order.
        Dim results() As Object = Me.Invoke("GetSystemInfo", New Object(-1) {})
        ' Index mapping follows the parameter order: 1 is firmwareRevision, 2 bootRevision, 3
        ' serialNumber and 4 hardwareRevision. If the parameters are reordered, these indexes must
        ' move with them.
        firmwareRevision = CType(results(1),String)
        bootRevision = CType(results(2),String)
        serialNumber = CType(results(3),String)
        hardwareRevision = CType(results(4),String)
        ' productName, the declared return element, is always in slot 0, ahead of the outputs.
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetSystemInfo(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the no-argument request. The four outputs are only available after
        ' EndGetSystemInfo is called with the returned IAsyncResult.
        Return Me.BeginInvoke("GetSystemInfo", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same five-slot unpacking as the blocking GetSystemInfo. Slot 0 is the return value and slots
    ''' 1 to 4 fill the ByRef arguments supplied here.
    ''' </summary>
    Public Function EndGetSystemInfo(ByVal asyncResult As System.IAsyncResult, ByRef firmwareRevision As String, ByRef bootRevision As String, ByRef serialNumber As String, ByRef hardwareRevision As String) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        firmwareRevision = CType(results(1),String)
        bootRevision = CType(results(2),String)
        serialNumber = CType(results(3),String)
        hardwareRevision = CType(results(4),String)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetSystemInfoAsync()
        Me.GetSystemInfoAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Sends an empty parameter array, like the other GetSystemInfo forms. Completion goes through
    ''' GetSystemInfoCompleted.
    ''' </summary>
    Public Overloads Sub GetSystemInfoAsync(ByVal userState As Object)
        If (Me.GetSystemInfoOperationCompleted Is Nothing) Then
            Me.GetSystemInfoOperationCompleted = AddressOf Me.OnGetSystemInfoOperationCompleted
        End If
        Me.InvokeAsync("GetSystemInfo", New Object(-1) {}, Me.GetSystemInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSystemInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSystemInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full Results array is passed on, so a handler reading the event arguments can
            ' reach the product name and all four revision and serial values.
            RaiseEvent GetSystemInfoCompleted(Me, New GetSystemInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the new username and password as two nillable string elements, in that order. The
    ''' operation returns no value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAdminAccount", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAdminAccount(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newUsername As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newPassword As String)
        ' Waits for the response and ignores its empty result. Any SOAP fault is raised as an
        ' exception.
        Me.Invoke("UpdateAdminAccount", New Object() {newUsername, newPassword})
    End Sub
    
    ''' <summary>
    ''' Asynchronous start of the account update. EndUpdateAdminAccount has to be called with the
    ''' result to see whether the call failed.
    ''' </summary>
    Public Function BeginUpdateAdminAccount(ByVal newUsername As String, ByVal newPassword As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateAdminAccount", New Object() {newUsername, newPassword}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateAdminAccount(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateAdminAccountAsync(ByVal newUsername As String, ByVal newPassword As String)
        Me.UpdateAdminAccountAsync(newUsername, newPassword, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy delegate setup as the other event-based forms. Completion is reported through
    ''' UpdateAdminAccountCompleted, without a result value.
    ''' </summary>
    Public Overloads Sub UpdateAdminAccountAsync(ByVal newUsername As String, ByVal newPassword As String, ByVal userState As Object)
        If (Me.UpdateAdminAccountOperationCompleted Is Nothing) Then
            Me.UpdateAdminAccountOperationCompleted = AddressOf Me.OnUpdateAdminAccountOperationCompleted
        End If
        Me.InvokeAsync("UpdateAdminAccount", New Object() {newUsername, newPassword}, Me.UpdateAdminAccountOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the update finishes and forwards Error, Cancelled and UserState only.
    ''' </summary>
    Private Sub OnUpdateAdminAccountOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAdminAccountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateAdminAccountCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same request shape as UpdateAdminAccount, two nillable strings with username first, but sent
    ''' to a different operation and SOAPAction.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateOperatorAccount", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateOperatorAccount(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newUsername As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newPassword As String)
        Me.Invoke("UpdateOperatorAccount", New Object() {newUsername, newPassword})
    End Sub
    
    Public Function BeginUpdateOperatorAccount(ByVal newUsername As String, ByVal newPassword As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateOperatorAccount", New Object() {newUsername, newPassword}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateOperatorAccount(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateOperatorAccountAsync(ByVal newUsername As String, ByVal newPassword As String)
        Me.UpdateOperatorAccountAsync(newUsername, newPassword, Nothing)
    End Sub
    
    ''' <summary>
    ''' Uses the operator-account delegate field, so operator and admin updates pending at once are
    ''' reported through separate events.
    ''' </summary>
    Public Overloads Sub UpdateOperatorAccountAsync(ByVal newUsername As String, ByVal newPassword As String, ByVal userState As Object)
        If (Me.UpdateOperatorAccountOperationCompleted Is Nothing) Then
            Me.UpdateOperatorAccountOperationCompleted = AddressOf Me.OnUpdateOperatorAccountOperationCompleted
        End If
        Me.InvokeAsync("UpdateOperatorAccount", New Object() {newUsername, newPassword}, Me.UpdateOperatorAccountOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the operator-account update finishes. No result is carried.
    ''' </summary>
    Private Sub OnUpdateOperatorAccountOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateOperatorAccountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateOperatorAccountCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' No parameters and no result. The blocking form returns only after the service sends its
    ''' response, and a fault is raised as an exception.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteFactoryReset", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteFactoryReset()
        ' The empty parameter array matches the parameterless signature. Passing any elements
        ' would not match the method's metadata.
        Me.Invoke("ExecuteFactoryReset", New Object(-1) {})
    End Sub
    
    Public Function BeginExecuteFactoryReset(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start. The IAsyncResult must go back to EndExecuteFactoryReset to find out
        ' whether the operation failed.
        Return Me.BeginInvoke("ExecuteFactoryReset", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndExecuteFactoryReset(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ExecuteFactoryResetAsync()
        Me.ExecuteFactoryResetAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the request with the shared delegate. ExecuteFactoryResetCompleted reports completion
    ''' or error.
    ''' </summary>
    Public Overloads Sub ExecuteFactoryResetAsync(ByVal userState As Object)
        If (Me.ExecuteFactoryResetOperationCompleted Is Nothing) Then
            Me.ExecuteFactoryResetOperationCompleted = AddressOf Me.OnExecuteFactoryResetOperationCompleted
        End If
        Me.InvokeAsync("ExecuteFactoryReset", New Object(-1) {}, Me.ExecuteFactoryResetOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous factory-reset call ends. Only error, cancellation and userState
    ''' are passed to handlers.
    ''' </summary>
    Private Sub OnExecuteFactoryResetOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteFactoryResetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteFactoryResetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same empty-request, empty-response shape as ExecuteFactoryReset, but bound to a different
    ''' operation name and SOAPAction.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteConfigurationReset", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteConfigurationReset()
        Me.Invoke("ExecuteConfigurationReset", New Object(-1) {})
    End Sub
    
    Public Function BeginExecuteConfigurationReset(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExecuteConfigurationReset", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndExecuteConfigurationReset(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ExecuteConfigurationResetAsync()
        Me.ExecuteConfigurationResetAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Has its own completion delegate, separate from the factory-reset one, so each reset reports
    ''' through its own event.
    ''' </summary>
    Public Overloads Sub ExecuteConfigurationResetAsync(ByVal userState As Object)
        If (Me.ExecuteConfigurationResetOperationCompleted Is Nothing) Then
            Me.ExecuteConfigurationResetOperationCompleted = AddressOf Me.OnExecuteConfigurationResetOperationCompleted
        End If
        Me.InvokeAsync("ExecuteConfigurationReset", New Object(-1) {}, Me.ExecuteConfigurationResetOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports completion of the configuration reset without a result value.
    ''' </summary>
    Private Sub OnExecuteConfigurationResetOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteConfigurationResetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteConfigurationResetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The returned string is read from the "version" response element. The request carries no
    ''' parameters.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSOAPVersion", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSOAPVersion() As <System.Xml.Serialization.XmlElementAttribute("version", IsNullable:=true)> String
        ' Slot 0 is the only value in the response and is returned as String, or Nothing if the
        ' element is nil.
        Dim results() As Object = Me.Invoke("GetSOAPVersion", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetSOAPVersion(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSOAPVersion", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes a BeginGetSOAPVersion call and returns slot 0 converted to String.
    ''' </summary>
    Public Function EndGetSOAPVersion(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetSOAPVersionAsync()
        Me.GetSOAPVersionAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based version query. The string reaches handlers through GetSOAPVersionCompleted's
    ''' arguments.
    ''' </summary>
    Public Overloads Sub GetSOAPVersionAsync(ByVal userState As Object)
        If (Me.GetSOAPVersionOperationCompleted Is Nothing) Then
            Me.GetSOAPVersionOperationCompleted = AddressOf Me.OnGetSOAPVersionOperationCompleted
        End If
        Me.InvokeAsync("GetSOAPVersion", New Object(-1) {}, Me.GetSOAPVersionOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSOAPVersionOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSOAPVersionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The results array goes into the operation-specific args type, which is how handlers
            ' get at the version string.
            RaiseEvent GetSOAPVersionCompleted(Me, New GetSOAPVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' portId has no XmlElement attribute, so XmlSerializer writes it as a child element named
    ''' portId according to the PortId type. The address comes back in the "macAddress" element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPortMACAddress", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPortMACAddress(ByVal portId As PortId) As <System.Xml.Serialization.XmlElementAttribute("macAddress", IsNullable:=true)> String
        ' The single-element argument array carries portId. Slot 0 of the response is the address
        ' string.
        Dim results() As Object = Me.Invoke("GetPortMACAddress", New Object() {portId})
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetPortMACAddress(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous form with the same single argument. The address is obtained from
        ' EndGetPortMACAddress.
        Return Me.BeginInvoke("GetPortMACAddress", New Object() {portId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the call begun by BeginGetPortMACAddress, rethrowing any failure, and returns slot
    ''' 0 as the address.
    ''' </summary>
    Public Function EndGetPortMACAddress(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetPortMACAddressAsync(ByVal portId As PortId)
        Me.GetPortMACAddressAsync(portId, Nothing)
    End Sub
    
    ''' <summary>
    ''' Sets up the completion delegate on first use, then sends portId. The address arrives through
    ''' GetPortMACAddressCompleted.
    ''' </summary>
    Public Overloads Sub GetPortMACAddressAsync(ByVal portId As PortId, ByVal userState As Object)
        If (Me.GetPortMACAddressOperationCompleted Is Nothing) Then
            Me.GetPortMACAddressOperationCompleted = AddressOf Me.OnGetPortMACAddressOperationCompleted
        End If
        Me.InvokeAsync("GetPortMACAddress", New Object() {portId}, Me.GetPortMACAddressOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetPortMACAddressOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPortMACAddressCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results to the operation-specific args type, so handlers can read the MAC
            ' address string.
            RaiseEvent GetPortMACAddressCompleted(Me, New GetPortMACAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A single CountryCode argument is serialized as a child element named countryCode according
    ''' to that type. The operation returns nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateCountryCode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateCountryCode(ByVal countryCode As CountryCode)
        ' Blocks until the response arrives and ignores its empty result. A fault from the service
        ' is raised as an exception.
        Me.Invoke("UpdateCountryCode", New Object() {countryCode})
    End Sub
    
End Class
