' Client methods for the remote restriction operations of a SOAP web service, built on the base
' SoapHttpClientProtocol. Each operation is offered as a blocking call through Invoke, a Begin/End
' pair through BeginInvoke and EndInvoke, and an event-based Async overload whose private
' completion handler raises a per-operation event. Arguments are packed into an Object array in
' the order of the wrapped request element. The base class serializes them according to the method
' attributes and returns the response parts as an Object array, which each caller casts by
' position. Per-operation completion delegate fields are created on first use and then shared by
' every later Async call on the same proxy instance.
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
    ''' Event-based form of the delete-all virtual SC call. The call returns at once, and completion
    ''' is reported through the matching Completed event. The same userState value is what the base
    ''' class's CancelAsync takes to cancel this pending call.
    ''' </summary>
    Public Overloads Sub DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsAsync(ByVal groupName As String, ByVal userState As Object)
        ' The completion delegate is created on the first Async call only, and the field then
        ' holds it for all later calls of this operation on this instance.
        If (Me.DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsOperationCompleted Is Nothing) Then
            Me.DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsOperationCompleted = AddressOf Me.OnDeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so the delegate, and through
        ' it the Completed event, runs on that context rather than on a pool thread.
        Me.InvokeAsync("DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictions", New Object() {groupName}, Me.DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the base class's completion notice, which carries an InvokeCompletedEventArgs typed
    ''' as Object, and turns it into the public event.
    ''' </summary>
    Private Sub OnDeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsOperationCompleted(ByVal arg As Object)
        ' The check reads the event's backing field. With no subscriber, nothing is raised, and
        ' any error returned by the call is silently dropped.
        If (Not (Me.DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The remote operation returns no data, so only the error, the cancelled flag and the
            ' caller's userState are passed on. invokeArgs.Results is ignored.
            RaiseEvent DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The SOAPAction URI is split across two literals and joined by &amp;. Wrapped and Literal
    ''' mean the parameters travel as child elements of one element named after the method, in the
    ''' request namespace, without SOAP encoding.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetActiveDirectoryGroupAccessControl"& _ 
        "lledVirtualSCRestrictionList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionList(<System.Xml.Serialization.XmlElement(IsNullable:=true)> ByVal groupName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListResponseResult()
        ' This call blocks until the response arrives. A SOAP fault from the server surfaces here
        ' as an exception from Invoke. Element 0 of the returned array is the deserialized
        ' "result" array.
        Dim results() As Object = Me.Invoke("GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionList", New Object() {groupName})
        ' The return attributes map the response's "result" element to this array, one entry per
        ' "item" child. For example, three item elements give a three-element array.
        Return CType(results(0),GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListResponseResult())
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking. The callback and asyncState are handed to the base
    ''' class unchanged, and the result is read only by passing the returned IAsyncResult to the
    ''' matching End method.
    ''' </summary>
    Public Function BeginGetActiveDirectoryGroupAccessControlledVirtualSCRestrictionList(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionList", New Object() {groupName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult from the matching Begin call. EndInvoke waits if the call is
    ''' still running and rethrows any error that occurred during it.
    ''' </summary>
    Public Function EndGetActiveDirectoryGroupAccessControlledVirtualSCRestrictionList(ByVal asyncResult As System.IAsyncResult) As GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListResponseResult())
    End Function
    
    ''' <summary>
    ''' Convenience overload: the call is made with no userState, so the completion event's
    ''' UserState is Nothing.
    ''' </summary>
    Public Overloads Sub GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListAsync(ByVal groupName As String)
        Me.GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListAsync(groupName, Nothing)
    End Sub
    
    ''' <summary>
    ''' The second Async overload does the work. Both overloads share one lazily created delegate
    ''' field for this operation.
    ''' </summary>
    Public Overloads Sub GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListAsync(ByVal groupName As String, ByVal userState As Object)
        If (Me.GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListOperationCompleted Is Nothing) Then
            Me.GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListOperationCompleted = AddressOf Me.OnGetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListOperationCompleted
        End If
        ' Only groupName goes in the request. The list comes back later in the completion event's
        ' results.
        Me.InvokeAsync("GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionList", New Object() {groupName}, Me.GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the void operations, this handler forwards invokeArgs.Results to a typed event-args
    ''' class, which exposes the returned list to subscribers.
    ''' </summary>
    Private Sub OnGetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed together with Error, so subscribers should check Error before
            ' reading the data.
            RaiseEvent GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListCompleted(Me, New GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets both restriction states for one group in a single request. The method is a Sub, so
    ''' nothing is read from the response.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateActiveDirectoryGroupNonAcce"& _ 
        "ssControlledRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateActiveDirectoryGroupNonAccessControlledRestriction(<System.Xml.Serialization.XmlElement(IsNullable:=true)> ByVal groupName As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal virtualSCRestrictionState As EnabledDisabled)
        ' The three values are sent in this order, and the base class maps each one to the wrapped
        ' element of the same parameter name. When groupName is Nothing, IsNullable makes the
        ' serializer send an element marked xsi:nil instead of leaving it out.
        Me.Invoke("UpdateActiveDirectoryGroupNonAccessControlledRestriction", New Object() {groupName, accountProfileRestrictionState, virtualSCRestrictionState})
    End Sub
    
    ''' <summary>
    ''' The Begin form takes the same three values ahead of callback and asyncState. The array built
    ''' here must keep the same order as in the blocking call.
    ''' </summary>
    Public Function BeginUpdateActiveDirectoryGroupNonAccessControlledRestriction(ByVal groupName As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal virtualSCRestrictionState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateActiveDirectoryGroupNonAccessControlledRestriction", New Object() {groupName, accountProfileRestrictionState, virtualSCRestrictionState}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' End has no data to return, but calling it is still how an error from the asynchronous call
    ''' reaches the caller as an exception.
    ''' </summary>
    Public Sub EndUpdateActiveDirectoryGroupNonAccessControlledRestriction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' This overload passes Nothing as userState to the full overload below.
    ''' </summary>
    Public Overloads Sub UpdateActiveDirectoryGroupNonAccessControlledRestrictionAsync(ByVal groupName As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal virtualSCRestrictionState As EnabledDisabled)
        Me.UpdateActiveDirectoryGroupNonAccessControlledRestrictionAsync(groupName, accountProfileRestrictionState, virtualSCRestrictionState, Nothing)
    End Sub
    
    ''' <summary>
    ''' The lazy delegate setup follows the same pattern as the other operations, so one handler
    ''' instance serves every call of this operation.
    ''' </summary>
    Public Overloads Sub UpdateActiveDirectoryGroupNonAccessControlledRestrictionAsync(ByVal groupName As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal virtualSCRestrictionState As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateActiveDirectoryGroupNonAccessControlledRestrictionOperationCompleted Is Nothing) Then
            Me.UpdateActiveDirectoryGroupNonAccessControlledRestrictionOperationCompleted = AddressOf Me.OnUpdateActiveDirectoryGroupNonAccessControlledRestrictionOperationCompleted
        End If
        Me.InvokeAsync("UpdateActiveDirectoryGroupNonAccessControlledRestriction", New Object() {groupName, accountProfileRestrictionState, virtualSCRestrictionState}, Me.UpdateActiveDirectoryGroupNonAccessControlledRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises a plain AsyncCompletedEventArgs, because the update returns nothing. Only error,
    ''' cancellation and userState reach subscribers.
    ''' </summary>
    Private Sub OnUpdateActiveDirectoryGroupNonAccessControlledRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateActiveDirectoryGroupNonAccessControlledRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateActiveDirectoryGroupNonAccessControlledRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This operation returns two values. The return value comes from the
    ''' accountProfileRestrictionState element, and the second value is handed back through the
    ''' ByRef parameter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetActiveDirectoryGroupNonAccessC"& _ 
        "ontrolledRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetActiveDirectoryGroupNonAccessControlledRestriction(<System.Xml.Serialization.XmlElement(IsNullable:=true)> ByVal groupName As String, ByRef virtualSCRestrictionState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("accountProfileRestrictionState")> EnabledDisabled
        ' The ByRef parameter is not sent. Only groupName goes into the request, because the base
        ' class treats the by-reference parameter as output only.
        Dim results() As Object = Me.Invoke("GetActiveDirectoryGroupNonAccessControlledRestriction", New Object() {groupName})
        ' The response array holds the return part first and the output part next. For a response
        ' parsed to {X, Y}, the method returns X and sets virtualSCRestrictionState to Y. The out
        ' value is assigned before Return so that the caller always sees both.
        virtualSCRestrictionState = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' The Begin form has no ByRef parameter. The second value is only available once the call
    ''' finishes, and it is read through the End method.
    ''' </summary>
    Public Function BeginGetActiveDirectoryGroupNonAccessControlledRestriction(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetActiveDirectoryGroupNonAccessControlledRestriction", New Object() {groupName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Gets the same two values as the blocking call: index 0 as the return value and index 1
    ''' through the ByRef argument. It rethrows any error from the call.
    ''' </summary>
    Public Function EndGetActiveDirectoryGroupNonAccessControlledRestriction(ByVal asyncResult As System.IAsyncResult, ByRef virtualSCRestrictionState As EnabledDisabled) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        virtualSCRestrictionState = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Same as the overload below, with no userState.
    ''' </summary>
    Public Overloads Sub GetActiveDirectoryGroupNonAccessControlledRestrictionAsync(ByVal groupName As String)
        Me.GetActiveDirectoryGroupNonAccessControlledRestrictionAsync(groupName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Completion is reported through the Completed event. The two returned states are exposed
    ''' there through the typed event args built from invokeArgs.Results.
    ''' </summary>
    Public Overloads Sub GetActiveDirectoryGroupNonAccessControlledRestrictionAsync(ByVal groupName As String, ByVal userState As Object)
        If (Me.GetActiveDirectoryGroupNonAccessControlledRestrictionOperationCompleted Is Nothing) Then
            Me.GetActiveDirectoryGroupNonAccessControlledRestrictionOperationCompleted = AddressOf Me.OnGetActiveDirectoryGroupNonAccessControlledRestrictionOperationCompleted
        End If
        Me.InvokeAsync("GetActiveDirectoryGroupNonAccessControlledRestriction", New Object() {groupName}, Me.GetActiveDirectoryGroupNonAccessControlledRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes the whole Results array, holding both returned states, to the typed event args rather
    ''' than splitting it here.
    ''' </summary>
    Private Sub OnGetActiveDirectoryGroupNonAccessControlledRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetActiveDirectoryGroupNonAccessControlledRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetActiveDirectoryGroupNonAccessControlledRestrictionCompleted(Me, New GetActiveDirectoryGroupNonAccessControlledRestrictionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Links one account profile to the group's non-access-controlled restrictions. Both names are
    ''' nillable, so Nothing is sent as an explicit nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddActiveDirectoryGroupNonAccess"& _ 
        "ControlledAccountProfileRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddActiveDirectoryGroupNonAccessControlledAccountProfileRestriction(<System.Xml.Serialization.XmlElement(IsNullable:=true)> ByVal groupName As String, <System.Xml.Serialization.XmlElement(IsNullable:=true)> ByVal profileName As String)
        ' The arguments are ordered as group, then profile, matching the parameter order. Any
        ' server-side rejection shows up as an exception, because the call returns no status
        ' value.
        Me.Invoke("AddActiveDirectoryGroupNonAccessControlledAccountProfileRestriction", New Object() {groupName, profileName})
    End Sub
    
    ''' <summary>
    ''' Asynchronous start of the add. The completion callback fires once the response or an error
    ''' arrives.
    ''' </summary>
    Public Function BeginAddActiveDirectoryGroupNonAccessControlledAccountProfileRestriction(ByVal groupName As String, ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddActiveDirectoryGroupNonAccessControlledAccountProfileRestriction", New Object() {groupName, profileName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the add. Skipping this call leaves any server error unobserved.
    ''' </summary>
    Public Sub EndAddActiveDirectoryGroupNonAccessControlledAccountProfileRestriction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Convenience overload that leaves userState as Nothing.
    ''' </summary>
    Public Overloads Sub AddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionAsync(ByVal groupName As String, ByVal profileName As String)
        Me.AddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionAsync(groupName, profileName, Nothing)
    End Sub
    
    ''' <summary>
    ''' The full event-based overload. Its lazily bound delegate routes completion to the private
    ''' handler below.
    ''' </summary>
    Public Overloads Sub AddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionAsync(ByVal groupName As String, ByVal profileName As String, ByVal userState As Object)
        If (Me.AddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionOperationCompleted Is Nothing) Then
            Me.AddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionOperationCompleted = AddressOf Me.OnAddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionOperationCompleted
        End If
        Me.InvokeAsync("AddActiveDirectoryGroupNonAccessControlledAccountProfileRestriction", New Object() {groupName, profileName}, Me.AddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports completion of the add with the generic event args, because the operation returns
    ''' nothing.
    ''' </summary>
    Private Sub OnAddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Removes one account profile from the group's non-access-controlled restrictions. The
    ''' argument layout is identical to the add operation above.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteActiveDirectoryGroupNonAcce"& _ 
        "ssControlledAccountProfileRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestriction(<System.Xml.Serialization.XmlElement(IsNullable:=true)> ByVal groupName As String, <System.Xml.Serialization.XmlElement(IsNullable:=true)> ByVal profileName As String)
        ' The request is blocking and has no return data. Failure is signalled only by an
        ' exception.
        Me.Invoke("DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestriction", New Object() {groupName, profileName})
    End Sub
    
    ''' <summary>
    ''' The Begin form takes group and profile names in the same order as the blocking call.
    ''' </summary>
    Public Function BeginDeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestriction(ByVal groupName As String, ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestriction", New Object() {groupName, profileName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes the delete and rethrows any error captured during the asynchronous call.
    ''' </summary>
    Public Sub EndDeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestriction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionAsync(ByVal groupName As String, ByVal profileName As String)
        Me.DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionAsync(groupName, profileName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based delete. The completion delegate is created once and reused for later calls.
    ''' </summary>
    Public Overloads Sub DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionAsync(ByVal groupName As String, ByVal profileName As String, ByVal userState As Object)
        If (Me.DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionOperationCompleted Is Nothing) Then
            Me.DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionOperationCompleted = AddressOf Me.OnDeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionOperationCompleted
        End If
        Me.InvokeAsync("DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestriction", New Object() {groupName, profileName}, Me.DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raised with AsyncCompletedEventArgs, because the delete returns nothing to forward.
    ''' </summary>
    Private Sub OnDeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Clears every account profile restriction for the group in one call. It takes only the group
    ''' name, unlike the single delete, which also needs a profile name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllActiveDirectoryGroupNonAc"& _ 
        "cessControlledAccountProfileRestrictions", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictions(<System.Xml.Serialization.XmlElement(IsNullable:=true)> ByVal groupName As String)
        ' The array has a single element because the wrapped request holds only groupName.
        Me.Invoke("DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictions", New Object() {groupName})
    End Sub
    
    ''' <summary>
    ''' Starts the delete-all request without blocking the caller.
    ''' </summary>
    Public Function BeginDeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictions(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictions", New Object() {groupName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Ends the delete-all. An error from the server is rethrown here.
    ''' </summary>
    Public Sub EndDeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictions(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Convenience overload that passes no userState.
    ''' </summary>
    Public Overloads Sub DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsAsync(ByVal groupName As String)
        Me.DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsAsync(groupName, Nothing)
    End Sub
    
    ''' <summary>
    ''' The full event-based delete-all. Completion is raised through this operation's own Completed
    ''' event.
    ''' </summary>
    Public Overloads Sub DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsAsync(ByVal groupName As String, ByVal userState As Object)
        If (Me.DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsOperationCompleted Is Nothing) Then
            Me.DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsOperationCompleted = AddressOf Me.OnDeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsOperationCompleted
        End If
        Me.InvokeAsync("DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictions", New Object() {groupName}, Me.DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Has no result data, so only error, cancellation and userState reach subscribers.
    ''' </summary>
    Private Sub OnDeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the account profile restrictions for the group as an array read from the response's
    ''' "result" element, one entry per "item".
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetActiveDirectoryGroupNonAccessC"& _ 
        "ontrolledAccountProfileRestrictionList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionList(<System.Xml.Serialization.XmlElement(IsNullable:=true)> ByVal groupName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListResponseResult()
        ' Blocks until the server answers. Index 0 of the returned array holds the deserialized
        ' list.
        Dim results() As Object = Me.Invoke("GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionList", New Object() {groupName})
        Return CType(results(0),GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListResponseResult())
    End Function
    
    ''' <summary>
    ''' Non-blocking form. The list becomes available only through the matching End method.
    ''' </summary>
    Public Function BeginGetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionList(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionList", New Object() {groupName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Casts element 0 of EndInvoke's result to the list type. It must be given the IAsyncResult
    ''' from the matching Begin call.
    ''' </summary>
    Public Function EndGetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionList(ByVal asyncResult As System.IAsyncResult) As GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListResponseResult())
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListAsync(ByVal groupName As String)
        Me.GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListAsync(groupName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based listing. The list is delivered through the typed Completed event args instead of
    ''' a return value.
    ''' </summary>
    Public Overloads Sub GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListAsync(ByVal groupName As String, ByVal userState As Object)
        If (Me.GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListOperationCompleted Is Nothing) Then
            Me.GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListOperationCompleted = AddressOf Me.OnGetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListOperationCompleted
        End If
        Me.InvokeAsync("GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionList", New Object() {groupName}, Me.GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds typed event args from invokeArgs.Results so that subscribers can read the list.
    ''' Subscribers should check Error first.
    ''' </summary>
    Private Sub OnGetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListCompleted(Me, New GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Links one virtual SC, identified by vscName, to the group's non-access-controlled
    ''' restrictions. It mirrors the account profile add, with a different second name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddActiveDirectoryGroupNonAccess"& _ 
        "ControlledVirtualSCRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddActiveDirectoryGroupNonAccessControlledVirtualSCRestriction(<System.Xml.Serialization.XmlElement(IsNullable:=true)> ByVal groupName As String, <System.Xml.Serialization.XmlElement(IsNullable:=true)> ByVal vscName As String)
        ' Blocking call with no return data. The group and virtual SC names are sent in this order
        ' as nillable elements.
        Me.Invoke("AddActiveDirectoryGroupNonAccessControlledVirtualSCRestriction", New Object() {groupName, vscName})
    End Sub
    
    ''' <summary>
    ''' Begin form of the virtual SC add. Its arguments must keep the same order as the blocking
    ''' call.
    ''' </summary>
    Public Function BeginAddActiveDirectoryGroupNonAccessControlledVirtualSCRestriction(ByVal groupName As String, ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddActiveDirectoryGroupNonAccessControlledVirtualSCRestriction", New Object() {groupName, vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the asynchronous add and rethrows any error from the call.
    ''' </summary>
    Public Sub EndAddActiveDirectoryGroupNonAccessControlledVirtualSCRestriction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
End Class
