' Client-side SOAP calls that read and change per-plan online time and validity-period settings on
' a remote service, most operations offered in three calling styles. The blocking form hands an
' argument array to Invoke and unpacks the returned object array by position. The Begin/End pair
' splits the same call around an IAsyncResult. The ...Async overloads start the call with
' InvokeAsync and report back through a Completed event raised by a private handler. Each style
' names its operation by the exact string of the blocking method, whose SOAP attribute supplies
' the action, namespaces and literal wrapped encoding that the other styles reuse.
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
    Public Overloads Sub UpdateSubscriptionPlanValidityPeriodStateAsync(ByVal planName As String, ByVal validityPeriodState As EnabledDisabled, ByVal userState As Object)
        ' The completion delegate is created only on the first asynchronous call and kept in a
        ' field, so later calls on this proxy reuse that one delegate instead of binding a new one
        ' each time.
        If (Me.UpdateSubscriptionPlanValidityPeriodStateOperationCompleted Is Nothing) Then
            Me.UpdateSubscriptionPlanValidityPeriodStateOperationCompleted = AddressOf Me.OnUpdateSubscriptionPlanValidityPeriodStateOperationCompleted
        End If
        ' The array follows the parameter order, planName then validityPeriodState, because the
        ' request elements are written by position. userState is passed unchanged to the
        ' completion handler so a caller can tell overlapping calls apart.
        Me.InvokeAsync("UpdateSubscriptionPlanValidityPeriodState", New Object() {planName, validityPeriodState}, Me.UpdateSubscriptionPlanValidityPeriodStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSubscriptionPlanValidityPeriodStateOperationCompleted(ByVal arg As Object)
        ' The event's backing field is Nothing when no handler is attached, so this check skips
        ' building event arguments nobody would receive. It runs at completion time, so a handler
        ' added after the call started is still notified.
        If (Not (Me.UpdateSubscriptionPlanValidityPeriodStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no data, so only the error, the cancellation flag and the user
            ' state are forwarded. A SOAP fault arrives here in Error rather than as a thrown
            ' exception.
            RaiseEvent UpdateSubscriptionPlanValidityPeriodStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanOnlineTimeState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanOnlineTimeState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String) As <System.Xml.Serialization.XmlElementAttribute("onlineTimeState")> EnabledDisabled
        ' Invoke blocks until the reply arrives and throws on a SOAP fault or transport error. It
        ' finds this method's SOAP attribute by the name string, so the string and the method name
        ' must stay identical; renaming one without the other breaks the call.
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanOnlineTimeState", New Object() {planName})
        ' The reply holds a single value, the onlineTimeState element, at index 0; CType turns the
        ' boxed object back into the enum.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSubscriptionPlanOnlineTimeState(ByVal planName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This starts the same operation without blocking. The returned IAsyncResult must later be
        ' handed to EndGetSubscriptionPlanOnlineTimeState to collect the value or the error.
        Return Me.BeginInvoke("GetSubscriptionPlanOnlineTimeState", New Object() {planName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSubscriptionPlanOnlineTimeState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke waits if the call has not finished yet and rethrows any fault the call
        ' produced, so errors from the Begin side surface here and not in the callback.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanOnlineTimeStateAsync(ByVal planName As String)
        ' With Nothing as user state, completion events from overlapping calls made through this
        ' overload can't be told apart by UserState.
        Me.GetSubscriptionPlanOnlineTimeStateAsync(planName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanOnlineTimeStateAsync(ByVal planName As String, ByVal userState As Object)
        ' The field is per operation, so each operation keeps its own completion delegate and its
        ' own event.
        If (Me.GetSubscriptionPlanOnlineTimeStateOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanOnlineTimeStateOperationCompleted = AddressOf Me.OnGetSubscriptionPlanOnlineTimeStateOperationCompleted
        End If
        ' Only planName is sent. InvokeAsync returns at once, and the handler below runs when the
        ' reply or an error arrives, posted back to the context in which this call was made.
        Me.InvokeAsync("GetSubscriptionPlanOnlineTimeState", New Object() {planName}, Me.GetSubscriptionPlanOnlineTimeStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSubscriptionPlanOnlineTimeStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSubscriptionPlanOnlineTimeStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update operations, this one passes invokeArgs.Results into its event
            ' arguments so the returned state reaches the handler.
            RaiseEvent GetSubscriptionPlanOnlineTimeStateCompleted(Me, New GetSubscriptionPlanOnlineTimeStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanValidityPeriodSt"& _ 
        "ate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanValidityPeriodState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String) As <System.Xml.Serialization.XmlElementAttribute("validityPeriodState")> EnabledDisabled
        ' planName is marked IsNullable, so passing Nothing sends an explicit nil element instead
        ' of leaving the element out. The action string in the attribute is split across two lines
        ' with & but forms one constant.
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanValidityPeriodState", New Object() {planName})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSubscriptionPlanValidityPeriodState(ByVal planName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This pairs with EndGetSubscriptionPlanValidityPeriodState, which must receive this same
        ' IAsyncResult.
        Return Me.BeginInvoke("GetSubscriptionPlanValidityPeriodState", New Object() {planName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSubscriptionPlanValidityPeriodState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Index 0 is read just as in the blocking form, since both styles get the same array of
        ' reply values.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanValidityPeriodStateAsync(ByVal planName As String)
        ' This overload forwards with no user state.
        Me.GetSubscriptionPlanValidityPeriodStateAsync(planName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanValidityPeriodStateAsync(ByVal planName As String, ByVal userState As Object)
        If (Me.GetSubscriptionPlanValidityPeriodStateOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanValidityPeriodStateOperationCompleted = AddressOf Me.OnGetSubscriptionPlanValidityPeriodStateOperationCompleted
        End If
        ' The operation name string matches the blocking method, so the asynchronous call reuses
        ' that method's SOAP settings.
        Me.InvokeAsync("GetSubscriptionPlanValidityPeriodState", New Object() {planName}, Me.GetSubscriptionPlanValidityPeriodStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSubscriptionPlanValidityPeriodStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSubscriptionPlanValidityPeriodStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error, Cancelled and UserState are copied from the framework's completion arguments,
            ' and Results goes into the operation-specific event arguments.
            RaiseEvent GetSubscriptionPlanValidityPeriodStateCompleted(Me, New GetSubscriptionPlanValidityPeriodStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSubscriptionPlanOnlineTime", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSubscriptionPlanOnlineTime(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByVal onlineTime As Integer, ByVal onlineTimeUnit As TimeUnit)
        ' Invoke's return value is discarded because this operation has no output, but a fault
        ' still throws here. onlineTime gets no range check: any Integer, zero or negative
        ' included, is sent as given, and its meaning depends on onlineTimeUnit.
        Me.Invoke("UpdateSubscriptionPlanOnlineTime", New Object() {planName, onlineTime, onlineTimeUnit})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSubscriptionPlanOnlineTime(ByVal planName As String, ByVal onlineTime As Integer, ByVal onlineTimeUnit As TimeUnit, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Integers and enums are boxed into the array when Begin runs, so changing the caller's
        ' variables afterwards does not alter the request.
        Return Me.BeginInvoke("UpdateSubscriptionPlanOnlineTime", New Object() {planName, onlineTime, onlineTimeUnit}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSubscriptionPlanOnlineTime(ByVal asyncResult As System.IAsyncResult)
        ' Nothing comes back, but this call is still how the caller learns whether the update
        ' failed, because EndInvoke rethrows the fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanOnlineTimeAsync(ByVal planName As String, ByVal onlineTime As Integer, ByVal onlineTimeUnit As TimeUnit)
        ' This overload forwards with Nothing as user state.
        Me.UpdateSubscriptionPlanOnlineTimeAsync(planName, onlineTime, onlineTimeUnit, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanOnlineTimeAsync(ByVal planName As String, ByVal onlineTime As Integer, ByVal onlineTimeUnit As TimeUnit, ByVal userState As Object)
        If (Me.UpdateSubscriptionPlanOnlineTimeOperationCompleted Is Nothing) Then
            Me.UpdateSubscriptionPlanOnlineTimeOperationCompleted = AddressOf Me.OnUpdateSubscriptionPlanOnlineTimeOperationCompleted
        End If
        ' The three values go out in the same order as in the blocking and Begin forms.
        Me.InvokeAsync("UpdateSubscriptionPlanOnlineTime", New Object() {planName, onlineTime, onlineTimeUnit}, Me.UpdateSubscriptionPlanOnlineTimeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSubscriptionPlanOnlineTimeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSubscriptionPlanOnlineTimeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results are forwarded, only completion status, since the update has no reply
            ' values.
            RaiseEvent UpdateSubscriptionPlanOnlineTimeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanOnlineTime", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanOnlineTime(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByRef onlineTimeUnit As TimeUnit) As <System.Xml.Serialization.XmlElementAttribute("onlineTime")> Integer
        ' Only planName is in the request. onlineTimeUnit is ByRef but not in the argument array,
        ' so any value the caller passes in is ignored and then overwritten.
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanOnlineTime", New Object() {planName})
        ' The unit element follows onlineTime in the reply and lands at index 1. For a reply of 30
        ' with some unit, results is {30, unit}: the unit is written back to the caller and 30 is
        ' returned.
        onlineTimeUnit = CType(results(1),TimeUnit)
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSubscriptionPlanOnlineTime(ByVal planName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form has no unit parameter because nothing about the unit is sent; the unit
        ' comes back only through EndGetSubscriptionPlanOnlineTime.
        Return Me.BeginInvoke("GetSubscriptionPlanOnlineTime", New Object() {planName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSubscriptionPlanOnlineTime(ByVal asyncResult As System.IAsyncResult, ByRef onlineTimeUnit As TimeUnit) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The layout is the same as in the blocking form, with the value at 0 and the unit at 1.
        onlineTimeUnit = CType(results(1),TimeUnit)
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanOnlineTimeAsync(ByVal planName As String)
        ' This overload forwards with no user state.
        Me.GetSubscriptionPlanOnlineTimeAsync(planName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanOnlineTimeAsync(ByVal planName As String, ByVal userState As Object)
        If (Me.GetSubscriptionPlanOnlineTimeOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanOnlineTimeOperationCompleted = AddressOf Me.OnGetSubscriptionPlanOnlineTimeOperationCompleted
        End If
        ' Only planName is sent; the time and its unit both come back in the completion results.
        Me.InvokeAsync("GetSubscriptionPlanOnlineTime", New Object() {planName}, Me.GetSubscriptionPlanOnlineTimeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSubscriptionPlanOnlineTimeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSubscriptionPlanOnlineTimeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event arguments get the whole two-element Results array, so the handler can
            ' reach both the time and its unit.
            RaiseEvent GetSubscriptionPlanOnlineTimeCompleted(Me, New GetSubscriptionPlanOnlineTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSubscriptionPlanValidityPeri"& _ 
        "odMethodState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSubscriptionPlanValidityPeriodMethodState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByVal validityPeriodMethod As ValidityPeriodMethod, ByVal state As EnabledDisabled)
        ' Three values are sent: the plan, which validity-period method to change, and that
        ' method's new state, all by position.
        Me.Invoke("UpdateSubscriptionPlanValidityPeriodMethodState", New Object() {planName, validityPeriodMethod, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSubscriptionPlanValidityPeriodMethodState(ByVal planName As String, ByVal validityPeriodMethod As ValidityPeriodMethod, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array must match the blocking form's order, because both styles share the
        ' same SOAP parameter description.
        Return Me.BeginInvoke("UpdateSubscriptionPlanValidityPeriodMethodState", New Object() {planName, validityPeriodMethod, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSubscriptionPlanValidityPeriodMethodState(ByVal asyncResult As System.IAsyncResult)
        ' This call surfaces any fault from the update; there is no value to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanValidityPeriodMethodStateAsync(ByVal planName As String, ByVal validityPeriodMethod As ValidityPeriodMethod, ByVal state As EnabledDisabled)
        ' This overload forwards with Nothing as user state.
        Me.UpdateSubscriptionPlanValidityPeriodMethodStateAsync(planName, validityPeriodMethod, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanValidityPeriodMethodStateAsync(ByVal planName As String, ByVal validityPeriodMethod As ValidityPeriodMethod, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateSubscriptionPlanValidityPeriodMethodStateOperationCompleted Is Nothing) Then
            Me.UpdateSubscriptionPlanValidityPeriodMethodStateOperationCompleted = AddressOf Me.OnUpdateSubscriptionPlanValidityPeriodMethodStateOperationCompleted
        End If
        ' Uses its own completion delegate field, separate from the getter for the same method
        ' state.
        Me.InvokeAsync("UpdateSubscriptionPlanValidityPeriodMethodState", New Object() {planName, validityPeriodMethod, state}, Me.UpdateSubscriptionPlanValidityPeriodMethodStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSubscriptionPlanValidityPeriodMethodStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSubscriptionPlanValidityPeriodMethodStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and user state are reported, as for the other updates.
            RaiseEvent UpdateSubscriptionPlanValidityPeriodMethodStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanValidityPeriodMe"& _ 
        "thodState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanValidityPeriodMethodState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByVal validityPeriodMethod As ValidityPeriodMethod) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Unlike the other getters, this one sends two arguments. The method argument picks which
        ' state the reply describes, and that state comes back as the state element at index 0.
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanValidityPeriodMethodState", New Object() {planName, validityPeriodMethod})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSubscriptionPlanValidityPeriodMethodState(ByVal planName As String, ByVal validityPeriodMethod As ValidityPeriodMethod, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Both planName and validityPeriodMethod must be given again here, because the request is
        ' built entirely from this array.
        Return Me.BeginInvoke("GetSubscriptionPlanValidityPeriodMethodState", New Object() {planName, validityPeriodMethod}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSubscriptionPlanValidityPeriodMethodState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The same single value at index 0 as in the blocking form.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanValidityPeriodMethodStateAsync(ByVal planName As String, ByVal validityPeriodMethod As ValidityPeriodMethod)
        ' This overload forwards with no user state.
        Me.GetSubscriptionPlanValidityPeriodMethodStateAsync(planName, validityPeriodMethod, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanValidityPeriodMethodStateAsync(ByVal planName As String, ByVal validityPeriodMethod As ValidityPeriodMethod, ByVal userState As Object)
        If (Me.GetSubscriptionPlanValidityPeriodMethodStateOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanValidityPeriodMethodStateOperationCompleted = AddressOf Me.OnGetSubscriptionPlanValidityPeriodMethodStateOperationCompleted
        End If
        ' Both request values go into the array in parameter order, then the call returns at once.
        Me.InvokeAsync("GetSubscriptionPlanValidityPeriodMethodState", New Object() {planName, validityPeriodMethod}, Me.GetSubscriptionPlanValidityPeriodMethodStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSubscriptionPlanValidityPeriodMethodStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSubscriptionPlanValidityPeriodMethodStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carries the returned state to the handler through the typed event arguments.
            RaiseEvent GetSubscriptionPlanValidityPeriodMethodStateCompleted(Me, New GetSubscriptionPlanValidityPeriodMethodStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSubscriptionPlanValidityPeri"& _ 
        "odFor", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSubscriptionPlanValidityPeriodFor(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByVal forTime As Integer, ByVal forTimeUnit As TimeUnit)
        ' forTime and forTimeUnit go out as a pair, like onlineTime and its unit. forTime gets no
        ' range check before it is sent.
        Me.Invoke("UpdateSubscriptionPlanValidityPeriodFor", New Object() {planName, forTime, forTimeUnit})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSubscriptionPlanValidityPeriodFor(ByVal planName As String, ByVal forTime As Integer, ByVal forTimeUnit As TimeUnit, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The three values are captured in the array now, in the same order as the blocking form.
        Return Me.BeginInvoke("UpdateSubscriptionPlanValidityPeriodFor", New Object() {planName, forTime, forTimeUnit}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSubscriptionPlanValidityPeriodFor(ByVal asyncResult As System.IAsyncResult)
        ' Needed even with no return value, so that a failed update is seen as an exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanValidityPeriodForAsync(ByVal planName As String, ByVal forTime As Integer, ByVal forTimeUnit As TimeUnit)
        ' This overload forwards with Nothing as user state.
        Me.UpdateSubscriptionPlanValidityPeriodForAsync(planName, forTime, forTimeUnit, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanValidityPeriodForAsync(ByVal planName As String, ByVal forTime As Integer, ByVal forTimeUnit As TimeUnit, ByVal userState As Object)
        If (Me.UpdateSubscriptionPlanValidityPeriodForOperationCompleted Is Nothing) Then
            Me.UpdateSubscriptionPlanValidityPeriodForOperationCompleted = AddressOf Me.OnUpdateSubscriptionPlanValidityPeriodForOperationCompleted
        End If
        ' The completion delegate field is set just above on first use, so this call always passes
        ' a non-Nothing callback.
        Me.InvokeAsync("UpdateSubscriptionPlanValidityPeriodFor", New Object() {planName, forTime, forTimeUnit}, Me.UpdateSubscriptionPlanValidityPeriodForOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSubscriptionPlanValidityPeriodForOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSubscriptionPlanValidityPeriodForCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Completion status only, since this update returns nothing.
            RaiseEvent UpdateSubscriptionPlanValidityPeriodForCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanValidityPeriodFo"& _ 
        "r", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanValidityPeriodFor(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByRef forTimeUnit As TimeUnit) As <System.Xml.Serialization.XmlElementAttribute("forTime")> Integer
        ' Only planName is sent. forTimeUnit is output only, so its incoming value is ignored.
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanValidityPeriodFor", New Object() {planName})
        ' The reply order is forTime then its unit. For example, a reply of 7 with some unit gives
        ' {7, unit}, so the unit is written here and 7 is returned below.
        forTimeUnit = CType(results(1),TimeUnit)
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSubscriptionPlanValidityPeriodFor(ByVal planName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' There is no unit parameter here; the unit is delivered by
        ' EndGetSubscriptionPlanValidityPeriodFor.
        Return Me.BeginInvoke("GetSubscriptionPlanValidityPeriodFor", New Object() {planName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSubscriptionPlanValidityPeriodFor(ByVal asyncResult As System.IAsyncResult, ByRef forTimeUnit As TimeUnit) As Integer
        ' EndInvoke rethrows any fault before either index is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        forTimeUnit = CType(results(1),TimeUnit)
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanValidityPeriodForAsync(ByVal planName As String)
        ' This overload forwards with no user state.
        Me.GetSubscriptionPlanValidityPeriodForAsync(planName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanValidityPeriodForAsync(ByVal planName As String, ByVal userState As Object)
        If (Me.GetSubscriptionPlanValidityPeriodForOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanValidityPeriodForOperationCompleted = AddressOf Me.OnGetSubscriptionPlanValidityPeriodForOperationCompleted
        End If
        ' Only planName is sent; both reply values arrive later through the event.
        Me.InvokeAsync("GetSubscriptionPlanValidityPeriodFor", New Object() {planName}, Me.GetSubscriptionPlanValidityPeriodForOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSubscriptionPlanValidityPeriodForOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSubscriptionPlanValidityPeriodForCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array, time and unit, is handed to the typed event arguments.
            RaiseEvent GetSubscriptionPlanValidityPeriodForCompleted(Me, New GetSubscriptionPlanValidityPeriodForCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSubscriptionPlanValidityPeri"& _ 
        "odBetween", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSubscriptionPlanValidityPeriodBetween(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal betweenStart As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal betweenEnd As String)
        ' Both bounds are plain strings that are sent as given, and each is marked IsNullable, so
        ' a Nothing bound goes out as an explicit nil element rather than being dropped. No check
        ' of their format or order is made before sending.
        Me.Invoke("UpdateSubscriptionPlanValidityPeriodBetween", New Object() {planName, betweenStart, betweenEnd})
    End Sub
    
End Class
