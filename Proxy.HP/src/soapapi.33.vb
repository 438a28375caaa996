' Wraps a set of remote SOAP operations on PPPoE links and virtual SC entries so callers can run
' each one over HTTP in up to three ways: blocking, Begin/End with an IAsyncResult, or event-based
' with a completion event. Every variant packs its arguments into an object array in the order the
' service expects. It hands that array and the operation name to the inherited
' SoapHttpClientProtocol machinery, which serializes the request and parses the reply.
' Value-returning operations read the reply back out of the result array by position, with the
' return value first and the ByRef outputs after it. Event-based calls share one lazily created
' callback delegate per operation, and that delegate routes the finished call to the matching
' public event.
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
    ''' Runs when an event-based AddPPPOE call finishes. AddPPPOECompletedEvent is the backing field
    ''' VB keeps for the AddPPPOECompleted event, so this check skips building event args when no
    ''' handler is attached.
    ''' </summary>
    Private Sub OnAddPPPOEOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddPPPOECompletedEvent) Is Nothing) Then
            ' InvokeAsync hands its completion callback an InvokeCompletedEventArgs, which is why
            ' this cast from Object holds.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' AddPPPOE returns no value, so only the error, the cancel flag and the caller's state
            ' are forwarded. A server fault arrives in Error here rather than being thrown, so
            ' handlers must check Error before treating the call as successful.
            RaiseEvent AddPPPOECompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The SOAP action and the request and response namespaces must match the service contract
    ''' exactly. Wrapped style places all parameters inside one element named after the operation,
    ''' and Literal use serializes them by schema without SOAP encoding.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdatePPPOE", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePPPOE(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pppoeName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal mru As Integer, ByVal mtu As Integer, ByVal autoReconnectState As EnabledDisabled, ByVal unNumberedModeState As EnabledDisabled)
        ' Arguments are matched by position, so this array must list them in the same order as the
        ' parameter elements in the service schema. Invoke blocks until the reply arrives and
        ' throws a SoapException if the server returns a fault. IsNullable on the string
        ' parameters sends a Nothing value as an element marked xsi:nil instead of omitting it.
        Me.Invoke("UpdatePPPOE", New Object() {pppoeName, username, password, mru, mtu, autoReconnectState, unNumberedModeState})
    End Sub
    
    ''' <summary>
    ''' Starts the same request without blocking and returns at once. The IAsyncResult must later be
    ''' passed to EndUpdatePPPOE, which is where any fault from the call surfaces.
    ''' </summary>
    Public Function BeginUpdatePPPOE(ByVal pppoeName As String, ByVal username As String, ByVal password As String, ByVal mru As Integer, ByVal mtu As Integer, ByVal autoReconnectState As EnabledDisabled, ByVal unNumberedModeState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdatePPPOE", New Object() {pppoeName, username, password, mru, mtu, autoReconnectState, unNumberedModeState}, callback, asyncState)
    End Function
    
    Public Sub EndUpdatePPPOE(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits if the call is still running and rethrows any error it met. The reply
        ' carries no values, so nothing is read from it.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdatePPPOEAsync(ByVal pppoeName As String, ByVal username As String, ByVal password As String, ByVal mru As Integer, ByVal mtu As Integer, ByVal autoReconnectState As EnabledDisabled, ByVal unNumberedModeState As EnabledDisabled)
        ' Passes Nothing as user state, so overlapping calls started through this overload can't
        ' be told apart by UserState in the completion event.
        Me.UpdatePPPOEAsync(pppoeName, username, password, mru, mtu, autoReconnectState, unNumberedModeState, Nothing)
    End Sub
    
    Public Overloads Sub UpdatePPPOEAsync(ByVal pppoeName As String, ByVal username As String, ByVal password As String, ByVal mru As Integer, ByVal mtu As Integer, ByVal autoReconnectState As EnabledDisabled, ByVal unNumberedModeState As EnabledDisabled, ByVal userState As Object)
        ' The completion delegate is created on the first event-based call and cached in this
        ' field, so later calls reuse it rather than allocating a new one each time.
        If (Me.UpdatePPPOEOperationCompleted Is Nothing) Then
            Me.UpdatePPPOEOperationCompleted = AddressOf Me.OnUpdatePPPOEOperationCompleted
        End If
        ' InvokeAsync returns immediately. When the reply or an error arrives, the cached delegate
        ' runs OnUpdatePPPOEOperationCompleted, marshalled to the synchronization context that was
        ' current when the call began, if there was one.
        Me.InvokeAsync("UpdatePPPOE", New Object() {pppoeName, username, password, mru, mtu, autoReconnectState, unNumberedModeState}, Me.UpdatePPPOEOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdatePPPOEOperationCompleted(ByVal arg As Object)
        ' Same handler check as the other completion routines. Skipping it when nothing is
        ' attached avoids raising an event that has no listeners.
        If (Not (Me.UpdatePPPOECompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdatePPPOECompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return value is mapped to the reply element named username. The four ByRef parameters
    ''' are filled from the remaining reply elements, not sent to the service.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPPPOE", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPPPOE(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pppoeName As String, ByRef mru As Integer, ByRef mtu As Integer, ByRef autoReconnectState As EnabledDisabled, ByRef unNumberedModeState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("username", IsNullable:=true)> String
        ' Only pppoeName goes out. The reply comes back as one array: index 0 is the return
        ' element, and indexes 1 to 4 follow the ByRef parameters in declaration order. For
        ' example, a reply with mru 1480 and mtu 1492 puts 1480 in results(1) and 1492 in
        ' results(2).
        Dim results() As Object = Me.Invoke("GetPPPOE", New Object() {pppoeName})
        ' CType converts each slot from Object. If a value slot held Nothing, it would become 0
        ' here rather than raising an error.
        mru = CType(results(1),Integer)
        mtu = CType(results(2),Integer)
        ' The two state outputs sit at indexes 3 and 4. Swapping these indexes would not fail at
        ' run time, because both slots hold the same enum type.
        autoReconnectState = CType(results(3),EnabledDisabled)
        unNumberedModeState = CType(results(4),EnabledDisabled)
        ' Because the username element is nullable, a nil username in the reply comes back to the
        ' caller as Nothing.
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetPPPOE(ByVal pppoeName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the name is sent. The outputs are returned later through EndGetPPPOE.
        Return Me.BeginInvoke("GetPPPOE", New Object() {pppoeName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the finished reply with the same index mapping as GetPPPOE, so any change to that
    ''' mapping must be made in both methods together.
    ''' </summary>
    Public Function EndGetPPPOE(ByVal asyncResult As System.IAsyncResult, ByRef mru As Integer, ByRef mtu As Integer, ByRef autoReconnectState As EnabledDisabled, ByRef unNumberedModeState As EnabledDisabled) As String
        ' EndInvoke blocks until the call completes and rethrows any fault, so no outputs are
        ' assigned when the call failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        mru = CType(results(1),Integer)
        mtu = CType(results(2),Integer)
        autoReconnectState = CType(results(3),EnabledDisabled)
        unNumberedModeState = CType(results(4),EnabledDisabled)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetPPPOEAsync(ByVal pppoeName As String)
        Me.GetPPPOEAsync(pppoeName, Nothing)
    End Sub
    
    Public Overloads Sub GetPPPOEAsync(ByVal pppoeName As String, ByVal userState As Object)
        If (Me.GetPPPOEOperationCompleted Is Nothing) Then
            Me.GetPPPOEOperationCompleted = AddressOf Me.OnGetPPPOEOperationCompleted
        End If
        ' Shares the GetPPPOE action name and argument layout with the blocking and Begin
        ' variants. Only the completion path differs.
        Me.InvokeAsync("GetPPPOE", New Object() {pppoeName}, Me.GetPPPOEOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetPPPOEOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPPPOECompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, this passes invokeArgs.Results along, so handlers can
            ' read username and the other reply values from the event args without calling an End
            ' method.
            RaiseEvent GetPPPOECompleted(Me, New GetPPPOECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The delete operation returns nothing, so a missing or unknown name can only show up as a
    ''' fault thrown by Invoke.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeletePPPOE", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeletePPPOE(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pppoeName As String)
        ' The single name is the whole request body.
        Me.Invoke("DeletePPPOE", New Object() {pppoeName})
    End Sub
    
    Public Function BeginDeletePPPOE(ByVal pppoeName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeletePPPOE", New Object() {pppoeName}, callback, asyncState)
    End Function
    
    Public Sub EndDeletePPPOE(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeletePPPOEAsync(ByVal pppoeName As String)
        Me.DeletePPPOEAsync(pppoeName, Nothing)
    End Sub
    
    Public Overloads Sub DeletePPPOEAsync(ByVal pppoeName As String, ByVal userState As Object)
        If (Me.DeletePPPOEOperationCompleted Is Nothing) Then
            Me.DeletePPPOEOperationCompleted = AddressOf Me.OnDeletePPPOEOperationCompleted
        End If
        Me.InvokeAsync("DeletePPPOE", New Object() {pppoeName}, Me.DeletePPPOEOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeletePPPOEOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeletePPPOECompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeletePPPOECompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same binding style as the other operations; only the action name and method element change.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecutePPPOERestart", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecutePPPOERestart(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pppoeName As String)
        ' Sends only the name and waits for an empty reply. Any failure reported by the service
        ' surfaces as an exception here.
        Me.Invoke("ExecutePPPOERestart", New Object() {pppoeName})
    End Sub
    
    Public Function BeginExecutePPPOERestart(ByVal pppoeName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExecutePPPOERestart", New Object() {pppoeName}, callback, asyncState)
    End Function
    
    Public Sub EndExecutePPPOERestart(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ExecutePPPOERestartAsync(ByVal pppoeName As String)
        Me.ExecutePPPOERestartAsync(pppoeName, Nothing)
    End Sub
    
    Public Overloads Sub ExecutePPPOERestartAsync(ByVal pppoeName As String, ByVal userState As Object)
        ' Lazily caches the completion delegate, as the other event-based calls do.
        If (Me.ExecutePPPOERestartOperationCompleted Is Nothing) Then
            Me.ExecutePPPOERestartOperationCompleted = AddressOf Me.OnExecutePPPOERestartOperationCompleted
        End If
        Me.InvokeAsync("ExecutePPPOERestart", New Object() {pppoeName}, Me.ExecutePPPOERestartOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecutePPPOERestartOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecutePPPOERestartCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecutePPPOERestartCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes just a name; no identifier is returned by this call. GetVirtualSCUniqueId is the
    ''' separate call that returns one.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddVirtualSC", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddVirtualSC(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' A nullable name element means passing Nothing still sends a request, with vscName marked
        ' nil.
        Me.Invoke("AddVirtualSC", New Object() {vscName})
    End Sub
    
    Public Function BeginAddVirtualSC(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddVirtualSC", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Sub EndAddVirtualSC(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub AddVirtualSCAsync(ByVal vscName As String)
        Me.AddVirtualSCAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub AddVirtualSCAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.AddVirtualSCOperationCompleted Is Nothing) Then
            Me.AddVirtualSCOperationCompleted = AddressOf Me.OnAddVirtualSCOperationCompleted
        End If
        Me.InvokeAsync("AddVirtualSC", New Object() {vscName}, Me.AddVirtualSCOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddVirtualSCOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddVirtualSCCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddVirtualSCCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Both names are plain strings, so passing them in the wrong order compiles without complaint.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSC", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSC(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldVSCName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newVSCName As String)
        ' oldVSCName must stay first and newVSCName second in this array. Swapping them would send
        ' each name in the other's element.
        Me.Invoke("UpdateVirtualSC", New Object() {oldVSCName, newVSCName})
    End Sub
    
    Public Function BeginUpdateVirtualSC(ByVal oldVSCName As String, ByVal newVSCName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Keeps the same old-then-new order as the blocking call.
        Return Me.BeginInvoke("UpdateVirtualSC", New Object() {oldVSCName, newVSCName}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSC(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCAsync(ByVal oldVSCName As String, ByVal newVSCName As String)
        Me.UpdateVirtualSCAsync(oldVSCName, newVSCName, Nothing)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCAsync(ByVal oldVSCName As String, ByVal newVSCName As String, ByVal userState As Object)
        ' First use of the event-based rename creates and caches its callback.
        If (Me.UpdateVirtualSCOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCOperationCompleted = AddressOf Me.OnUpdateVirtualSCOperationCompleted
        End If
        Me.InvokeAsync("UpdateVirtualSC", New Object() {oldVSCName, newVSCName}, Me.UpdateVirtualSCOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVirtualSCCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteVirtualSC", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteVirtualSC(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' Removes one entry by name and waits for an empty reply.
        Me.Invoke("DeleteVirtualSC", New Object() {vscName})
    End Sub
    
    Public Function BeginDeleteVirtualSC(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteVirtualSC", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteVirtualSC(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteVirtualSCAsync(ByVal vscName As String)
        Me.DeleteVirtualSCAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub DeleteVirtualSCAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.DeleteVirtualSCOperationCompleted Is Nothing) Then
            Me.DeleteVirtualSCOperationCompleted = AddressOf Me.OnDeleteVirtualSCOperationCompleted
        End If
        Me.InvokeAsync("DeleteVirtualSC", New Object() {vscName}, Me.DeleteVirtualSCOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteVirtualSCOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteVirtualSCCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteVirtualSCCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The operation takes no parameters, so the wrapped request element is sent with no children.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllVirtualSCs", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllVirtualSCs()
        ' New Object(-1) {} is an empty array. VB sizes arrays by upper bound, so an upper bound
        ' of -1 gives zero elements, matching an operation with no inputs.
        Me.Invoke("DeleteAllVirtualSCs", New Object(-1) {})
    End Sub
    
    Public Function BeginDeleteAllVirtualSCs(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same empty argument array as the blocking call.
        Return Me.BeginInvoke("DeleteAllVirtualSCs", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteAllVirtualSCs(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteAllVirtualSCsAsync()
        Me.DeleteAllVirtualSCsAsync(Nothing)
    End Sub
    
    Public Overloads Sub DeleteAllVirtualSCsAsync(ByVal userState As Object)
        If (Me.DeleteAllVirtualSCsOperationCompleted Is Nothing) Then
            Me.DeleteAllVirtualSCsOperationCompleted = AddressOf Me.OnDeleteAllVirtualSCsOperationCompleted
        End If
        ' Uses the empty argument list with the cached completion delegate.
        Me.InvokeAsync("DeleteAllVirtualSCs", New Object(-1) {}, Me.DeleteAllVirtualSCsOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllVirtualSCsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllVirtualSCsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllVirtualSCsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return value maps to the reply element named uniqueId, which may be nil.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCUniqueId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCUniqueId(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("uniqueId", IsNullable:=true)> String
        ' There are no ByRef outputs here, so only results(0) is used.
        Dim results() As Object = Me.Invoke("GetVirtualSCUniqueId", New Object() {vscName})
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetVirtualSCUniqueId(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVirtualSCUniqueId", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Function EndGetVirtualSCUniqueId(ByVal asyncResult As System.IAsyncResult) As String
        ' Mirrors the blocking call: it reads index 0 from the completed reply.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetVirtualSCUniqueIdAsync(ByVal vscName As String)
        Me.GetVirtualSCUniqueIdAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub GetVirtualSCUniqueIdAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCUniqueIdOperationCompleted Is Nothing) Then
            Me.GetVirtualSCUniqueIdOperationCompleted = AddressOf Me.OnGetVirtualSCUniqueIdOperationCompleted
        End If
        Me.InvokeAsync("GetVirtualSCUniqueId", New Object() {vscName}, Me.GetVirtualSCUniqueIdOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCUniqueIdOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCUniqueIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards Results so the uniqueId can be read from the event args.
            RaiseEvent GetVirtualSCUniqueIdCompleted(Me, New GetVirtualSCUniqueIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The state flag and both rates travel as separate reply elements alongside the name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCUserRate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCUserRate(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled, ByVal rxRate As Integer, ByVal txRate As Integer)
        ' The values go out exactly as given. Nothing checks the range on this side, so any
        ' Integer, including 0 or a negative number, reaches the service.
        Me.Invoke("UpdateVirtualSCUserRate", New Object() {vscName, state, rxRate, txRate})
    End Sub
    
    Public Function BeginUpdateVirtualSCUserRate(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal rxRate As Integer, ByVal txRate As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Keeps the same name, state, rx, tx order used by the blocking call.
        Return Me.BeginInvoke("UpdateVirtualSCUserRate", New Object() {vscName, state, rxRate, txRate}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateVirtualSCUserRate(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCUserRateAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal rxRate As Integer, ByVal txRate As Integer)
        Me.UpdateVirtualSCUserRateAsync(vscName, state, rxRate, txRate, Nothing)
    End Sub
    
    Public Overloads Sub UpdateVirtualSCUserRateAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal rxRate As Integer, ByVal txRate As Integer, ByVal userState As Object)
        If (Me.UpdateVirtualSCUserRateOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCUserRateOperationCompleted = AddressOf Me.OnUpdateVirtualSCUserRateOperationCompleted
        End If
        ' The caller's userState is passed through unchanged and comes back in the completion
        ' event.
        Me.InvokeAsync("UpdateVirtualSCUserRate", New Object() {vscName, state, rxRate, txRate}, Me.UpdateVirtualSCUserRateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCUserRateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCUserRateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVirtualSCUserRateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return element is named state. Unlike the string returns in this class, it is not
    ''' nullable.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCUserRate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCUserRate(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef rxRate As Integer, ByRef txRate As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' results(0) holds the state and the rates follow. For example, a reply with rx 512 and tx
        ' 256 gives results(1) = 512 and results(2) = 256.
        Dim results() As Object = Me.Invoke("GetVirtualSCUserRate", New Object() {vscName})
        rxRate = CType(results(1),Integer)
        txRate = CType(results(2),Integer)
        ' The enum is read last from index 0. A Nothing in that slot would convert to the enum's
        ' zero value.
        Return CType(results(0),EnabledDisabled)
    End Function
    
End Class
