' Exposes remote SOAP operations that read and change, per group name, restriction states and the
' account-profile and virtual-SC restriction lists, each reachable four ways: a blocking call, a
' Begin/End pair, and an event-based Async call. The blocking method carries the SOAP attributes,
' and every other variant passes the same operation name and an argument array in the same order,
' so the base protocol class builds the identical wrapped, literal message. Async calls share one
' lazily created callback delegate per operation. That delegate unpacks InvokeCompletedEventArgs
' and raises the matching Completed event only when a handler is attached. With Option Strict Off,
' implicit narrowing conversions compile, but every result here is converted explicitly with
' CType.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Begins the update without blocking and returns at once. The array order, group name then
    ''' account-profile state then virtual-SC state, is positional and must match the synchronous
    ''' operation's parameter order, or the values land in the wrong XML elements.
    ''' </summary>
    Public Function BeginUpdateActiveDirectoryGroupAccessControlledRestriction(ByVal groupName As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal virtualSCRestrictionState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The operation name string selects the synchronous method whose SOAP attributes and
        ' parameter list define the request, so renaming that method without updating this string
        ' breaks the call at run time.
        Return Me.BeginInvoke("UpdateActiveDirectoryGroupAccessControlledRestriction", New Object() {groupName, accountProfileRestrictionState, virtualSCRestrictionState}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the call begun by the matching Begin method and must receive that method's
    ''' IAsyncResult. A SOAP fault or transport error surfaces here as an exception, not in Begin,
    ''' and nothing is returned because the operation has no result values.
    ''' </summary>
    Public Sub EndUpdateActiveDirectoryGroupAccessControlledRestriction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState, so a completion handler cannot tell
    ''' concurrent calls of this operation apart by state.
    ''' </summary>
    Public Overloads Sub UpdateActiveDirectoryGroupAccessControlledRestrictionAsync(ByVal groupName As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal virtualSCRestrictionState As EnabledDisabled)
        Me.UpdateActiveDirectoryGroupAccessControlledRestrictionAsync(groupName, accountProfileRestrictionState, virtualSCRestrictionState, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based variant: it returns immediately, and the outcome arrives later through the
    ''' UpdateActiveDirectoryGroupAccessControlledRestrictionCompleted event. userState comes back
    ''' unchanged in the event arguments and is also the key that CancelAsync on the base class uses
    ''' to find this call.
    ''' </summary>
    Public Overloads Sub UpdateActiveDirectoryGroupAccessControlledRestrictionAsync(ByVal groupName As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal virtualSCRestrictionState As EnabledDisabled, ByVal userState As Object)
        ' The delegate is built on first use and then kept in the field, so every later Async call
        ' on this instance reuses one callback instead of allocating a new one.
        If (Me.UpdateActiveDirectoryGroupAccessControlledRestrictionOperationCompleted Is Nothing) Then
            Me.UpdateActiveDirectoryGroupAccessControlledRestrictionOperationCompleted = AddressOf Me.OnUpdateActiveDirectoryGroupAccessControlledRestrictionOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so the completion callback,
        ' and therefore the event, normally runs on the thread that started the call, for example
        ' the UI thread.
        Me.InvokeAsync("UpdateActiveDirectoryGroupAccessControlledRestriction", New Object() {groupName, accountProfileRestrictionState, virtualSCRestrictionState}, Me.UpdateActiveDirectoryGroupAccessControlledRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for the update; arg is always the InvokeCompletedEventArgs built by the
    ''' base class, which is why the cast below is unconditional.
    ''' </summary>
    Private Sub OnUpdateActiveDirectoryGroupAccessControlledRestrictionOperationCompleted(ByVal arg As Object)
        ' If no handler is attached the outcome is dropped, including any Error, so a caller that
        ' starts the Async call without subscribing never learns of a failure.
        If (Not (Me.UpdateActiveDirectoryGroupAccessControlledRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are forwarded, because this operation returns
            ' nothing; a handler should check Error before assuming the update took effect.
            RaiseEvent UpdateActiveDirectoryGroupAccessControlledRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The SOAP action and both namespaces must match the service contract exactly. Wrapped style
    ''' puts the parameters as child elements inside one element named after the operation, and
    ''' Literal use serializes them with plain XML schema rules and no encoding attributes.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetActiveDirectoryGroupAccessContro"& _ 
        "lledRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetActiveDirectoryGroupAccessControlledRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, ByRef virtualSCRestrictionState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("accountProfileRestrictionState")> EnabledDisabled
        ' IsNullable on groupName means a Nothing value is sent as an element with xsi:nil rather
        ' than being left out. Invoke blocks until the response is parsed and returns the return
        ' value first, then each ByRef value in declaration order.
        Dim results() As Object = Me.Invoke("GetActiveDirectoryGroupAccessControlledRestriction", New Object() {groupName})
        ' results(1) holds the ByRef virtualSCRestrictionState. For a response whose
        ' accountProfileRestrictionState element is A and virtualSCRestrictionState element is B,
        ' results is {A, B}, so the caller's variable receives B.
        virtualSCRestrictionState = CType(results(1),EnabledDisabled)
        ' results(0) comes from the response element named accountProfileRestrictionState, as set
        ' by the XmlElementAttribute on the return type. In the example above the function returns
        ' A.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Only groupName travels in the request; the ByRef state of the synchronous form is purely an
    ''' output and so has no place in the argument array.
    ''' </summary>
    Public Function BeginGetActiveDirectoryGroupAccessControlledRestriction(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetActiveDirectoryGroupAccessControlledRestriction", New Object() {groupName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must be called once with the IAsyncResult from
    ''' BeginGetActiveDirectoryGroupAccessControlledRestriction. It unpacks the two result values
    ''' exactly as the synchronous form does and rethrows any fault from the call.
    ''' </summary>
    Public Function EndGetActiveDirectoryGroupAccessControlledRestriction(ByVal asyncResult As System.IAsyncResult, ByRef virtualSCRestrictionState As EnabledDisabled) As EnabledDisabled
        ' EndInvoke blocks if the response has not yet arrived, so calling End right after Begin
        ' behaves like the blocking call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same index layout as the synchronous method: slot 1 is the out value, slot 0 is the
        ' function result.
        virtualSCRestrictionState = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Overload without state, forwarding Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetActiveDirectoryGroupAccessControlledRestrictionAsync(ByVal groupName As String)
        Me.GetActiveDirectoryGroupAccessControlledRestrictionAsync(groupName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based read. Unlike the update, the result values travel to the handler inside a typed
    ''' event-args object rather than through a ByRef parameter.
    ''' </summary>
    Public Overloads Sub GetActiveDirectoryGroupAccessControlledRestrictionAsync(ByVal groupName As String, ByVal userState As Object)
        If (Me.GetActiveDirectoryGroupAccessControlledRestrictionOperationCompleted Is Nothing) Then
            Me.GetActiveDirectoryGroupAccessControlledRestrictionOperationCompleted = AddressOf Me.OnGetActiveDirectoryGroupAccessControlledRestrictionOperationCompleted
        End If
        ' The same shared delegate field is reused for every call, and the argument array again
        ' holds groupName only.
        Me.InvokeAsync("GetActiveDirectoryGroupAccessControlledRestriction", New Object() {groupName}, Me.GetActiveDirectoryGroupAccessControlledRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for the read; it runs in the context captured when InvokeAsync was
    ''' called.
    ''' </summary>
    Private Sub OnGetActiveDirectoryGroupAccessControlledRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetActiveDirectoryGroupAccessControlledRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' invokeArgs.Results is passed through as the raw object array, in the same order as
            ' the synchronous results, so the typed event args can expose both restriction states;
            ' when Error is set those slots carry no valid values.
            RaiseEvent GetActiveDirectoryGroupAccessControlledRestrictionCompleted(Me, New GetActiveDirectoryGroupAccessControlledRestrictionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Adds one account profile to the group's restriction list. Both names are nullable elements,
    ''' so passing Nothing sends xsi:nil instead of omitting the element; whether the service
    ''' accepts that is up to the service.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddActiveDirectoryGroupAccessContro"& _ 
        "lledAccountProfileRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddActiveDirectoryGroupAccessControlledAccountProfileRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String)
        ' The return value of Invoke is ignored because the operation returns nothing; a SOAP
        ' fault still propagates as an exception from this call.
        Me.Invoke("AddActiveDirectoryGroupAccessControlledAccountProfileRestriction", New Object() {groupName, profileName})
    End Sub
    
    ''' <summary>
    ''' The argument order group name then profile name must match the synchronous method's
    ''' parameter order.
    ''' </summary>
    Public Function BeginAddActiveDirectoryGroupAccessControlledAccountProfileRestriction(ByVal groupName As String, ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddActiveDirectoryGroupAccessControlledAccountProfileRestriction", New Object() {groupName, profileName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the add begun by the Begin method; its only effect is to rethrow a failure.
    ''' </summary>
    Public Sub EndAddActiveDirectoryGroupAccessControlledAccountProfileRestriction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub AddActiveDirectoryGroupAccessControlledAccountProfileRestrictionAsync(ByVal groupName As String, ByVal profileName As String)
        Me.AddActiveDirectoryGroupAccessControlledAccountProfileRestrictionAsync(groupName, profileName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Creates the shared completion delegate on first use, then queues the add and returns
    ''' immediately.
    ''' </summary>
    Public Overloads Sub AddActiveDirectoryGroupAccessControlledAccountProfileRestrictionAsync(ByVal groupName As String, ByVal profileName As String, ByVal userState As Object)
        If (Me.AddActiveDirectoryGroupAccessControlledAccountProfileRestrictionOperationCompleted Is Nothing) Then
            Me.AddActiveDirectoryGroupAccessControlledAccountProfileRestrictionOperationCompleted = AddressOf Me.OnAddActiveDirectoryGroupAccessControlledAccountProfileRestrictionOperationCompleted
        End If
        Me.InvokeAsync("AddActiveDirectoryGroupAccessControlledAccountProfileRestriction", New Object() {groupName, profileName}, Me.AddActiveDirectoryGroupAccessControlledAccountProfileRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raised only when a handler is attached; a plain AsyncCompletedEventArgs is enough because
    ''' there is no result to carry.
    ''' </summary>
    Private Sub OnAddActiveDirectoryGroupAccessControlledAccountProfileRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddActiveDirectoryGroupAccessControlledAccountProfileRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddActiveDirectoryGroupAccessControlledAccountProfileRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Removes one named account profile from the group's restriction list; the message shape
    ''' mirrors the add operation, with the same two nullable string elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteActiveDirectoryGroupAccessCont"& _ 
        "rolledAccountProfileRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteActiveDirectoryGroupAccessControlledAccountProfileRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String)
        ' Runs synchronously and throws on a SOAP fault, so a caller learns that a delete failed
        ' from an exception, not from a return value.
        Me.Invoke("DeleteActiveDirectoryGroupAccessControlledAccountProfileRestriction", New Object() {groupName, profileName})
    End Sub
    
    ''' <summary>
    ''' The array order group name then profile name is positional and must stay aligned with the
    ''' synchronous method.
    ''' </summary>
    Public Function BeginDeleteActiveDirectoryGroupAccessControlledAccountProfileRestriction(ByVal groupName As String, ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteActiveDirectoryGroupAccessControlledAccountProfileRestriction", New Object() {groupName, profileName}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteActiveDirectoryGroupAccessControlledAccountProfileRestriction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub DeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionAsync(ByVal groupName As String, ByVal profileName As String)
        Me.DeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionAsync(groupName, profileName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Lazily builds the delete callback, then starts the call; the outcome is reported only
    ''' through the Completed event.
    ''' </summary>
    Public Overloads Sub DeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionAsync(ByVal groupName As String, ByVal profileName As String, ByVal userState As Object)
        If (Me.DeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionOperationCompleted Is Nothing) Then
            Me.DeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionOperationCompleted = AddressOf Me.OnDeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionOperationCompleted
        End If
        Me.InvokeAsync("DeleteActiveDirectoryGroupAccessControlledAccountProfileRestriction", New Object() {groupName, profileName}, Me.DeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the base class's completion data into the public event, forwarding only Error,
    ''' Cancelled and UserState.
    ''' </summary>
    Private Sub OnDeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Clears every account-profile restriction for the group in one request, so only the group
    ''' name is serialized.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllActiveDirectoryGroupAccess"& _ 
        "ControlledAccountProfileRestrictions", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictions(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String)
        ' Blocking; nothing is returned and any failure arrives as an exception.
        Me.Invoke("DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictions", New Object() {groupName})
    End Sub
    
    ''' <summary>
    ''' A single-element argument array, matching the one parameter of the synchronous method.
    ''' </summary>
    Public Function BeginDeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictions(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictions", New Object() {groupName}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictions(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsAsync(ByVal groupName As String)
        Me.DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsAsync(groupName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Reuses one delegate per instance for all DeleteAll account-profile Async calls.
    ''' </summary>
    Public Overloads Sub DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsAsync(ByVal groupName As String, ByVal userState As Object)
        If (Me.DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsOperationCompleted Is Nothing) Then
            Me.DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsOperationCompleted = AddressOf Me.OnDeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsOperationCompleted
        End If
        Me.InvokeAsync("DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictions", New Object() {groupName}, Me.DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Silently discards the outcome, error included, when no handler is attached.
    ''' </summary>
    Private Sub OnDeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return type's XmlArray and XmlArrayItem attributes map a response element named result
    ''' whose children are each named item. Every item child becomes one array entry, so three item
    ''' elements yield an array of length three.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetActiveDirectoryGroupAccessContro"& _ 
        "lledAccountProfileRestrictionList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListResponseResult()
        ' The request carries only the group name, and the single return value is read from slot
        ' 0.
        Dim results() As Object = Me.Invoke("GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionList", New Object() {groupName})
        ' The explicit CType to the typed array is needed because Invoke returns plain objects;
        ' the serializer has already built the typed array from the response XML.
        Return CType(results(0),GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListResponseResult())
    End Function
    
    ''' <summary>
    ''' Starts the list read without blocking; pair it with
    ''' EndGetActiveDirectoryGroupAccessControlledAccountProfileRestrictionList.
    ''' </summary>
    Public Function BeginGetActiveDirectoryGroupAccessControlledAccountProfileRestrictionList(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionList", New Object() {groupName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the array exactly as the synchronous method does, after waiting for completion if
    ''' needed.
    ''' </summary>
    Public Function EndGetActiveDirectoryGroupAccessControlledAccountProfileRestrictionList(ByVal asyncResult As System.IAsyncResult) As GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListResponseResult())
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListAsync(ByVal groupName As String)
        Me.GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListAsync(groupName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based list read; the array reaches the handler through the typed Completed event args.
    ''' </summary>
    Public Overloads Sub GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListAsync(ByVal groupName As String, ByVal userState As Object)
        If (Me.GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListOperationCompleted Is Nothing) Then
            Me.GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListOperationCompleted = AddressOf Me.OnGetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListOperationCompleted
        End If
        Me.InvokeAsync("GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionList", New Object() {groupName}, Me.GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for the list read.
    ''' </summary>
    Private Sub OnGetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array is handed to the typed event args, whose own code decides how
            ' the list is exposed to handlers.
            RaiseEvent GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListCompleted(Me, New GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Adds one virtual SC, named by vscName, to the group's restriction list, with the same
    ''' nullable-element rules as the account-profile add.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddActiveDirectoryGroupAccessContro"& _ 
        "lledVirtualSCRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddActiveDirectoryGroupAccessControlledVirtualSCRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' Blocking call with no return value; failures surface as exceptions.
        Me.Invoke("AddActiveDirectoryGroupAccessControlledVirtualSCRestriction", New Object() {groupName, vscName})
    End Sub
    
    ''' <summary>
    ''' Order group name then vscName is positional.
    ''' </summary>
    Public Function BeginAddActiveDirectoryGroupAccessControlledVirtualSCRestriction(ByVal groupName As String, ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddActiveDirectoryGroupAccessControlledVirtualSCRestriction", New Object() {groupName, vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the matching Begin call and rethrows any error it produced.
    ''' </summary>
    Public Sub EndAddActiveDirectoryGroupAccessControlledVirtualSCRestriction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub AddActiveDirectoryGroupAccessControlledVirtualSCRestrictionAsync(ByVal groupName As String, ByVal vscName As String)
        Me.AddActiveDirectoryGroupAccessControlledVirtualSCRestrictionAsync(groupName, vscName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Builds the shared callback on first use, then starts the add and returns.
    ''' </summary>
    Public Overloads Sub AddActiveDirectoryGroupAccessControlledVirtualSCRestrictionAsync(ByVal groupName As String, ByVal vscName As String, ByVal userState As Object)
        If (Me.AddActiveDirectoryGroupAccessControlledVirtualSCRestrictionOperationCompleted Is Nothing) Then
            Me.AddActiveDirectoryGroupAccessControlledVirtualSCRestrictionOperationCompleted = AddressOf Me.OnAddActiveDirectoryGroupAccessControlledVirtualSCRestrictionOperationCompleted
        End If
        Me.InvokeAsync("AddActiveDirectoryGroupAccessControlledVirtualSCRestriction", New Object() {groupName, vscName}, Me.AddActiveDirectoryGroupAccessControlledVirtualSCRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the Completed event with only status information, because the operation returns
    ''' nothing.
    ''' </summary>
    Private Sub OnAddActiveDirectoryGroupAccessControlledVirtualSCRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddActiveDirectoryGroupAccessControlledVirtualSCRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddActiveDirectoryGroupAccessControlledVirtualSCRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Removes one virtual SC from the group's restriction list, mirroring the add operation's
    ''' message shape.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteActiveDirectoryGroupAccessCont"& _ 
        "rolledVirtualSCRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteActiveDirectoryGroupAccessControlledVirtualSCRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' Blocking; a failed delete is reported as an exception.
        Me.Invoke("DeleteActiveDirectoryGroupAccessControlledVirtualSCRestriction", New Object() {groupName, vscName})
    End Sub
    
    ''' <summary>
    ''' The argument array must stay in the same order as the synchronous delete's parameters.
    ''' </summary>
    Public Function BeginDeleteActiveDirectoryGroupAccessControlledVirtualSCRestriction(ByVal groupName As String, ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteActiveDirectoryGroupAccessControlledVirtualSCRestriction", New Object() {groupName, vscName}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteActiveDirectoryGroupAccessControlledVirtualSCRestriction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub DeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionAsync(ByVal groupName As String, ByVal vscName As String)
        Me.DeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionAsync(groupName, vscName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Lazily creates the delete callback and starts the call; the result is reported only through
    ''' the Completed event.
    ''' </summary>
    Public Overloads Sub DeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionAsync(ByVal groupName As String, ByVal vscName As String, ByVal userState As Object)
        If (Me.DeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionOperationCompleted Is Nothing) Then
            Me.DeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionOperationCompleted = AddressOf Me.OnDeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionOperationCompleted
        End If
        Me.InvokeAsync("DeleteActiveDirectoryGroupAccessControlledVirtualSCRestriction", New Object() {groupName, vscName}, Me.DeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Drops the outcome when no handler is attached; otherwise forwards Error, Cancelled and
    ''' UserState.
    ''' </summary>
    Private Sub OnDeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Clears every virtual-SC restriction for the group in a single request keyed only by group
    ''' name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllActiveDirectoryGroupAccess"& _ 
        "ControlledVirtualSCRestrictions", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictions(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String)
        ' Blocking call; nothing is returned, and a fault propagates as an exception.
        Me.Invoke("DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictions", New Object() {groupName})
    End Sub
    
    ''' <summary>
    ''' One-element argument array, matching the synchronous method's single parameter.
    ''' </summary>
    Public Function BeginDeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictions(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictions", New Object() {groupName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for completion and rethrows any error from the clear-all call.
    ''' </summary>
    Public Sub EndDeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictions(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Convenience overload that supplies Nothing as userState to the two-argument form, so the
    ''' caller cannot tell concurrent calls apart in the Completed event.
    ''' </summary>
    Public Overloads Sub DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsAsync(ByVal groupName As String)
        Me.DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsAsync(groupName, Nothing)
    End Sub
    
End Class
