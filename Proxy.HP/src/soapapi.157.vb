' Wraps remote team-member operations (update, internal update, fetch, delete, list, delete all,
' config revision, and log filter settings) as SOAP-over-HTTP client calls built on
' SoapHttpClientProtocol. Most operations come in three forms: a blocking call through Invoke, a
' Begin/End pair joined by an IAsyncResult, and an event-based ...Async call. In the event-based
' form, a cached SendOrPostCallback field routes completion into a private On...OperationCompleted
' handler, which raises the matching ...Completed event. Arguments go out as an Object array in
' parameter order. Replies come back as an Object array with the return value in slot 0 and the
' ByRef outputs after it in declaration order. Each operation-name string must match a method
' carrying SoapDocumentMethodAttribute, which supplies the SOAP action and the wrapped, literal
' request and response namespaces.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' This field and the eight below it each cache the completion delegate for one operation's
    ''' event-based call. Each stays Nothing until the first ...Async call for its operation, and
    ''' that delegate instance is then reused for every later call on the same client.
    ''' </summary>
    Private UpdateTeamMemberOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateTeamMemberInternalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetTeamMemberOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteTeamMemberOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetTeamMemberListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllTeamMembersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateTeamMemberConfigRevisionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateTeamMemberLogOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetTeamMemberLogOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Sub EndUpdateTeamMember(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke blocks until the call tied to this IAsyncResult finishes and rethrows any
        ' failure, including a SOAP fault. The returned array is ignored because the operation has
        ' no outputs.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamMemberAsync(ByVal macAddress As String, ByVal newName As String, ByVal contact As String, ByVal location As String)
        ' With a Nothing userState, handlers cannot tell overlapping calls apart by UserState, so
        ' use the other overload when several updates may be in flight at once.
        Me.UpdateTeamMemberAsync(macAddress, newName, contact, location, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamMemberAsync(ByVal macAddress As String, ByVal newName As String, ByVal contact As String, ByVal location As String, ByVal userState As Object)
        ' The delegate is built once, on first use, and then reused, so repeated async calls don't
        ' allocate a new callback each time.
        If (Me.UpdateTeamMemberOperationCompleted Is Nothing) Then
            Me.UpdateTeamMemberOperationCompleted = AddressOf Me.OnUpdateTeamMemberOperationCompleted
        End If
        ' The four values are serialized in this order, which must match the parameter order of
        ' the SOAP method named by the string. The completion callback is posted through the
        ' synchronization context that is current when InvokeAsync is called, so the event fires
        ' on that context (for example a UI thread).
        Me.InvokeAsync("UpdateTeamMember", New Object() {macAddress, newName, contact, location}, Me.UpdateTeamMemberOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the library's InvokeCompletedEventArgs boxed as Object and turns it into the public
    ''' event's arguments.
    ''' </summary>
    Private Sub OnUpdateTeamMemberOperationCompleted(ByVal arg As Object)
        ' Testing the hidden backing field skips the cast and allocation when nobody has
        ' subscribed. In that case, an error from the call is reported nowhere.
        If (Not (Me.UpdateTeamMemberCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState carry over because this operation returns
            ' nothing. Handlers must check Error before assuming the update took effect.
            RaiseEvent UpdateTeamMemberCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateTeamMemberInternal", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateTeamMemberInternal(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal bridgeIPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal contact As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal location As String)
        ' Invoke finds this method's SOAP metadata by the name string, so the string and the
        ' method name must change together. IsNullable sends a Nothing argument as an explicit nil
        ' element instead of leaving it out.
        Me.Invoke("UpdateTeamMemberInternal", New Object() {macAddress, bridgeIPAddress, newName, contact, location})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateTeamMemberInternal(ByVal macAddress As String, ByVal bridgeIPAddress As String, ByVal newName As String, ByVal contact As String, ByVal location As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns at once. The caller must hand the IAsyncResult to EndUpdateTeamMemberInternal to
        ' observe completion or a fault, and the callback receives that same object.
        Return Me.BeginInvoke("UpdateTeamMemberInternal", New Object() {macAddress, bridgeIPAddress, newName, contact, location}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateTeamMemberInternal(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the begun call; there are no outputs to unpack.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamMemberInternalAsync(ByVal macAddress As String, ByVal bridgeIPAddress As String, ByVal newName As String, ByVal contact As String, ByVal location As String)
        ' Same as the overload below with no caller state attached.
        Me.UpdateTeamMemberInternalAsync(macAddress, bridgeIPAddress, newName, contact, location, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamMemberInternalAsync(ByVal macAddress As String, ByVal bridgeIPAddress As String, ByVal newName As String, ByVal contact As String, ByVal location As String, ByVal userState As Object)
        ' Lazily creates the shared completion delegate for this operation.
        If (Me.UpdateTeamMemberInternalOperationCompleted Is Nothing) Then
            Me.UpdateTeamMemberInternalOperationCompleted = AddressOf Me.OnUpdateTeamMemberInternalOperationCompleted
        End If
        ' Five values in the same order as the synchronous call: macAddress, bridgeIPAddress,
        ' newName, contact, location.
        Me.InvokeAsync("UpdateTeamMemberInternal", New Object() {macAddress, bridgeIPAddress, newName, contact, location}, Me.UpdateTeamMemberInternalOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateTeamMemberInternalOperationCompleted(ByVal arg As Object)
        ' Without a subscriber the completion is dropped, including any error.
        If (Not (Me.UpdateTeamMemberInternalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The args carry no results, so a handler only learns success, failure or
            ' cancellation.
            RaiseEvent UpdateTeamMemberInternalCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetTeamMember", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTeamMember(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef serial As String, ByRef uniqueId As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef contact As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef location As String) As <System.Xml.Serialization.XmlElementAttribute("name", IsNullable:=true)> String
        ' Only macAddress is sent. The reply array has the "name" return element at index 0, then
        ' the ByRef outputs in declaration order: serial 1, uniqueId 2, contact 3, location 4.
        ' Reordering the parameters requires updating these indices.
        Dim results() As Object = Me.Invoke("GetTeamMember", New Object() {macAddress})
        serial = CType(results(1),String)
        ' The boxed Integer is unboxed here. A Nothing slot would become 0 under VB conversion
        ' rules.
        uniqueId = CType(results(2),Integer)
        contact = CType(results(3),String)
        location = CType(results(4),String)
        ' The outputs are assigned only after Invoke returns, so if the call throws, none of the
        ' caller's ByRef variables change.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetTeamMember(ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The outputs are not available until EndGetTeamMember is called with the returned
        ' IAsyncResult.
        Return Me.BeginInvoke("GetTeamMember", New Object() {macAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetTeamMember(ByVal asyncResult As System.IAsyncResult, ByRef serial As String, ByRef uniqueId As Integer, ByRef contact As String, ByRef location As String) As String
        ' Uses the same slot layout as GetTeamMember: index 0 is the name, and indices 1 to 4 are
        ' serial, uniqueId, contact, location.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        serial = CType(results(1),String)
        uniqueId = CType(results(2),Integer)
        contact = CType(results(3),String)
        location = CType(results(4),String)
        ' The return value is read from slot 0 last, after the four outputs are written.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetTeamMemberAsync(ByVal macAddress As String)
        ' Forwards with no userState.
        Me.GetTeamMemberAsync(macAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetTeamMemberAsync(ByVal macAddress As String, ByVal userState As Object)
        ' Creates the completion delegate on first use only.
        If (Me.GetTeamMemberOperationCompleted Is Nothing) Then
            Me.GetTeamMemberOperationCompleted = AddressOf Me.OnGetTeamMemberOperationCompleted
        End If
        ' Results are delivered later through GetTeamMemberCompleted rather than ByRef arguments.
        Me.InvokeAsync("GetTeamMember", New Object() {macAddress}, Me.GetTeamMemberOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the operations without outputs, this handler passes invokeArgs.Results on so the
    ''' event args can expose the returned fields.
    ''' </summary>
    Private Sub OnGetTeamMemberOperationCompleted(ByVal arg As Object)
        ' No subscriber means the fetched values and any error are discarded.
        If (Not (Me.GetTeamMemberCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is the same Object array layout as the synchronous call, with the name at
            ' index 0.
            RaiseEvent GetTeamMemberCompleted(Me, New GetTeamMemberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteTeamMember", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteTeamMember(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String)
        ' A nullable macAddress is serialized as a nil element when Nothing.
        Me.Invoke("DeleteTeamMember", New Object() {macAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteTeamMember(ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Completion and faults are observed through EndDeleteTeamMember.
        Return Me.BeginInvoke("DeleteTeamMember", New Object() {macAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteTeamMember(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the delete; the result array is unused.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteTeamMemberAsync(ByVal macAddress As String)
        ' Forwards with no userState, so concurrent deletes share a Nothing UserState.
        Me.DeleteTeamMemberAsync(macAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteTeamMemberAsync(ByVal macAddress As String, ByVal userState As Object)
        ' Delegate cached on first use.
        If (Me.DeleteTeamMemberOperationCompleted Is Nothing) Then
            Me.DeleteTeamMemberOperationCompleted = AddressOf Me.OnDeleteTeamMemberOperationCompleted
        End If
        ' Sends the single macAddress value and routes completion to
        ' OnDeleteTeamMemberOperationCompleted.
        Me.InvokeAsync("DeleteTeamMember", New Object() {macAddress}, Me.DeleteTeamMemberOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteTeamMemberOperationCompleted(ByVal arg As Object)
        ' Skips raising the event when no handler is attached.
        If (Not (Me.DeleteTeamMemberCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState reach the handler.
            RaiseEvent DeleteTeamMemberCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetTeamMemberList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTeamMemberList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetTeamMemberListResponseResult()
        ' New Object(-1) {} is a zero-length array (upper bound -1 means no elements), so the
        ' request element carries no parameters.
        Dim results() As Object = Me.Invoke("GetTeamMemberList", New Object(-1) {})
        ' The XmlArray "result" and XmlArrayItem "item" attributes on the return type let the
        ' serializer read the reply into this array. Slot 0 is the only one because there are no
        ' ByRef outputs.
        Return CType(results(0),GetTeamMemberListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetTeamMemberList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends an empty argument array, as the synchronous call does.
        Return Me.BeginInvoke("GetTeamMemberList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetTeamMemberList(ByVal asyncResult As System.IAsyncResult) As GetTeamMemberListResponseResult()
        ' EndInvoke rethrows any failure before the array is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Cast from slot 0, the same place the synchronous form reads.
        Return CType(results(0),GetTeamMemberListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetTeamMemberListAsync()
        ' Forwards with no userState.
        Me.GetTeamMemberListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetTeamMemberListAsync(ByVal userState As Object)
        ' One delegate is created and kept for all later list requests.
        If (Me.GetTeamMemberListOperationCompleted Is Nothing) Then
            Me.GetTeamMemberListOperationCompleted = AddressOf Me.OnGetTeamMemberListOperationCompleted
        End If
        ' The empty argument array means the request carries no parameters.
        Me.InvokeAsync("GetTeamMemberList", New Object(-1) {}, Me.GetTeamMemberListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetTeamMemberListOperationCompleted(ByVal arg As Object)
        ' Without a subscriber, the returned list is discarded.
        If (Not (Me.GetTeamMemberListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results so GetTeamMemberListCompletedEventArgs can expose the array from slot
            ' 0.
            RaiseEvent GetTeamMemberListCompleted(Me, New GetTeamMemberListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllTeamMembers", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllTeamMembers()
        ' Takes no arguments, so the zero-length array is sent. A failure surfaces as an exception
        ' from Invoke.
        Me.Invoke("DeleteAllTeamMembers", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllTeamMembers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Pair with EndDeleteAllTeamMembers to learn whether the call succeeded.
        Return Me.BeginInvoke("DeleteAllTeamMembers", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllTeamMembers(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault; nothing is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllTeamMembersAsync()
        ' Forwards with no userState.
        Me.DeleteAllTeamMembersAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllTeamMembersAsync(ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.DeleteAllTeamMembersOperationCompleted Is Nothing) Then
            Me.DeleteAllTeamMembersOperationCompleted = AddressOf Me.OnDeleteAllTeamMembersOperationCompleted
        End If
        ' Completion arrives later through DeleteAllTeamMembersCompleted.
        Me.InvokeAsync("DeleteAllTeamMembers", New Object(-1) {}, Me.DeleteAllTeamMembersOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllTeamMembersOperationCompleted(ByVal arg As Object)
        ' With no handler attached, success or failure goes unobserved.
        If (Not (Me.DeleteAllTeamMembersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Builds plain AsyncCompletedEventArgs because there are no results.
            RaiseEvent DeleteAllTeamMembersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateTeamMemberConfigRevision", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateTeamMemberConfigRevision(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, ByVal configRevision As ULong)
        ' configRevision is boxed as a ULong and serialized as an unsigned 64-bit value, range 0
        ' to 18446744073709551615. Only macAddress is nullable, since configRevision is a value
        ' type with no IsNullable attribute.
        Me.Invoke("UpdateTeamMemberConfigRevision", New Object() {macAddress, configRevision})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateTeamMemberConfigRevision(ByVal macAddress As String, ByVal configRevision As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two values in the same order as the synchronous call.
        Return Me.BeginInvoke("UpdateTeamMemberConfigRevision", New Object() {macAddress, configRevision}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateTeamMemberConfigRevision(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure; there are no outputs.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamMemberConfigRevisionAsync(ByVal macAddress As String, ByVal configRevision As ULong)
        ' Forwards with no userState.
        Me.UpdateTeamMemberConfigRevisionAsync(macAddress, configRevision, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamMemberConfigRevisionAsync(ByVal macAddress As String, ByVal configRevision As ULong, ByVal userState As Object)
        ' The delegate is created only once per client.
        If (Me.UpdateTeamMemberConfigRevisionOperationCompleted Is Nothing) Then
            Me.UpdateTeamMemberConfigRevisionOperationCompleted = AddressOf Me.OnUpdateTeamMemberConfigRevisionOperationCompleted
        End If
        ' The two values are sent in the same order as the synchronous call.
        Me.InvokeAsync("UpdateTeamMemberConfigRevision", New Object() {macAddress, configRevision}, Me.UpdateTeamMemberConfigRevisionOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateTeamMemberConfigRevisionOperationCompleted(ByVal arg As Object)
        ' Skips the event when nobody listens.
        If (Not (Me.UpdateTeamMemberConfigRevisionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the completion status reaches handlers.
            RaiseEvent UpdateTeamMemberConfigRevisionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateTeamMemberLog", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateTeamMemberLog(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal process As String)
        ' Eleven values go out in exactly this order: macAddress, filterOperator, then three
        ' groups of state, negation and value for message, severity and process. Enum arguments
        ' are written by the XmlSerializer as their member names, and only the three strings may
        ' be nil.
        Me.Invoke("UpdateTeamMemberLog", New Object() {macAddress, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateTeamMemberLog(ByVal macAddress As String, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array must list the same eleven values in the same order as the synchronous form.
        Return Me.BeginInvoke("UpdateTeamMemberLog", New Object() {macAddress, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateTeamMemberLog(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault; no values come back.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamMemberLogAsync(ByVal macAddress As String, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String)
        ' Forwards all eleven values with no userState.
        Me.UpdateTeamMemberLogAsync(macAddress, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamMemberLogAsync(ByVal macAddress As String, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String, ByVal userState As Object)
        ' Lazily creates and keeps the completion delegate.
        If (Me.UpdateTeamMemberLogOperationCompleted Is Nothing) Then
            Me.UpdateTeamMemberLogOperationCompleted = AddressOf Me.OnUpdateTeamMemberLogOperationCompleted
        End If
        ' The same eleven-value order is required here as well.
        Me.InvokeAsync("UpdateTeamMemberLog", New Object() {macAddress, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process}, Me.UpdateTeamMemberLogOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateTeamMemberLogOperationCompleted(ByVal arg As Object)
        ' With no subscriber, completion and any error are ignored.
        If (Not (Me.UpdateTeamMemberLogCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are passed on.
            RaiseEvent UpdateTeamMemberLogCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetTeamMemberLog", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTeamMemberLog(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, ByRef messageFilterState As EnabledDisabled, ByRef notMessageState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef message As String, ByRef severityFilterState As EnabledDisabled, ByRef notSeverityState As EnabledDisabled, ByRef severity As MessageSeverity, ByRef processFilterState As EnabledDisabled, ByRef notProcessState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef process As String) As <System.Xml.Serialization.XmlElementAttribute("filterOperator")> BooleanOperator
        ' Only macAddress is sent. The reply mirrors the setter's other ten values: filterOperator
        ' is the return value in slot 0, and the nine ByRef outputs fill slots 1 to 9 in
        ' declaration order.
        Dim results() As Object = Me.Invoke("GetTeamMemberLog", New Object() {macAddress})
        ' Slot 1 is messageFilterState and slot 2 is notMessageState, matching the parameter
        ' order.
        messageFilterState = CType(results(1),EnabledDisabled)
        notMessageState = CType(results(2),EnabledDisabled)
        ' Slot 3 is the message string, which may be Nothing if the server sent nil.
        message = CType(results(3),String)
        ' Slots 4 to 6 are the severity group: filter state, negation, severity value.
        severityFilterState = CType(results(4),EnabledDisabled)
        notSeverityState = CType(results(5),EnabledDisabled)
        severity = CType(results(6),MessageSeverity)
        ' Slots 7 to 9 are the process group: filter state, negation, process string.
        processFilterState = CType(results(7),EnabledDisabled)
        notProcessState = CType(results(8),EnabledDisabled)
        process = CType(results(9),String)
        ' If Invoke throws, none of the ByRef outputs are touched because they are assigned only
        ' after it returns.
        Return CType(results(0),BooleanOperator)
    End Function
    
    '''<remarks/>
    Public Function BeginGetTeamMemberLog(ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The ten returned values become available through EndGetTeamMemberLog.
        Return Me.BeginInvoke("GetTeamMemberLog", New Object() {macAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetTeamMemberLog(ByVal asyncResult As System.IAsyncResult, ByRef messageFilterState As EnabledDisabled, ByRef notMessageState As EnabledDisabled, ByRef message As String, ByRef severityFilterState As EnabledDisabled, ByRef notSeverityState As EnabledDisabled, ByRef severity As MessageSeverity, ByRef processFilterState As EnabledDisabled, ByRef notProcessState As EnabledDisabled, ByRef process As String) As BooleanOperator
        ' Uses the same layout as GetTeamMemberLog: slot 0 is filterOperator, and slots 1 to 9 are
        ' the outputs in declaration order.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        messageFilterState = CType(results(1),EnabledDisabled)
        notMessageState = CType(results(2),EnabledDisabled)
        message = CType(results(3),String)
        severityFilterState = CType(results(4),EnabledDisabled)
        notSeverityState = CType(results(5),EnabledDisabled)
        severity = CType(results(6),MessageSeverity)
        processFilterState = CType(results(7),EnabledDisabled)
        notProcessState = CType(results(8),EnabledDisabled)
        process = CType(results(9),String)
        ' The return value is taken from slot 0 after the outputs are written.
        Return CType(results(0),BooleanOperator)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetTeamMemberLogAsync(ByVal macAddress As String)
        ' Forwards with no userState.
        Me.GetTeamMemberLogAsync(macAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetTeamMemberLogAsync(ByVal macAddress As String, ByVal userState As Object)
        ' Creates the completion delegate on first use.
        If (Me.GetTeamMemberLogOperationCompleted Is Nothing) Then
            Me.GetTeamMemberLogOperationCompleted = AddressOf Me.OnGetTeamMemberLogOperationCompleted
        End If
        ' Results arrive later through GetTeamMemberLogCompleted.
        Me.InvokeAsync("GetTeamMemberLog", New Object() {macAddress}, Me.GetTeamMemberLogOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetTeamMemberLogOperationCompleted(ByVal arg As Object)
        ' If nothing is subscribed, the fetched settings are dropped.
        If (Not (Me.GetTeamMemberLogCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results so the event args can expose all ten values, using the same slot
            ' layout as the synchronous call.
            RaiseEvent GetTeamMemberLogCompleted(Me, New GetTeamMemberLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
