' Client-side SOAP calls over HTTP, through the inherited SoapHttpClientProtocol, that add,
' remove, clear and list the restrictions tying a user account to non-access-controlled account
' profiles and virtual SCs, plus a call that logs a user account out. Each remote operation
' appears three ways: a blocking method that calls Invoke, a Begin/End pair built on IAsyncResult,
' and an event-based Async method. The Async method stores a completion delegate in a field the
' first time it runs, passes it to InvokeAsync, and that delegate's private On...Completed handler
' raises the matching public Completed event. The string passed to Invoke, BeginInvoke and
' InvokeAsync must equal the name of the method carrying the SoapDocumentMethodAttribute, because
' the base class reads the SOAP action, namespaces and parameter layout from that method. Methods
' that return nothing discard the response array, while the Get...List methods cast its first
' element to a typed array.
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
    ''' Completion handler for the event-based
    ''' GetUserAccountAccessControlledVirtualSCRestrictionList call. The base class hands over an
    ''' InvokeCompletedEventArgs typed as Object, so it is cast back before use.
    ''' </summary>
    Private Sub OnGetUserAccountAccessControlledVirtualSCRestrictionListOperationCompleted(ByVal arg As Object)
        ' The event's backing delegate field is Nothing while no handler is attached. In that case
        ' the finished call is dropped here, and any error or result it carried is seen by no one.
        If (Not (Me.GetUserAccountAccessControlledVirtualSCRestrictionListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed on so the typed event args can expose the returned list. Error,
            ' Cancelled and UserState are copied as well, so a subscriber can tell a failed or
            ' cancelled call apart from a successful one and match it to the request it made.
            RaiseEvent GetUserAccountAccessControlledVirtualSCRestrictionListCompleted(Me, New GetUserAccountAccessControlledVirtualSCRestrictionListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddUserAccountNonAccessControlledAc"& _ 
        "countProfileRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddUserAccountNonAccessControlledAccountProfileRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal accountProfileName As String)
        ' Sends username and accountProfileName, in that order, as wrapped literal child elements.
        ' Because of IsNullable:=true, an argument of Nothing goes out as an element marked
        ' xsi:nil rather than being left out. A SOAP fault from the server is thrown on the
        ' calling thread as a SoapException, and the response array is ignored because the
        ' operation returns nothing.
        Me.Invoke("AddUserAccountNonAccessControlledAccountProfileRestriction", New Object() {username, accountProfileName})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddUserAccountNonAccessControlledAccountProfileRestriction(ByVal username As String, ByVal accountProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns at once with an IAsyncResult. The callback, if given, runs when the exchange
        ' finishes. The same IAsyncResult must then be passed to
        ' EndAddUserAccountNonAccessControlledAccountProfileRestriction, which is where any
        ' failure surfaces.
        Return Me.BeginInvoke("AddUserAccountNonAccessControlledAccountProfileRestriction", New Object() {username, accountProfileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddUserAccountNonAccessControlledAccountProfileRestriction(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the request started by the Begin method has finished, and rethrows any
        ' transport error or SOAP fault it met. Passing an IAsyncResult that came from another
        ' operation's Begin call is not matched to this operation.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddUserAccountNonAccessControlledAccountProfileRestrictionAsync(ByVal username As String, ByVal accountProfileName As String)
        ' Convenience overload that forwards with Nothing as userState, so the Completed event
        ' later reports Nothing as UserState for this call.
        Me.AddUserAccountNonAccessControlledAccountProfileRestrictionAsync(username, accountProfileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddUserAccountNonAccessControlledAccountProfileRestrictionAsync(ByVal username As String, ByVal accountProfileName As String, ByVal userState As Object)
        ' The completion delegate is created only on the first call and kept in a field. Later
        ' calls reuse the same delegate instead of building a new one each time.
        If (Me.AddUserAccountNonAccessControlledAccountProfileRestrictionOperationCompleted Is Nothing) Then
            Me.AddUserAccountNonAccessControlledAccountProfileRestrictionOperationCompleted = AddressOf Me.OnAddUserAccountNonAccessControlledAccountProfileRestrictionOperationCompleted
        End If
        ' InvokeAsync captures the current synchronization context through AsyncOperationManager.
        ' The stored delegate, and with it the Completed event, therefore runs on that context,
        ' for example a UI thread, rather than on the thread that received the response.
        Me.InvokeAsync("AddUserAccountNonAccessControlledAccountProfileRestriction", New Object() {username, accountProfileName}, Me.AddUserAccountNonAccessControlledAccountProfileRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the add call. It only relays status, because the operation has no
    ''' return value.
    ''' </summary>
    Private Sub OnAddUserAccountNonAccessControlledAccountProfileRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddUserAccountNonAccessControlledAccountProfileRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs is enough here. invokeArgs.Results is left unused,
            ' since a void operation has nothing to hand back.
            RaiseEvent AddUserAccountNonAccessControlledAccountProfileRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteUserAccountNonAccessControlle"& _ 
        "dAccountProfileRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteUserAccountNonAccessControlledAccountProfileRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal accountProfileName As String)
        ' Same message shape as the add call: username, then accountProfileName, both nillable.
        ' Here the server is asked to remove that one profile restriction from the account, and a
        ' SOAP fault arrives as a thrown SoapException.
        Me.Invoke("DeleteUserAccountNonAccessControlledAccountProfileRestriction", New Object() {username, accountProfileName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteUserAccountNonAccessControlledAccountProfileRestriction(ByVal username As String, ByVal accountProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the delete without blocking. Finish it with
        ' EndDeleteUserAccountNonAccessControlledAccountProfileRestriction using the returned
        ' IAsyncResult.
        Return Me.BeginInvoke("DeleteUserAccountNonAccessControlledAccountProfileRestriction", New Object() {username, accountProfileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteUserAccountNonAccessControlledAccountProfileRestriction(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the delete to finish and rethrows any failure it recorded. There is no return
        ' value to unwrap.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteUserAccountNonAccessControlledAccountProfileRestrictionAsync(ByVal username As String, ByVal accountProfileName As String)
        ' Forwards with a Nothing userState.
        Me.DeleteUserAccountNonAccessControlledAccountProfileRestrictionAsync(username, accountProfileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteUserAccountNonAccessControlledAccountProfileRestrictionAsync(ByVal username As String, ByVal accountProfileName As String, ByVal userState As Object)
        ' Builds the delegate for this delete operation lazily, once per proxy instance, so each
        ' operation keeps its own handler.
        If (Me.DeleteUserAccountNonAccessControlledAccountProfileRestrictionOperationCompleted Is Nothing) Then
            Me.DeleteUserAccountNonAccessControlledAccountProfileRestrictionOperationCompleted = AddressOf Me.OnDeleteUserAccountNonAccessControlledAccountProfileRestrictionOperationCompleted
        End If
        ' Queues the request with the stored delegate and userState. The callback runs on the
        ' context that was current when this method was called.
        Me.InvokeAsync("DeleteUserAccountNonAccessControlledAccountProfileRestriction", New Object() {username, accountProfileName}, Me.DeleteUserAccountNonAccessControlledAccountProfileRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Relays completion of the event-based delete to subscribers, if any are attached.
    ''' </summary>
    Private Sub OnDeleteUserAccountNonAccessControlledAccountProfileRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteUserAccountNonAccessControlledAccountProfileRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' As with the add call, only Error, Cancelled and UserState are forwarded, because
            ' there is no result to expose.
            RaiseEvent DeleteUserAccountNonAccessControlledAccountProfileRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllUserAccountNonAccessContro"& _ 
        "lledAccountProfileRestrictions", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllUserAccountNonAccessControlledAccountProfileRestrictions(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String)
        ' Sends only the username. Unlike the single delete above, no profile name is given, so
        ' the request names every non-access-controlled account profile restriction of that
        ' account at once.
        Me.Invoke("DeleteAllUserAccountNonAccessControlledAccountProfileRestrictions", New Object() {username})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllUserAccountNonAccessControlledAccountProfileRestrictions(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start of the delete-all request. The IAsyncResult it returns must be passed
        ' to the matching End method.
        Return Me.BeginInvoke("DeleteAllUserAccountNonAccessControlledAccountProfileRestrictions", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllUserAccountNonAccessControlledAccountProfileRestrictions(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the delete-all completes and rethrows any error from it.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsAsync(ByVal username As String)
        ' One-argument convenience overload. The event's UserState will be Nothing.
        Me.DeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsAsync(ByVal username As String, ByVal userState As Object)
        ' Lazy, one-time creation of the delete-all completion delegate.
        If (Me.DeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsOperationCompleted Is Nothing) Then
            Me.DeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsOperationCompleted = AddressOf Me.OnDeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsOperationCompleted
        End If
        ' The parameter array holds just the username, matching the single-argument signature of
        ' the attributed method above.
        Me.InvokeAsync("DeleteAllUserAccountNonAccessControlledAccountProfileRestrictions", New Object() {username}, Me.DeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion relay for the event-based delete-all call.
    ''' </summary>
    Private Sub OnDeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Subscribers receive status only: Error, Cancelled and UserState.
            RaiseEvent DeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountNonAccessContro"& _ 
        "lledAccountProfileRestrictionList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountNonAccessControlledAccountProfileRestrictionList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String) As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> GetUserAccountNonAccessControlledAccountProfileRestrictionListResponseResult()
        ' Invoke returns the deserialized response parts as an Object array. For this wrapped,
        ' literal operation the single part sits at index 0.
        Dim results() As Object = Me.Invoke("GetUserAccountNonAccessControlledAccountProfileRestrictionList", New Object() {username})
        ' The XmlArray and XmlArrayItem attributes on the return type make the serializer read a
        ' "result" element whose "item" children become the array elements. The cast throws
        ' InvalidCastException if the part is not of this exact array type.
        Return CType(results(0),GetUserAccountNonAccessControlledAccountProfileRestrictionListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetUserAccountNonAccessControlledAccountProfileRestrictionList(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the list request without blocking. The typed list is obtained only through
        ' EndGetUserAccountNonAccessControlledAccountProfileRestrictionList.
        Return Me.BeginInvoke("GetUserAccountNonAccessControlledAccountProfileRestrictionList", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetUserAccountNonAccessControlledAccountProfileRestrictionList(ByVal asyncResult As System.IAsyncResult) As GetUserAccountNonAccessControlledAccountProfileRestrictionListResponseResult()
        ' EndInvoke waits for completion, rethrows any failure, and returns the same kind of
        ' response array that the blocking call gets.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unwraps element 0 into the typed array, exactly as the synchronous method does.
        Return CType(results(0),GetUserAccountNonAccessControlledAccountProfileRestrictionListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountNonAccessControlledAccountProfileRestrictionListAsync(ByVal username As String)
        ' Forwards with Nothing as userState. The list is delivered through the Completed event
        ' rather than returned.
        Me.GetUserAccountNonAccessControlledAccountProfileRestrictionListAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountNonAccessControlledAccountProfileRestrictionListAsync(ByVal username As String, ByVal userState As Object)
        ' Creates the completion delegate for this list operation on first use only.
        If (Me.GetUserAccountNonAccessControlledAccountProfileRestrictionListOperationCompleted Is Nothing) Then
            Me.GetUserAccountNonAccessControlledAccountProfileRestrictionListOperationCompleted = AddressOf Me.OnGetUserAccountNonAccessControlledAccountProfileRestrictionListOperationCompleted
        End If
        ' Queues the list request. The response array reaches the handler below through
        ' InvokeCompletedEventArgs.Results.
        Me.InvokeAsync("GetUserAccountNonAccessControlledAccountProfileRestrictionList", New Object() {username}, Me.GetUserAccountNonAccessControlledAccountProfileRestrictionListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the event-based profile restriction list call.
    ''' </summary>
    Private Sub OnGetUserAccountNonAccessControlledAccountProfileRestrictionListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountNonAccessControlledAccountProfileRestrictionListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is handed to the typed event args so subscribers can read the returned list.
            ' Error is carried alongside it, so the list should be used only when Error is Nothing
            ' and Cancelled is False.
            RaiseEvent GetUserAccountNonAccessControlledAccountProfileRestrictionListCompleted(Me, New GetUserAccountNonAccessControlledAccountProfileRestrictionListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddUserAccountNonAccessControlledVi"& _ 
        "rtualSCRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddUserAccountNonAccessControlledVirtualSCRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' Same pattern as the profile restriction add, but the second wrapped element is vscName,
        ' which names a virtual SC instead of an account profile. Both strings are nillable.
        Me.Invoke("AddUserAccountNonAccessControlledVirtualSCRestriction", New Object() {username, vscName})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddUserAccountNonAccessControlledVirtualSCRestriction(ByVal username As String, ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start of the virtual SC restriction add. Complete it with the matching End
        ' method.
        Return Me.BeginInvoke("AddUserAccountNonAccessControlledVirtualSCRestriction", New Object() {username, vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddUserAccountNonAccessControlledVirtualSCRestriction(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the add to finish and rethrows any SOAP fault or transport error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddUserAccountNonAccessControlledVirtualSCRestrictionAsync(ByVal username As String, ByVal vscName As String)
        ' Overload without state. UserState in the Completed event will be Nothing.
        Me.AddUserAccountNonAccessControlledVirtualSCRestrictionAsync(username, vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddUserAccountNonAccessControlledVirtualSCRestrictionAsync(ByVal username As String, ByVal vscName As String, ByVal userState As Object)
        ' Sets up this operation's completion delegate once and keeps it in its own field.
        If (Me.AddUserAccountNonAccessControlledVirtualSCRestrictionOperationCompleted Is Nothing) Then
            Me.AddUserAccountNonAccessControlledVirtualSCRestrictionOperationCompleted = AddressOf Me.OnAddUserAccountNonAccessControlledVirtualSCRestrictionOperationCompleted
        End If
        ' Sends username and vscName in order. Completion is posted to the synchronization context
        ' captured here.
        Me.InvokeAsync("AddUserAccountNonAccessControlledVirtualSCRestriction", New Object() {username, vscName}, Me.AddUserAccountNonAccessControlledVirtualSCRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Relays completion of the event-based virtual SC restriction add.
    ''' </summary>
    Private Sub OnAddUserAccountNonAccessControlledVirtualSCRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddUserAccountNonAccessControlledVirtualSCRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result exists for this operation, so only status fields reach subscribers.
            RaiseEvent AddUserAccountNonAccessControlledVirtualSCRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteUserAccountNonAccessControlle"& _ 
        "dVirtualSCRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteUserAccountNonAccessControlledVirtualSCRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' Asks the server to remove the restriction linking the named account to the named virtual
        ' SC. The argument order is username, then vscName.
        Me.Invoke("DeleteUserAccountNonAccessControlledVirtualSCRestriction", New Object() {username, vscName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteUserAccountNonAccessControlledVirtualSCRestriction(ByVal username As String, ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the single virtual SC restriction delete.
        Return Me.BeginInvoke("DeleteUserAccountNonAccessControlledVirtualSCRestriction", New Object() {username, vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteUserAccountNonAccessControlledVirtualSCRestriction(ByVal asyncResult As System.IAsyncResult)
        ' Completes the delete and rethrows any error it recorded.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteUserAccountNonAccessControlledVirtualSCRestrictionAsync(ByVal username As String, ByVal vscName As String)
        ' Forwards with Nothing as userState.
        Me.DeleteUserAccountNonAccessControlledVirtualSCRestrictionAsync(username, vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteUserAccountNonAccessControlledVirtualSCRestrictionAsync(ByVal username As String, ByVal vscName As String, ByVal userState As Object)
        ' One-time, lazy creation of the delete's completion delegate.
        If (Me.DeleteUserAccountNonAccessControlledVirtualSCRestrictionOperationCompleted Is Nothing) Then
            Me.DeleteUserAccountNonAccessControlledVirtualSCRestrictionOperationCompleted = AddressOf Me.OnDeleteUserAccountNonAccessControlledVirtualSCRestrictionOperationCompleted
        End If
        ' Queues the delete with the stored delegate and the caller's userState.
        Me.InvokeAsync("DeleteUserAccountNonAccessControlledVirtualSCRestriction", New Object() {username, vscName}, Me.DeleteUserAccountNonAccessControlledVirtualSCRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion relay for the event-based virtual SC restriction delete.
    ''' </summary>
    Private Sub OnDeleteUserAccountNonAccessControlledVirtualSCRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteUserAccountNonAccessControlledVirtualSCRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Status-only event args, as with the other operations that return nothing.
            RaiseEvent DeleteUserAccountNonAccessControlledVirtualSCRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllUserAccountNonAccessContro"& _ 
        "lledVirtualSCRestrictions", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllUserAccountNonAccessControlledVirtualSCRestrictions(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String)
        ' Sends only the username. The request names every virtual SC restriction of that account
        ' in one call, unlike DeleteUserAccountNonAccessControlledVirtualSCRestriction, which
        ' names a single virtual SC.
        Me.Invoke("DeleteAllUserAccountNonAccessControlledVirtualSCRestrictions", New Object() {username})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllUserAccountNonAccessControlledVirtualSCRestrictions(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start of the virtual SC delete-all. Pair it with the matching End method.
        Return Me.BeginInvoke("DeleteAllUserAccountNonAccessControlledVirtualSCRestrictions", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllUserAccountNonAccessControlledVirtualSCRestrictions(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the delete-all is done and surfaces any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsAsync(ByVal username As String)
        ' Convenience overload with Nothing as userState.
        Me.DeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsAsync(ByVal username As String, ByVal userState As Object)
        ' Creates this operation's completion delegate on first use.
        If (Me.DeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsOperationCompleted Is Nothing) Then
            Me.DeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsOperationCompleted = AddressOf Me.OnDeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsOperationCompleted
        End If
        ' The parameter array carries only the username, in step with the attributed method's
        ' single parameter.
        Me.InvokeAsync("DeleteAllUserAccountNonAccessControlledVirtualSCRestrictions", New Object() {username}, Me.DeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion relay for the event-based virtual SC delete-all.
    ''' </summary>
    Private Sub OnDeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are forwarded.
            RaiseEvent DeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountNonAccessContro"& _ 
        "lledVirtualSCRestrictionList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountNonAccessControlledVirtualSCRestrictionList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String) As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> GetUserAccountNonAccessControlledVirtualSCRestrictionListResponseResult()
        ' Blocking list call. The deserialized "result" array is the only response part and sits
        ' at index 0.
        Dim results() As Object = Me.Invoke("GetUserAccountNonAccessControlledVirtualSCRestrictionList", New Object() {username})
        ' The cast must name the same element type the return attributes describe, or it fails at
        ' run time with InvalidCastException.
        Return CType(results(0),GetUserAccountNonAccessControlledVirtualSCRestrictionListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetUserAccountNonAccessControlledVirtualSCRestrictionList(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the virtual SC list request. The typed list comes back only from
        ' EndGetUserAccountNonAccessControlledVirtualSCRestrictionList.
        Return Me.BeginInvoke("GetUserAccountNonAccessControlledVirtualSCRestrictionList", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetUserAccountNonAccessControlledVirtualSCRestrictionList(ByVal asyncResult As System.IAsyncResult) As GetUserAccountNonAccessControlledVirtualSCRestrictionListResponseResult()
        ' Waits for the list call and rethrows any failure before any result is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unwrapping of element 0 as the blocking method above.
        Return CType(results(0),GetUserAccountNonAccessControlledVirtualSCRestrictionListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountNonAccessControlledVirtualSCRestrictionListAsync(ByVal username As String)
        ' Forwards with Nothing as userState. The list arrives through the Completed event.
        Me.GetUserAccountNonAccessControlledVirtualSCRestrictionListAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountNonAccessControlledVirtualSCRestrictionListAsync(ByVal username As String, ByVal userState As Object)
        ' One-time creation of the list operation's completion delegate.
        If (Me.GetUserAccountNonAccessControlledVirtualSCRestrictionListOperationCompleted Is Nothing) Then
            Me.GetUserAccountNonAccessControlledVirtualSCRestrictionListOperationCompleted = AddressOf Me.OnGetUserAccountNonAccessControlledVirtualSCRestrictionListOperationCompleted
        End If
        ' Queues the list request. Its response array travels to the handler below in
        ' InvokeCompletedEventArgs.Results.
        Me.InvokeAsync("GetUserAccountNonAccessControlledVirtualSCRestrictionList", New Object() {username}, Me.GetUserAccountNonAccessControlledVirtualSCRestrictionListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the event-based virtual SC restriction list call.
    ''' </summary>
    Private Sub OnGetUserAccountNonAccessControlledVirtualSCRestrictionListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountNonAccessControlledVirtualSCRestrictionListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results into the typed event args alongside Error and Cancelled, so
            ' subscribers should read the list only after confirming the call succeeded.
            RaiseEvent GetUserAccountNonAccessControlledVirtualSCRestrictionListCompleted(Me, New GetUserAccountNonAccessControlledVirtualSCRestrictionListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteUserAccountLogout", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteUserAccountLogout(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String)
        ' Sends only the username as a nillable wrapped element. Any fault is thrown here as a
        ' SoapException, and since the operation returns nothing the response array is ignored.
        Me.Invoke("ExecuteUserAccountLogout", New Object() {username})
    End Sub
    
    '''<remarks/>
    Public Function BeginExecuteUserAccountLogout(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the logout request. Call EndExecuteUserAccountLogout with the
        ' returned IAsyncResult to finish it and observe errors.
        Return Me.BeginInvoke("ExecuteUserAccountLogout", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndExecuteUserAccountLogout(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the logout exchange to complete and rethrows any failure it met.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteUserAccountLogoutAsync(ByVal username As String)
        ' Forwards to the overload that also takes a userState, passing Nothing, so the later
        ' Completed event reports Nothing as UserState.
        Me.ExecuteUserAccountLogoutAsync(username, Nothing)
    End Sub
    
End Class
