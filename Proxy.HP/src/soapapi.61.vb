' Client-side proxy methods for a SOAP web service. Each remote operation is offered in up to four
' calling styles, and all of them go through the inherited SoapHttpClientProtocol: a blocking call
' through Invoke, a Begin/End pair over BeginInvoke and EndInvoke, and event-based XAsync
' overloads over InvokeAsync. The operation name string passed to the base class must equal the
' name of the attributed synchronous method, because the base class reads that method's SOAP
' action, namespaces and wrapped literal style to build the request. For each operation, the
' event-based calls share one lazily created completion delegate per client instance, which sends
' the finished call to a private handler that raises the matching Completed event. Option Strict
' Off permits implicit narrowing, but every result here is cast explicitly with CType.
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
    Public Overloads Sub AddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionAsync(ByVal groupName As String, ByVal vscName As String)
        ' Forwards with a Nothing userState, so the Completed event reports UserState as Nothing
        ' and the call carries no token of its own for CancelAsync.
        Me.AddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionAsync(groupName, vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionAsync(ByVal groupName As String, ByVal vscName As String, ByVal userState As Object)
        ' The delegate is built only on the first asynchronous call and kept in a field of this
        ' client instance, so every later call of this operation reuses it instead of allocating a
        ' new one.
        If (Me.AddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionOperationCompleted Is Nothing) Then
            ' AddressOf binds the handler to Me, so completion always raises the event on the
            ' client object that started the call.
            Me.AddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionOperationCompleted = AddressOf Me.OnAddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionOperationCompleted
        End If
        ' The array becomes the wrapped request body in signature order, groupName then vscName;
        ' swapping them would put each value into the other element. userState is also the value
        ' that CancelAsync looks up to cancel this pending call.
        Me.InvokeAsync("AddActiveDirectoryGroupNonAccessControlledVirtualSCRestriction", New Object() {groupName, vscName}, Me.AddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Called by the base class with an InvokeCompletedEventArgs when the asynchronous call ends,
    ''' whether it succeeded, failed or was cancelled.
    ''' </summary>
    Private Sub OnAddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionOperationCompleted(ByVal arg As Object)
        ' Testing the event's backing field skips the cast and the allocation of event args when
        ' no handler is attached.
        If (Not (Me.AddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionCompletedEvent) Is Nothing) Then
            ' The base class passes its args typed as Object, so they are cast back before their
            ' fields are read.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' This operation returns nothing, so only Error, Cancelled and UserState are passed
            ' on; a server fault arrives in Error instead of being thrown, and handlers must check
            ' it.
            RaiseEvent AddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteActiveDirectoryGroupNonA" & _ 
        "ccessControlledVirtualSCRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' Blocks until the response arrives; a SOAP fault or transport failure is thrown from
        ' Invoke. The returned array is discarded because the operation has no result.
        Me.Invoke("DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestriction", New Object() {groupName, vscName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestriction(ByVal groupName As String, ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same request without blocking; callback runs when it ends, and asyncState
        ' comes back as the IAsyncResult's AsyncState.
        Return Me.BeginInvoke("DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestriction", New Object() {groupName, vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestriction(ByVal asyncResult As System.IAsyncResult)
        ' Needs the IAsyncResult from the matching Begin call; any failure of the request is
        ' rethrown here, not in Begin.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionAsync(ByVal groupName As String, ByVal vscName As String)
        ' Passing Nothing as userState means two overlapping calls cannot be told apart in their
        ' Completed events.
        Me.DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionAsync(groupName, vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionAsync(ByVal groupName As String, ByVal vscName As String, ByVal userState As Object)
        ' Same lazy set-up as the other operations, but with this operation's own field, so its
        ' completions never reach another operation's event.
        If (Me.DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionOperationCompleted Is Nothing) Then
            ' The handler stays attached to this instance for as long as the client lives.
            Me.DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionOperationCompleted = AddressOf Me.OnDeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionOperationCompleted
        End If
        ' The two names go in signature order; the base class matches them to the nillable
        ' groupName and vscName parameters of the synchronous method.
        Me.InvokeAsync("DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestriction", New Object() {groupName, vscName}, Me.DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the delete request completes and turns the base class args into the public event.
    ''' </summary>
    Private Sub OnDeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionOperationCompleted(ByVal arg As Object)
        ' With no subscriber the completion is dropped silently, including any error it carried.
        If (Not (Me.DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionCompletedEvent) Is Nothing) Then
            ' The cast succeeds because InvokeAsync always hands this handler an
            ' InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are not forwarded, since the delete reply carries no data.
            RaiseEvent DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllActiveDirectoryGroupNonA" & _ 
        "ccessControlledVirtualSCRestrictions", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictions(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String)
        ' The single groupName element selects the group whose restrictions are removed; a Nothing
        ' name is sent as an explicit nil element because of IsNullable, not left out.
        Me.Invoke("DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictions", New Object() {groupName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictions(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The one-element array mirrors the synchronous signature, so the base class can serialize
        ' it with the same metadata.
        Return Me.BeginInvoke("DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictions", New Object() {groupName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictions(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call and surfaces any fault; there is no value to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsAsync(ByVal groupName As String)
        ' Forwards with Nothing as userState, which is what the event args will report.
        Me.DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsAsync(groupName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsAsync(ByVal groupName As String, ByVal userState As Object)
        ' The field is checked first so only one delegate per client is ever assigned for this
        ' operation.
        If (Me.DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsOperationCompleted Is Nothing) Then
            ' The delegate points at the private handler below, which raises the public event.
            Me.DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsOperationCompleted = AddressOf Me.OnDeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsOperationCompleted
        End If
        ' groupName is the only argument; userState travels with the call and comes back unchanged
        ' in the Completed event.
        Me.InvokeAsync("DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictions", New Object() {groupName}, Me.DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the raw completion into the public event for the delete-all operation.
    ''' </summary>
    Private Sub OnDeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsOperationCompleted(ByVal arg As Object)
        ' The event is raised only when at least one handler is attached.
        If (Not (Me.DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsCompletedEvent) Is Nothing) Then
            ' The base class supplies the completion data as Object, so it is cast first.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs suffices because the operation returns no data.
            RaiseEvent DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetActiveDirectoryGroupNonAcces" & _ 
        "sControlledVirtualSCRestrictionList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListResponseResult()
        ' Index 0 of the returned array holds the deserialized response body, which the attributes
        ' on the return type read as a result element holding item children.
        Dim results() As Object = Me.Invoke("GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionList", New Object() {groupName})
        ' If results(0) is Nothing, CType passes Nothing through, so callers must handle a Nothing
        ' list as well as an empty one.
        Return CType(results(0),GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionList(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the list request; the typed list is only available after calling the End method.
        Return Me.BeginInvoke("GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionList", New Object() {groupName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionList(ByVal asyncResult As System.IAsyncResult) As GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListResponseResult()
        ' EndInvoke rethrows a failure of the request before the cast below runs.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same cast as the synchronous version: element 0 becomes the typed array, or Nothing.
        Return CType(results(0),GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListAsync(ByVal groupName As String)
        ' Forwards with Nothing as userState.
        Me.GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListAsync(groupName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListAsync(ByVal groupName As String, ByVal userState As Object)
        ' Creates the completion delegate only once per client, on the first asynchronous list
        ' request.
        If (Me.GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListOperationCompleted Is Nothing) Then
            ' The delegate targets the private handler, which packs the results into typed event
            ' args.
            Me.GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListOperationCompleted = AddressOf Me.OnGetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListOperationCompleted
        End If
        ' The request is queued; the list reaches callers only through the Completed event.
        Me.InvokeAsync("GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionList", New Object() {groupName}, Me.GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the completion of the list request and raises the typed event.
    ''' </summary>
    Private Sub OnGetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListOperationCompleted(ByVal arg As Object)
        ' Skips all work when nothing is subscribed.
        If (Not (Me.GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListCompletedEvent) Is Nothing) Then
            ' Cast back from Object so Results, Error and Cancelled can be read.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the operations with no reply, the whole Results array goes to the operation's
            ' own event args type, so handlers can read the returned list from it.
            RaiseEvent GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListCompleted(Me, New GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddLocalConfigAccessList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddLocalConfigAccessList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal position As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal accessList As String)
        ' position is an Integer, a value type, so it is always serialized, even as 0; only the
        ' two strings can be sent as nil. For example, ("vsc1", 2, "acl") sends three elements in
        ' that order.
        Me.Invoke("AddLocalConfigAccessList", New Object() {vscName, position, accessList})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddLocalConfigAccessList(ByVal vscName As String, ByVal position As Integer, ByVal accessList As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Argument order must match the synchronous method, because the base class serializes
        ' against its parameters.
        Return Me.BeginInvoke("AddLocalConfigAccessList", New Object() {vscName, position, accessList}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddLocalConfigAccessList(ByVal asyncResult As System.IAsyncResult)
        ' Completes the add; a server fault is thrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddLocalConfigAccessListAsync(ByVal vscName As String, ByVal position As Integer, ByVal accessList As String)
        ' Forwards with Nothing as userState; the Integer position is passed unchanged.
        Me.AddLocalConfigAccessListAsync(vscName, position, accessList, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddLocalConfigAccessListAsync(ByVal vscName As String, ByVal position As Integer, ByVal accessList As String, ByVal userState As Object)
        ' This operation's delegate is created once and then reused for every later asynchronous
        ' add.
        If (Me.AddLocalConfigAccessListOperationCompleted Is Nothing) Then
            ' The delegate is bound to the private handler that raises
            ' AddLocalConfigAccessListCompleted.
            Me.AddLocalConfigAccessListOperationCompleted = AddressOf Me.OnAddLocalConfigAccessListOperationCompleted
        End If
        ' The three values are sent in the same order as the synchronous signature; userState
        ' comes back in the Completed event.
        Me.InvokeAsync("AddLocalConfigAccessList", New Object() {vscName, position, accessList}, Me.AddLocalConfigAccessListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the public completion event for an asynchronous add.
    ''' </summary>
    Private Sub OnAddLocalConfigAccessListOperationCompleted(ByVal arg As Object)
        ' No subscriber means no event and no args allocated.
        If (Not (Me.AddLocalConfigAccessListCompletedEvent) Is Nothing) Then
            ' The base class args arrive as Object and are cast before use.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No Results are forwarded, since the add reply carries no data.
            RaiseEvent AddLocalConfigAccessListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteLocalConfigAccessList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteLocalConfigAccessList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal accessList As String)
        ' vscName and accessList are both nillable; the call returns nothing and throws on a
        ' fault.
        Me.Invoke("DeleteLocalConfigAccessList", New Object() {vscName, accessList})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteLocalConfigAccessList(ByVal vscName As String, ByVal accessList As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the delete; pair it with EndDeleteLocalConfigAccessList.
        Return Me.BeginInvoke("DeleteLocalConfigAccessList", New Object() {vscName, accessList}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteLocalConfigAccessList(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any error of the request; nothing is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteLocalConfigAccessListAsync(ByVal vscName As String, ByVal accessList As String)
        ' Forwards with Nothing as userState.
        Me.DeleteLocalConfigAccessListAsync(vscName, accessList, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteLocalConfigAccessListAsync(ByVal vscName As String, ByVal accessList As String, ByVal userState As Object)
        ' Lazily creates the delete completion delegate once per client.
        If (Me.DeleteLocalConfigAccessListOperationCompleted Is Nothing) Then
            ' Points the delegate at the private handler below.
            Me.DeleteLocalConfigAccessListOperationCompleted = AddressOf Me.OnDeleteLocalConfigAccessListOperationCompleted
        End If
        ' Sends vscName then accessList; a swap would name the wrong list or target.
        Me.InvokeAsync("DeleteLocalConfigAccessList", New Object() {vscName, accessList}, Me.DeleteLocalConfigAccessListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the completion into the public delete event.
    ''' </summary>
    Private Sub OnDeleteLocalConfigAccessListOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached.
        If (Not (Me.DeleteLocalConfigAccessListCompletedEvent) Is Nothing) Then
            ' Cast from Object to the base class completion args.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only status fields are passed on, as the delete reply carries no data.
            RaiseEvent DeleteLocalConfigAccessListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigAccessList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigAccessList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetLocalConfigAccessListResponseResult()
        ' The single vscName argument selects which configuration's lists are returned.
        Dim results() As Object = Me.Invoke("GetLocalConfigAccessList", New Object() {vscName})
        ' Element 0 is cast to the typed array; a missing result gives Nothing.
        Return CType(results(0),GetLocalConfigAccessListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalConfigAccessList(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the request; the data is read later through the End method.
        Return Me.BeginInvoke("GetLocalConfigAccessList", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLocalConfigAccessList(ByVal asyncResult As System.IAsyncResult) As GetLocalConfigAccessListResponseResult()
        ' Any failure is rethrown here, before the cast.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same cast to the typed array as the synchronous call.
        Return CType(results(0),GetLocalConfigAccessListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigAccessListAsync(ByVal vscName As String)
        ' Forwards with Nothing as userState.
        Me.GetLocalConfigAccessListAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigAccessListAsync(ByVal vscName As String, ByVal userState As Object)
        ' Creates the delegate on first use only.
        If (Me.GetLocalConfigAccessListOperationCompleted Is Nothing) Then
            ' Binds the completion to the handler that builds the typed event args.
            Me.GetLocalConfigAccessListOperationCompleted = AddressOf Me.OnGetLocalConfigAccessListOperationCompleted
        End If
        ' Queues the request; the result arrives through GetLocalConfigAccessListCompleted.
        Me.InvokeAsync("GetLocalConfigAccessList", New Object() {vscName}, Me.GetLocalConfigAccessListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles completion of the list request.
    ''' </summary>
    Private Sub OnGetLocalConfigAccessListOperationCompleted(ByVal arg As Object)
        ' Skips work without subscribers.
        If (Not (Me.GetLocalConfigAccessListCompletedEvent) Is Nothing) Then
            ' Cast from Object so the Results array can be handed on.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed so the event args can expose the returned list.
            RaiseEvent GetLocalConfigAccessListCompleted(Me, New GetLocalConfigAccessListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigUseAccessList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigUseAccessList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal useAccessList As String)
        ' Both strings are nillable, so Nothing is sent as nil and not left out of the request.
        Me.Invoke("UpdateLocalConfigUseAccessList", New Object() {vscName, useAccessList})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLocalConfigUseAccessList(ByVal vscName As String, ByVal useAccessList As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; finish with EndUpdateLocalConfigUseAccessList.
        Return Me.BeginInvoke("UpdateLocalConfigUseAccessList", New Object() {vscName, useAccessList}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLocalConfigUseAccessList(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault; the update returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigUseAccessListAsync(ByVal vscName As String, ByVal useAccessList As String)
        ' Forwards with Nothing as userState.
        Me.UpdateLocalConfigUseAccessListAsync(vscName, useAccessList, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigUseAccessListAsync(ByVal vscName As String, ByVal useAccessList As String, ByVal userState As Object)
        ' One delegate per client for this operation, created on first use.
        If (Me.UpdateLocalConfigUseAccessListOperationCompleted Is Nothing) Then
            ' Targets the handler that raises UpdateLocalConfigUseAccessListCompleted.
            Me.UpdateLocalConfigUseAccessListOperationCompleted = AddressOf Me.OnUpdateLocalConfigUseAccessListOperationCompleted
        End If
        ' Values are sent in signature order: vscName, then useAccessList.
        Me.InvokeAsync("UpdateLocalConfigUseAccessList", New Object() {vscName, useAccessList}, Me.UpdateLocalConfigUseAccessListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles completion of the asynchronous update.
    ''' </summary>
    Private Sub OnUpdateLocalConfigUseAccessListOperationCompleted(ByVal arg As Object)
        ' No handler means the event is not raised.
        If (Not (Me.UpdateLocalConfigUseAccessListCompletedEvent) Is Nothing) Then
            ' Cast from Object before reading the status fields.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update has no reply data, so plain AsyncCompletedEventArgs is used.
            RaiseEvent UpdateLocalConfigUseAccessListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigUseAccessList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigUseAccessList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("useAccessList", IsNullable:=true)> String
        ' The reply is a single nillable string element named useAccessList, not an array.
        Dim results() As Object = Me.Invoke("GetLocalConfigUseAccessList", New Object() {vscName})
        ' A nil reply element comes back as Nothing, which CType passes through unchanged.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalConfigUseAccessList(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the read; the string is returned by the End method.
        Return Me.BeginInvoke("GetLocalConfigUseAccessList", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLocalConfigUseAccessList(ByVal asyncResult As System.IAsyncResult) As String
        ' Rethrows any failure before the value is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Casts element 0 to String, as the synchronous version does.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigUseAccessListAsync(ByVal vscName As String)
        ' Forwards with Nothing as userState.
        Me.GetLocalConfigUseAccessListAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigUseAccessListAsync(ByVal vscName As String, ByVal userState As Object)
        ' Lazily creates this operation's completion delegate.
        If (Me.GetLocalConfigUseAccessListOperationCompleted Is Nothing) Then
            ' Binds it to the handler that builds the typed event args.
            Me.GetLocalConfigUseAccessListOperationCompleted = AddressOf Me.OnGetLocalConfigUseAccessListOperationCompleted
        End If
        ' The string result is delivered only through the Completed event.
        Me.InvokeAsync("GetLocalConfigUseAccessList", New Object() {vscName}, Me.GetLocalConfigUseAccessListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles completion of the asynchronous read.
    ''' </summary>
    Private Sub OnGetLocalConfigUseAccessListOperationCompleted(ByVal arg As Object)
        ' Skips work without subscribers.
        If (Not (Me.GetLocalConfigUseAccessListCompletedEvent) Is Nothing) Then
            ' Cast from Object so Results can be handed on.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array goes to the typed args, which carry the returned string.
            RaiseEvent GetLocalConfigUseAccessListCompleted(Me, New GetLocalConfigUseAccessListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigUseAccessListUnau" & _ 
        "th", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigUseAccessListUnauth(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal useAccessList As String)
        ' Same argument shape as UpdateLocalConfigUseAccessList but a different SOAP action, so
        ' the two operations must not be interchanged.
        Me.Invoke("UpdateLocalConfigUseAccessListUnauth", New Object() {vscName, useAccessList})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLocalConfigUseAccessListUnauth(ByVal vscName As String, ByVal useAccessList As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; pair with EndUpdateLocalConfigUseAccessListUnauth.
        Return Me.BeginInvoke("UpdateLocalConfigUseAccessListUnauth", New Object() {vscName, useAccessList}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLocalConfigUseAccessListUnauth(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure; returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigUseAccessListUnauthAsync(ByVal vscName As String, ByVal useAccessList As String)
        ' Forwards to the three-argument overload with Nothing as userState, so the completion
        ' reports no state.
        Me.UpdateLocalConfigUseAccessListUnauthAsync(vscName, useAccessList, Nothing)
    End Sub
    
End Class
