' Wraps a set of SOAP operations as methods on an XML web service client; they read and change
' per-user account settings: idle timeout, reauthentication period, and validity mode, plan and
' date-time. Each operation offers up to three calling styles that send the same wire message.
' These are a blocking call through Invoke, a Begin/End pair over IAsyncResult, and an event-based
' Async overload whose completion is raised as a Completed event. Each blocking and End method
' unpacks the untyped result array from the base class by position: index 0 holds the return value
' and later indexes hold the ByRef outputs in declaration order. The event-based style relies on a
' per-operation callback field that is filled on first use and reused by later calls.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Document/literal with Wrapped parameters means the request body is one element named after
    ''' the operation, containing a username child. The response element carries idleTimeoutPresence
    ''' followed by idleTimeoutValue. IsNullable on username makes a Nothing argument go out as an
    ''' explicitly nil element instead of being left out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountIdleTimeout", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountIdleTimeout(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByRef idleTimeoutValue As Integer) As <System.Xml.Serialization.XmlElementAttribute("idleTimeoutPresence")> EnabledDisabled
        ' Invoke blocks until the response arrives and throws on a SOAP fault or transport
        ' failure, so idleTimeoutValue is left unchanged when the call fails. The name passed must
        ' equal this method's own name, because the base class looks up the serialization metadata
        ' by that name.
        Dim results() As Object = Me.Invoke("GetUserAccountIdleTimeout", New Object() {username})
        ' results(1) is the first ByRef output, the element after the return value; for a reply of
        ' Enabled with a value of 300 the array is {Enabled, 300}, so idleTimeoutValue becomes 300
        ' and Enabled is returned below.
        idleTimeoutValue = CType(results(1),Integer)
        ' The flag and the number come back as separate values and are not combined or checked
        ' here, so a Disabled result still comes with whatever integer the service sent.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking; the returned IAsyncResult must later go to
    ''' EndGetUserAccountIdleTimeout to obtain the outcome, and callback, if given, runs once the
    ''' response or failure arrives.
    ''' </summary>
    Public Function BeginGetUserAccountIdleTimeout(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUserAccountIdleTimeout", New Object() {username}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes a call started by BeginGetUserAccountIdleTimeout and blocks if the response has
    ''' not yet arrived. Any failure of the request is rethrown here rather than at Begin time. The
    ''' array has the same layout as in the blocking method, so the same indexes apply.
    ''' </summary>
    Public Function EndGetUserAccountIdleTimeout(ByVal asyncResult As System.IAsyncResult, ByRef idleTimeoutValue As Integer) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        idleTimeoutValue = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so the completed event cannot tell this call apart from other
    ''' calls made through this overload.
    ''' </summary>
    Public Overloads Sub GetUserAccountIdleTimeoutAsync(ByVal username As String)
        Me.GetUserAccountIdleTimeoutAsync(username, Nothing)
    End Sub
    
    ''' <summary>
    ''' Returns at once and later raises GetUserAccountIdleTimeoutCompleted. A non-Nothing userState
    ''' identifies the call in the event and for cancellation through the base class, and the base
    ''' class rejects a userState still held by another outstanding call.
    ''' </summary>
    Public Overloads Sub GetUserAccountIdleTimeoutAsync(ByVal username As String, ByVal userState As Object)
        ' The completion delegate is created lazily and cached in this field, so repeated calls
        ' reuse one delegate instead of allocating a new one each time.
        If (Me.GetUserAccountIdleTimeoutOperationCompleted Is Nothing) Then
            Me.GetUserAccountIdleTimeoutOperationCompleted = AddressOf Me.OnGetUserAccountIdleTimeoutOperationCompleted
        End If
        ' InvokeAsync posts the completion through the synchronization context that is current at
        ' this call, so when started on a UI thread the Completed handler runs on that thread.
        Me.InvokeAsync("GetUserAccountIdleTimeout", New Object() {username}, Me.GetUserAccountIdleTimeoutOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the base class's InvokeCompletedEventArgs typed as Object, because the callback is
    ''' a SendOrPostCallback, and turns it into the operation-specific event.
    ''' </summary>
    Private Sub OnGetUserAccountIdleTimeoutOperationCompleted(ByVal arg As Object)
        ' Tests the event's implicit backing delegate, so nothing is cast or allocated when no
        ' handler is attached; in that case the outcome, including any error, is not passed
        ' anywhere.
        If (Not (Me.GetUserAccountIdleTimeoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is the same positional array as in the blocking call, with the flag at index
            ' 0 and the integer at index 1. Error is set instead when the call failed, and
            ' Cancelled when it was cancelled through the base class.
            RaiseEvent GetUserAccountIdleTimeoutCompleted(Me, New GetUserAccountIdleTimeoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A setting operation with no response values: the three arguments become child elements of
    ''' the wrapper in the order given, and the action string is split over two lines only for
    ''' length.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountReauthenticationPer"& _ 
        "iod", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateUserAccountReauthenticationPeriod(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByVal reauthenticationPeriodPresence As EnabledDisabled, ByVal reauthenticationPeriodValue As Integer)
        ' The array returned by Invoke is ignored because the response carries nothing to unpack;
        ' a fault still surfaces as an exception from here.
        Me.Invoke("UpdateUserAccountReauthenticationPeriod", New Object() {username, reauthenticationPeriodPresence, reauthenticationPeriodValue})
    End Sub
    
    ''' <summary>
    ''' The arguments are boxed into the array at this call, so changing the caller's variables
    ''' after Begin does not alter the request.
    ''' </summary>
    Public Function BeginUpdateUserAccountReauthenticationPeriod(ByVal username As String, ByVal reauthenticationPeriodPresence As EnabledDisabled, ByVal reauthenticationPeriodValue As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateUserAccountReauthenticationPeriod", New Object() {username, reauthenticationPeriodPresence, reauthenticationPeriodValue}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Takes the IAsyncResult from the matching Begin call; it returns nothing but rethrows a
    ''' failed request, which is where a caller of the Begin/End pair learns of an error.
    ''' </summary>
    Public Sub EndUpdateUserAccountReauthenticationPeriod(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateUserAccountReauthenticationPeriodAsync(ByVal username As String, ByVal reauthenticationPeriodPresence As EnabledDisabled, ByVal reauthenticationPeriodValue As Integer)
        Me.UpdateUserAccountReauthenticationPeriodAsync(username, reauthenticationPeriodPresence, reauthenticationPeriodValue, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy callback setup as the other Async methods, but the field and handler belong to
    ''' this operation, so completions of different operations stay apart.
    ''' </summary>
    Public Overloads Sub UpdateUserAccountReauthenticationPeriodAsync(ByVal username As String, ByVal reauthenticationPeriodPresence As EnabledDisabled, ByVal reauthenticationPeriodValue As Integer, ByVal userState As Object)
        If (Me.UpdateUserAccountReauthenticationPeriodOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountReauthenticationPeriodOperationCompleted = AddressOf Me.OnUpdateUserAccountReauthenticationPeriodOperationCompleted
        End If
        Me.InvokeAsync("UpdateUserAccountReauthenticationPeriod", New Object() {username, reauthenticationPeriodPresence, reauthenticationPeriodValue}, Me.UpdateUserAccountReauthenticationPeriodOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateUserAccountReauthenticationPeriodOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateUserAccountReauthenticationPeriodCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Update operations have no results to pass on, so the plain AsyncCompletedEventArgs
            ' is enough and invokeArgs.Results is not read.
            RaiseEvent UpdateUserAccountReauthenticationPeriodCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Follows the same shape as GetUserAccountIdleTimeout: the enum comes back in the
    ''' reauthenticationPeriodPresence element and the number comes back as the ByRef output.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountReauthenticationPeri"& _ 
        "od", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountReauthenticationPeriod(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByRef reauthenticationPeriodValue As Integer) As <System.Xml.Serialization.XmlElementAttribute("reauthenticationPeriodPresence")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetUserAccountReauthenticationPeriod", New Object() {username})
        ' For a reply of Disabled and 0 the array is {Disabled, 0}; the 0 lands in
        ' reauthenticationPeriodValue and Disabled is returned.
        reauthenticationPeriodValue = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetUserAccountReauthenticationPeriod(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUserAccountReauthenticationPeriod", New Object() {username}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' End counterpart; its ByRef parameter is assigned only after EndInvoke returns without
    ''' throwing.
    ''' </summary>
    Public Function EndGetUserAccountReauthenticationPeriod(ByVal asyncResult As System.IAsyncResult, ByRef reauthenticationPeriodValue As Integer) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        reauthenticationPeriodValue = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetUserAccountReauthenticationPeriodAsync(ByVal username As String)
        Me.GetUserAccountReauthenticationPeriodAsync(username, Nothing)
    End Sub
    
    Public Overloads Sub GetUserAccountReauthenticationPeriodAsync(ByVal username As String, ByVal userState As Object)
        If (Me.GetUserAccountReauthenticationPeriodOperationCompleted Is Nothing) Then
            Me.GetUserAccountReauthenticationPeriodOperationCompleted = AddressOf Me.OnGetUserAccountReauthenticationPeriodOperationCompleted
        End If
        Me.InvokeAsync("GetUserAccountReauthenticationPeriod", New Object() {username}, Me.GetUserAccountReauthenticationPeriodOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUserAccountReauthenticationPeriodOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountReauthenticationPeriodCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUserAccountReauthenticationPeriodCompleted(Me, New GetUserAccountReauthenticationPeriodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the validity mode together with a free-form string in one request; the string is sent
    ''' as given, with no parsing or formatting on this side, and Nothing goes out as a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountValidity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateUserAccountValidity(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByVal validityMode As ValidityMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal validityString As String)
        ' The order username, validityMode, validityString has to match the child order the
        ' wrapper element expects.
        Me.Invoke("UpdateUserAccountValidity", New Object() {username, validityMode, validityString})
    End Sub
    
    Public Function BeginUpdateUserAccountValidity(ByVal username As String, ByVal validityMode As ValidityMode, ByVal validityString As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateUserAccountValidity", New Object() {username, validityMode, validityString}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateUserAccountValidity(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateUserAccountValidityAsync(ByVal username As String, ByVal validityMode As ValidityMode, ByVal validityString As String)
        Me.UpdateUserAccountValidityAsync(username, validityMode, validityString, Nothing)
    End Sub
    
    Public Overloads Sub UpdateUserAccountValidityAsync(ByVal username As String, ByVal validityMode As ValidityMode, ByVal validityString As String, ByVal userState As Object)
        If (Me.UpdateUserAccountValidityOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountValidityOperationCompleted = AddressOf Me.OnUpdateUserAccountValidityOperationCompleted
        End If
        Me.InvokeAsync("UpdateUserAccountValidity", New Object() {username, validityMode, validityString}, Me.UpdateUserAccountValidityOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateUserAccountValidityOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateUserAccountValidityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateUserAccountValidityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the mode as the result and two strings as ByRef outputs; both strings are nullable
    ''' on the wire, so either may come back as Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountValidity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountValidity(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef subscriptionPlan As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef validityDateTime As String) As <System.Xml.Serialization.XmlElementAttribute("validityMode")> ValidityMode
        ' The request carries only the username; all three values arrive together in one response.
        Dim results() As Object = Me.Invoke("GetUserAccountValidity", New Object() {username})
        ' The indexes follow the ByRef parameters in signature order, so subscriptionPlan is index
        ' 1 and validityDateTime is index 2.
        subscriptionPlan = CType(results(1),String)
        validityDateTime = CType(results(2),String)
        ' The mode is cast last, so both outputs are already set by the time it is returned.
        Return CType(results(0),ValidityMode)
    End Function
    
    Public Function BeginGetUserAccountValidity(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUserAccountValidity", New Object() {username}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same three-element layout as the blocking method, so indexes 1 and 2 are reused unchanged.
    ''' </summary>
    Public Function EndGetUserAccountValidity(ByVal asyncResult As System.IAsyncResult, ByRef subscriptionPlan As String, ByRef validityDateTime As String) As ValidityMode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        subscriptionPlan = CType(results(1),String)
        validityDateTime = CType(results(2),String)
        Return CType(results(0),ValidityMode)
    End Function
    
    Public Overloads Sub GetUserAccountValidityAsync(ByVal username As String)
        Me.GetUserAccountValidityAsync(username, Nothing)
    End Sub
    
    Public Overloads Sub GetUserAccountValidityAsync(ByVal username As String, ByVal userState As Object)
        If (Me.GetUserAccountValidityOperationCompleted Is Nothing) Then
            Me.GetUserAccountValidityOperationCompleted = AddressOf Me.OnGetUserAccountValidityOperationCompleted
        End If
        Me.InvokeAsync("GetUserAccountValidity", New Object() {username}, Me.GetUserAccountValidityOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the three-element result array in this operation's own event args; as with the other
    ''' Get operations, Results is passed whole rather than split here.
    ''' </summary>
    Private Sub OnGetUserAccountValidityOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountValidityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUserAccountValidityCompleted(Me, New GetUserAccountValidityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Changes only the validity mode, without the accompanying string that
    ''' UpdateUserAccountValidity sends.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountValidityMethod", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateUserAccountValidityMethod(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByVal validityMode As ValidityMode)
        Me.Invoke("UpdateUserAccountValidityMethod", New Object() {username, validityMode})
    End Sub
    
    Public Function BeginUpdateUserAccountValidityMethod(ByVal username As String, ByVal validityMode As ValidityMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateUserAccountValidityMethod", New Object() {username, validityMode}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateUserAccountValidityMethod(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateUserAccountValidityMethodAsync(ByVal username As String, ByVal validityMode As ValidityMode)
        Me.UpdateUserAccountValidityMethodAsync(username, validityMode, Nothing)
    End Sub
    
    Public Overloads Sub UpdateUserAccountValidityMethodAsync(ByVal username As String, ByVal validityMode As ValidityMode, ByVal userState As Object)
        If (Me.UpdateUserAccountValidityMethodOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountValidityMethodOperationCompleted = AddressOf Me.OnUpdateUserAccountValidityMethodOperationCompleted
        End If
        Me.InvokeAsync("UpdateUserAccountValidityMethod", New Object() {username, validityMode}, Me.UpdateUserAccountValidityMethodOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateUserAccountValidityMethodOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateUserAccountValidityMethodCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateUserAccountValidityMethodCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads only the mode; unlike GetUserAccountValidity it has no ByRef outputs, so the result
    ''' array has just index 0.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountValidityMethod", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountValidityMethod(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String) As <System.Xml.Serialization.XmlElementAttribute("validityMode")> ValidityMode
        Dim results() As Object = Me.Invoke("GetUserAccountValidityMethod", New Object() {username})
        Return CType(results(0),ValidityMode)
    End Function
    
    Public Function BeginGetUserAccountValidityMethod(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUserAccountValidityMethod", New Object() {username}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' End counterpart with the same single-element layout as the blocking call.
    ''' </summary>
    Public Function EndGetUserAccountValidityMethod(ByVal asyncResult As System.IAsyncResult) As ValidityMode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ValidityMode)
    End Function
    
    Public Overloads Sub GetUserAccountValidityMethodAsync(ByVal username As String)
        Me.GetUserAccountValidityMethodAsync(username, Nothing)
    End Sub
    
    Public Overloads Sub GetUserAccountValidityMethodAsync(ByVal username As String, ByVal userState As Object)
        If (Me.GetUserAccountValidityMethodOperationCompleted Is Nothing) Then
            Me.GetUserAccountValidityMethodOperationCompleted = AddressOf Me.OnGetUserAccountValidityMethodOperationCompleted
        End If
        Me.InvokeAsync("GetUserAccountValidityMethod", New Object() {username}, Me.GetUserAccountValidityMethodOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUserAccountValidityMethodOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountValidityMethodCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUserAccountValidityMethodCompleted(Me, New GetUserAccountValidityMethodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the plan name alone; both strings are nullable, so a Nothing planName is sent as nil
    ''' rather than omitted.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountValiditySubscripti"& _ 
        "onPlan", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateUserAccountValiditySubscriptionPlan(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String)
        Me.Invoke("UpdateUserAccountValiditySubscriptionPlan", New Object() {username, planName})
    End Sub
    
    Public Function BeginUpdateUserAccountValiditySubscriptionPlan(ByVal username As String, ByVal planName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateUserAccountValiditySubscriptionPlan", New Object() {username, planName}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateUserAccountValiditySubscriptionPlan(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateUserAccountValiditySubscriptionPlanAsync(ByVal username As String, ByVal planName As String)
        Me.UpdateUserAccountValiditySubscriptionPlanAsync(username, planName, Nothing)
    End Sub
    
    Public Overloads Sub UpdateUserAccountValiditySubscriptionPlanAsync(ByVal username As String, ByVal planName As String, ByVal userState As Object)
        If (Me.UpdateUserAccountValiditySubscriptionPlanOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountValiditySubscriptionPlanOperationCompleted = AddressOf Me.OnUpdateUserAccountValiditySubscriptionPlanOperationCompleted
        End If
        Me.InvokeAsync("UpdateUserAccountValiditySubscriptionPlan", New Object() {username, planName}, Me.UpdateUserAccountValiditySubscriptionPlanOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateUserAccountValiditySubscriptionPlanOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateUserAccountValiditySubscriptionPlanCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateUserAccountValiditySubscriptionPlanCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The string result is read from the planName element and may be Nothing when the service
    ''' returns nil.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountValiditySubscriptionPl"& _ 
        "an", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountValiditySubscriptionPlan(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String) As <System.Xml.Serialization.XmlElementAttribute("planName", IsNullable:=true)> String
        Dim results() As Object = Me.Invoke("GetUserAccountValiditySubscriptionPlan", New Object() {username})
        ' With no ByRef outputs the return value is the only element, at index 0; CType on a
        ' Nothing entry yields Nothing rather than throwing.
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetUserAccountValiditySubscriptionPlan(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUserAccountValiditySubscriptionPlan", New Object() {username}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same single-element unpack as the blocking call, done after EndInvoke has rethrown any
    ''' failure.
    ''' </summary>
    Public Function EndGetUserAccountValiditySubscriptionPlan(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetUserAccountValiditySubscriptionPlanAsync(ByVal username As String)
        Me.GetUserAccountValiditySubscriptionPlanAsync(username, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy callback pattern; the completed event args receive the one-element Results array
    ''' holding the plan name.
    ''' </summary>
    Public Overloads Sub GetUserAccountValiditySubscriptionPlanAsync(ByVal username As String, ByVal userState As Object)
        If (Me.GetUserAccountValiditySubscriptionPlanOperationCompleted Is Nothing) Then
            Me.GetUserAccountValiditySubscriptionPlanOperationCompleted = AddressOf Me.OnGetUserAccountValiditySubscriptionPlanOperationCompleted
        End If
        Me.InvokeAsync("GetUserAccountValiditySubscriptionPlan", New Object() {username}, Me.GetUserAccountValiditySubscriptionPlanOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUserAccountValiditySubscriptionPlanOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountValiditySubscriptionPlanCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUserAccountValiditySubscriptionPlanCompleted(Me, New GetUserAccountValiditySubscriptionPlanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the date-time as a plain string, so its format is whatever the caller passes; no
    ''' conversion or validation happens on this side.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountValidityDateTime", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateUserAccountValidityDateTime(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal [dateTime] As String)
        ' The brackets only escape the identifier in Visual Basic; the argument is still
        ' serialized as an element named dateTime.
        Me.Invoke("UpdateUserAccountValidityDateTime", New Object() {username, [dateTime]})
    End Sub
    
    ''' <summary>
    ''' Begin form for the date-time update; the IAsyncResult it returns goes to
    ''' EndUpdateUserAccountValidityDateTime.
    ''' </summary>
    Public Function BeginUpdateUserAccountValidityDateTime(ByVal username As String, ByVal [dateTime] As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateUserAccountValidityDateTime", New Object() {username, [dateTime]}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any fault from the request; there is no value to return.
    ''' </summary>
    Public Sub EndUpdateUserAccountValidityDateTime(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
End Class
