' Wraps a SOAP web service as a client by extending SoapHttpClientProtocol, which handles the
' transport and the XML serialization. Each remote operation can be called three ways. The
' synchronous method calls Invoke and unpacks the returned object array. The Begin/End pair goes
' through IAsyncResult. The Async overloads lazily cache a SendOrPostCallback and raise a matching
' Completed event through a private handler. In every unpacked result array, index 0 holds the
' return element and later indices hold the ByRef out values in declaration order. The classes
' after soapapi are plain XML-serializable data holders whose properties only read and write a
' backing field.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' The OperationCompleted fields below cache one SendOrPostCallback per operation. Each stays
    ''' Nothing until the first Async call for its operation, which assigns it. Later calls reuse
    ''' the same delegate instead of allocating a new one.
    ''' </summary>
    Private ControlledNetworkUpdateVLANPort2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetVLANPort2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateVLANPort2InheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetVLANPort2InheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateFtpServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetFtpServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateManagementConsoleOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetManagementConsoleOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkExecuteWaitAPStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The Completed events below are raised only from the private On...OperationCompleted
    ''' handlers. Each one fires once per finished Async call, whether it succeeded, failed or was
    ''' cancelled.
    ''' </summary>
    Public Event ControlledNetworkUpdateVLANPort2Completed As ControlledNetworkUpdateVLANPort2CompletedEventHandler
    
    Public Event ControlledNetworkGetVLANPort2Completed As ControlledNetworkGetVLANPort2CompletedEventHandler
    
    Public Event ControlledNetworkUpdateVLANPort2InheritanceCompleted As ControlledNetworkUpdateVLANPort2InheritanceCompletedEventHandler
    
    Public Event ControlledNetworkGetVLANPort2InheritanceCompleted As ControlledNetworkGetVLANPort2InheritanceCompletedEventHandler
    
    Public Event UpdateFtpServerCompleted As UpdateFtpServerCompletedEventHandler
    
    Public Event GetFtpServerCompleted As GetFtpServerCompletedEventHandler
    
    Public Event UpdateManagementConsoleCompleted As UpdateManagementConsoleCompletedEventHandler
    
    Public Event GetManagementConsoleCompleted As GetManagementConsoleCompletedEventHandler
    
    Public Event ControlledNetworkExecuteWaitAPStateCompleted As ControlledNetworkExecuteWaitAPStateCompletedEventHandler
    
    ''' <summary>
    ''' InvokeAsync matches the array to the parameters of the attributed method with the given name
    ''' by position. The order level, entityName, useVlanPort2, vlanId must therefore stay in step
    ''' with that method's parameter list.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateVLANPort2Async(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal useVlanPort2 As EnabledDisabled, ByVal vlanId As Integer, ByVal userState As Object)
        ' Lazy initialization of the cached callback. Reassigning it on every call would also
        ' work, but it would allocate a new delegate each time.
        If (Me.ControlledNetworkUpdateVLANPort2OperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateVLANPort2OperationCompleted = AddressOf Me.OnControlledNetworkUpdateVLANPort2OperationCompleted
        End If
        ' userState travels with the request and comes back in the event args. It is also the key
        ' that CancelAsync uses to find this call.
        Me.InvokeAsync("ControlledNetworkUpdateVLANPort2", New Object() {level, entityName, useVlanPort2, vlanId}, Me.ControlledNetworkUpdateVLANPort2OperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The base class passes InvokeCompletedEventArgs as Object. An update returns no values, so
    ''' only Error, Cancelled and UserState are copied into a plain AsyncCompletedEventArgs.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateVLANPort2OperationCompleted(ByVal arg As Object)
        ' ControlledNetworkUpdateVLANPort2CompletedEvent is the hidden backing field that VB
        ' creates for the event. Testing it skips the cast and the allocation when nobody has
        ' subscribed.
        If (Not (Me.ControlledNetworkUpdateVLANPort2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateVLANPort2Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the SOAP action plus the request and response namespaces. Literal/Wrapped means the
    ''' parameters are sent as child elements of one element named after the operation. IsNullable
    ''' on entityName sends Nothing as an explicit nil element rather than leaving it out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetVLANPort2", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetVLANPort2(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef vlanId As Integer) As <System.Xml.Serialization.XmlElementAttribute("useVlanPort2")> EnabledDisabled
        ' Invoke blocks until the response arrives and throws on a SOAP fault or transport error,
        ' in which case vlanId is left unchanged. Otherwise results(0) is the useVlanPort2 element
        ' and results(1) is vlanId. For example, a reply of Enabled with 20 gives {Enabled, 20},
        ' so the method returns Enabled and sets vlanId to 20.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetVLANPort2", New Object() {level, entityName})
        vlanId = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Starts the request without blocking. Both callback and asyncState are handed unchanged to
    ''' BeginInvoke, and the returned IAsyncResult must later be passed to
    ''' EndControlledNetworkGetVLANPort2.
    ''' </summary>
    Public Function BeginControlledNetworkGetVLANPort2(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetVLANPort2", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke waits if the call is still running and rethrows any error from it. The result
    ''' array then uses the same layout as the synchronous call.
    ''' </summary>
    Public Function EndControlledNetworkGetVLANPort2(ByVal asyncResult As System.IAsyncResult, ByRef vlanId As Integer) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        vlanId = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState. Only one such call can then be told
    ''' apart or cancelled through a Nothing key.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetVLANPort2Async(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetVLANPort2Async(level, entityName, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetVLANPort2Async(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetVLANPort2OperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetVLANPort2OperationCompleted = AddressOf Me.OnControlledNetworkGetVLANPort2OperationCompleted
        End If
        ' The call carries no vlanId argument because vlanId is only an output. The value arrives
        ' in the Results array handed to the completion handler.
        Me.InvokeAsync("ControlledNetworkGetVLANPort2", New Object() {level, entityName}, Me.ControlledNetworkGetVLANPort2OperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the update handlers, this one forwards invokeArgs.Results so the typed event args can
    ''' expose the returned state and vlanId.
    ''' </summary>
    Private Sub OnControlledNetworkGetVLANPort2OperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetVLANPort2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetVLANPort2Completed(Me, New ControlledNetworkGetVLANPort2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action string is split with &amp; only to shorten the line. The two pieces join into one
    ''' constant action ending in "ControlledNetworkUpdateVLANPort2Inheritance".
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateVLANPort2Inh" & _
        "eritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateVLANPort2Inheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' The operation has no output, so the array returned by Invoke is discarded. A failure
        ' still shows up as an exception.
        Me.Invoke("ControlledNetworkUpdateVLANPort2Inheritance", New Object() {level, entityName, state})
    End Sub
    
    Public Function BeginControlledNetworkUpdateVLANPort2Inheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateVLANPort2Inheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke must still be called, even with no result to read, so that any error from the
    ''' request is thrown and the async call is completed.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateVLANPort2Inheritance(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateVLANPort2InheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        Me.ControlledNetworkUpdateVLANPort2InheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateVLANPort2InheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateVLANPort2InheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateVLANPort2InheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateVLANPort2InheritanceOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateVLANPort2Inheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateVLANPort2InheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateVLANPort2InheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateVLANPort2InheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateVLANPort2InheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetVLANPort2Inheri" & _
        "tance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetVLANPort2Inheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The response yields three values: results(0) is state, results(1) is fromLevel and
        ' results(2) is parentName. parentName may come back as Nothing because its element is
        ' nillable.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetVLANPort2Inheritance", New Object() {level, entityName})
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginControlledNetworkGetVLANPort2Inheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetVLANPort2Inheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Uses the same three-slot unpacking as the synchronous method, so a change to the response
    ''' layout must be made in both places.
    ''' </summary>
    Public Function EndControlledNetworkGetVLANPort2Inheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState to the full overload.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetVLANPort2InheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetVLANPort2InheritanceAsync(level, entityName, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetVLANPort2InheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetVLANPort2InheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetVLANPort2InheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetVLANPort2InheritanceOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetVLANPort2Inheritance", New Object() {level, entityName}, Me.ControlledNetworkGetVLANPort2InheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the three-element Results array to
    ''' ControlledNetworkGetVLANPort2InheritanceCompletedEventArgs, which exposes the returned
    ''' values to handlers.
    ''' </summary>
    Private Sub OnControlledNetworkGetVLANPort2InheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetVLANPort2InheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetVLANPort2InheritanceCompleted(Me, New ControlledNetworkGetVLANPort2InheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' username and password go out as ordinary string elements in the request body. Either one set
    ''' to Nothing is sent as a nil element because of IsNullable.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateFtpServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateFtpServer(ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String)
        ' Argument order state, username, password must match the parameter order of this method.
        Me.Invoke("UpdateFtpServer", New Object() {state, username, password})
    End Sub
    
    Public Function BeginUpdateFtpServer(ByVal state As EnabledDisabled, ByVal username As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateFtpServer", New Object() {state, username, password}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateFtpServer(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateFtpServerAsync(ByVal state As EnabledDisabled, ByVal username As String, ByVal password As String)
        Me.UpdateFtpServerAsync(state, username, password, Nothing)
    End Sub
    
    ''' <summary>
    ''' Shares the lazy cached-callback pattern used by every Async method in the class.
    ''' </summary>
    Public Overloads Sub UpdateFtpServerAsync(ByVal state As EnabledDisabled, ByVal username As String, ByVal password As String, ByVal userState As Object)
        If (Me.UpdateFtpServerOperationCompleted Is Nothing) Then
            Me.UpdateFtpServerOperationCompleted = AddressOf Me.OnUpdateFtpServerOperationCompleted
        End If
        Me.InvokeAsync("UpdateFtpServer", New Object() {state, username, password}, Me.UpdateFtpServerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' UpdateFtpServer returns nothing, so handlers get only Error, Cancelled and UserState.
    ''' </summary>
    Private Sub OnUpdateFtpServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateFtpServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateFtpServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no inputs. All three values come back from the response: state as the return value,
    ''' and username and password through ByRef.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetFtpServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetFtpServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef password As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' New Object(-1) {} declares an upper bound of -1, which gives a zero-length array, so the
        ' request element is sent with no children.
        Dim results() As Object = Me.Invoke("GetFtpServer", New Object(-1) {})
        ' results(1) and results(2) are cast to String. A nil element arrives as Nothing rather
        ' than as an empty string.
        username = CType(results(1),String)
        password = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetFtpServer(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same empty argument array as the synchronous call. Only the callback and state
        ' are supplied.
        Return Me.BeginInvoke("GetFtpServer", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke rethrows any failure before the ByRef values are assigned, so the caller's
    ''' variables keep their old values on error.
    ''' </summary>
    Public Function EndGetFtpServer(ByVal asyncResult As System.IAsyncResult, ByRef username As String, ByRef password As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        username = CType(results(1),String)
        password = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetFtpServerAsync()
        Me.GetFtpServerAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is the only argument because GetFtpServer has no inputs. The empty array is still
    ''' required by InvokeAsync.
    ''' </summary>
    Public Overloads Sub GetFtpServerAsync(ByVal userState As Object)
        If (Me.GetFtpServerOperationCompleted Is Nothing) Then
            Me.GetFtpServerOperationCompleted = AddressOf Me.OnGetFtpServerOperationCompleted
        End If
        Me.InvokeAsync("GetFtpServer", New Object(-1) {}, Me.GetFtpServerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes Results through so GetFtpServerCompletedEventArgs can return state, username and
    ''' password.
    ''' </summary>
    Private Sub OnGetFtpServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetFtpServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetFtpServerCompleted(Me, New GetFtpServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same Literal/Wrapped binding as the other operations. hostname is nillable, so Nothing is
    ''' sent as nil.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateManagementConsole", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateManagementConsole(ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal hostname As String)
        Me.Invoke("UpdateManagementConsole", New Object() {state, hostname})
    End Sub
    
    Public Function BeginUpdateManagementConsole(ByVal state As EnabledDisabled, ByVal hostname As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateManagementConsole", New Object() {state, hostname}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateManagementConsole(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateManagementConsoleAsync(ByVal state As EnabledDisabled, ByVal hostname As String)
        Me.UpdateManagementConsoleAsync(state, hostname, Nothing)
    End Sub
    
    ''' <summary>
    ''' The argument order state, hostname must match UpdateManagementConsole's parameter list for
    ''' InvokeAsync to map the values.
    ''' </summary>
    Public Overloads Sub UpdateManagementConsoleAsync(ByVal state As EnabledDisabled, ByVal hostname As String, ByVal userState As Object)
        If (Me.UpdateManagementConsoleOperationCompleted Is Nothing) Then
            Me.UpdateManagementConsoleOperationCompleted = AddressOf Me.OnUpdateManagementConsoleOperationCompleted
        End If
        Me.InvokeAsync("UpdateManagementConsole", New Object() {state, hostname}, Me.UpdateManagementConsoleOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' No result array is kept because this update returns no values.
    ''' </summary>
    Private Sub OnUpdateManagementConsoleOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateManagementConsoleCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateManagementConsoleCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns state and passes hostname back through ByRef. No request parameters are sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetManagementConsole", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetManagementConsole(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef hostname As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The result layout is results(0) = state and results(1) = hostname.
        Dim results() As Object = Me.Invoke("GetManagementConsole", New Object(-1) {})
        hostname = CType(results(1),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetManagementConsole(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetManagementConsole", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Mirrors the synchronous unpacking, so both must change together if the response gains
    ''' elements.
    ''' </summary>
    Public Function EndGetManagementConsole(ByVal asyncResult As System.IAsyncResult, ByRef hostname As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        hostname = CType(results(1),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetManagementConsoleAsync()
        Me.GetManagementConsoleAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetManagementConsoleAsync(ByVal userState As Object)
        If (Me.GetManagementConsoleOperationCompleted Is Nothing) Then
            Me.GetManagementConsoleOperationCompleted = AddressOf Me.OnGetManagementConsoleOperationCompleted
        End If
        Me.InvokeAsync("GetManagementConsole", New Object(-1) {}, Me.GetManagementConsoleOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' GetManagementConsoleCompletedEventArgs receives the two-element Results array.
    ''' </summary>
    Private Sub OnGetManagementConsoleOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetManagementConsoleCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetManagementConsoleCompleted(Me, New GetManagementConsoleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The trailing &amp; "" adds nothing. The action string is the same as it would be without it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkExecuteWaitAPState" & _
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkExecuteWaitAPState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As ControlledNetworkDeviceState)
        ' Unlike the other ControlledNetwork operations, this one takes no level argument, only
        ' entityName and a ControlledNetworkDeviceState value.
        Me.Invoke("ControlledNetworkExecuteWaitAPState", New Object() {entityName, state})
    End Sub
    
    Public Function BeginControlledNetworkExecuteWaitAPState(ByVal entityName As String, ByVal state As ControlledNetworkDeviceState, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkExecuteWaitAPState", New Object() {entityName, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke is called only to finish the call and rethrow any error; there is no result to
    ''' read.
    ''' </summary>
    Public Sub EndControlledNetworkExecuteWaitAPState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkExecuteWaitAPStateAsync(ByVal entityName As String, ByVal state As ControlledNetworkDeviceState)
        Me.ControlledNetworkExecuteWaitAPStateAsync(entityName, state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Like every full Async overload, this sets up the cached callback before InvokeAsync so that
    ''' completion always reaches the handler.
    ''' </summary>
    Public Overloads Sub ControlledNetworkExecuteWaitAPStateAsync(ByVal entityName As String, ByVal state As ControlledNetworkDeviceState, ByVal userState As Object)
        If (Me.ControlledNetworkExecuteWaitAPStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkExecuteWaitAPStateOperationCompleted = AddressOf Me.OnControlledNetworkExecuteWaitAPStateOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkExecuteWaitAPState", New Object() {entityName, state}, Me.ControlledNetworkExecuteWaitAPStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises ControlledNetworkExecuteWaitAPStateCompleted with only the status fields, because the
    ''' operation returns nothing.
    ''' </summary>
    Private Sub OnControlledNetworkExecuteWaitAPStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkExecuteWaitAPStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkExecuteWaitAPStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Forwards to the base CancelAsync, which cancels the pending InvokeAsync call registered
    ''' under the same userState. That call's Completed event then reports Cancelled as True.
    ''' Shadows hides the base member instead of overriding it.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
End Class

''' <summary>
''' XmlType puts this class in the service namespace so XmlSerializer matches the response elements
''' to it. Serializable also allows binary serialization. DebuggerStepThrough makes the debugger
''' step over the trivial property bodies.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioDisabledChannelsResponseResult
    
    ''' <summary>
    ''' Holds 0 until set, so a response without a channel element reads as channel 0.
    ''' </summary>
    Private channelField As Integer
    
    Public Property channel() As Integer
        Get
            Return Me.channelField
        End Get
        Set
            Me.channelField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one entry of a license list response. It has the same serialization attributes as the
''' class above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLicenseListResponseResult
    
    Private nameField As String
    
    Private isFactoryLicenseField As Boolean
    
    ''' <summary>
    ''' LicenseStateType is an enum-typed field, so a missing element leaves it at the enum's zero
    ''' value.
    ''' </summary>
    Private stateField As LicenseStateType
    
    ''' <summary>
    ''' expiration is kept as raw text from the response. It is not parsed as a date here.
    ''' </summary>
    Private expirationField As String
    
    ''' <summary>
    ''' UInteger covers 0 to 4294967295, so a negative amount in the XML fails deserialization
    ''' instead of being stored.
    ''' </summary>
    Private amountField As UInteger
    
    ''' <summary>
    ''' IsNullable makes a nil name element read as Nothing, and makes Nothing write out as an
    ''' explicit nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Boolean element maps to True or False. The field defaults to False when the element is
    ''' absent.
    ''' </summary>
    Public Property isFactoryLicense() As Boolean
        Get
            Return Me.isFactoryLicenseField
        End Get
        Set
            Me.isFactoryLicenseField = value
        End Set
    End Property
    
    Public Property state() As LicenseStateType
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nillable like name, so an expiration sent as nil reads as Nothing rather than as an empty
    ''' string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property expiration() As String
        Get
            Return Me.expirationField
        End Get
        Set
            Me.expirationField = value
        End Set
    End Property
    
    Public Property amount() As UInteger
        Get
            Return Me.amountField
        End Get
        Set
            Me.amountField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a single DeviceId value taken from a mesh profile port list response.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalMeshProfilePortListResponseResult
    
    ''' <summary>
    ''' Stores the deserialized DeviceId exactly as the serializer produced it, with no conversion
    ''' or checks.
    ''' </summary>
    Private portField As DeviceId
    
    Public Property port() As DeviceId
        Get
            Return Me.portField
        End Get
        Set
            Me.portField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one profile name from a mesh profile list response.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLocalMeshProfileListResponseResult
    
    Private nameField As String
    
    ''' <summary>
    ''' nil in the XML gives Nothing here, so callers need to handle a missing name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
End Class
