' Acts as a SOAP client for a remote service that manages user accounts and subscription plans,
' sending each operation by name through the SoapHttpClientProtocol base class. Each remote
' operation is offered in three calling styles that share the same operation name and parameter
' order. The synchronous method calls Invoke and blocks until the reply arrives. The Begin/End
' pair wraps BeginInvoke and EndInvoke around one IAsyncResult. The event-based Async overloads
' cache a completion delegate in a per-operation field, start InvokeAsync, and raise that
' operation's Completed event when the reply arrives. Operations that return data hand the raw
' Results array to typed event-args classes, while void operations forward only Error, Cancelled
' and UserState.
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
    Public Overloads Sub ExecuteUserAccountLogoutAsync(ByVal username As String, ByVal userState As Object)
        ' The completion delegate is built only on the first asynchronous logout call and kept in
        ' this field, so later calls on the same instance reuse it instead of creating a new
        ' delegate each time.
        If (Me.ExecuteUserAccountLogoutOperationCompleted Is Nothing) Then
            Me.ExecuteUserAccountLogoutOperationCompleted = AddressOf Me.OnExecuteUserAccountLogoutOperationCompleted
        End If
        ' The username goes out as the single element of the argument array. userState is not sent
        ' to the server; the base class carries it through and hands it back in the completion
        ' arguments, so a handler can tell which of several concurrent calls has finished.
        Me.InvokeAsync("ExecuteUserAccountLogout", New Object() {username}, Me.ExecuteUserAccountLogoutOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The base class calls this when the logout started by InvokeAsync ends, whether it succeeded,
    ''' failed or was cancelled; arg carries the outcome as InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnExecuteUserAccountLogoutOperationCompleted(ByVal arg As Object)
        ' With no subscribers to the Completed event, the handler returns without raising
        ' anything, so the outcome and any error are not reported anywhere.
        If (Not (Me.ExecuteUserAccountLogoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Logout returns no value, so plain AsyncCompletedEventArgs is enough; a failed call
            ' shows up as a non-null Error in the handler rather than as a thrown exception.
            RaiseEvent ExecuteUserAccountLogoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountStatus(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetUserAccountStatusResponseResult()
        ' Invoke blocks until the reply is parsed. Because the element is nullable, a Nothing
        ' username is sent as an xsi:nil element rather than being left out. A SOAP fault from the
        ' server is thrown here as a SoapException. Index 0 of results holds the deserialized
        ' return value.
        Dim results() As Object = Me.Invoke("GetUserAccountStatus", New Object() {username})
        ' The return value is read from a "result" element whose "item" children each become one
        ' array entry. For example, a reply with three item elements gives an array of length 3.
        Return CType(results(0),GetUserAccountStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetUserAccountStatus(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns at once with an IAsyncResult. The same object must later be passed to
        ' EndGetUserAccountStatus to collect the array, and the callback, if not Nothing, runs
        ' when the reply arrives.
        Return Me.BeginInvoke("GetUserAccountStatus", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetUserAccountStatus(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetUserAccountStatusResponseResult()
        ' EndInvoke waits if the call has not finished yet, and rethrows here any error that
        ' happened during the request, so callers need their error handling around this call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetUserAccountStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountStatusAsync(ByVal username As String)
        ' Convenience overload that passes Nothing as userState, which suits a single call in
        ' flight whose handler does not need to tell calls apart.
        Me.GetUserAccountStatusAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountStatusAsync(ByVal username As String, ByVal userState As Object)
        ' The delegate is cached on the first call, just as in the logout overloads, and points at
        ' the private completion method below.
        If (Me.GetUserAccountStatusOperationCompleted Is Nothing) Then
            Me.GetUserAccountStatusOperationCompleted = AddressOf Me.OnGetUserAccountStatusOperationCompleted
        End If
        ' InvokeAsync uses the same operation name and argument layout as the synchronous
        ' GetUserAccountStatus, so the reply is deserialized by the same rules.
        Me.InvokeAsync("GetUserAccountStatus", New Object() {username}, Me.GetUserAccountStatusOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's generic completion data into the typed event for this operation.
    ''' </summary>
    Private Sub OnGetUserAccountStatusOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when no handler is attached, so the fetched status array is thrown
        ' away.
        If (Not (Me.GetUserAccountStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, this passes invokeArgs.Results on, so the typed args can
            ' expose the status array. Reading that result after a failed call depends on how
            ' those args handle a non-null Error.
            RaiseEvent GetUserAccountStatusCompleted(Me, New GetUserAccountStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteBackupUserAccountsPersistentData"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteBackupUserAccountsPersistentData()
        ' New Object(-1) {} has upper bound -1 and so holds zero elements, which matches an
        ' operation that takes no parameters. The results Invoke returns are ignored because the
        ' backup operation yields nothing.
        Me.Invoke("ExecuteBackupUserAccountsPersistentData", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginExecuteBackupUserAccountsPersistentData(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the backup request without blocking. The returned IAsyncResult must be given to
        ' EndExecuteBackupUserAccountsPersistentData to finish the call and see any failure.
        Return Me.BeginInvoke("ExecuteBackupUserAccountsPersistentData", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndExecuteBackupUserAccountsPersistentData(ByVal asyncResult As System.IAsyncResult)
        ' The array EndInvoke returns is discarded. The call still matters, because it waits for
        ' completion and rethrows any error from the request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteBackupUserAccountsPersistentDataAsync()
        ' Forwards with Nothing as userState to the overload that does the actual work.
        Me.ExecuteBackupUserAccountsPersistentDataAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteBackupUserAccountsPersistentDataAsync(ByVal userState As Object)
        ' The backup operation's completion delegate is cached only on the first asynchronous
        ' call.
        If (Me.ExecuteBackupUserAccountsPersistentDataOperationCompleted Is Nothing) Then
            Me.ExecuteBackupUserAccountsPersistentDataOperationCompleted = AddressOf Me.OnExecuteBackupUserAccountsPersistentDataOperationCompleted
        End If
        ' The empty argument array again stands for the parameterless operation, and only
        ' userState travels to the completion handler.
        Me.InvokeAsync("ExecuteBackupUserAccountsPersistentData", New Object(-1) {}, Me.ExecuteBackupUserAccountsPersistentDataOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Called by the base class when the asynchronous backup request ends.
    ''' </summary>
    Private Sub OnExecuteBackupUserAccountsPersistentDataOperationCompleted(ByVal arg As Object)
        ' With no subscribers, any error from the backup request goes unreported.
        If (Not (Me.ExecuteBackupUserAccountsPersistentDataCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result is forwarded because the operation returns nothing. A handler learns of
            ' success only from Error being Nothing and Cancelled being False.
            RaiseEvent ExecuteBackupUserAccountsPersistentDataCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteUserAccountRenewPlan", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteUserAccountRenewPlan(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String)
        ' The username is sent as a nullable element, so Nothing reaches the server as nil.
        ' Nothing comes back, but a server fault still surfaces here as an exception.
        Me.Invoke("ExecuteUserAccountRenewPlan", New Object() {username})
    End Sub
    
    '''<remarks/>
    Public Function BeginExecuteUserAccountRenewPlan(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form of the renew-plan call. The IAsyncResult it returns must be ended with
        ' EndExecuteUserAccountRenewPlan.
        Return Me.BeginInvoke("ExecuteUserAccountRenewPlan", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndExecuteUserAccountRenewPlan(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the renewal to finish and rethrows any failure. There is no return value to
        ' extract.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteUserAccountRenewPlanAsync(ByVal username As String)
        ' Passes Nothing as userState to the two-argument overload.
        Me.ExecuteUserAccountRenewPlanAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteUserAccountRenewPlanAsync(ByVal username As String, ByVal userState As Object)
        ' The renew-plan completion delegate is created once per instance and then reused.
        If (Me.ExecuteUserAccountRenewPlanOperationCompleted Is Nothing) Then
            Me.ExecuteUserAccountRenewPlanOperationCompleted = AddressOf Me.OnExecuteUserAccountRenewPlanOperationCompleted
        End If
        ' The argument array holds only the username, in the same position as in the synchronous
        ' call.
        Me.InvokeAsync("ExecuteUserAccountRenewPlan", New Object() {username}, Me.ExecuteUserAccountRenewPlanOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous renewal ends, and raises the Completed event only if something is
    ''' subscribed.
    ''' </summary>
    Private Sub OnExecuteUserAccountRenewPlanOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteUserAccountRenewPlanCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only error, cancellation and user state, because renewal returns no data.
            RaiseEvent ExecuteUserAccountRenewPlanCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddSubscriptionPlan", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddSubscriptionPlan(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String)
        ' The plan name is the only argument. Nothing is sent as a nil element, and whether the
        ' server accepts that is its own concern.
        Me.Invoke("AddSubscriptionPlan", New Object() {planName})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddSubscriptionPlan(ByVal planName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the add-plan call without waiting. The IAsyncResult must later go to
        ' EndAddSubscriptionPlan.
        Return Me.BeginInvoke("AddSubscriptionPlan", New Object() {planName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddSubscriptionPlan(ByVal asyncResult As System.IAsyncResult)
        ' Completes the add-plan call, rethrowing here any error the request hit.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSubscriptionPlanAsync(ByVal planName As String)
        ' Uses Nothing as userState and defers to the overload below.
        Me.AddSubscriptionPlanAsync(planName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSubscriptionPlanAsync(ByVal planName As String, ByVal userState As Object)
        ' The add-plan completion delegate is cached on the first asynchronous call.
        If (Me.AddSubscriptionPlanOperationCompleted Is Nothing) Then
            Me.AddSubscriptionPlanOperationCompleted = AddressOf Me.OnAddSubscriptionPlanOperationCompleted
        End If
        ' Sends the plan name as the single argument, and passes userState through to the
        ' completion handler.
        Me.InvokeAsync("AddSubscriptionPlan", New Object() {planName}, Me.AddSubscriptionPlanOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion entry point for the asynchronous add-plan call.
    ''' </summary>
    Private Sub OnAddSubscriptionPlanOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddSubscriptionPlanCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Add-plan returns nothing, so handlers get plain AsyncCompletedEventArgs and must
            ' check Error to see whether the plan was created.
            RaiseEvent AddSubscriptionPlanCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteSubscriptionPlan", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteSubscriptionPlan(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String)
        ' Deletes a single plan, identified by the plan name sent as the only argument.
        Me.Invoke("DeleteSubscriptionPlan", New Object() {planName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteSubscriptionPlan(ByVal planName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the delete call without blocking. It must be paired with
        ' EndDeleteSubscriptionPlan to observe the outcome.
        Return Me.BeginInvoke("DeleteSubscriptionPlan", New Object() {planName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteSubscriptionPlan(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the deletion and rethrows any error. No value is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSubscriptionPlanAsync(ByVal planName As String)
        ' Forwards to the two-argument overload with Nothing as userState.
        Me.DeleteSubscriptionPlanAsync(planName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSubscriptionPlanAsync(ByVal planName As String, ByVal userState As Object)
        ' The delete-plan completion delegate is cached once per instance.
        If (Me.DeleteSubscriptionPlanOperationCompleted Is Nothing) Then
            Me.DeleteSubscriptionPlanOperationCompleted = AddressOf Me.OnDeleteSubscriptionPlanOperationCompleted
        End If
        ' The plan name is the only argument, which keeps this request identical in shape to the
        ' synchronous one.
        Me.InvokeAsync("DeleteSubscriptionPlan", New Object() {planName}, Me.DeleteSubscriptionPlanOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Called by the base class when the asynchronous delete ends.
    ''' </summary>
    Private Sub OnDeleteSubscriptionPlanOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteSubscriptionPlanCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the status of the call is reported, since deleting a plan returns no data.
            RaiseEvent DeleteSubscriptionPlanCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllSubscriptionPlans", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllSubscriptionPlans()
        ' Takes no arguments, so the empty array is passed. Unlike DeleteSubscriptionPlan there is
        ' no name to narrow the call, and it affects every plan the server holds.
        Me.Invoke("DeleteAllSubscriptionPlans", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllSubscriptionPlans(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the delete-all call asynchronously. The IAsyncResult must be handed to
        ' EndDeleteAllSubscriptionPlans.
        Return Me.BeginInvoke("DeleteAllSubscriptionPlans", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllSubscriptionPlans(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the delete-all call and rethrows any failure. The empty result array is
        ' dropped.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllSubscriptionPlansAsync()
        ' Passes Nothing as userState.
        Me.DeleteAllSubscriptionPlansAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllSubscriptionPlansAsync(ByVal userState As Object)
        ' The delete-all completion delegate is cached on the first asynchronous call.
        If (Me.DeleteAllSubscriptionPlansOperationCompleted Is Nothing) Then
            Me.DeleteAllSubscriptionPlansOperationCompleted = AddressOf Me.OnDeleteAllSubscriptionPlansOperationCompleted
        End If
        ' Sends the request with an empty argument array, matching the synchronous call.
        Me.InvokeAsync("DeleteAllSubscriptionPlans", New Object(-1) {}, Me.DeleteAllSubscriptionPlansOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion entry point for the asynchronous delete-all request.
    ''' </summary>
    Private Sub OnDeleteAllSubscriptionPlansOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllSubscriptionPlansCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises the Completed event with status only, since the operation returns nothing.
            RaiseEvent DeleteAllSubscriptionPlansCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSubscriptionPlanName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSubscriptionPlanName(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldPlanName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newPlanName As String)
        ' The order in the array must match the method's parameter order, with the old name first
        ' and the new name second. Swapping them would ask the server to rename the plan called
        ' newPlanName.
        Me.Invoke("UpdateSubscriptionPlanName", New Object() {oldPlanName, newPlanName})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSubscriptionPlanName(ByVal oldPlanName As String, ByVal newPlanName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Keeps the same old-then-new argument order as the synchronous call.
        Return Me.BeginInvoke("UpdateSubscriptionPlanName", New Object() {oldPlanName, newPlanName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSubscriptionPlanName(ByVal asyncResult As System.IAsyncResult)
        ' Completes the rename, rethrowing any server or transport error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanNameAsync(ByVal oldPlanName As String, ByVal newPlanName As String)
        ' Supplies Nothing as userState to the three-argument overload.
        Me.UpdateSubscriptionPlanNameAsync(oldPlanName, newPlanName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanNameAsync(ByVal oldPlanName As String, ByVal newPlanName As String, ByVal userState As Object)
        ' The rename completion delegate is cached once per instance.
        If (Me.UpdateSubscriptionPlanNameOperationCompleted Is Nothing) Then
            Me.UpdateSubscriptionPlanNameOperationCompleted = AddressOf Me.OnUpdateSubscriptionPlanNameOperationCompleted
        End If
        ' The argument order again has to match the synchronous UpdateSubscriptionPlanName,
        ' because the same serialization mapping is used.
        Me.InvokeAsync("UpdateSubscriptionPlanName", New Object() {oldPlanName, newPlanName}, Me.UpdateSubscriptionPlanNameOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Called by the base class when the asynchronous rename finishes.
    ''' </summary>
    Private Sub OnUpdateSubscriptionPlanNameOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSubscriptionPlanNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports status only; a failed rename appears as a non-null Error.
            RaiseEvent UpdateSubscriptionPlanNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanUniqueId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanUniqueId(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String) As <System.Xml.Serialization.XmlElementAttribute("uniqueId", IsNullable:=true)> String
        ' Sends the plan name and blocks until the reply arrives. results(0) holds the "uniqueId"
        ' element, which is declared nullable.
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanUniqueId", New Object() {planName})
        ' CType of Nothing to String gives Nothing, so a nil or absent uniqueId comes back as
        ' Nothing rather than raising an error.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSubscriptionPlanUniqueId(ByVal planName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the lookup without blocking. The id is obtained only through
        ' EndGetSubscriptionPlanUniqueId.
        Return Me.BeginInvoke("GetSubscriptionPlanUniqueId", New Object() {planName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSubscriptionPlanUniqueId(ByVal asyncResult As System.IAsyncResult) As String
        ' Waits if needed and rethrows any error before the string is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same conversion as the synchronous form, so a nil id gives Nothing here as well.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanUniqueIdAsync(ByVal planName As String)
        ' Passes Nothing as userState to the overload that starts the call.
        Me.GetSubscriptionPlanUniqueIdAsync(planName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanUniqueIdAsync(ByVal planName As String, ByVal userState As Object)
        ' The unique-id completion delegate is created only once per instance.
        If (Me.GetSubscriptionPlanUniqueIdOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanUniqueIdOperationCompleted = AddressOf Me.OnGetSubscriptionPlanUniqueIdOperationCompleted
        End If
        ' Sends the plan name as the single argument to the asynchronous lookup.
        Me.InvokeAsync("GetSubscriptionPlanUniqueId", New Object() {planName}, Me.GetSubscriptionPlanUniqueIdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's completion data into the typed unique-id event.
    ''' </summary>
    Private Sub OnGetSubscriptionPlanUniqueIdOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSubscriptionPlanUniqueIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is handed to the typed args so the handler can read the id string. No event
            ' is raised, and the id is lost, when nothing is subscribed.
            RaiseEvent GetSubscriptionPlanUniqueIdCompleted(Me, New GetSubscriptionPlanUniqueIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetSubscriptionPlanListResponseResult()
        ' No arguments are sent. The reply's "result" element is deserialized into an array, one
        ' entry per "item" child.
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanList", New Object(-1) {})
        ' Casts index 0 to the typed plan array. For example, a reply listing two plans gives an
        ' array of length 2.
        Return CType(results(0),GetSubscriptionPlanListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetSubscriptionPlanList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the list request asynchronously, with no parameters to send.
        Return Me.BeginInvoke("GetSubscriptionPlanList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSubscriptionPlanList(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetSubscriptionPlanListResponseResult()
        ' Waits for the list request, rethrows any error, and then takes the array from index 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetSubscriptionPlanListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanListAsync()
        ' Uses Nothing as userState.
        Me.GetSubscriptionPlanListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanListAsync(ByVal userState As Object)
        ' The plan-list completion delegate is cached on the first asynchronous call.
        If (Me.GetSubscriptionPlanListOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanListOperationCompleted = AddressOf Me.OnGetSubscriptionPlanListOperationCompleted
        End If
        ' Sends the empty argument array, and userState comes back only through the completion
        ' arguments.
        Me.InvokeAsync("GetSubscriptionPlanList", New Object(-1) {}, Me.GetSubscriptionPlanListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the typed plan-list event when the asynchronous call ends.
    ''' </summary>
    Private Sub OnGetSubscriptionPlanListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSubscriptionPlanListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes invokeArgs.Results so the handler can reach the plan array through the typed
            ' args.
            RaiseEvent GetSubscriptionPlanListCompleted(Me, New GetSubscriptionPlanListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSubscriptionPlanOnlineTimeSt"& _ 
        "ate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSubscriptionPlanOnlineTimeState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByVal onlineTimeState As EnabledDisabled)
        ' The EnabledDisabled value is boxed into the argument array after the plan name and
        ' serialized as that enum's XML value. The order must match the parameter order.
        Me.Invoke("UpdateSubscriptionPlanOnlineTimeState", New Object() {planName, onlineTimeState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSubscriptionPlanOnlineTimeState(ByVal planName As String, ByVal onlineTimeState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-argument layout as the synchronous call, with the plan name first and the state
        ' second.
        Return Me.BeginInvoke("UpdateSubscriptionPlanOnlineTimeState", New Object() {planName, onlineTimeState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSubscriptionPlanOnlineTimeState(ByVal asyncResult As System.IAsyncResult)
        ' Completes the online-time state update and rethrows any error. There is no return value.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanOnlineTimeStateAsync(ByVal planName As String, ByVal onlineTimeState As EnabledDisabled)
        ' Forwards with Nothing as userState, keeping the plan name and state in the same order.
        Me.UpdateSubscriptionPlanOnlineTimeStateAsync(planName, onlineTimeState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanOnlineTimeStateAsync(ByVal planName As String, ByVal onlineTimeState As EnabledDisabled, ByVal userState As Object)
        ' The delegate for this operation is cached once per instance.
        If (Me.UpdateSubscriptionPlanOnlineTimeStateOperationCompleted Is Nothing) Then
            Me.UpdateSubscriptionPlanOnlineTimeStateOperationCompleted = AddressOf Me.OnUpdateSubscriptionPlanOnlineTimeStateOperationCompleted
        End If
        ' Sends the plan name and the boxed EnabledDisabled value in parameter order.
        Me.InvokeAsync("UpdateSubscriptionPlanOnlineTimeState", New Object() {planName, onlineTimeState}, Me.UpdateSubscriptionPlanOnlineTimeStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Called by the base class when the asynchronous online-time state update finishes.
    ''' </summary>
    Private Sub OnUpdateSubscriptionPlanOnlineTimeStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSubscriptionPlanOnlineTimeStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancellation and user state, since the update returns no data.
            RaiseEvent UpdateSubscriptionPlanOnlineTimeStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSubscriptionPlanValidityPeri"& _ 
        "odState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSubscriptionPlanValidityPeriodState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByVal validityPeriodState As EnabledDisabled)
        ' Like the online-time update, this boxes an EnabledDisabled value after the plan name. It
        ' sets the validity-period state instead and returns nothing.
        Me.Invoke("UpdateSubscriptionPlanValidityPeriodState", New Object() {planName, validityPeriodState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSubscriptionPlanValidityPeriodState(ByVal planName As String, ByVal validityPeriodState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the validity-period state update asynchronously, using the same argument order as
        ' the synchronous call.
        Return Me.BeginInvoke("UpdateSubscriptionPlanValidityPeriodState", New Object() {planName, validityPeriodState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSubscriptionPlanValidityPeriodState(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the validity-period update and rethrows any failure reported by the request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanValidityPeriodStateAsync(ByVal planName As String, ByVal validityPeriodState As EnabledDisabled)
        ' Passes Nothing as userState to the overload that also accepts one, with the plan name
        ' and state in the same order.
        Me.UpdateSubscriptionPlanValidityPeriodStateAsync(planName, validityPeriodState, Nothing)
    End Sub
    
End Class
