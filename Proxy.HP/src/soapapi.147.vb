' Client-side SOAP proxy methods for a web service that manages named MAC address lists, the
' ingress interface type of a virtual SC, and station profiles. Each remote operation is offered
' in three call styles, and all of them end in the inherited SoapHttpClientProtocol machinery. The
' first is a blocking method that calls Invoke, the second a Begin/End pair built on BeginInvoke
' and EndInvoke, and the third an event-based XxxAsync method built on InvokeAsync. The
' event-based path keeps one cached SendOrPostCallback field per operation: the Async method fills
' it on first use, the base class later calls it with an InvokeCompletedEventArgs, and it then
' raises the matching public Completed event. After a Begin call, the matching End method must be
' called with the returned IAsyncResult to get the result or to see the failure.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Cached completion delegate for the event-based UpdateMACList call. It stays Nothing until
    ''' UpdateMACListAsync first runs and is then reused for every later call on this instance, so
    ''' each operation creates only one delegate object. The other SendOrPostCallback fields below
    ''' follow the same rule for their own operations.
    ''' </summary>
    Private UpdateMACListOperationCompleted As System.Threading.SendOrPostCallback

    Private UpdateMACListNameOperationCompleted As System.Threading.SendOrPostCallback

    Private DeleteMACListOperationCompleted As System.Threading.SendOrPostCallback

    Private DeleteAllMACListsOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Used by GetMACListListAsync. Unlike the fields for operations that return nothing, its
    ''' handler passes on the service's return values as well as the error, the cancel flag and the
    ''' state.
    ''' </summary>
    Private GetMACListListOperationCompleted As System.Threading.SendOrPostCallback

    Private GetMACListOperationCompleted As System.Threading.SendOrPostCallback

    Private UpdateVirtualSCIngressTypeOperationCompleted As System.Threading.SendOrPostCallback

    Private GetVirtualSCIngressTypeOperationCompleted As System.Threading.SendOrPostCallback

    Private AddStationProfileOperationCompleted As System.Threading.SendOrPostCallback

    Private DeleteStationProfileOperationCompleted As System.Threading.SendOrPostCallback

    Private UpdateStationProfileOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Completion handler that the base class calls after an asynchronous AddMACList request
    ''' finishes. The arg it receives is an InvokeCompletedEventArgs, which carries the error, the
    ''' cancel flag and the caller's userState.
    ''' </summary>
    Private Sub OnAddMACListOperationCompleted(ByVal arg As Object)
        ' AddMACListCompletedEvent is the backing delegate that VB generates for the
        ' AddMACListCompleted event. When no handler is attached, the outcome is dropped silently,
        ' including any error from the call.
        If (Not (Me.AddMACListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A void operation returns no values, so the plain AsyncCompletedEventArgs is enough
            ' here. The userState passed to the Async method comes back in these args, so a
            ' handler can tell overlapping calls apart.
            RaiseEvent AddMACListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Maps the method to a document/literal SOAP operation with wrapped parameters. The request
    ''' body is one element named after the operation, in the request namespace, with one child
    ''' element per parameter, named after that parameter and placed in declaration order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateMACList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateMACList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal listName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal macList As String)
        ' The string passed to Invoke must equal this method's name, because the base class finds
        ' the SOAP metadata for the call by that name. The array must list the arguments in the
        ' same order as the parameters. Because IsNullable is set, a listName of Nothing is sent
        ' as an element marked xsi:nil instead of being left out. Invoke blocks until the response
        ' arrives and throws on a SOAP fault or a transport error.
        Me.Invoke("UpdateMACList", New Object() {listName, macList})
    End Sub

    ''' <summary>
    ''' Starts the same request without blocking. The callback runs when the request ends, and
    ''' asyncState is exposed on the returned IAsyncResult.
    ''' </summary>
    Public Function BeginUpdateMACList(ByVal listName As String, ByVal macList As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateMACList", New Object() {listName, macList}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Must receive the IAsyncResult returned by BeginUpdateMACList. It waits if the call is still
    ''' running, and any fault from the service is thrown here, not in the Begin method.
    ''' </summary>
    Public Sub EndUpdateMACList(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Passing Nothing as userState means the Completed handler cannot tell this call apart from
    ''' other calls started the same way.
    ''' </summary>
    Public Overloads Sub UpdateMACListAsync(ByVal listName As String, ByVal macList As String)
        Me.UpdateMACListAsync(listName, macList, Nothing)
    End Sub

    Public Overloads Sub UpdateMACListAsync(ByVal listName As String, ByVal macList As String, ByVal userState As Object)
        ' The delegate is created lazily and kept in the field, so repeated calls reuse one
        ' instance instead of allocating a new one each time.
        If (Me.UpdateMACListOperationCompleted Is Nothing) Then
            Me.UpdateMACListOperationCompleted = AddressOf Me.OnUpdateMACListOperationCompleted
        End If
        ' InvokeAsync returns at once. Failures do not throw here; they arrive in the Error
        ' property of the event args. The completion is posted through the synchronization context
        ' that was current when this method was called, so a caller on a UI thread gets its event
        ' on that thread.
        Me.InvokeAsync("UpdateMACList", New Object() {listName, macList}, Me.UpdateMACListOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Turns the base class's completion notice into the public UpdateMACListCompleted event.
    ''' </summary>
    Private Sub OnUpdateMACListOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateMACListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateMACListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Renames a MAC list on the service side. The first argument is the current name and the
    ''' second is the new name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateMACListName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateMACListName(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal oldListName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal newListName As String)
        ' The argument order alone sets the direction of the rename. Calling with ("lab",
        ' "office") sends oldListName lab and newListName office. Swapping the two asks the
        ' service to rename a list called office instead.
        Me.Invoke("UpdateMACListName", New Object() {oldListName, newListName})
    End Sub

    Public Function BeginUpdateMACListName(ByVal oldListName As String, ByVal newListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateMACListName", New Object() {oldListName, newListName}, callback, asyncState)
    End Function

    Public Sub EndUpdateMACListName(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateMACListNameAsync(ByVal oldListName As String, ByVal newListName As String)
        Me.UpdateMACListNameAsync(oldListName, newListName, Nothing)
    End Sub

    ''' <summary>
    ''' Same lazy delegate setup as UpdateMACListAsync, but tied to this operation's own field, so a
    ''' completion for one operation never raises the other operation's event.
    ''' </summary>
    Public Overloads Sub UpdateMACListNameAsync(ByVal oldListName As String, ByVal newListName As String, ByVal userState As Object)
        If (Me.UpdateMACListNameOperationCompleted Is Nothing) Then
            Me.UpdateMACListNameOperationCompleted = AddressOf Me.OnUpdateMACListNameOperationCompleted
        End If
        Me.InvokeAsync("UpdateMACListName", New Object() {oldListName, newListName}, Me.UpdateMACListNameOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateMACListNameOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateMACListNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateMACListNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes a single list name, so the blocking, Begin and Async forms each send a parameter array
    ''' with one element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteMACList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub DeleteMACList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal listName As String)
        Me.Invoke("DeleteMACList", New Object() {listName})
    End Sub

    Public Function BeginDeleteMACList(ByVal listName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteMACList", New Object() {listName}, callback, asyncState)
    End Function

    Public Sub EndDeleteMACList(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub DeleteMACListAsync(ByVal listName As String)
        Me.DeleteMACListAsync(listName, Nothing)
    End Sub

    Public Overloads Sub DeleteMACListAsync(ByVal listName As String, ByVal userState As Object)
        If (Me.DeleteMACListOperationCompleted Is Nothing) Then
            Me.DeleteMACListOperationCompleted = AddressOf Me.OnDeleteMACListOperationCompleted
        End If
        Me.InvokeAsync("DeleteMACList", New Object() {listName}, Me.DeleteMACListOperationCompleted, userState)
    End Sub

    Private Sub OnDeleteMACListOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteMACListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteMACListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' An operation with no parameters, so the wrapped request element is sent with no children.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllMACLists", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub DeleteAllMACLists()
        ' New Object(-1) {} is an empty array: VB array bounds give the upper index, so -1 + 1 = 0
        ' elements.
        Me.Invoke("DeleteAllMACLists", New Object(-1) {})
    End Sub

    Public Function BeginDeleteAllMACLists(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteAllMACLists", New Object(-1) {}, callback, asyncState)
    End Function

    Public Sub EndDeleteAllMACLists(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub DeleteAllMACListsAsync()
        Me.DeleteAllMACListsAsync(Nothing)
    End Sub

    ''' <summary>
    ''' userState is the only thing the DeleteAllMACListsCompleted handler gets back to match this
    ''' call, because there are no arguments to identify it by.
    ''' </summary>
    Public Overloads Sub DeleteAllMACListsAsync(ByVal userState As Object)
        If (Me.DeleteAllMACListsOperationCompleted Is Nothing) Then
            Me.DeleteAllMACListsOperationCompleted = AddressOf Me.OnDeleteAllMACListsOperationCompleted
        End If
        Me.InvokeAsync("DeleteAllMACLists", New Object(-1) {}, Me.DeleteAllMACListsOperationCompleted, userState)
    End Sub

    Private Sub OnDeleteAllMACListsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllMACListsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllMACListsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The return attributes tell the serializer that the response holds its value in an element
    ''' named result. Each child item element of result is read into one
    ''' GetMACListListResponseResult, and the items form the array in document order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetMACListList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetMACListList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetMACListListResponseResult()
        ' Invoke returns an array with the return value first, followed by any out parameters.
        ' This operation has no out parameters, so index 0 holds the whole answer.
        Dim results() As Object = Me.Invoke("GetMACListList", New Object(-1) {})
        ' CType only casts the array that was already deserialized; it converts no items.
        Return CType(results(0), GetMACListListResponseResult())
    End Function

    Public Function BeginGetMACListList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetMACListList", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Works like the void Begin/End pairs, but the result is read from index 0 of what EndInvoke
    ''' returns. This is the call that retrieves the list after BeginGetMACListList.
    ''' </summary>
    Public Function EndGetMACListList(ByVal asyncResult As System.IAsyncResult) As GetMACListListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), GetMACListListResponseResult())
    End Function

    Public Overloads Sub GetMACListListAsync()
        Me.GetMACListListAsync(Nothing)
    End Sub

    Public Overloads Sub GetMACListListAsync(ByVal userState As Object)
        If (Me.GetMACListListOperationCompleted Is Nothing) Then
            Me.GetMACListListOperationCompleted = AddressOf Me.OnGetMACListListOperationCompleted
        End If
        Me.InvokeAsync("GetMACListList", New Object(-1) {}, Me.GetMACListListOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Because GetMACListList returns data, this handler passes invokeArgs.Results into
    ''' GetMACListListCompletedEventArgs, so a subscriber can read the list from the event.
    ''' </summary>
    Private Sub OnGetMACListListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetMACListListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is the same kind of object array that EndInvoke returns. The event args
            ' class receives it whole, together with the error, the cancel flag and the userState.
            RaiseEvent GetMACListListCompleted(Me, New GetMACListListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Reads the entries of one named list. A macListName of Nothing is sent as a nil element, like
    ''' the other nullable string parameters.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetMACList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetMACList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal macListName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetMACListResponseResult()
        Dim results() As Object = Me.Invoke("GetMACList", New Object() {macListName})
        ' Same result unpacking as GetMACListList: element 0 of the response values, cast to the
        ' typed array.
        Return CType(results(0), GetMACListResponseResult())
    End Function

    Public Function BeginGetMACList(ByVal macListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetMACList", New Object() {macListName}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Pairs with BeginGetMACList. An error from the call is thrown by EndInvoke before the cast is
    ''' reached.
    ''' </summary>
    Public Function EndGetMACList(ByVal asyncResult As System.IAsyncResult) As GetMACListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), GetMACListResponseResult())
    End Function

    Public Overloads Sub GetMACListAsync(ByVal macListName As String)
        Me.GetMACListAsync(macListName, Nothing)
    End Sub

    Public Overloads Sub GetMACListAsync(ByVal macListName As String, ByVal userState As Object)
        If (Me.GetMACListOperationCompleted Is Nothing) Then
            Me.GetMACListOperationCompleted = AddressOf Me.OnGetMACListOperationCompleted
        End If
        Me.InvokeAsync("GetMACList", New Object() {macListName}, Me.GetMACListOperationCompleted, userState)
    End Sub

    Private Sub OnGetMACListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetMACListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the raw Results array in GetMACListCompletedEventArgs instead of the plain
            ' completed args, so the list can reach the subscriber.
            RaiseEvent GetMACListCompleted(Me, New GetMACListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sets the ingress interface type of a named virtual SC. interfaceType is an enum and carries
    ''' no IsNullable attribute, because a value type cannot be Nothing and so is always written.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCIngressType", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateVirtualSCIngressType(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal vscName As String, ByVal interfaceType As InterfaceType)
        ' The enum value is boxed into the Object array next to the string. The serializer writes
        ' it using the parameter type declared on this method.
        Me.Invoke("UpdateVirtualSCIngressType", New Object() {vscName, interfaceType})
    End Sub

    Public Function BeginUpdateVirtualSCIngressType(ByVal vscName As String, ByVal interfaceType As InterfaceType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateVirtualSCIngressType", New Object() {vscName, interfaceType}, callback, asyncState)
    End Function

    Public Sub EndUpdateVirtualSCIngressType(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateVirtualSCIngressTypeAsync(ByVal vscName As String, ByVal interfaceType As InterfaceType)
        Me.UpdateVirtualSCIngressTypeAsync(vscName, interfaceType, Nothing)
    End Sub

    Public Overloads Sub UpdateVirtualSCIngressTypeAsync(ByVal vscName As String, ByVal interfaceType As InterfaceType, ByVal userState As Object)
        If (Me.UpdateVirtualSCIngressTypeOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCIngressTypeOperationCompleted = AddressOf Me.OnUpdateVirtualSCIngressTypeOperationCompleted
        End If
        Me.InvokeAsync("UpdateVirtualSCIngressType", New Object() {vscName, interfaceType}, Me.UpdateVirtualSCIngressTypeOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateVirtualSCIngressTypeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCIngressTypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVirtualSCIngressTypeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' XmlElement("interfaceType") on the return value means the response element that holds the
    ''' answer is named interfaceType.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCIngressType", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetVirtualSCIngressType(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("interfaceType")> InterfaceType
        Dim results() As Object = Me.Invoke("GetVirtualSCIngressType", New Object() {vscName})
        ' results(0) holds a boxed InterfaceType, and CType unboxes it back to the enum.
        Return CType(results(0), InterfaceType)
    End Function

    Public Function BeginGetVirtualSCIngressType(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVirtualSCIngressType", New Object() {vscName}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Same unboxing as the blocking form, applied to what EndInvoke returns for the matching Begin
    ''' call.
    ''' </summary>
    Public Function EndGetVirtualSCIngressType(ByVal asyncResult As System.IAsyncResult) As InterfaceType
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), InterfaceType)
    End Function

    Public Overloads Sub GetVirtualSCIngressTypeAsync(ByVal vscName As String)
        Me.GetVirtualSCIngressTypeAsync(vscName, Nothing)
    End Sub

    Public Overloads Sub GetVirtualSCIngressTypeAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCIngressTypeOperationCompleted Is Nothing) Then
            Me.GetVirtualSCIngressTypeOperationCompleted = AddressOf Me.OnGetVirtualSCIngressTypeOperationCompleted
        End If
        Me.InvokeAsync("GetVirtualSCIngressType", New Object() {vscName}, Me.GetVirtualSCIngressTypeOperationCompleted, userState)
    End Sub

    Private Sub OnGetVirtualSCIngressTypeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCIngressTypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses GetVirtualSCIngressTypeCompletedEventArgs so that the enum result reaches the
            ' event subscriber. The Results array is passed along exactly as received, together
            ' with the error and cancel flag.
            RaiseEvent GetVirtualSCIngressTypeCompleted(Me, New GetVirtualSCIngressTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Creates a station profile from five values: enabled state, profile name, WLAN name, access
    ''' point MAC address and scanning mode. The two enum parameters are always written, while the
    ''' three strings may be sent as nil.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddStationProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub AddStationProfile(ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal profileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal wlanName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal apMACAddress As String, ByVal scanningMode As ScanningMode)
        ' The five values must stay in this order in the array, because the base class matches
        ' them to the method's parameters by position.
        Me.Invoke("AddStationProfile", New Object() {state, profileName, wlanName, apMACAddress, scanningMode})
    End Sub

    Public Function BeginAddStationProfile(ByVal state As EnabledDisabled, ByVal profileName As String, ByVal wlanName As String, ByVal apMACAddress As String, ByVal scanningMode As ScanningMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddStationProfile", New Object() {state, profileName, wlanName, apMACAddress, scanningMode}, callback, asyncState)
    End Function

    Public Sub EndAddStationProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub AddStationProfileAsync(ByVal state As EnabledDisabled, ByVal profileName As String, ByVal wlanName As String, ByVal apMACAddress As String, ByVal scanningMode As ScanningMode)
        Me.AddStationProfileAsync(state, profileName, wlanName, apMACAddress, scanningMode, Nothing)
    End Sub

    ''' <summary>
    ''' Same arguments as the blocking form plus userState. userState is handed to InvokeAsync
    ''' separately from the parameter array, so it is never part of the request.
    ''' </summary>
    Public Overloads Sub AddStationProfileAsync(ByVal state As EnabledDisabled, ByVal profileName As String, ByVal wlanName As String, ByVal apMACAddress As String, ByVal scanningMode As ScanningMode, ByVal userState As Object)
        If (Me.AddStationProfileOperationCompleted Is Nothing) Then
            Me.AddStationProfileOperationCompleted = AddressOf Me.OnAddStationProfileOperationCompleted
        End If
        Me.InvokeAsync("AddStationProfile", New Object() {state, profileName, wlanName, apMACAddress, scanningMode}, Me.AddStationProfileOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises AddStationProfileCompleted with no result values, since the operation returns
    ''' nothing.
    ''' </summary>
    Private Sub OnAddStationProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddStationProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddStationProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Removes a station profile by its name alone; none of the other profile fields are sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteStationProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub DeleteStationProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal profileName As String)
        Me.Invoke("DeleteStationProfile", New Object() {profileName})
    End Sub

    Public Function BeginDeleteStationProfile(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteStationProfile", New Object() {profileName}, callback, asyncState)
    End Function

    Public Sub EndDeleteStationProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub DeleteStationProfileAsync(ByVal profileName As String)
        Me.DeleteStationProfileAsync(profileName, Nothing)
    End Sub

    ''' <summary>
    ''' The DeleteStationProfile delegate is created once, on the first call, and then shared by all
    ''' later asynchronous deletes on this instance.
    ''' </summary>
    Public Overloads Sub DeleteStationProfileAsync(ByVal profileName As String, ByVal userState As Object)
        If (Me.DeleteStationProfileOperationCompleted Is Nothing) Then
            Me.DeleteStationProfileOperationCompleted = AddressOf Me.OnDeleteStationProfileOperationCompleted
        End If
        Me.InvokeAsync("DeleteStationProfile", New Object() {profileName}, Me.DeleteStationProfileOperationCompleted, userState)
    End Sub

    Private Sub OnDeleteStationProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteStationProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteStationProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes the same five values in the same order as AddStationProfile. Only the SOAP action and
    ''' the wrapper element name differ.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateStationProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateStationProfile(ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal profileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal wlanName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal apMACAddress As String, ByVal scanningMode As ScanningMode)
        ' Keep this array in step with AddStationProfile's, so both operations send the fields in
        ' the same positions.
        Me.Invoke("UpdateStationProfile", New Object() {state, profileName, wlanName, apMACAddress, scanningMode})
    End Sub

    Public Function BeginUpdateStationProfile(ByVal state As EnabledDisabled, ByVal profileName As String, ByVal wlanName As String, ByVal apMACAddress As String, ByVal scanningMode As ScanningMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateStationProfile", New Object() {state, profileName, wlanName, apMACAddress, scanningMode}, callback, asyncState)
    End Function

    Public Sub EndUpdateStationProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub UpdateStationProfileAsync(ByVal state As EnabledDisabled, ByVal profileName As String, ByVal wlanName As String, ByVal apMACAddress As String, ByVal scanningMode As ScanningMode)
        Me.UpdateStationProfileAsync(state, profileName, wlanName, apMACAddress, scanningMode, Nothing)
    End Sub

    ''' <summary>
    ''' Reuses the lazily created UpdateStationProfileOperationCompleted delegate, like the other
    ''' Async methods.
    ''' </summary>
    Public Overloads Sub UpdateStationProfileAsync(ByVal state As EnabledDisabled, ByVal profileName As String, ByVal wlanName As String, ByVal apMACAddress As String, ByVal scanningMode As ScanningMode, ByVal userState As Object)
        If (Me.UpdateStationProfileOperationCompleted Is Nothing) Then
            Me.UpdateStationProfileOperationCompleted = AddressOf Me.OnUpdateStationProfileOperationCompleted
        End If
        Me.InvokeAsync("UpdateStationProfile", New Object() {state, profileName, wlanName, apMACAddress, scanningMode}, Me.UpdateStationProfileOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' As with the other void operations, this handler raises its event only when a handler is
    ''' attached, and it carries no result values.
    ''' </summary>
    Private Sub OnUpdateStationProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateStationProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateStationProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

End Class
