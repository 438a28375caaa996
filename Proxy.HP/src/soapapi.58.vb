' Client-side SOAP proxy calls for managing directory groups on a remote service: renaming groups,
' toggling their states, changing priority, reading group details and lists, and setting egress
' VLAN options. Each operation goes through the inherited Invoke, BeginInvoke/EndInvoke or
' InvokeAsync, passing the operation name and a positional Object array of arguments. The
' service's answer comes back as an Object array: index 0 holds the return value and later indexes
' hold ByRef outputs in the order they are declared. Most operations come in synchronous,
' Begin/End and event-based Async forms, and the Async form caches one completion delegate per
' operation in an instance field. A Begin call must be finished by the matching End call on the
' same IAsyncResult to get results or see errors.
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
    ''' The SOAP action and both namespaces must match the server's binding exactly. Wrapped style
    ''' puts all parameters inside one element named after the operation. Literal means they are
    ''' serialized by plain XmlSerializer rules, with no SOAP encoding. IsNullable on groupName
    ''' sends a Nothing value as an element marked nil instead of leaving the element out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateActiveDirectoryGroup", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateActiveDirectoryGroup(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, ByVal accessControlledState As EnabledDisabled, ByVal activeState As EnabledDisabled)
        ' Invoke maps array elements to the signature's parameters by position, so this order must
        ' follow the declaration. No return value is expected, so the result array is ignored. A
        ' SOAP fault or transport error is raised here as an exception.
        Me.Invoke("UpdateActiveDirectoryGroup", New Object() {groupName, accessControlledState, activeState})
    End Sub
    
    ''' <summary>
    ''' Sends the same request without blocking. The returned IAsyncResult must later go to
    ''' EndUpdateActiveDirectoryGroup, which is where a failure is reported.
    ''' </summary>
    Public Function BeginUpdateActiveDirectoryGroup(ByVal groupName As String, ByVal accessControlledState As EnabledDisabled, ByVal activeState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateActiveDirectoryGroup", New Object() {groupName, accessControlledState, activeState}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the request started by BeginUpdateActiveDirectoryGroup finishes, and rethrows
    ''' any error it hit. There is nothing to return because the operation has no outputs.
    ''' </summary>
    Public Sub EndUpdateActiveDirectoryGroup(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateActiveDirectoryGroupAsync(ByVal groupName As String, ByVal accessControlledState As EnabledDisabled, ByVal activeState As EnabledDisabled)
        ' Passing Nothing as userState means handlers of the Completed event cannot tell
        ' overlapping calls apart by UserState.
        Me.UpdateActiveDirectoryGroupAsync(groupName, accessControlledState, activeState, Nothing)
    End Sub
    
    Public Overloads Sub UpdateActiveDirectoryGroupAsync(ByVal groupName As String, ByVal accessControlledState As EnabledDisabled, ByVal activeState As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created on the first call only. Every later call on this instance reuses
        ' it, so no new delegate is allocated per request.
        If (Me.UpdateActiveDirectoryGroupOperationCompleted Is Nothing) Then
            Me.UpdateActiveDirectoryGroupOperationCompleted = AddressOf Me.OnUpdateActiveDirectoryGroupOperationCompleted
        End If
        ' Returns at once. When the response arrives, the framework calls the cached delegate with
        ' an InvokeCompletedEventArgs, normally on the synchronization context captured when the
        ' call started.
        Me.InvokeAsync("UpdateActiveDirectoryGroup", New Object() {groupName, accessControlledState, activeState}, Me.UpdateActiveDirectoryGroupOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateActiveDirectoryGroupOperationCompleted(ByVal arg As Object)
        ' Checks the hidden backing field of the VB event. With no handler attached, the
        ' completion is dropped, including any Error it carries.
        If (Not (Me.UpdateActiveDirectoryGroupCompletedEvent) Is Nothing) Then
            ' arg is the InvokeCompletedEventArgs built by InvokeAsync. The cast exposes its
            ' Error, Cancelled and UserState for copying.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs is enough because the operation yields no data.
            ' Handlers must check Error and Cancelled before treating the update as done.
            RaiseEvent UpdateActiveDirectoryGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Both strings are nullable elements and are sent as two child elements, in parameter order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateActiveDirectoryGroupName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateActiveDirectoryGroupName(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldGroupName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newGroupName As String)
        ' Both arguments are String, so swapping them here would still compile but would send the
        ' new name as the old one. Order matters.
        Me.Invoke("UpdateActiveDirectoryGroupName", New Object() {oldGroupName, newGroupName})
    End Sub
    
    ''' <summary>
    ''' The request starts immediately. Its outcome is only seen through
    ''' EndUpdateActiveDirectoryGroupName.
    ''' </summary>
    Public Function BeginUpdateActiveDirectoryGroupName(ByVal oldGroupName As String, ByVal newGroupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateActiveDirectoryGroupName", New Object() {oldGroupName, newGroupName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult from the matching Begin call; an unrelated one is rejected by
    ''' the base class.
    ''' </summary>
    Public Sub EndUpdateActiveDirectoryGroupName(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateActiveDirectoryGroupNameAsync(ByVal oldGroupName As String, ByVal newGroupName As String)
        ' Forwards with a Nothing userState to the full overload below.
        Me.UpdateActiveDirectoryGroupNameAsync(oldGroupName, newGroupName, Nothing)
    End Sub
    
    Public Overloads Sub UpdateActiveDirectoryGroupNameAsync(ByVal oldGroupName As String, ByVal newGroupName As String, ByVal userState As Object)
        ' Each operation has its own cached delegate field, so completions of different operations
        ' reach their own handlers and events.
        If (Me.UpdateActiveDirectoryGroupNameOperationCompleted Is Nothing) Then
            Me.UpdateActiveDirectoryGroupNameOperationCompleted = AddressOf Me.OnUpdateActiveDirectoryGroupNameOperationCompleted
        End If
        ' Arguments are packed in the same order as in the synchronous call, so all three paths
        ' produce the same request.
        Me.InvokeAsync("UpdateActiveDirectoryGroupName", New Object() {oldGroupName, newGroupName}, Me.UpdateActiveDirectoryGroupNameOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateActiveDirectoryGroupNameOperationCompleted(ByVal arg As Object)
        ' Skips all work when nobody listens to UpdateActiveDirectoryGroupNameCompleted.
        If (Not (Me.UpdateActiveDirectoryGroupNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Copies only status fields, since the rename returns no payload.
            RaiseEvent UpdateActiveDirectoryGroupNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action string is split over two source lines with &amp; only for length. The halves are
    ''' joined at compile time into one value that must match the server exactly.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ResetActiveDirectoryDefaultGroupN"& _ 
        "ames", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ResetActiveDirectoryDefaultGroupNames()
        ' New Object(-1) {} has upper bound -1, so it has zero elements, matching an operation
        ' that takes no arguments.
        Me.Invoke("ResetActiveDirectoryDefaultGroupNames", New Object(-1) {})
    End Sub
    
    Public Function BeginResetActiveDirectoryDefaultGroupNames(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same empty argument array as the synchronous call. Only the callback and state
        ' are extra.
        Return Me.BeginInvoke("ResetActiveDirectoryDefaultGroupNames", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndResetActiveDirectoryDefaultGroupNames(ByVal asyncResult As System.IAsyncResult)
        ' Success is known only by this call returning without an exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ResetActiveDirectoryDefaultGroupNamesAsync()
        ' Nothing is used as userState.
        Me.ResetActiveDirectoryDefaultGroupNamesAsync(Nothing)
    End Sub
    
    Public Overloads Sub ResetActiveDirectoryDefaultGroupNamesAsync(ByVal userState As Object)
        ' The delegate is cached lazily, as in the other operations.
        If (Me.ResetActiveDirectoryDefaultGroupNamesOperationCompleted Is Nothing) Then
            Me.ResetActiveDirectoryDefaultGroupNamesOperationCompleted = AddressOf Me.OnResetActiveDirectoryDefaultGroupNamesOperationCompleted
        End If
        ' No arguments are sent. The userState goes through unchanged so the Completed handler can
        ' match it.
        Me.InvokeAsync("ResetActiveDirectoryDefaultGroupNames", New Object(-1) {}, Me.ResetActiveDirectoryDefaultGroupNamesOperationCompleted, userState)
    End Sub
    
    Private Sub OnResetActiveDirectoryDefaultGroupNamesOperationCompleted(ByVal arg As Object)
        ' The event is raised only when a handler is attached.
        If (Not (Me.ResetActiveDirectoryDefaultGroupNamesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ResetActiveDirectoryDefaultGroupNamesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The only input is the group name. No value comes back, so the caller learns the result only
    ''' from whether an exception is thrown.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateActiveDirectoryGroupPushBac"& _ 
        "kPriority", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateActiveDirectoryGroupPushBackPriority(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String)
        ' A one-element array holding groupName. Nothing is sent as a nil element because of
        ' IsNullable.
        Me.Invoke("UpdateActiveDirectoryGroupPushBackPriority", New Object() {groupName})
    End Sub
    
    Public Function BeginUpdateActiveDirectoryGroupPushBackPriority(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the single-argument request without waiting.
        Return Me.BeginInvoke("UpdateActiveDirectoryGroupPushBackPriority", New Object() {groupName}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateActiveDirectoryGroupPushBackPriority(ByVal asyncResult As System.IAsyncResult)
        ' Surfaces any fault from the request begun above.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateActiveDirectoryGroupPushBackPriorityAsync(ByVal groupName As String)
        ' Overload without userState.
        Me.UpdateActiveDirectoryGroupPushBackPriorityAsync(groupName, Nothing)
    End Sub
    
    Public Overloads Sub UpdateActiveDirectoryGroupPushBackPriorityAsync(ByVal groupName As String, ByVal userState As Object)
        ' Creates the completion delegate on the first use only.
        If (Me.UpdateActiveDirectoryGroupPushBackPriorityOperationCompleted Is Nothing) Then
            Me.UpdateActiveDirectoryGroupPushBackPriorityOperationCompleted = AddressOf Me.OnUpdateActiveDirectoryGroupPushBackPriorityOperationCompleted
        End If
        ' Event-based form of the same single-argument request.
        Me.InvokeAsync("UpdateActiveDirectoryGroupPushBackPriority", New Object() {groupName}, Me.UpdateActiveDirectoryGroupPushBackPriorityOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateActiveDirectoryGroupPushBackPriorityOperationCompleted(ByVal arg As Object)
        ' Builds event args only when a handler exists.
        If (Not (Me.UpdateActiveDirectoryGroupPushBackPriorityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateActiveDirectoryGroupPushBackPriorityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' XmlArray("result") with XmlArrayItem("item") on the return type tells the serializer that
    ''' the response has an element named result whose item children each become one array entry.
    ''' For example, three item children give an array of length 3.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetActiveDirectoryGroupPriorityList"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetActiveDirectoryGroupPriorityList() As <System.Xml.Serialization.XmlArray("result"), System.Xml.Serialization.XmlArrayItem("item")> GetActiveDirectoryGroupPriorityListResponseResult()
        ' With no ByRef parameters, the response array carries just the return value at index 0.
        Dim results() As Object = Me.Invoke("GetActiveDirectoryGroupPriorityList", New Object(-1) {})
        ' Casts the deserialized object back to the typed array declared as the return type.
        Return CType(results(0),GetActiveDirectoryGroupPriorityListResponseResult())
    End Function
    
    Public Function BeginGetActiveDirectoryGroupPriorityList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' No arguments are needed to start the list request.
        Return Me.BeginInvoke("GetActiveDirectoryGroupPriorityList", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetActiveDirectoryGroupPriorityList(ByVal asyncResult As System.IAsyncResult) As GetActiveDirectoryGroupPriorityListResponseResult()
        ' Unpacks the result the same way as the synchronous method, so both paths return an
        ' identical array.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetActiveDirectoryGroupPriorityListResponseResult())
    End Function
    
    Public Overloads Sub GetActiveDirectoryGroupPriorityListAsync()
        ' Forwards with no userState.
        Me.GetActiveDirectoryGroupPriorityListAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetActiveDirectoryGroupPriorityListAsync(ByVal userState As Object)
        ' Lazily sets up the completion delegate for the priority list.
        If (Me.GetActiveDirectoryGroupPriorityListOperationCompleted Is Nothing) Then
            Me.GetActiveDirectoryGroupPriorityListOperationCompleted = AddressOf Me.OnGetActiveDirectoryGroupPriorityListOperationCompleted
        End If
        ' The list arrives later through GetActiveDirectoryGroupPriorityListCompleted.
        Me.InvokeAsync("GetActiveDirectoryGroupPriorityList", New Object(-1) {}, Me.GetActiveDirectoryGroupPriorityListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetActiveDirectoryGroupPriorityListOperationCompleted(ByVal arg As Object)
        ' Without a handler, the fetched list is thrown away.
        If (Not (Me.GetActiveDirectoryGroupPriorityListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update operations, the whole Results array is handed to typed event args
            ' so the handler can read the returned list. When Error is set, that data must not be
            ' used.
            RaiseEvent GetActiveDirectoryGroupPriorityListCompleted(Me, New GetActiveDirectoryGroupPriorityListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return value is read from the response element accessControlledState instead of the
    ''' default result name. The three ByRef parameters are filled from further response elements.
    ''' Only groupName is sent, so whatever the caller puts in the ByRef arguments is overwritten.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetActiveDirectoryGroup", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetActiveDirectoryGroup(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, ByRef activeState As EnabledDisabled, ByRef isDefaultGroup As Boolean, <System.Xml.Serialization.XmlArrayItem("item")> ByRef result() As GetActiveDirectoryGroupResponseResult) As <System.Xml.Serialization.XmlElementAttribute("accessControlledState")> EnabledDisabled
        ' The request carries only groupName. The reply yields four values.
        Dim results() As Object = Me.Invoke("GetActiveDirectoryGroup", New Object() {groupName})
        ' Layout of the response array: index 0 is the return value, 1 is activeState, 2 is
        ' isDefaultGroup, and 3 is the result array. Reordering the ByRef parameters in the
        ' signature would shift these indexes and break the casts.
        activeState = CType(results(1),EnabledDisabled)
        isDefaultGroup = CType(results(2),Boolean)
        ' result takes its item elements from index 3, the last output in declaration order.
        result = CType(results(3),GetActiveDirectoryGroupResponseResult())
        ' The return value is assigned last but sits at index 0, because the return value always
        ' comes first in the array.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetActiveDirectoryGroup(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only groupName is taken here. The ByRef outputs are supplied to the End method instead.
        Return Me.BeginInvoke("GetActiveDirectoryGroup", New Object() {groupName}, callback, asyncState)
    End Function
    
    Public Function EndGetActiveDirectoryGroup(ByVal asyncResult As System.IAsyncResult, ByRef activeState As EnabledDisabled, ByRef isDefaultGroup As Boolean, ByRef result() As GetActiveDirectoryGroupResponseResult) As EnabledDisabled
        ' Uses the same index layout as the synchronous version, so both paths yield the same four
        ' values.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        activeState = CType(results(1),EnabledDisabled)
        isDefaultGroup = CType(results(2),Boolean)
        result = CType(results(3),GetActiveDirectoryGroupResponseResult())
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetActiveDirectoryGroupAsync(ByVal groupName As String)
        ' Nothing is used as userState.
        Me.GetActiveDirectoryGroupAsync(groupName, Nothing)
    End Sub
    
    Public Overloads Sub GetActiveDirectoryGroupAsync(ByVal groupName As String, ByVal userState As Object)
        ' The delegate is cached once per instance.
        If (Me.GetActiveDirectoryGroupOperationCompleted Is Nothing) Then
            Me.GetActiveDirectoryGroupOperationCompleted = AddressOf Me.OnGetActiveDirectoryGroupOperationCompleted
        End If
        ' The four outputs reach the handler inside the Results array of the typed event args.
        Me.InvokeAsync("GetActiveDirectoryGroup", New Object() {groupName}, Me.GetActiveDirectoryGroupOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetActiveDirectoryGroupOperationCompleted(ByVal arg As Object)
        ' Runs only when GetActiveDirectoryGroupCompleted has subscribers.
        If (Not (Me.GetActiveDirectoryGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array, in the same index layout as above, goes to the typed args.
            RaiseEvent GetActiveDirectoryGroupCompleted(Me, New GetActiveDirectoryGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same result/item array mapping as the priority list, but deserialized into a different
    ''' element type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetActiveDirectoryGroupList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetActiveDirectoryGroupList() As <System.Xml.Serialization.XmlArray("result"), System.Xml.Serialization.XmlArrayItem("item")> GetActiveDirectoryGroupListResponseResult()
        ' A single return value at index 0, with no ByRef outputs.
        Dim results() As Object = Me.Invoke("GetActiveDirectoryGroupList", New Object(-1) {})
        Return CType(results(0),GetActiveDirectoryGroupListResponseResult())
    End Function
    
    Public Function BeginGetActiveDirectoryGroupList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the list request with an empty argument array.
        Return Me.BeginInvoke("GetActiveDirectoryGroupList", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetActiveDirectoryGroupList(ByVal asyncResult As System.IAsyncResult) As GetActiveDirectoryGroupListResponseResult()
        ' Rethrows any failure, then casts index 0 to the list type.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetActiveDirectoryGroupListResponseResult())
    End Function
    
    Public Overloads Sub GetActiveDirectoryGroupListAsync()
        ' Overload without userState.
        Me.GetActiveDirectoryGroupListAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetActiveDirectoryGroupListAsync(ByVal userState As Object)
        ' Lazily creates the completion delegate for the group list.
        If (Me.GetActiveDirectoryGroupListOperationCompleted Is Nothing) Then
            Me.GetActiveDirectoryGroupListOperationCompleted = AddressOf Me.OnGetActiveDirectoryGroupListOperationCompleted
        End If
        ' The answer comes later through GetActiveDirectoryGroupListCompleted.
        Me.InvokeAsync("GetActiveDirectoryGroupList", New Object(-1) {}, Me.GetActiveDirectoryGroupListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetActiveDirectoryGroupListOperationCompleted(ByVal arg As Object)
        ' The completion is ignored when there are no subscribers.
        If (Not (Me.GetActiveDirectoryGroupListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are handed over unread, so the typed args decide how to present the list.
            RaiseEvent GetActiveDirectoryGroupListCompleted(Me, New GetActiveDirectoryGroupListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes three inputs: the group name, a presence flag, and the VLAN id as an Integer. Their
    ''' signature order drives the argument array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateActiveDirectoryGroupNonAcces"& _ 
        "sControlledEgressInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateActiveDirectoryGroupNonAccessControlledEgressInterface(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, ByVal egressVLANPresence As EnabledDisabled, ByVal egressVLANId As Integer)
        ' egressVLANId is boxed into the array and sent as an int element even when
        ' egressVLANPresence is the disabled value, because nothing here checks the flag.
        Me.Invoke("UpdateActiveDirectoryGroupNonAccessControlledEgressInterface", New Object() {groupName, egressVLANPresence, egressVLANId})
    End Sub
    
    Public Function BeginUpdateActiveDirectoryGroupNonAccessControlledEgressInterface(ByVal groupName As String, ByVal egressVLANPresence As EnabledDisabled, ByVal egressVLANId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same three-argument request, without blocking.
        Return Me.BeginInvoke("UpdateActiveDirectoryGroupNonAccessControlledEgressInterface", New Object() {groupName, egressVLANPresence, egressVLANId}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateActiveDirectoryGroupNonAccessControlledEgressInterface(ByVal asyncResult As System.IAsyncResult)
        ' Reports any failure of the egress update started by the Begin call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceAsync(ByVal groupName As String, ByVal egressVLANPresence As EnabledDisabled, ByVal egressVLANId As Integer)
        ' Forwards with a Nothing userState.
        Me.UpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceAsync(groupName, egressVLANPresence, egressVLANId, Nothing)
    End Sub
    
    Public Overloads Sub UpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceAsync(ByVal groupName As String, ByVal egressVLANPresence As EnabledDisabled, ByVal egressVLANId As Integer, ByVal userState As Object)
        ' Creates the egress-update completion delegate on first use.
        If (Me.UpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceOperationCompleted Is Nothing) Then
            Me.UpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceOperationCompleted = AddressOf Me.OnUpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceOperationCompleted
        End If
        ' Argument order matches the synchronous and Begin forms.
        Me.InvokeAsync("UpdateActiveDirectoryGroupNonAccessControlledEgressInterface", New Object() {groupName, egressVLANPresence, egressVLANId}, Me.UpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceOperationCompleted(ByVal arg As Object)
        ' Skips raising the event when there are no handlers.
        If (Not (Me.UpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only status is passed on, because the update returns no data.
            RaiseEvent UpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The presence flag comes back as the return value under the element name egressVLANPresence.
    ''' The VLAN id arrives through the ByRef parameter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetActiveDirectoryGroupNonAcces"& _ 
        "sControlledEgressInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetActiveDirectoryGroupNonAccessControlledEgressInterface(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, ByRef egressVLANId As Integer) As <System.Xml.Serialization.XmlElementAttribute("egressVLANPresence")> EnabledDisabled
        ' Only groupName is sent. The id passed in by the caller is not part of the request.
        Dim results() As Object = Me.Invoke("GetActiveDirectoryGroupNonAccessControlledEgressInterface", New Object() {groupName})
        ' Index 1 is the VLAN id and index 0 the flag. The id is assigned even when the flag reads
        ' disabled, so callers should check the return value before relying on the id.
        egressVLANId = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetActiveDirectoryGroupNonAccessControlledEgressInterface(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin drops the ByRef id parameter, because outputs are collected by the End method.
        Return Me.BeginInvoke("GetActiveDirectoryGroupNonAccessControlledEgressInterface", New Object() {groupName}, callback, asyncState)
    End Function
    
    Public Function EndGetActiveDirectoryGroupNonAccessControlledEgressInterface(ByVal asyncResult As System.IAsyncResult, ByRef egressVLANId As Integer) As EnabledDisabled
        ' Unpacks the same two indexes as the synchronous method.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        egressVLANId = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetActiveDirectoryGroupNonAccessControlledEgressInterfaceAsync(ByVal groupName As String)
        ' Overload without userState.
        Me.GetActiveDirectoryGroupNonAccessControlledEgressInterfaceAsync(groupName, Nothing)
    End Sub
    
    Public Overloads Sub GetActiveDirectoryGroupNonAccessControlledEgressInterfaceAsync(ByVal groupName As String, ByVal userState As Object)
        ' Creates the delegate once per instance.
        If (Me.GetActiveDirectoryGroupNonAccessControlledEgressInterfaceOperationCompleted Is Nothing) Then
            Me.GetActiveDirectoryGroupNonAccessControlledEgressInterfaceOperationCompleted = AddressOf Me.OnGetActiveDirectoryGroupNonAccessControlledEgressInterfaceOperationCompleted
        End If
        ' Sends groupName. The flag and the id arrive in the event's Results.
        Me.InvokeAsync("GetActiveDirectoryGroupNonAccessControlledEgressInterface", New Object() {groupName}, Me.GetActiveDirectoryGroupNonAccessControlledEgressInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetActiveDirectoryGroupNonAccessControlledEgressInterfaceOperationCompleted(ByVal arg As Object)
        ' The event is raised only when a handler is attached.
        If (Not (Me.GetActiveDirectoryGroupNonAccessControlledEgressInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array keeps the flag at index 0 and the id at index 1 for the typed
            ' args.
            RaiseEvent GetActiveDirectoryGroupNonAccessControlledEgressInterfaceCompleted(Me, New GetActiveDirectoryGroupNonAccessControlledEgressInterfaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes two state flags besides the group name, both sent as literal enum elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateActiveDirectoryGroupAccessC"& _ 
        "ontrolledRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateActiveDirectoryGroupAccessControlledRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal virtualSCRestrictionState As EnabledDisabled)
        ' The array order must follow the signature: groupName, then
        ' accountProfileRestrictionState, then virtualSCRestrictionState. Both flags share the
        ' EnabledDisabled type, so swapping them would compile but change the wrong setting.
        Me.Invoke("UpdateActiveDirectoryGroupAccessControlledRestriction", New Object() {groupName, accountProfileRestrictionState, virtualSCRestrictionState})
    End Sub
    
End Class
