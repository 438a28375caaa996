' Wraps eight SOAP operations of a remote service, each in three calling styles built on the
' SoapHttpClientProtocol base: a blocking method over Invoke, a Begin/End pair over BeginInvoke
' and EndInvoke, and event-based Async overloads over InvokeAsync. All styles pass the same
' operation name string. The base matches that name to the blocking method carrying the SOAP
' attribute to find the action, namespaces and parameter mapping. Arguments go out as an object
' array in that method's parameter order. Replies come back as an array holding the return value
' first, then the ByRef outputs in declaration order.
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
    ''' Document/literal and wrapped: the request body is one element named after the operation, in
    ''' the request namespace, holding a vscName child. With IsNullable set, a Nothing vscName is
    ''' sent as an xsi:nil element rather than left out. The XmlArray and XmlArrayItem attributes on
    ''' the return type read a result element whose item children become the returned array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigMACAddressAccessList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigMACAddressAccessList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlArrayItemAttribute("item"),  _
        System.Xml.Serialization.XmlArrayAttribute("result")> GetLocalConfigMACAddressAccessListResponseResult()
        ' Invoke blocks until the reply arrives and throws if the call fails, a SOAP fault
        ' included, so on failure no value is returned at all.
        Dim results() As Object = Me.Invoke("GetLocalConfigMACAddressAccessList", New Object() {vscName})
        ' This operation has no ByRef outputs, so index 0 is the only reply entry read.
        Return CType(results(0),GetLocalConfigMACAddressAccessListResponseResult())
    End Function
    
    ''' <summary>
    ''' Starts the same operation without blocking. The callback runs when the call finishes, and
    ''' asyncState comes back on the returned IAsyncResult, which must later go to
    ''' EndGetLocalConfigMACAddressAccessList.
    ''' </summary>
    Public Function BeginGetLocalConfigMACAddressAccessList(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalConfigMACAddressAccessList", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Function EndGetLocalConfigMACAddressAccessList(ByVal asyncResult As System.IAsyncResult) As GetLocalConfigMACAddressAccessListResponseResult()
        ' Must receive the IAsyncResult from the matching Begin call. EndInvoke waits if the call
        ' is still running and rethrows any failure here rather than in the callback.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetLocalConfigMACAddressAccessListResponseResult())
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so the Completed event reports a UserState of Nothing and
    ''' cannot tell this call apart from others by state.
    ''' </summary>
    Public Overloads Sub GetLocalConfigMACAddressAccessListAsync(ByVal vscName As String)
        Me.GetLocalConfigMACAddressAccessListAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub GetLocalConfigMACAddressAccessListAsync(ByVal vscName As String, ByVal userState As Object)
        ' The completion delegate is built only on the first Async call and then reused, so every
        ' later call for this operation shares one delegate and one handler.
        If (Me.GetLocalConfigMACAddressAccessListOperationCompleted Is Nothing) Then
            Me.GetLocalConfigMACAddressAccessListOperationCompleted = AddressOf Me.OnGetLocalConfigMACAddressAccessListOperationCompleted
        End If
        ' InvokeAsync returns at once. When the call ends, the base calls the cached delegate with
        ' an InvokeCompletedEventArgs, posted through the synchronization context captured when
        ' the call started.
        Me.InvokeAsync("GetLocalConfigMACAddressAccessList", New Object() {vscName}, Me.GetLocalConfigMACAddressAccessListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Takes Object because of the delegate signature; the cast below relies on InvokeAsync passing
    ''' an InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnGetLocalConfigMACAddressAccessListOperationCompleted(ByVal arg As Object)
        ' With no subscriber, both the result and any error are dropped silently. Subscribe to
        ' GetLocalConfigMACAddressAccessListCompleted before calling the Async method to see
        ' either.
        If (Not (Me.GetLocalConfigMACAddressAccessListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is the whole reply array, so the event args see the same layout the End
            ' method reads, with the list at index 0. Error and Cancelled are forwarded unchanged,
            ' so subscribers should check them before reading a result.
            RaiseEvent GetLocalConfigMACAddressAccessListCompleted(Me, New GetLocalConfigMACAddressAccessListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action string is split over two literals that join with no space. The joined value must
    ''' match the action the service expects. interimUpdate and the EnabledDisabled state are value
    ''' types, so they are always sent; XmlSerializer writes the enum as a member name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigDefaultUserAccountingIn" &
        "terimUpdate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigDefaultUserAccountingInterimUpdate(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, ByVal interimUpdate As Integer, ByVal state As EnabledDisabled)
        ' The operation returns nothing and the reply array is discarded. A thrown exception is
        ' therefore the only sign that the update was not applied.
        Me.Invoke("UpdateLocalConfigDefaultUserAccountingInterimUpdate", New Object() {vscName, userProfile, interimUpdate, state})
    End Sub
    
    Public Function BeginUpdateLocalConfigDefaultUserAccountingInterimUpdate(ByVal vscName As String, ByVal userProfile As String, ByVal interimUpdate As Integer, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same argument order as the blocking method, because positions in the array, not
        ' names, bind values to parameters.
        Return Me.BeginInvoke("UpdateLocalConfigDefaultUserAccountingInterimUpdate", New Object() {vscName, userProfile, interimUpdate, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalConfigDefaultUserAccountingInterimUpdate(ByVal asyncResult As System.IAsyncResult)
        ' Even with no result, EndInvoke must be called to learn whether the update failed, since
        ' any exception is held until then.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserAccountingInterimUpdateAsync(ByVal vscName As String, ByVal userProfile As String, ByVal interimUpdate As Integer, ByVal state As EnabledDisabled)
        ' Delegates to the five-argument overload with a UserState of Nothing.
        Me.UpdateLocalConfigDefaultUserAccountingInterimUpdateAsync(vscName, userProfile, interimUpdate, state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserAccountingInterimUpdateAsync(ByVal vscName As String, ByVal userProfile As String, ByVal interimUpdate As Integer, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateLocalConfigDefaultUserAccountingInterimUpdateOperationCompleted Is Nothing) Then
            ' Lazily creates this operation's cached delegate, as the other Async methods do for
            ' theirs.
            Me.UpdateLocalConfigDefaultUserAccountingInterimUpdateOperationCompleted = AddressOf Me.OnUpdateLocalConfigDefaultUserAccountingInterimUpdateOperationCompleted
        End If
        ' The array must match the blocking method's order: vscName, userProfile, interimUpdate,
        ' state.
        Me.InvokeAsync("UpdateLocalConfigDefaultUserAccountingInterimUpdate", New Object() {vscName, userProfile, interimUpdate, state}, Me.UpdateLocalConfigDefaultUserAccountingInterimUpdateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalConfigDefaultUserAccountingInterimUpdateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalConfigDefaultUserAccountingInterimUpdateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A void operation has no Results to forward, so the plain AsyncCompletedEventArgs
            ' carries only Error, Cancelled and UserState.
            RaiseEvent UpdateLocalConfigDefaultUserAccountingInterimUpdateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns two values: the interimUpdate element becomes the function result, and state is
    ''' filled through ByRef. Only vscName and userProfile are sent, so whatever the caller puts in
    ''' state beforehand is ignored and overwritten.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigDefaultUserAccountingInt" &
        "erimUpdate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigDefaultUserAccountingInterimUpdate(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, ByRef state As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("interimUpdate")> Integer
        ' The request array holds only the two inputs; the ByRef state is not part of it.
        Dim results() As Object = Me.Invoke("GetLocalConfigDefaultUserAccountingInterimUpdate", New Object() {vscName, userProfile})
        ' The reply layout is results(0) = interimUpdate and results(1) = state. For example, a
        ' reply array of {300, s} sets state to s and returns 300.
        state = CType(results(1),EnabledDisabled)
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetLocalConfigDefaultUserAccountingInterimUpdate(ByVal vscName As String, ByVal userProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form has no state parameter; the value comes back only through the End
        ' method's ByRef argument.
        Return Me.BeginInvoke("GetLocalConfigDefaultUserAccountingInterimUpdate", New Object() {vscName, userProfile}, callback, asyncState)
    End Function
    
    Public Function EndGetLocalConfigDefaultUserAccountingInterimUpdate(ByVal asyncResult As System.IAsyncResult, ByRef state As EnabledDisabled) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Reads the same two-slot layout as the blocking method, so both must change together if
        ' the reply shape changes.
        state = CType(results(1),EnabledDisabled)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetLocalConfigDefaultUserAccountingInterimUpdateAsync(ByVal vscName As String, ByVal userProfile As String)
        ' Forwards with a UserState of Nothing.
        Me.GetLocalConfigDefaultUserAccountingInterimUpdateAsync(vscName, userProfile, Nothing)
    End Sub
    
    Public Overloads Sub GetLocalConfigDefaultUserAccountingInterimUpdateAsync(ByVal vscName As String, ByVal userProfile As String, ByVal userState As Object)
        If (Me.GetLocalConfigDefaultUserAccountingInterimUpdateOperationCompleted Is Nothing) Then
            Me.GetLocalConfigDefaultUserAccountingInterimUpdateOperationCompleted = AddressOf Me.OnGetLocalConfigDefaultUserAccountingInterimUpdateOperationCompleted
        End If
        ' Only the two inputs are sent. The state output reaches subscribers only through the
        ' completed event args.
        Me.InvokeAsync("GetLocalConfigDefaultUserAccountingInterimUpdate", New Object() {vscName, userProfile}, Me.GetLocalConfigDefaultUserAccountingInterimUpdateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigDefaultUserAccountingInterimUpdateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigDefaultUserAccountingInterimUpdateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The custom args receive the full Results array, so they can expose both
            ' interimUpdate at index 0 and state at index 1.
            RaiseEvent GetLocalConfigDefaultUserAccountingInterimUpdateCompleted(Me, New GetLocalConfigDefaultUserAccountingInterimUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends eight values after the two nullable strings. Packet counts are Integer and byte counts
    ''' are ULong, and XmlSerializer writes the ULong values as unsigned 64-bit numbers.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigDefaultUserQuota", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigDefaultUserQuota(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, ByVal maxOutputPackets As Integer, ByVal maxInputPackets As Integer, ByVal maxOutputBytes As ULong, ByVal maxInputBytes As ULong, ByVal maxTotalPackets As Integer, ByVal maxTotalBytes As ULong)
        ' Array positions bind values to parameters. Swapping two entries of the same type, such
        ' as maxOutputPackets and maxInputPackets, would still compile and would send the wrong
        ' values.
        Me.Invoke("UpdateLocalConfigDefaultUserQuota", New Object() {vscName, userProfile, maxOutputPackets, maxInputPackets, maxOutputBytes, maxInputBytes, maxTotalPackets, maxTotalBytes})
    End Sub
    
    Public Function BeginUpdateLocalConfigDefaultUserQuota(ByVal vscName As String, ByVal userProfile As String, ByVal maxOutputPackets As Integer, ByVal maxInputPackets As Integer, ByVal maxOutputBytes As ULong, ByVal maxInputBytes As ULong, ByVal maxTotalPackets As Integer, ByVal maxTotalBytes As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Keeps the exact argument order of the blocking method.
        Return Me.BeginInvoke("UpdateLocalConfigDefaultUserQuota", New Object() {vscName, userProfile, maxOutputPackets, maxInputPackets, maxOutputBytes, maxInputBytes, maxTotalPackets, maxTotalBytes}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalConfigDefaultUserQuota(ByVal asyncResult As System.IAsyncResult)
        ' Call this even though nothing is returned; it is where a failed update surfaces.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserQuotaAsync(ByVal vscName As String, ByVal userProfile As String, ByVal maxOutputPackets As Integer, ByVal maxInputPackets As Integer, ByVal maxOutputBytes As ULong, ByVal maxInputBytes As ULong, ByVal maxTotalPackets As Integer, ByVal maxTotalBytes As ULong)
        ' Forwards with a UserState of Nothing.
        Me.UpdateLocalConfigDefaultUserQuotaAsync(vscName, userProfile, maxOutputPackets, maxInputPackets, maxOutputBytes, maxInputBytes, maxTotalPackets, maxTotalBytes, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserQuotaAsync(ByVal vscName As String, ByVal userProfile As String, ByVal maxOutputPackets As Integer, ByVal maxInputPackets As Integer, ByVal maxOutputBytes As ULong, ByVal maxInputBytes As ULong, ByVal maxTotalPackets As Integer, ByVal maxTotalBytes As ULong, ByVal userState As Object)
        If (Me.UpdateLocalConfigDefaultUserQuotaOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigDefaultUserQuotaOperationCompleted = AddressOf Me.OnUpdateLocalConfigDefaultUserQuotaOperationCompleted
        End If
        ' Same eight-value order as the blocking call; the cached delegate is set up just above on
        ' first use.
        Me.InvokeAsync("UpdateLocalConfigDefaultUserQuota", New Object() {vscName, userProfile, maxOutputPackets, maxInputPackets, maxOutputBytes, maxInputBytes, maxTotalPackets, maxTotalBytes}, Me.UpdateLocalConfigDefaultUserQuotaOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalConfigDefaultUserQuotaOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalConfigDefaultUserQuotaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results to pass on, only error, cancellation and state.
            RaiseEvent UpdateLocalConfigDefaultUserQuotaCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' maxOutputPackets is returned as the function value, read from the element of that name. The
    ''' other five quota values come back through ByRef in the order they are declared, and the
    ''' ByRef inputs are not sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigDefaultUserQuota", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigDefaultUserQuota(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, ByRef maxInputPackets As Integer, ByRef maxOutputBytes As ULong, ByRef maxInputBytes As ULong, ByRef maxTotalPackets As Integer, ByRef maxTotalBytes As ULong) As <System.Xml.Serialization.XmlElementAttribute("maxOutputPackets")> Integer
        ' Only vscName and userProfile go out; the five ByRef arguments are pure outputs.
        Dim results() As Object = Me.Invoke("GetLocalConfigDefaultUserQuota", New Object() {vscName, userProfile})
        ' results(1) to results(5) follow the ByRef declaration order. For example, a reply of
        ' {10, 20, 1000, 2000, 30, 3000} returns 10 and sets maxInputPackets=20,
        ' maxOutputBytes=1000, maxInputBytes=2000, maxTotalPackets=30 and maxTotalBytes=3000.
        maxInputPackets = CType(results(1),Integer)
        maxOutputBytes = CType(results(2),ULong)
        maxInputBytes = CType(results(3),ULong)
        maxTotalPackets = CType(results(4),Integer)
        maxTotalBytes = CType(results(5),ULong)
        ' The return value is taken last but comes from index 0, so the returned value is
        ' maxOutputPackets.
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetLocalConfigDefaultUserQuota(ByVal vscName As String, ByVal userProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form drops all five ByRef outputs; they are recovered in the End method.
        Return Me.BeginInvoke("GetLocalConfigDefaultUserQuota", New Object() {vscName, userProfile}, callback, asyncState)
    End Function
    
    Public Function EndGetLocalConfigDefaultUserQuota(ByVal asyncResult As System.IAsyncResult, ByRef maxInputPackets As Integer, ByRef maxOutputBytes As ULong, ByRef maxInputBytes As ULong, ByRef maxTotalPackets As Integer, ByRef maxTotalBytes As ULong) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Mirrors the blocking method's index mapping slot for slot; a change to one must be
        ' copied to the other.
        maxInputPackets = CType(results(1),Integer)
        maxOutputBytes = CType(results(2),ULong)
        maxInputBytes = CType(results(3),ULong)
        maxTotalPackets = CType(results(4),Integer)
        maxTotalBytes = CType(results(5),ULong)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetLocalConfigDefaultUserQuotaAsync(ByVal vscName As String, ByVal userProfile As String)
        ' Forwards with a UserState of Nothing.
        Me.GetLocalConfigDefaultUserQuotaAsync(vscName, userProfile, Nothing)
    End Sub
    
    Public Overloads Sub GetLocalConfigDefaultUserQuotaAsync(ByVal vscName As String, ByVal userProfile As String, ByVal userState As Object)
        If (Me.GetLocalConfigDefaultUserQuotaOperationCompleted Is Nothing) Then
            Me.GetLocalConfigDefaultUserQuotaOperationCompleted = AddressOf Me.OnGetLocalConfigDefaultUserQuotaOperationCompleted
        End If
        ' Only the two inputs are sent. The six quota values reach subscribers through the event
        ' args built from the reply array.
        Me.InvokeAsync("GetLocalConfigDefaultUserQuota", New Object() {vscName, userProfile}, Me.GetLocalConfigDefaultUserQuotaOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigDefaultUserQuotaOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigDefaultUserQuotaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the whole six-entry Results array, so the args can index it the same way as
            ' the End method.
            RaiseEvent GetLocalConfigDefaultUserQuotaCompleted(Me, New GetLocalConfigDefaultUserQuotaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigDefaultUserTimeouts", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigDefaultUserTimeouts(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, ByVal idleTimeout As Integer, ByVal sessionTimeout As Integer)
        ' idleTimeout and sessionTimeout are plain Integers sent in that order after the two
        ' strings.
        Me.Invoke("UpdateLocalConfigDefaultUserTimeouts", New Object() {vscName, userProfile, idleTimeout, sessionTimeout})
    End Sub
    
    Public Function BeginUpdateLocalConfigDefaultUserTimeouts(ByVal vscName As String, ByVal userProfile As String, ByVal idleTimeout As Integer, ByVal sessionTimeout As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same order as the blocking call, since the array is matched by position.
        Return Me.BeginInvoke("UpdateLocalConfigDefaultUserTimeouts", New Object() {vscName, userProfile, idleTimeout, sessionTimeout}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalConfigDefaultUserTimeouts(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the update started by the matching Begin call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserTimeoutsAsync(ByVal vscName As String, ByVal userProfile As String, ByVal idleTimeout As Integer, ByVal sessionTimeout As Integer)
        ' Forwards with a UserState of Nothing.
        Me.UpdateLocalConfigDefaultUserTimeoutsAsync(vscName, userProfile, idleTimeout, sessionTimeout, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserTimeoutsAsync(ByVal vscName As String, ByVal userProfile As String, ByVal idleTimeout As Integer, ByVal sessionTimeout As Integer, ByVal userState As Object)
        If (Me.UpdateLocalConfigDefaultUserTimeoutsOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigDefaultUserTimeoutsOperationCompleted = AddressOf Me.OnUpdateLocalConfigDefaultUserTimeoutsOperationCompleted
        End If
        ' Sets up the cached delegate on first use, then starts the call without blocking.
        Me.InvokeAsync("UpdateLocalConfigDefaultUserTimeouts", New Object() {vscName, userProfile, idleTimeout, sessionTimeout}, Me.UpdateLocalConfigDefaultUserTimeoutsOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalConfigDefaultUserTimeoutsOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalConfigDefaultUserTimeoutsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Void operation, so only Error, Cancelled and UserState reach subscribers.
            RaiseEvent UpdateLocalConfigDefaultUserTimeoutsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' idleTimeout is the function result and sessionTimeout is filled through ByRef. This is the
    ''' reverse of nothing: the pair comes back in the same order the Update method sends them.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigDefaultUserTimeouts", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigDefaultUserTimeouts(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, ByRef sessionTimeout As Integer) As <System.Xml.Serialization.XmlElementAttribute("idleTimeout")> Integer
        Dim results() As Object = Me.Invoke("GetLocalConfigDefaultUserTimeouts", New Object() {vscName, userProfile})
        ' With a reply of {600, 3600}, sessionTimeout becomes 3600 and 600 is returned as
        ' idleTimeout.
        sessionTimeout = CType(results(1),Integer)
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetLocalConfigDefaultUserTimeouts(ByVal vscName As String, ByVal userProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The sessionTimeout output is absent here; it is delivered by the End method's ByRef
        ' argument.
        Return Me.BeginInvoke("GetLocalConfigDefaultUserTimeouts", New Object() {vscName, userProfile}, callback, asyncState)
    End Function
    
    Public Function EndGetLocalConfigDefaultUserTimeouts(ByVal asyncResult As System.IAsyncResult, ByRef sessionTimeout As Integer) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same two-slot mapping as the blocking method.
        sessionTimeout = CType(results(1),Integer)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetLocalConfigDefaultUserTimeoutsAsync(ByVal vscName As String, ByVal userProfile As String)
        ' Forwards with a UserState of Nothing.
        Me.GetLocalConfigDefaultUserTimeoutsAsync(vscName, userProfile, Nothing)
    End Sub
    
    Public Overloads Sub GetLocalConfigDefaultUserTimeoutsAsync(ByVal vscName As String, ByVal userProfile As String, ByVal userState As Object)
        If (Me.GetLocalConfigDefaultUserTimeoutsOperationCompleted Is Nothing) Then
            Me.GetLocalConfigDefaultUserTimeoutsOperationCompleted = AddressOf Me.OnGetLocalConfigDefaultUserTimeoutsOperationCompleted
        End If
        ' Sends only the two inputs; both timeouts come back in the event args.
        Me.InvokeAsync("GetLocalConfigDefaultUserTimeouts", New Object() {vscName, userProfile}, Me.GetLocalConfigDefaultUserTimeoutsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigDefaultUserTimeoutsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigDefaultUserTimeoutsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full Results array is forwarded, so idleTimeout sits at index 0 and
            ' sessionTimeout at index 1.
            RaiseEvent GetLocalConfigDefaultUserTimeoutsCompleted(Me, New GetLocalConfigDefaultUserTimeoutsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends vscName and dnatServer as nullable string elements. The operation returns no data, so
    ''' success is known only by the absence of an exception.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddLocalConfigDNATServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddLocalConfigDNATServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dnatServer As String)
        ' The reply array is not used; Invoke still blocks and throws on failure.
        Me.Invoke("AddLocalConfigDNATServer", New Object() {vscName, dnatServer})
    End Sub
    
    Public Function BeginAddLocalConfigDNATServer(ByVal vscName As String, ByVal dnatServer As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the add without blocking; the matching End call reports the outcome.
        Return Me.BeginInvoke("AddLocalConfigDNATServer", New Object() {vscName, dnatServer}, callback, asyncState)
    End Function
    
    Public Sub EndAddLocalConfigDNATServer(ByVal asyncResult As System.IAsyncResult)
        ' Call this to observe a failed add; otherwise the error goes unseen.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub AddLocalConfigDNATServerAsync(ByVal vscName As String, ByVal dnatServer As String)
        ' Forwards with a UserState of Nothing.
        Me.AddLocalConfigDNATServerAsync(vscName, dnatServer, Nothing)
    End Sub
    
    Public Overloads Sub AddLocalConfigDNATServerAsync(ByVal vscName As String, ByVal dnatServer As String, ByVal userState As Object)
        If (Me.AddLocalConfigDNATServerOperationCompleted Is Nothing) Then
            Me.AddLocalConfigDNATServerOperationCompleted = AddressOf Me.OnAddLocalConfigDNATServerOperationCompleted
        End If
        ' Sets up the cached delegate once per instance, then starts the call. Completion arrives
        ' through AddLocalConfigDNATServerCompleted.
        Me.InvokeAsync("AddLocalConfigDNATServer", New Object() {vscName, dnatServer}, Me.AddLocalConfigDNATServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddLocalConfigDNATServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddLocalConfigDNATServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The plain AsyncCompletedEventArgs is used because the operation has no result
            ' values.
            RaiseEvent AddLocalConfigDNATServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
