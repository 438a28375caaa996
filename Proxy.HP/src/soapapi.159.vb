' Exposes a remote SOAP service's MAC lockout and local mesh profile operations as methods on a
' client proxy, and offers each operation in three calling styles. The blocking method calls the
' base class's Invoke. The Begin/End pair uses BeginInvoke and EndInvoke. The ...Async overloads
' call InvokeAsync and later raise a completion event through a private On...OperationCompleted
' handler. Every style passes the operation name as a string and the arguments as an object array
' in signature order. The base SoapHttpClientProtocol uses that name to find the attributed
' synchronous method, which sets the SOAP action and XML shape. The only state kept is one lazily
' created callback delegate per operation.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Holds the callback handed to InvokeAsync for DeleteAllMACLockout. It stays Nothing until the
    ''' first DeleteAllMACLockoutAsync call, and that same delegate is then reused for every later
    ''' call on this instance. The other ...OperationCompleted fields below follow the same pattern,
    ''' each for its own operation.
    ''' </summary>
    Private DeleteAllMACLockoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAllMACLockoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddLocalMeshProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalMeshProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalMeshProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteLocalMeshProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The callback cached here routes completion to a handler that passes the deserialized array
    ''' on, rather than dropping Results as the void operations do.
    ''' </summary>
    Private GetLocalMeshProfileListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalMeshProfileStaticAddressingOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' This operation yields two values, a speed and a MAC string, so the handler this delegate
    ''' points to forwards the whole Results array.
    ''' </summary>
    Private GetLocalMeshProfileStaticAddressingOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Filled on first use by UpdateLocalMeshProfileDynamicAddressingAsync, which points it at
    ''' OnUpdateLocalMeshProfileDynamicAddressingOperationCompleted.
    ''' </summary>
    Private UpdateLocalMeshProfileDynamicAddressingOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllMACLockout", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllMACLockout()
        ' New Object(-1) {} is a zero-length array (upper bound -1), so the wrapped request
        ' element carries no children. The string must equal this method's own name, because
        ' Invoke looks up the SoapDocumentMethod attribute on the method with that name. The call
        ' blocks until the response arrives, and a SOAP fault or transport error surfaces here as
        ' an exception.
        Me.Invoke("DeleteAllMACLockout", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllMACLockout(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and returns an IAsyncResult. The callback runs
        ' when the response arrives, and asyncState comes back on the result's AsyncState.
        Return Me.BeginInvoke("DeleteAllMACLockout", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllMACLockout(ByVal asyncResult As System.IAsyncResult)
        ' Must receive the IAsyncResult returned by BeginDeleteAllMACLockout. Any fault or
        ' transport error from the request is rethrown here, not in Begin.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllMACLockoutAsync()
        ' Passes Nothing as userState, so the completion event args carry no caller token. Use the
        ' other overload to tell overlapping calls apart.
        Me.DeleteAllMACLockoutAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllMACLockoutAsync(ByVal userState As Object)
        ' The delegate is built once and cached in the field, so repeated async calls reuse it
        ' instead of allocating a new one each time.
        If (Me.DeleteAllMACLockoutOperationCompleted Is Nothing) Then
            Me.DeleteAllMACLockoutOperationCompleted = AddressOf Me.OnDeleteAllMACLockoutOperationCompleted
        End If
        ' InvokeAsync returns at once. When the call ends, the cached callback is posted through
        ' the synchronization context captured at this call, with an InvokeCompletedEventArgs as
        ' its argument.
        Me.InvokeAsync("DeleteAllMACLockout", New Object(-1) {}, Me.DeleteAllMACLockoutOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs once for each finished DeleteAllMACLockoutAsync call and turns the base class's
    ''' completion data into the public event.
    ''' </summary>
    Private Sub OnDeleteAllMACLockoutOperationCompleted(ByVal arg As Object)
        ' DeleteAllMACLockoutCompletedEvent is the hidden backing field Visual Basic creates for
        ' the DeleteAllMACLockoutCompleted event. It is Nothing while no handler is attached, and
        ' in that case the outcome is discarded without building event args.
        If (Not (Me.DeleteAllMACLockoutCompletedEvent) Is Nothing) Then
            ' InvokeAsync hands its callback an InvokeCompletedEventArgs boxed as Object, so this
            ' cast recovers Error, Cancelled, UserState and Results.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns nothing, so only Error, Cancelled and UserState are forwarded
            ' and Results is ignored. A failed call does not throw on this path, so handlers must
            ' check Error themselves.
            RaiseEvent DeleteAllMACLockoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAllMACLockout", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAllMACLockout(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macList As String)
        ' macList is sent as one string element. Because the parameter is marked IsNullable:=true,
        ' passing Nothing sends an element marked xsi:nil instead of omitting it. The string goes
        ' out as given, with no format check on the client.
        Me.Invoke("UpdateAllMACLockout", New Object() {macList})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateAllMACLockout(ByVal macList As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same single-entry argument array as the blocking call. Invoke and BeginInvoke
        ' map array entries to the attributed method's parameters by position.
        Return Me.BeginInvoke("UpdateAllMACLockout", New Object() {macList}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateAllMACLockout(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call started by BeginUpdateAllMACLockout and rethrows any failure it met.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAllMACLockoutAsync(ByVal macList As String)
        ' Forwards with a Nothing userState, exactly like the parameterless
        ' DeleteAllMACLockoutAsync.
        Me.UpdateAllMACLockoutAsync(macList, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAllMACLockoutAsync(ByVal macList As String, ByVal userState As Object)
        If (Me.UpdateAllMACLockoutOperationCompleted Is Nothing) Then
            Me.UpdateAllMACLockoutOperationCompleted = AddressOf Me.OnUpdateAllMACLockoutOperationCompleted
        End If
        ' The macList captured here is what gets sent. Completion is reported through
        ' OnUpdateAllMACLockoutOperationCompleted, not through a return value.
        Me.InvokeAsync("UpdateAllMACLockout", New Object() {macList}, Me.UpdateAllMACLockoutOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateAllMACLockoutOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAllMACLockoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' As with the delete operation, only error, cancellation and userState reach
            ' subscribers, because there is no result to pass.
            RaiseEvent UpdateAllMACLockoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddLocalMeshProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddLocalMeshProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal state As EnabledDisabled)
        ' name and state become two child elements in signature order. state is the
        ' EnabledDisabled enum, which the XML serializer writes by member name instead of by
        ' number.
        Me.Invoke("AddLocalMeshProfile", New Object() {name, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddLocalMeshProfile(ByVal name As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array must keep the order name, state so it lines up with
        ' AddLocalMeshProfile's parameters.
        Return Me.BeginInvoke("AddLocalMeshProfile", New Object() {name, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddLocalMeshProfile(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the add request. Nothing else comes back.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddLocalMeshProfileAsync(ByVal name As String, ByVal state As EnabledDisabled)
        Me.AddLocalMeshProfileAsync(name, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddLocalMeshProfileAsync(ByVal name As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.AddLocalMeshProfileOperationCompleted Is Nothing) Then
            Me.AddLocalMeshProfileOperationCompleted = AddressOf Me.OnAddLocalMeshProfileOperationCompleted
        End If
        ' Sends the same two-element array as the blocking call and reports through the
        ' AddLocalMeshProfileCompleted event.
        Me.InvokeAsync("AddLocalMeshProfile", New Object() {name, state}, Me.AddLocalMeshProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddLocalMeshProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddLocalMeshProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddLocalMeshProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalMeshProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalMeshProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newName As String, ByVal state As EnabledDisabled)
        ' The array order oldName, newName, state must match the parameter order, because Invoke
        ' maps entries to parameters by position. Swapping the two strings here would send them
        ' under each other's element names. Both strings are nullable elements.
        Me.Invoke("UpdateLocalMeshProfile", New Object() {oldName, newName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLocalMeshProfile(ByVal oldName As String, ByVal newName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same three-value array as the blocking call. Finish with EndUpdateLocalMeshProfile.
        Return Me.BeginInvoke("UpdateLocalMeshProfile", New Object() {oldName, newName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLocalMeshProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalMeshProfileAsync(ByVal oldName As String, ByVal newName As String, ByVal state As EnabledDisabled)
        Me.UpdateLocalMeshProfileAsync(oldName, newName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalMeshProfileAsync(ByVal oldName As String, ByVal newName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateLocalMeshProfileOperationCompleted Is Nothing) Then
            Me.UpdateLocalMeshProfileOperationCompleted = AddressOf Me.OnUpdateLocalMeshProfileOperationCompleted
        End If
        ' The callback is cached on the first call, and every later call reuses it for
        ' UpdateLocalMeshProfileCompleted.
        Me.InvokeAsync("UpdateLocalMeshProfile", New Object() {oldName, newName, state}, Me.UpdateLocalMeshProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalMeshProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalMeshProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLocalMeshProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalMeshProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalMeshProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' results holds the decoded response parts. With one return value and no ByRef parameters,
        ' it has a single entry, the "state" element named by the return attribute.
        Dim results() As Object = Me.Invoke("GetLocalMeshProfile", New Object() {name})
        ' The cast unboxes that entry to EnabledDisabled. It runs only after a successful
        ' response, because a fault makes Invoke throw first.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalMeshProfile(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalMeshProfile", New Object() {name}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLocalMeshProfile(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke yields the same results array as Invoke, so the return value is again at index
        ' 0. Errors from the request are rethrown here.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfileAsync(ByVal name As String)
        Me.GetLocalMeshProfileAsync(name, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfileAsync(ByVal name As String, ByVal userState As Object)
        If (Me.GetLocalMeshProfileOperationCompleted Is Nothing) Then
            Me.GetLocalMeshProfileOperationCompleted = AddressOf Me.OnGetLocalMeshProfileOperationCompleted
        End If
        ' The returned state value is not handed back here. It reaches the caller only inside the
        ' args of GetLocalMeshProfileCompleted.
        Me.InvokeAsync("GetLocalMeshProfile", New Object() {name}, Me.GetLocalMeshProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalMeshProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalMeshProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, this passes invokeArgs.Results so that
            ' GetLocalMeshProfileCompletedEventArgs can expose the returned state. Error and
            ' Cancelled are passed alongside it, so subscribers should check them before using the
            ' result.
            RaiseEvent GetLocalMeshProfileCompleted(Me, New GetLocalMeshProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteLocalMeshProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteLocalMeshProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String)
        ' Sends only the profile name, as a nullable element. A Nothing name goes out as xsi:nil.
        Me.Invoke("DeleteLocalMeshProfile", New Object() {name})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteLocalMeshProfile(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteLocalMeshProfile", New Object() {name}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteLocalMeshProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteLocalMeshProfileAsync(ByVal name As String)
        Me.DeleteLocalMeshProfileAsync(name, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteLocalMeshProfileAsync(ByVal name As String, ByVal userState As Object)
        If (Me.DeleteLocalMeshProfileOperationCompleted Is Nothing) Then
            Me.DeleteLocalMeshProfileOperationCompleted = AddressOf Me.OnDeleteLocalMeshProfileOperationCompleted
        End If
        ' Completion arrives as DeleteLocalMeshProfileCompleted, carrying only error, cancellation
        ' and userState.
        Me.InvokeAsync("DeleteLocalMeshProfile", New Object() {name}, Me.DeleteLocalMeshProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteLocalMeshProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteLocalMeshProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteLocalMeshProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalMeshProfileList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalMeshProfileList() As <System.Xml.Serialization.XmlArrayItemAttribute("item"), System.Xml.Serialization.XmlArrayAttribute("result")> GetLocalMeshProfileListResponseResult()
        ' Takes no arguments. The response's "result" element holds repeated "item" elements, and
        ' the serializer turns them into one GetLocalMeshProfileListResponseResult entry each,
        ' returned as results(0).
        Dim results() As Object = Me.Invoke("GetLocalMeshProfileList", New Object(-1) {})
        ' The cast is to the array type as a whole, not to a single element. The entries keep the
        ' order of the items in the response.
        Return CType(results(0),GetLocalMeshProfileListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalMeshProfileList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalMeshProfileList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLocalMeshProfileList(ByVal asyncResult As System.IAsyncResult) As GetLocalMeshProfileListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unpacking as the blocking call, applied to the results of the call started by
        ' BeginGetLocalMeshProfileList.
        Return CType(results(0),GetLocalMeshProfileListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfileListAsync()
        Me.GetLocalMeshProfileListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfileListAsync(ByVal userState As Object)
        If (Me.GetLocalMeshProfileListOperationCompleted Is Nothing) Then
            Me.GetLocalMeshProfileListOperationCompleted = AddressOf Me.OnGetLocalMeshProfileListOperationCompleted
        End If
        Me.InvokeAsync("GetLocalMeshProfileList", New Object(-1) {}, Me.GetLocalMeshProfileListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalMeshProfileListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalMeshProfileListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results through so GetLocalMeshProfileListCompletedEventArgs can offer the
            ' deserialized array to subscribers.
            RaiseEvent GetLocalMeshProfileListCompleted(Me, New GetLocalMeshProfileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalMeshProfileStaticAddres" & _
        "sing", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalMeshProfileStaticAddressing(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal speed As RadioSpeed, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal remoteMacAddr As String)
        ' Sends name, speed and remoteMacAddr in that order. speed is the RadioSpeed enum, written
        ' by member name, and the two strings are nullable elements.
        Me.Invoke("UpdateLocalMeshProfileStaticAddressing", New Object() {name, speed, remoteMacAddr})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLocalMeshProfileStaticAddressing(ByVal name As String, ByVal speed As RadioSpeed, ByVal remoteMacAddr As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array matches the blocking call entry for entry.
        ' EndUpdateLocalMeshProfileStaticAddressing only checks for failure.
        Return Me.BeginInvoke("UpdateLocalMeshProfileStaticAddressing", New Object() {name, speed, remoteMacAddr}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLocalMeshProfileStaticAddressing(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalMeshProfileStaticAddressingAsync(ByVal name As String, ByVal speed As RadioSpeed, ByVal remoteMacAddr As String)
        Me.UpdateLocalMeshProfileStaticAddressingAsync(name, speed, remoteMacAddr, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalMeshProfileStaticAddressingAsync(ByVal name As String, ByVal speed As RadioSpeed, ByVal remoteMacAddr As String, ByVal userState As Object)
        If (Me.UpdateLocalMeshProfileStaticAddressingOperationCompleted Is Nothing) Then
            Me.UpdateLocalMeshProfileStaticAddressingOperationCompleted = AddressOf Me.OnUpdateLocalMeshProfileStaticAddressingOperationCompleted
        End If
        ' Reports completion through UpdateLocalMeshProfileStaticAddressingCompleted, with no
        ' result beyond error and cancellation.
        Me.InvokeAsync("UpdateLocalMeshProfileStaticAddressing", New Object() {name, speed, remoteMacAddr}, Me.UpdateLocalMeshProfileStaticAddressingOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalMeshProfileStaticAddressingOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalMeshProfileStaticAddressingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are forwarded, because the operation has no
            ' return values.
            RaiseEvent UpdateLocalMeshProfileStaticAddressingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalMeshProfileStaticAddress" & _
        "ing", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalMeshProfileStaticAddressing(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef remoteMacAddr As String) As <System.Xml.Serialization.XmlElementAttribute("speed")> RadioSpeed
        ' Only name goes into the request. The ByRef remoteMacAddr is output only here, so
        ' whatever the caller passes in is never sent and is overwritten. results(0) is the
        ' "speed" return and results(1) is the remoteMacAddr element, following the return-first,
        ' then ByRef order.
        Dim results() As Object = Me.Invoke("GetLocalMeshProfileStaticAddressing", New Object() {name})
        ' Assigned before the return so the caller's variable is updated even though the function
        ' result is the speed. An xsi:nil element in the response leaves it Nothing.
        remoteMacAddr = CType(results(1),String)
        Return CType(results(0),RadioSpeed)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalMeshProfileStaticAddressing(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin takes no remoteMacAddr because the value only flows back from the server. The End
        ' method delivers it.
        Return Me.BeginInvoke("GetLocalMeshProfileStaticAddressing", New Object() {name}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLocalMeshProfileStaticAddressing(ByVal asyncResult As System.IAsyncResult, ByRef remoteMacAddr As String) As RadioSpeed
        ' EndInvoke gives the same two-entry results array as Invoke, so the same index mapping
        ' applies: 0 is speed, 1 is remoteMacAddr.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        remoteMacAddr = CType(results(1),String)
        Return CType(results(0),RadioSpeed)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfileStaticAddressingAsync(ByVal name As String)
        Me.GetLocalMeshProfileStaticAddressingAsync(name, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfileStaticAddressingAsync(ByVal name As String, ByVal userState As Object)
        If (Me.GetLocalMeshProfileStaticAddressingOperationCompleted Is Nothing) Then
            Me.GetLocalMeshProfileStaticAddressingOperationCompleted = AddressOf Me.OnGetLocalMeshProfileStaticAddressingOperationCompleted
        End If
        ' Both returned values arrive together later, inside the completion event's args, not
        ' through parameters.
        Me.InvokeAsync("GetLocalMeshProfileStaticAddressing", New Object() {name}, Me.GetLocalMeshProfileStaticAddressingOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalMeshProfileStaticAddressingOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalMeshProfileStaticAddressingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carries both the speed and the MAC string, so the whole array goes to
            ' GetLocalMeshProfileStaticAddressingCompletedEventArgs, which reads them by position.
            RaiseEvent GetLocalMeshProfileStaticAddressingCompleted(Me, New GetLocalMeshProfileStaticAddressingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalMeshProfileDynamicAdd" & _
        "ressing", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalMeshProfileDynamicAddressing(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal mode As DWDSMode, ByVal meshId As Integer, ByVal minimumSNR As Integer, ByVal snrCostPerHop As Integer, ByVal allowedDowntime As Integer, ByVal maximumLinks As Integer, ByVal discoveryTime As Integer, ByVal promiscuousModeState As EnabledDisabled, ByVal promiscuousModeStandoffTime As Integer, ByVal preserveMasterLink As EnabledDisabled, ByVal allowForcedLinks As EnabledDisabled)
        ' Sends twelve values in exact signature order, and moving any one shifts every later
        ' element. The Integer settings go out as given with no range checks on the client, so for
        ' example a negative maximumLinks reaches the server unchanged, and any rejection comes
        ' back as an exception from Invoke.
        Me.Invoke("UpdateLocalMeshProfileDynamicAddressing", New Object() {name, mode, meshId, minimumSNR, snrCostPerHop, allowedDowntime, maximumLinks, discoveryTime, promiscuousModeState, promiscuousModeStandoffTime, preserveMasterLink, allowForcedLinks})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLocalMeshProfileDynamicAddressing(ByVal name As String, ByVal mode As DWDSMode, ByVal meshId As Integer, ByVal minimumSNR As Integer, ByVal snrCostPerHop As Integer, ByVal allowedDowntime As Integer, ByVal maximumLinks As Integer, ByVal discoveryTime As Integer, ByVal promiscuousModeState As EnabledDisabled, ByVal promiscuousModeStandoffTime As Integer, ByVal preserveMasterLink As EnabledDisabled, ByVal allowForcedLinks As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Builds the same twelve-entry array as the blocking call. Any reordering has to be made
        ' in all three array literals for this operation.
        Return Me.BeginInvoke("UpdateLocalMeshProfileDynamicAddressing", New Object() {name, mode, meshId, minimumSNR, snrCostPerHop, allowedDowntime, maximumLinks, discoveryTime, promiscuousModeState, promiscuousModeStandoffTime, preserveMasterLink, allowForcedLinks}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLocalMeshProfileDynamicAddressing(ByVal asyncResult As System.IAsyncResult)
        ' No values come back. This only rethrows a fault or transport error from the update
        ' request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalMeshProfileDynamicAddressingAsync(ByVal name As String, ByVal mode As DWDSMode, ByVal meshId As Integer, ByVal minimumSNR As Integer, ByVal snrCostPerHop As Integer, ByVal allowedDowntime As Integer, ByVal maximumLinks As Integer, ByVal discoveryTime As Integer, ByVal promiscuousModeState As EnabledDisabled, ByVal promiscuousModeStandoffTime As Integer, ByVal preserveMasterLink As EnabledDisabled, ByVal allowForcedLinks As EnabledDisabled)
        ' Forwards all twelve settings unchanged and adds Nothing as the userState.
        Me.UpdateLocalMeshProfileDynamicAddressingAsync(name, mode, meshId, minimumSNR, snrCostPerHop, allowedDowntime, maximumLinks, discoveryTime, promiscuousModeState, promiscuousModeStandoffTime, preserveMasterLink, allowForcedLinks, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalMeshProfileDynamicAddressingAsync(ByVal name As String, ByVal mode As DWDSMode, ByVal meshId As Integer, ByVal minimumSNR As Integer, ByVal snrCostPerHop As Integer, ByVal allowedDowntime As Integer, ByVal maximumLinks As Integer, ByVal discoveryTime As Integer, ByVal promiscuousModeState As EnabledDisabled, ByVal promiscuousModeStandoffTime As Integer, ByVal preserveMasterLink As EnabledDisabled, ByVal allowForcedLinks As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateLocalMeshProfileDynamicAddressingOperationCompleted Is Nothing) Then
            Me.UpdateLocalMeshProfileDynamicAddressingOperationCompleted = AddressOf Me.OnUpdateLocalMeshProfileDynamicAddressingOperationCompleted
        End If
        ' Uses the callback cached in the field declared for this operation, so completion is
        ' routed to OnUpdateLocalMeshProfileDynamicAddressingOperationCompleted.
        Me.InvokeAsync("UpdateLocalMeshProfileDynamicAddressing", New Object() {name, mode, meshId, minimumSNR, snrCostPerHop, allowedDowntime, maximumLinks, discoveryTime, promiscuousModeState, promiscuousModeStandoffTime, preserveMasterLink, allowForcedLinks}, Me.UpdateLocalMeshProfileDynamicAddressingOperationCompleted, userState)
    End Sub
    
End Class
