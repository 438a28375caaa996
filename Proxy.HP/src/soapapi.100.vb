' Sends SOAP requests that manage controlled-network groups and access points: it adds, deletes,
' renames and lists groups, and adds, deletes, updates, regroups and looks up access points. Each
' operation can be called three ways. The synchronous method calls Invoke and blocks. The
' Begin/End pair returns an IAsyncResult that the caller later passes back to End. The Async
' overloads call InvokeAsync with a completion delegate that is cached in a per-operation field
' and later raise the matching Completed event. Replies come back as an object array whose element
' 0 is the return value and whose later elements are the ByRef outputs, in the order they are
' declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddGroupAsync(ByVal grpName As String)
        ' Passes Nothing as the user state, so a handler of ControlledNetworkAddGroupCompleted
        ' sees UserState as Nothing and cannot tell this call apart from other state-less calls.
        Me.ControlledNetworkAddGroupAsync(grpName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddGroupAsync(ByVal grpName As String, ByVal userState As Object)
        ' The completion delegate is created once, on the first async call, and kept in the field.
        ' Later calls reuse the same delegate instead of building a new one each time.
        If (Me.ControlledNetworkAddGroupOperationCompleted Is Nothing) Then
            Me.ControlledNetworkAddGroupOperationCompleted = AddressOf Me.OnControlledNetworkAddGroupOperationCompleted
        End If
        ' The operation name string must match the name of the synchronous proxy method that
        ' carries the SOAP attributes, because the base class finds the request layout by that
        ' name. The arguments array is read by position.
        Me.InvokeAsync("ControlledNetworkAddGroup", New Object() {grpName}, Me.ControlledNetworkAddGroupOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The base class calls this callback once the async call finishes, and passes an
    ''' InvokeCompletedEventArgs as arg.
    ''' </summary>
    Private Sub OnControlledNetworkAddGroupOperationCompleted(ByVal arg As Object)
        ' In VB, ControlledNetworkAddGroupCompletedEvent is the hidden delegate field behind the
        ' event. When no handler is attached, nothing is cast and no event args are built.
        If (Not (Me.ControlledNetworkAddGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation has no output, so the reply's Results are dropped. A failure reaches
            ' the caller only through the Error property of the event args, not as an exception
            ' thrown on the calling thread.
            RaiseEvent ControlledNetworkAddGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteGroup", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteGroup(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal grpName As String)
        ' The reply is ignored because this operation returns nothing. A SOAP fault from the
        ' service is raised here as a SoapException on the caller's thread.
        Me.Invoke("ControlledNetworkDeleteGroup", New Object() {grpName})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteGroup(ByVal grpName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns at once. The given callback later receives the same IAsyncResult, which must
        ' then be passed to EndControlledNetworkDeleteGroup to finish the call.
        Return Me.BeginInvoke("ControlledNetworkDeleteGroup", New Object() {grpName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteGroup(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the request completes if it has not yet done so, and rethrows any failure
        ' that happened while it ran.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteGroupAsync(ByVal grpName As String)
        ' Same as the AddGroup overload: delegates with a Nothing user state.
        Me.ControlledNetworkDeleteGroupAsync(grpName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteGroupAsync(ByVal grpName As String, ByVal userState As Object)
        ' Caches the delete-group completion delegate on first use, as for the other operations.
        If (Me.ControlledNetworkDeleteGroupOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteGroupOperationCompleted = AddressOf Me.OnControlledNetworkDeleteGroupOperationCompleted
        End If
        ' One-element argument array holding the group name, matching the parameter of
        ' ControlledNetworkDeleteGroup.
        Me.InvokeAsync("ControlledNetworkDeleteGroup", New Object() {grpName}, Me.ControlledNetworkDeleteGroupOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkDeleteGroupOperationCompleted(ByVal arg As Object)
        ' Skips the work when nobody subscribed to ControlledNetworkDeleteGroupCompleted.
        If (Not (Me.ControlledNetworkDeleteGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Errors and cancellation are reported only through the event args.
            RaiseEvent ControlledNetworkDeleteGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteAllGroups", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteAllGroups()
        ' New Object(-1) {} gives an array with upper bound -1, which is an empty argument list.
        ' The request body then holds only the wrapper element for this operation.
        Me.Invoke("ControlledNetworkDeleteAllGroups", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteAllGroups(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The empty argument array matches the parameterless synchronous method.
        Return Me.BeginInvoke("ControlledNetworkDeleteAllGroups", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteAllGroups(ByVal asyncResult As System.IAsyncResult)
        ' Any fault from the delete-all request is thrown here, not from the Begin call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllGroupsAsync()
        ' Forwards with a Nothing user state.
        Me.ControlledNetworkDeleteAllGroupsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllGroupsAsync(ByVal userState As Object)
        ' Lazily stores the completion delegate for the delete-all-groups operation.
        If (Me.ControlledNetworkDeleteAllGroupsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteAllGroupsOperationCompleted = AddressOf Me.OnControlledNetworkDeleteAllGroupsOperationCompleted
        End If
        ' Sent with no arguments, like the synchronous and Begin forms.
        Me.InvokeAsync("ControlledNetworkDeleteAllGroups", New Object(-1) {}, Me.ControlledNetworkDeleteAllGroupsOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkDeleteAllGroupsOperationCompleted(ByVal arg As Object)
        ' The delete-all-groups event handler is checked through its hidden backing field.
        If (Not (Me.ControlledNetworkDeleteAllGroupsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs is enough because there is no result to hand on.
            RaiseEvent ControlledNetworkDeleteAllGroupsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateGroup", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateGroup(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldGroupName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newGroupName As String)
        ' Arguments are read by position, so oldGroupName must come before newGroupName. Swapping
        ' them in the array would send the new name as the old one.
        Me.Invoke("ControlledNetworkUpdateGroup", New Object() {oldGroupName, newGroupName})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateGroup(ByVal oldGroupName As String, ByVal newGroupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Keeps the same old-then-new order as the synchronous call.
        Return Me.BeginInvoke("ControlledNetworkUpdateGroup", New Object() {oldGroupName, newGroupName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateGroup(ByVal asyncResult As System.IAsyncResult)
        ' Completes the rename started by BeginControlledNetworkUpdateGroup and rethrows its
        ' failure, if any.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateGroupAsync(ByVal oldGroupName As String, ByVal newGroupName As String)
        ' Forwards both names with a Nothing user state.
        Me.ControlledNetworkUpdateGroupAsync(oldGroupName, newGroupName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateGroupAsync(ByVal oldGroupName As String, ByVal newGroupName As String, ByVal userState As Object)
        ' Caches the update-group completion delegate once.
        If (Me.ControlledNetworkUpdateGroupOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateGroupOperationCompleted = AddressOf Me.OnControlledNetworkUpdateGroupOperationCompleted
        End If
        ' The argument order here must also stay old name, then new name.
        Me.InvokeAsync("ControlledNetworkUpdateGroup", New Object() {oldGroupName, newGroupName}, Me.ControlledNetworkUpdateGroupOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateGroupOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when no handler is attached to ControlledNetworkUpdateGroupCompleted.
        If (Not (Me.ControlledNetworkUpdateGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The rename outcome is reported only through Error and Cancelled.
            RaiseEvent ControlledNetworkUpdateGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetGroupList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetGroupList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> ControlledNetworkGetGroupListResponseResult()
        ' The reply's "result" element is an XML array whose children are named "item", as the
        ' return-value attributes declare. The serializer turns it into a single typed array
        ' stored in results(0).
        Dim results() As Object = Me.Invoke("ControlledNetworkGetGroupList", New Object(-1) {})
        ' The cast only unboxes the array the serializer built. For example, a reply with three
        ' item elements yields an array of length 3.
        Return CType(results(0),ControlledNetworkGetGroupListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetGroupList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' No arguments are sent. The list is read later in EndControlledNetworkGetGroupList.
        Return Me.BeginInvoke("ControlledNetworkGetGroupList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetGroupList(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetGroupListResponseResult()
        ' Unpacks the reply the same way as the synchronous call: the group array is element 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetGroupListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetGroupListAsync()
        ' Forwards with a Nothing user state.
        Me.ControlledNetworkGetGroupListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetGroupListAsync(ByVal userState As Object)
        ' Caches the get-group-list completion delegate on first use.
        If (Me.ControlledNetworkGetGroupListOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetGroupListOperationCompleted = AddressOf Me.OnControlledNetworkGetGroupListOperationCompleted
        End If
        ' The returned list is not read here. It travels inside the InvokeCompletedEventArgs
        ' handed to the callback.
        Me.InvokeAsync("ControlledNetworkGetGroupList", New Object(-1) {}, Me.ControlledNetworkGetGroupListOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetGroupListOperationCompleted(ByVal arg As Object)
        ' Skips building event args when no handler is subscribed to
        ' ControlledNetworkGetGroupListCompleted.
        If (Not (Me.ControlledNetworkGetGroupListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, this passes invokeArgs.Results on, so the handler can
            ' read the list from the event args. Error, Cancelled and UserState are carried along
            ' too.
            RaiseEvent ControlledNetworkGetGroupListCompleted(Me, New ControlledNetworkGetGroupListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkAddAP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkAddAP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal apName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddr As String, ByVal productType As ControlledNetworkProductType, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal contact As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal location As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal grpName As String)
        ' The six values are sent in declaration order: name, MAC address, product type, contact,
        ' location, group. productType is an enum value type, so it has no IsNullable attribute
        ' and is always sent. Each string parameter is marked IsNullable, so a Nothing string goes
        ' as a nil element instead of being left out.
        Me.Invoke("ControlledNetworkAddAP", New Object() {apName, macAddr, productType, contact, location, grpName})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkAddAP(ByVal apName As String, ByVal macAddr As String, ByVal productType As ControlledNetworkProductType, ByVal contact As String, ByVal location As String, ByVal grpName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same six arguments, in the same order as the synchronous ControlledNetworkAddAP.
        Return Me.BeginInvoke("ControlledNetworkAddAP", New Object() {apName, macAddr, productType, contact, location, grpName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkAddAP(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the add started by BeginControlledNetworkAddAP and surfaces any SOAP fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddAPAsync(ByVal apName As String, ByVal macAddr As String, ByVal productType As ControlledNetworkProductType, ByVal contact As String, ByVal location As String, ByVal grpName As String)
        ' Forwards all six values with a Nothing user state.
        Me.ControlledNetworkAddAPAsync(apName, macAddr, productType, contact, location, grpName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddAPAsync(ByVal apName As String, ByVal macAddr As String, ByVal productType As ControlledNetworkProductType, ByVal contact As String, ByVal location As String, ByVal grpName As String, ByVal userState As Object)
        ' Caches the add-AP completion delegate once.
        If (Me.ControlledNetworkAddAPOperationCompleted Is Nothing) Then
            Me.ControlledNetworkAddAPOperationCompleted = AddressOf Me.OnControlledNetworkAddAPOperationCompleted
        End If
        ' The argument order must match ControlledNetworkAddAP, because values are read by
        ' position.
        Me.InvokeAsync("ControlledNetworkAddAP", New Object() {apName, macAddr, productType, contact, location, grpName}, Me.ControlledNetworkAddAPOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkAddAPOperationCompleted(ByVal arg As Object)
        ' Uses the hidden backing field of ControlledNetworkAddAPCompleted to test for
        ' subscribers.
        If (Not (Me.ControlledNetworkAddAPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' There is no return value, so only error, cancellation and user state are reported.
            RaiseEvent ControlledNetworkAddAPCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteAP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteAP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddr As String)
        ' The access point is chosen by MAC address alone. Its name is not part of the request.
        Me.Invoke("ControlledNetworkDeleteAP", New Object() {macAddr})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteAP(ByVal macAddr As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the delete by MAC address. Finish it with EndControlledNetworkDeleteAP.
        Return Me.BeginInvoke("ControlledNetworkDeleteAP", New Object() {macAddr}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteAP(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the delete request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAPAsync(ByVal macAddr As String)
        ' Forwards with a Nothing user state.
        Me.ControlledNetworkDeleteAPAsync(macAddr, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAPAsync(ByVal macAddr As String, ByVal userState As Object)
        ' Caches the delete-AP completion delegate on first use.
        If (Me.ControlledNetworkDeleteAPOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteAPOperationCompleted = AddressOf Me.OnControlledNetworkDeleteAPOperationCompleted
        End If
        ' A single-element argument array holding the MAC address.
        Me.InvokeAsync("ControlledNetworkDeleteAP", New Object() {macAddr}, Me.ControlledNetworkDeleteAPOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkDeleteAPOperationCompleted(ByVal arg As Object)
        ' Raises nothing when no handler is attached.
        If (Not (Me.ControlledNetworkDeleteAPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Outcome is reported only through the AsyncCompletedEventArgs.
            RaiseEvent ControlledNetworkDeleteAPCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteAllAPs", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteAllAPs()
        ' Empty argument array, as for ControlledNetworkDeleteAllGroups.
        Me.Invoke("ControlledNetworkDeleteAllAPs", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteAllAPs(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the parameterless delete-all-APs request.
        Return Me.BeginInvoke("ControlledNetworkDeleteAllAPs", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteAllAPs(ByVal asyncResult As System.IAsyncResult)
        ' Completes the delete-all-APs request and rethrows its failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllAPsAsync()
        ' Forwards with a Nothing user state.
        Me.ControlledNetworkDeleteAllAPsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllAPsAsync(ByVal userState As Object)
        ' Caches the delete-all-APs completion delegate once.
        If (Me.ControlledNetworkDeleteAllAPsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteAllAPsOperationCompleted = AddressOf Me.OnControlledNetworkDeleteAllAPsOperationCompleted
        End If
        ' Sent with no arguments.
        Me.InvokeAsync("ControlledNetworkDeleteAllAPs", New Object(-1) {}, Me.ControlledNetworkDeleteAllAPsOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkDeleteAllAPsOperationCompleted(ByVal arg As Object)
        ' Checks the hidden delegate field of ControlledNetworkDeleteAllAPsCompleted.
        If (Not (Me.ControlledNetworkDeleteAllAPsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Void operation, so only status and user state are passed on.
            RaiseEvent ControlledNetworkDeleteAllAPsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateAP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateAP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newAPName As String, ByVal productType As ControlledNetworkProductType, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal contact As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal location As String)
        ' The MAC address picks the access point, and the other four values replace its name,
        ' product type, contact and location. Unlike AddAP, there is no group here; moving an
        ' access point between groups is done by ControlledNetworkUpdateAPGroup.
        Me.Invoke("ControlledNetworkUpdateAP", New Object() {macAddr, newAPName, productType, contact, location})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateAP(ByVal macAddr As String, ByVal newAPName As String, ByVal productType As ControlledNetworkProductType, ByVal contact As String, ByVal location As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same five arguments, in the same order as the synchronous update.
        Return Me.BeginInvoke("ControlledNetworkUpdateAP", New Object() {macAddr, newAPName, productType, contact, location}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateAP(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the update and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateAPAsync(ByVal macAddr As String, ByVal newAPName As String, ByVal productType As ControlledNetworkProductType, ByVal contact As String, ByVal location As String)
        ' Forwards the five values with a Nothing user state.
        Me.ControlledNetworkUpdateAPAsync(macAddr, newAPName, productType, contact, location, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateAPAsync(ByVal macAddr As String, ByVal newAPName As String, ByVal productType As ControlledNetworkProductType, ByVal contact As String, ByVal location As String, ByVal userState As Object)
        ' Caches the update-AP completion delegate on first use.
        If (Me.ControlledNetworkUpdateAPOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateAPOperationCompleted = AddressOf Me.OnControlledNetworkUpdateAPOperationCompleted
        End If
        ' The argument order must mirror ControlledNetworkUpdateAP.
        Me.InvokeAsync("ControlledNetworkUpdateAP", New Object() {macAddr, newAPName, productType, contact, location}, Me.ControlledNetworkUpdateAPOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateAPOperationCompleted(ByVal arg As Object)
        ' No event args are built without a subscriber.
        If (Not (Me.ControlledNetworkUpdateAPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Void result; only error, cancellation and user state are reported.
            RaiseEvent ControlledNetworkUpdateAPCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateAPGroup", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateAPGroup(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal grpName As String)
        ' Moves the access point with this MAC address to the named group. The positional order is
        ' MAC address, then group name.
        Me.Invoke("ControlledNetworkUpdateAPGroup", New Object() {macAddr, grpName})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateAPGroup(ByVal macAddr As String, ByVal grpName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the regroup request. Pair it with EndControlledNetworkUpdateAPGroup.
        Return Me.BeginInvoke("ControlledNetworkUpdateAPGroup", New Object() {macAddr, grpName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateAPGroup(ByVal asyncResult As System.IAsyncResult)
        ' Completes the regroup and rethrows its failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateAPGroupAsync(ByVal macAddr As String, ByVal grpName As String)
        ' Forwards with a Nothing user state.
        Me.ControlledNetworkUpdateAPGroupAsync(macAddr, grpName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateAPGroupAsync(ByVal macAddr As String, ByVal grpName As String, ByVal userState As Object)
        ' Caches the update-AP-group completion delegate once.
        If (Me.ControlledNetworkUpdateAPGroupOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateAPGroupOperationCompleted = AddressOf Me.OnControlledNetworkUpdateAPGroupOperationCompleted
        End If
        ' The argument order must match ControlledNetworkUpdateAPGroup.
        Me.InvokeAsync("ControlledNetworkUpdateAPGroup", New Object() {macAddr, grpName}, Me.ControlledNetworkUpdateAPGroupOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateAPGroupOperationCompleted(ByVal arg As Object)
        ' Skipped when nothing is subscribed to ControlledNetworkUpdateAPGroupCompleted.
        If (Not (Me.ControlledNetworkUpdateAPGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Outcome is reported only through the event args.
            RaiseEvent ControlledNetworkUpdateAPGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetAP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetAP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddr As String, ByRef productType As ControlledNetworkProductType, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef location As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef contact As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef grpName As String) As <System.Xml.Serialization.XmlElementAttribute("apName", IsNullable:=true)> String
        ' Only macAddr is sent. The ByRef parameters are outputs, filled from the reply array:
        ' element 0 is apName (the return value), and elements 1 to 4 follow the ByRef declaration
        ' order of productType, location, contact, grpName. This is location before contact, the
        ' reverse of the contact-then-location order that AddAP and UpdateAP take.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetAP", New Object() {macAddr})
        ' With Option Strict Off, this CType unboxes the deserialized enum value held as Object.
        productType = CType(results(1),ControlledNetworkProductType)
        location = CType(results(2),String)
        contact = CType(results(3),String)
        grpName = CType(results(4),String)
        ' The return value comes from element 0, which is read last here but is the first output
        ' in the reply.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetAP(ByVal macAddr As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the lookup. The outputs are only available from EndControlledNetworkGetAP.
        Return Me.BeginInvoke("ControlledNetworkGetAP", New Object() {macAddr}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetAP(ByVal asyncResult As System.IAsyncResult, ByRef productType As ControlledNetworkProductType, ByRef location As String, ByRef contact As String, ByRef grpName As String) As String
        ' Unpacks the reply with the same index mapping as the synchronous call. For example,
        ' results(2) goes to location and results(3) goes to contact.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        productType = CType(results(1),ControlledNetworkProductType)
        location = CType(results(2),String)
        contact = CType(results(3),String)
        grpName = CType(results(4),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetAPAsync(ByVal macAddr As String)
        ' Forwards the MAC address with a Nothing user state.
        Me.ControlledNetworkGetAPAsync(macAddr, Nothing)
    End Sub
    
End Class
