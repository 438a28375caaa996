' Implements a typed SOAP client on top of SoapHttpClientProtocol for account-restriction
' operations: reading a user's non-access-controlled restriction state, adding and deleting
' account-profile and VSC restrictions one at a time or all at once, and listing each kind. Each
' operation can be called three ways: blocking through Invoke, through a Begin/End pair that works
' with IAsyncResult, or through an ...Async method that raises a completion event. The event route
' keeps one callback delegate per operation in a field, creates it on the first call, and routes
' the finished call through a private On...Completed handler. That handler wraps the framework's
' InvokeCompletedEventArgs into the event's own argument type before raising the event.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountNonAccessControlledRestri"& _ 
        "ction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountNonAccessControlledRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByRef vscRestrictionState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("accountProfileRestrictionState")> EnabledDisabled
        ' Invoke finds the SOAP attribute by the method name passed as the first argument, so that
        ' string must match the name of a method that carries SoapDocumentMethodAttribute. It
        ' wraps the single parameter in a request element, posts it, and returns the unwrapped
        ' response parts. A SOAP fault comes back as a SoapException, not as a value.
        Dim results() As Object = Me.Invoke("GetUserAccountNonAccessControlledRestriction", New Object() {username})
        ' The framework puts the return value at index 0 and each ByRef parameter after it in
        ' declaration order. So index 1 is the second response element, and it is copied out
        ' through vscRestrictionState.
        vscRestrictionState = CType(results(1),EnabledDisabled)
        ' Index 0 is the element named accountProfileRestrictionState by the return-value
        ' attribute. It is returned after being unboxed to the enum.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetUserAccountNonAccessControlledRestriction(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and returns the IAsyncResult that the caller
        ' must later pass to the matching End method. The callback and asyncState are passed
        ' through unchanged.
        Return Me.BeginInvoke("GetUserAccountNonAccessControlledRestriction", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetUserAccountNonAccessControlledRestriction(ByVal asyncResult As System.IAsyncResult, ByRef vscRestrictionState As EnabledDisabled) As EnabledDisabled
        ' EndInvoke blocks until the call started by the Begin method finishes. It throws here if
        ' that call failed, so errors show up at this point rather than in the callback.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Follows the same layout as the blocking call: the ByRef output is at index 1.
        vscRestrictionState = CType(results(1),EnabledDisabled)
        ' The primary result is at index 0, as in the synchronous version.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountNonAccessControlledRestrictionAsync(ByVal username As String)
        ' Passing Nothing as userState means the caller cannot tell this call apart from other
        ' calls of the same operation that are still pending.
        Me.GetUserAccountNonAccessControlledRestrictionAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountNonAccessControlledRestrictionAsync(ByVal username As String, ByVal userState As Object)
        ' The completion delegate is built only on the first asynchronous call and then reused by
        ' every later call on this instance.
        If (Me.GetUserAccountNonAccessControlledRestrictionOperationCompleted Is Nothing) Then
            ' Points the delegate at the private handler below, which turns the framework's
            ' completion data into this operation's event.
            Me.GetUserAccountNonAccessControlledRestrictionOperationCompleted = AddressOf Me.OnGetUserAccountNonAccessControlledRestrictionOperationCompleted
        End If
        ' InvokeAsync captures the current synchronization context, so the completion delegate
        ' runs on that context, for example the UI thread, not on a worker thread.
        Me.InvokeAsync("GetUserAccountNonAccessControlledRestriction", New Object() {username}, Me.GetUserAccountNonAccessControlledRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the framework's InvokeCompletedEventArgs as an untyped object and raises the typed
    ''' completion event.
    ''' </summary>
    Private Sub OnGetUserAccountNonAccessControlledRestrictionOperationCompleted(ByVal arg As Object)
        ' Reads the event's backing field so that the cast and the argument object are only
        ' created when something is subscribed.
        If (Not (Me.GetUserAccountNonAccessControlledRestrictionCompletedEvent) Is Nothing) Then
            ' The framework always passes InvokeCompletedEventArgs to this callback, so the direct
            ' cast matches the argument InvokeAsync produces.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the whole Results array so the event-args type can expose both the return
            ' value and the ByRef output. Error, Cancelled and UserState are forwarded so
            ' subscribers can check for failure or cancellation before reading results.
            RaiseEvent GetUserAccountNonAccessControlledRestrictionCompleted(Me, New GetUserAccountNonAccessControlledRestrictionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddUserAccountAccessControlledAccou"& _ 
        "ntProfileRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddUserAccountAccessControlledAccountProfileRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal accountProfileName As String)
        ' Returns nothing, so the response array is ignored. Success is shown only by the absence
        ' of an exception, and a SOAP fault surfaces as SoapException. The two strings are sent in
        ' parameter order as wrapped request elements, and a Nothing value is written as a nil
        ' element because IsNullable is true.
        Me.Invoke("AddUserAccountAccessControlledAccountProfileRestriction", New Object() {username, accountProfileName})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddUserAccountAccessControlledAccountProfileRestriction(ByVal username As String, ByVal accountProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array must keep the same order as in the blocking call, because it is
        ' serialized by position against the signature of the attributed method.
        Return Me.BeginInvoke("AddUserAccountAccessControlledAccountProfileRestriction", New Object() {username, accountProfileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddUserAccountAccessControlledAccountProfileRestriction(ByVal asyncResult As System.IAsyncResult)
        ' Called only to finish the call and rethrow any failure. There is no payload to read.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddUserAccountAccessControlledAccountProfileRestrictionAsync(ByVal username As String, ByVal accountProfileName As String)
        ' Convenience overload that sends no userState.
        Me.AddUserAccountAccessControlledAccountProfileRestrictionAsync(username, accountProfileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddUserAccountAccessControlledAccountProfileRestrictionAsync(ByVal username As String, ByVal accountProfileName As String, ByVal userState As Object)
        ' Same lazy, one-time creation of the completion delegate as in the other operations on
        ' this class.
        If (Me.AddUserAccountAccessControlledAccountProfileRestrictionOperationCompleted Is Nothing) Then
            ' Binds this operation's own handler, so completions of different operations never
            ' share a delegate.
            Me.AddUserAccountAccessControlledAccountProfileRestrictionOperationCompleted = AddressOf Me.OnAddUserAccountAccessControlledAccountProfileRestrictionOperationCompleted
        End If
        ' Uses the same name and argument order as the blocking call, and hands the cached
        ' delegate and the caller's userState to the framework.
        Me.InvokeAsync("AddUserAccountAccessControlledAccountProfileRestriction", New Object() {username, accountProfileName}, Me.AddUserAccountAccessControlledAccountProfileRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for an operation that returns nothing.
    ''' </summary>
    Private Sub OnAddUserAccountAccessControlledAccountProfileRestrictionOperationCompleted(ByVal arg As Object)
        ' Does no work when no one has subscribed to the completed event.
        If (Not (Me.AddUserAccountAccessControlledAccountProfileRestrictionCompletedEvent) Is Nothing) Then
            ' Unwraps the framework's completion data to read Error, Cancelled and UserState.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses plain AsyncCompletedEventArgs because there are no results to carry.
            ' Subscribers should check Error before treating the add as done.
            RaiseEvent AddUserAccountAccessControlledAccountProfileRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteUserAccountAccessControlledAccou"& _ 
        "ntProfileRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteUserAccountAccessControlledAccountProfileRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal accountProfileName As String)
        ' Mirrors the add operation with the same two parameters. Success is shown only by the
        ' absence of an exception.
        Me.Invoke("DeleteUserAccountAccessControlledAccountProfileRestriction", New Object() {username, accountProfileName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteUserAccountAccessControlledAccountProfileRestriction(ByVal username As String, ByVal accountProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Argument order must stay username, then accountProfileName, to match the serialized
        ' signature.
        Return Me.BeginInvoke("DeleteUserAccountAccessControlledAccountProfileRestriction", New Object() {username, accountProfileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteUserAccountAccessControlledAccountProfileRestriction(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the delete. Any error from the server or transport is thrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteUserAccountAccessControlledAccountProfileRestrictionAsync(ByVal username As String, ByVal accountProfileName As String)
        ' Forwards with a null userState.
        Me.DeleteUserAccountAccessControlledAccountProfileRestrictionAsync(username, accountProfileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteUserAccountAccessControlledAccountProfileRestrictionAsync(ByVal username As String, ByVal accountProfileName As String, ByVal userState As Object)
        ' Builds the callback delegate once and keeps it for later calls.
        If (Me.DeleteUserAccountAccessControlledAccountProfileRestrictionOperationCompleted Is Nothing) Then
            ' Binds the handler that raises the delete-completed event.
            Me.DeleteUserAccountAccessControlledAccountProfileRestrictionOperationCompleted = AddressOf Me.OnDeleteUserAccountAccessControlledAccountProfileRestrictionOperationCompleted
        End If
        ' With a non-null userState the caller can cancel this pending call through CancelAsync,
        ' which the base protocol class provides.
        Me.InvokeAsync("DeleteUserAccountAccessControlledAccountProfileRestriction", New Object() {username, accountProfileName}, Me.DeleteUserAccountAccessControlledAccountProfileRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns completion of the single-profile delete into its completed event.
    ''' </summary>
    Private Sub OnDeleteUserAccountAccessControlledAccountProfileRestrictionOperationCompleted(ByVal arg As Object)
        ' Skips building arguments when no handler is attached.
        If (Not (Me.DeleteUserAccountAccessControlledAccountProfileRestrictionCompletedEvent) Is Nothing) Then
            ' The cast matches the argument type InvokeAsync supplies.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Carries status only. A cancelled call sets Cancelled to true, and the event is still
            ' raised.
            RaiseEvent DeleteUserAccountAccessControlledAccountProfileRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllUserAccountAccessControlledAc"& _ 
        "countProfileRestrictions", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllUserAccountAccessControlledAccountProfileRestrictions(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String)
        ' Takes only the username. The name of the operation says it deletes all of that user's
        ' account-profile restrictions in one call.
        Me.Invoke("DeleteAllUserAccountAccessControlledAccountProfileRestrictions", New Object() {username})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllUserAccountAccessControlledAccountProfileRestrictions(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The single-element argument array has to match the one-parameter signature above.
        Return Me.BeginInvoke("DeleteAllUserAccountAccessControlledAccountProfileRestrictions", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllUserAccountAccessControlledAccountProfileRestrictions(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the call and rethrows any failure. It returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllUserAccountAccessControlledAccountProfileRestrictionsAsync(ByVal username As String)
        ' No-userState overload of the event-based call.
        Me.DeleteAllUserAccountAccessControlledAccountProfileRestrictionsAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllUserAccountAccessControlledAccountProfileRestrictionsAsync(ByVal username As String, ByVal userState As Object)
        ' The delegate field stays Nothing until the first event-based call of this operation.
        If (Me.DeleteAllUserAccountAccessControlledAccountProfileRestrictionsOperationCompleted Is Nothing) Then
            ' Binds the handler for the bulk account-profile delete.
            Me.DeleteAllUserAccountAccessControlledAccountProfileRestrictionsOperationCompleted = AddressOf Me.OnDeleteAllUserAccountAccessControlledAccountProfileRestrictionsOperationCompleted
        End If
        ' Starts the request without blocking. The result comes back through the completed event.
        Me.InvokeAsync("DeleteAllUserAccountAccessControlledAccountProfileRestrictions", New Object() {username}, Me.DeleteAllUserAccountAccessControlledAccountProfileRestrictionsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the completed event for the bulk account-profile delete.
    ''' </summary>
    Private Sub OnDeleteAllUserAccountAccessControlledAccountProfileRestrictionsOperationCompleted(ByVal arg As Object)
        ' Avoids the cast and allocation when there are no subscribers.
        If (Not (Me.DeleteAllUserAccountAccessControlledAccountProfileRestrictionsCompletedEvent) Is Nothing) Then
            ' Reads status fields from the framework's completion data.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Status-only event arguments, because this operation returns nothing.
            RaiseEvent DeleteAllUserAccountAccessControlledAccountProfileRestrictionsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountAccessControlledAccoun"& _ 
        "tProfileRestrictionList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountAccessControlledAccountProfileRestrictionList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetUserAccountAccessControlledAccountProfileRestrictionListResponseResult()
        ' Because of the XmlArray and XmlArrayItem attributes on the return type, the response's
        ' result element is read as an array with one entry per item child.
        Dim results() As Object = Me.Invoke("GetUserAccountAccessControlledAccountProfileRestrictionList", New Object() {username})
        ' The array is the only response part, so it sits at index 0.
        Return CType(results(0),GetUserAccountAccessControlledAccountProfileRestrictionListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetUserAccountAccessControlledAccountProfileRestrictionList(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the list request. The array is read later through the matching End method.
        Return Me.BeginInvoke("GetUserAccountAccessControlledAccountProfileRestrictionList", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetUserAccountAccessControlledAccountProfileRestrictionList(ByVal asyncResult As System.IAsyncResult) As GetUserAccountAccessControlledAccountProfileRestrictionListResponseResult()
        ' Blocks until the list request finishes, and throws if it failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Reads the array from index 0, the same as the blocking call.
        Return CType(results(0),GetUserAccountAccessControlledAccountProfileRestrictionListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountAccessControlledAccountProfileRestrictionListAsync(ByVal username As String)
        ' Starts the list request with no userState.
        Me.GetUserAccountAccessControlledAccountProfileRestrictionListAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountAccessControlledAccountProfileRestrictionListAsync(ByVal username As String, ByVal userState As Object)
        ' Creates the list operation's callback delegate on first use.
        If (Me.GetUserAccountAccessControlledAccountProfileRestrictionListOperationCompleted Is Nothing) Then
            ' Binds the handler that raises the list-completed event with its results.
            Me.GetUserAccountAccessControlledAccountProfileRestrictionListOperationCompleted = AddressOf Me.OnGetUserAccountAccessControlledAccountProfileRestrictionListOperationCompleted
        End If
        ' Hands the request and the cached delegate to the framework's event-based pipeline.
        Me.InvokeAsync("GetUserAccountAccessControlledAccountProfileRestrictionList", New Object() {username}, Me.GetUserAccountAccessControlledAccountProfileRestrictionListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the list-completed event with the deserialized results.
    ''' </summary>
    Private Sub OnGetUserAccountAccessControlledAccountProfileRestrictionListOperationCompleted(ByVal arg As Object)
        ' Raises the event only when a subscriber exists.
        If (Not (Me.GetUserAccountAccessControlledAccountProfileRestrictionListCompletedEvent) Is Nothing) Then
            ' The cast gives access to Results as well as the status fields.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the Results array so the custom event-args type can hand out the typed
            ' list. Callers should check Error and Cancelled before reading it.
            RaiseEvent GetUserAccountAccessControlledAccountProfileRestrictionListCompleted(Me, New GetUserAccountAccessControlledAccountProfileRestrictionListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddUserAccountAccessControlledVirtual"& _ 
        "SCRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddUserAccountAccessControlledVirtualSCRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' Adds one VSC restriction, given by name, for the user. The call returns nothing, and a
        ' fault is thrown as SoapException.
        Me.Invoke("AddUserAccountAccessControlledVirtualSCRestriction", New Object() {username, vscName})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddUserAccountAccessControlledVirtualSCRestriction(ByVal username As String, ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the add without blocking. The argument order matches the blocking signature.
        Return Me.BeginInvoke("AddUserAccountAccessControlledVirtualSCRestriction", New Object() {username, vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddUserAccountAccessControlledVirtualSCRestriction(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the add and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddUserAccountAccessControlledVirtualSCRestrictionAsync(ByVal username As String, ByVal vscName As String)
        ' Overload that sends no userState.
        Me.AddUserAccountAccessControlledVirtualSCRestrictionAsync(username, vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddUserAccountAccessControlledVirtualSCRestrictionAsync(ByVal username As String, ByVal vscName As String, ByVal userState As Object)
        ' Creates this operation's callback delegate on the first call only.
        If (Me.AddUserAccountAccessControlledVirtualSCRestrictionOperationCompleted Is Nothing) Then
            ' Binds the handler for the VSC add.
            Me.AddUserAccountAccessControlledVirtualSCRestrictionOperationCompleted = AddressOf Me.OnAddUserAccountAccessControlledVirtualSCRestrictionOperationCompleted
        End If
        ' Sends the two-part request through the event-based pipeline.
        Me.InvokeAsync("AddUserAccountAccessControlledVirtualSCRestriction", New Object() {username, vscName}, Me.AddUserAccountAccessControlledVirtualSCRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the VSC-add completed event.
    ''' </summary>
    Private Sub OnAddUserAccountAccessControlledVirtualSCRestrictionOperationCompleted(ByVal arg As Object)
        ' Does no work without subscribers.
        If (Not (Me.AddUserAccountAccessControlledVirtualSCRestrictionCompletedEvent) Is Nothing) Then
            ' Unwraps the framework's completion data.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event has no result payload, so Error is the only sign of failure.
            RaiseEvent AddUserAccountAccessControlledVirtualSCRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteUserAccountAccessControlledVirt"& _ 
        "ualSCRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteUserAccountAccessControlledVirtualSCRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' Removes one named VSC restriction. Success is shown only by the absence of an exception.
        Me.Invoke("DeleteUserAccountAccessControlledVirtualSCRestriction", New Object() {username, vscName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteUserAccountAccessControlledVirtualSCRestriction(ByVal username As String, ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the delete. The IAsyncResult must go back to the matching End method.
        Return Me.BeginInvoke("DeleteUserAccountAccessControlledVirtualSCRestriction", New Object() {username, vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteUserAccountAccessControlledVirtualSCRestriction(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the delete and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteUserAccountAccessControlledVirtualSCRestrictionAsync(ByVal username As String, ByVal vscName As String)
        ' Overload that sends no userState.
        Me.DeleteUserAccountAccessControlledVirtualSCRestrictionAsync(username, vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteUserAccountAccessControlledVirtualSCRestrictionAsync(ByVal username As String, ByVal vscName As String, ByVal userState As Object)
        ' Creates the delegate once per instance for this operation.
        If (Me.DeleteUserAccountAccessControlledVirtualSCRestrictionOperationCompleted Is Nothing) Then
            ' Binds the handler for the VSC delete.
            Me.DeleteUserAccountAccessControlledVirtualSCRestrictionOperationCompleted = AddressOf Me.OnDeleteUserAccountAccessControlledVirtualSCRestrictionOperationCompleted
        End If
        ' Starts the delete without blocking. userState comes back unchanged in the event.
        Me.InvokeAsync("DeleteUserAccountAccessControlledVirtualSCRestriction", New Object() {username, vscName}, Me.DeleteUserAccountAccessControlledVirtualSCRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the VSC-delete completed event.
    ''' </summary>
    Private Sub OnDeleteUserAccountAccessControlledVirtualSCRestrictionOperationCompleted(ByVal arg As Object)
        ' Checks for subscribers before doing any work.
        If (Not (Me.DeleteUserAccountAccessControlledVirtualSCRestrictionCompletedEvent) Is Nothing) Then
            ' Casts to reach Error, Cancelled and UserState.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Status-only event arguments for an operation with no return value.
            RaiseEvent DeleteUserAccountAccessControlledVirtualSCRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllUserAccountAccessControlledV"& _ 
        "irtualSCRestrictions", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllUserAccountAccessControlledVirtualSCRestrictions(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String)
        ' Sends only the username. The name of the operation says it removes all of that user's
        ' VSC restrictions in one call.
        Me.Invoke("DeleteAllUserAccountAccessControlledVirtualSCRestrictions", New Object() {username})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllUserAccountAccessControlledVirtualSCRestrictions(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The one-element argument array matches the single-parameter signature.
        Return Me.BeginInvoke("DeleteAllUserAccountAccessControlledVirtualSCRestrictions", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllUserAccountAccessControlledVirtualSCRestrictions(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the bulk delete and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllUserAccountAccessControlledVirtualSCRestrictionsAsync(ByVal username As String)
        ' Overload that sends no userState.
        Me.DeleteAllUserAccountAccessControlledVirtualSCRestrictionsAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllUserAccountAccessControlledVirtualSCRestrictionsAsync(ByVal username As String, ByVal userState As Object)
        ' Creates the delegate on first use and reuses it afterwards.
        If (Me.DeleteAllUserAccountAccessControlledVirtualSCRestrictionsOperationCompleted Is Nothing) Then
            ' Binds the handler for the bulk VSC delete.
            Me.DeleteAllUserAccountAccessControlledVirtualSCRestrictionsOperationCompleted = AddressOf Me.OnDeleteAllUserAccountAccessControlledVirtualSCRestrictionsOperationCompleted
        End If
        ' Starts the bulk delete through the event-based pipeline.
        Me.InvokeAsync("DeleteAllUserAccountAccessControlledVirtualSCRestrictions", New Object() {username}, Me.DeleteAllUserAccountAccessControlledVirtualSCRestrictionsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the completed event for the bulk VSC delete.
    ''' </summary>
    Private Sub OnDeleteAllUserAccountAccessControlledVirtualSCRestrictionsOperationCompleted(ByVal arg As Object)
        ' Skips the work when nothing is subscribed.
        If (Not (Me.DeleteAllUserAccountAccessControlledVirtualSCRestrictionsCompletedEvent) Is Nothing) Then
            ' Unwraps the framework's completion data.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Status only, because the operation returns nothing.
            RaiseEvent DeleteAllUserAccountAccessControlledVirtualSCRestrictionsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountAccessControlledVirtual"& _ 
        "SCRestrictionList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountAccessControlledVirtualSCRestrictionList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetUserAccountAccessControlledVirtualSCRestrictionListResponseResult()
        ' Reads the result element as an array of item entries, as set by the return-type
        ' attributes.
        Dim results() As Object = Me.Invoke("GetUserAccountAccessControlledVirtualSCRestrictionList", New Object() {username})
        ' The single response part sits at index 0.
        Return CType(results(0),GetUserAccountAccessControlledVirtualSCRestrictionListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetUserAccountAccessControlledVirtualSCRestrictionList(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the VSC list request without blocking.
        Return Me.BeginInvoke("GetUserAccountAccessControlledVirtualSCRestrictionList", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetUserAccountAccessControlledVirtualSCRestrictionList(ByVal asyncResult As System.IAsyncResult) As GetUserAccountAccessControlledVirtualSCRestrictionListResponseResult()
        ' Blocks until the list request finishes, and throws on failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Reads the array from index 0, as in the blocking call.
        Return CType(results(0),GetUserAccountAccessControlledVirtualSCRestrictionListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountAccessControlledVirtualSCRestrictionListAsync(ByVal username As String)
        ' Starts the event-based list request with no userState.
        Me.GetUserAccountAccessControlledVirtualSCRestrictionListAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountAccessControlledVirtualSCRestrictionListAsync(ByVal username As String, ByVal userState As Object)
        ' Creates this operation's callback delegate on first use.
        If (Me.GetUserAccountAccessControlledVirtualSCRestrictionListOperationCompleted Is Nothing) Then
            ' Binds the handler for the VSC list completion.
            Me.GetUserAccountAccessControlledVirtualSCRestrictionListOperationCompleted = AddressOf Me.OnGetUserAccountAccessControlledVirtualSCRestrictionListOperationCompleted
        End If
        ' Passes the request, the cached delegate and userState to the framework. Results reach
        ' subscribers through that handler.
        Me.InvokeAsync("GetUserAccountAccessControlledVirtualSCRestrictionList", New Object() {username}, Me.GetUserAccountAccessControlledVirtualSCRestrictionListOperationCompleted, userState)
    End Sub
    
End Class
