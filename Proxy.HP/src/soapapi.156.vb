' Client-side proxy methods for a SOAP web service that reads and changes team settings: the
' connectivity VLAN, the manager state, the management interface and an action id, and that adds
' or updates team members. Most operations come in three forms. The first is a blocking call
' through Invoke. The second is a Begin/End pair on the IAsyncResult pattern. The third is a pair
' of event-based Async overloads, whose completion goes through a private handler that raises a
' Completed event. Every form passes an operation name string and an object array of arguments to
' the SoapHttpClientProtocol base class, which finds the attributed synchronous method of that
' name and builds the wrapped, literal request from its parameters and attributes. Replies come
' back as an object array: index 0 holds the return value and the later indices hold the ByRef
' outputs in declaration order.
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
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateTeamConnectivity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateTeamConnectivity(ByVal [interface] As TeamingInterface, ByVal vlanState As EnabledDisabled, ByVal vlanId As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vlanIPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vlanMask As String)
        ' Invoke names each request element after the matching parameter of this method, so the
        ' array order must stay identical to the parameter list. A string passed as Nothing is
        ' sent as a nil element because of IsNullable, not dropped. A SOAP fault from the server
        ' is thrown to the caller as an exception.
        Me.Invoke("UpdateTeamConnectivity", New Object() {[interface], vlanState, vlanId, vlanIPAddress, vlanMask})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateTeamConnectivity(ByVal [interface] As TeamingInterface, ByVal vlanState As EnabledDisabled, ByVal vlanId As Integer, ByVal vlanIPAddress As String, ByVal vlanMask As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The name string must match the attributed synchronous method exactly, because the base
        ' class takes the SOAP action, namespaces and nullability from that method's metadata;
        ' this overload's own parameters carry no XML attributes. The returned IAsyncResult must
        ' later be handed to EndUpdateTeamConnectivity.
        Return Me.BeginInvoke("UpdateTeamConnectivity", New Object() {[interface], vlanState, vlanId, vlanIPAddress, vlanMask}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateTeamConnectivity(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits for the request if it is still running and rethrows any error from the
        ' call. The reply array is discarded because this operation returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamConnectivityAsync(ByVal [interface] As TeamingInterface, ByVal vlanState As EnabledDisabled, ByVal vlanId As Integer, ByVal vlanIPAddress As String, ByVal vlanMask As String)
        ' With Nothing as userState, completion handlers cannot tell several concurrent calls of
        ' this operation apart by their state.
        Me.UpdateTeamConnectivityAsync([interface], vlanState, vlanId, vlanIPAddress, vlanMask, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamConnectivityAsync(ByVal [interface] As TeamingInterface, ByVal vlanState As EnabledDisabled, ByVal vlanId As Integer, ByVal vlanIPAddress As String, ByVal vlanMask As String, ByVal userState As Object)
        ' The callback delegate is created on first use and cached in this field, so later calls
        ' reuse the same instance instead of allocating a new one each time.
        If (Me.UpdateTeamConnectivityOperationCompleted Is Nothing) Then
            Me.UpdateTeamConnectivityOperationCompleted = AddressOf Me.OnUpdateTeamConnectivityOperationCompleted
        End If
        ' InvokeAsync returns at once. When the call ends, the cached delegate runs
        ' OnUpdateTeamConnectivityOperationCompleted through the async operation captured on the
        ' calling thread, passing an InvokeCompletedEventArgs as the argument.
        Me.InvokeAsync("UpdateTeamConnectivity", New Object() {[interface], vlanState, vlanId, vlanIPAddress, vlanMask}, Me.UpdateTeamConnectivityOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's completion argument into the public UpdateTeamConnectivityCompleted
    ''' event.
    ''' </summary>
    Private Sub OnUpdateTeamConnectivityOperationCompleted(ByVal arg As Object)
        ' UpdateTeamConnectivityCompletedEvent is the event's backing delegate. When nobody has
        ' subscribed, the cast and the event arguments are skipped entirely.
        If (Not (Me.UpdateTeamConnectivityCompletedEvent) Is Nothing) Then
            ' The cast holds because InvokeAsync always hands its completion callback an
            ' InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and user state are forwarded, since the operation has no
            ' result values. A failed call is reported through Error instead of being thrown.
            RaiseEvent UpdateTeamConnectivityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetTeamConnectivity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTeamConnectivity(ByRef vlanState As EnabledDisabled, ByRef vlanId As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef vlanIPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef vlanMask As String) As <System.Xml.Serialization.XmlElementAttribute("interface")> TeamingInterface
        ' New Object(-1) {} is a zero-length array, because the request has no parameters. The
        ' reply holds the return element first and then each ByRef output in parameter order:
        ' results(0) is the interface, results(1) vlanState, and so on through results(4)
        ' vlanMask.
        Dim results() As Object = Me.Invoke("GetTeamConnectivity", New Object(-1) {})
        ' The outputs are assigned only after Invoke has returned, so a thrown fault leaves the
        ' caller's variables unchanged.
        vlanState = CType(results(1),EnabledDisabled)
        vlanId = CType(results(2),Integer)
        vlanIPAddress = CType(results(3),String)
        vlanMask = CType(results(4),String)
        ' Index 0 is the element mapped to the return value by its XmlElementAttribute named
        ' interface.
        Return CType(results(0),TeamingInterface)
    End Function
    
    '''<remarks/>
    Public Function BeginGetTeamConnectivity(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form takes no ByRef outputs; only EndGetTeamConnectivity produces them, from
        ' the finished call.
        Return Me.BeginInvoke("GetTeamConnectivity", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetTeamConnectivity(ByVal asyncResult As System.IAsyncResult, ByRef vlanState As EnabledDisabled, ByRef vlanId As Integer, ByRef vlanIPAddress As String, ByRef vlanMask As String) As TeamingInterface
        ' EndInvoke yields the same array layout as Invoke does in GetTeamConnectivity, so this
        ' index mapping must stay in step with that method.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        vlanState = CType(results(1),EnabledDisabled)
        vlanId = CType(results(2),Integer)
        vlanIPAddress = CType(results(3),String)
        vlanMask = CType(results(4),String)
        Return CType(results(0),TeamingInterface)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetTeamConnectivityAsync()
        ' Delegates to the overload below with no user state.
        Me.GetTeamConnectivityAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetTeamConnectivityAsync(ByVal userState As Object)
        ' Same lazy, once-only creation of the cached completion delegate as in the other Async
        ' methods.
        If (Me.GetTeamConnectivityOperationCompleted Is Nothing) Then
            Me.GetTeamConnectivityOperationCompleted = AddressOf Me.OnGetTeamConnectivityOperationCompleted
        End If
        ' The request is empty, so the cached delegate and userState are the only inputs that vary
        ' from call to call.
        Me.InvokeAsync("GetTeamConnectivity", New Object(-1) {}, Me.GetTeamConnectivityOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetTeamConnectivityOperationCompleted(ByVal arg As Object)
        ' With no subscribers, the reply array is never wrapped into event arguments.
        If (Not (Me.GetTeamConnectivityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this one forwards invokeArgs.Results, the same array
            ' GetTeamConnectivity unpacks, so the event arguments can hold the return and output
            ' values.
            RaiseEvent GetTeamConnectivityCompleted(Me, New GetTeamConnectivityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateTeamManagerState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateTeamManagerState(ByVal state As EnabledDisabled)
        ' The single enum value is wrapped in a one-element array. The base class serializes it by
        ' its enum member name inside the request element.
        Me.Invoke("UpdateTeamManagerState", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateTeamManagerState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same operation name and argument array as the synchronous call, so both send an
        ' identical request.
        Return Me.BeginInvoke("UpdateTeamManagerState", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateTeamManagerState(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the call; there is no result to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamManagerStateAsync(ByVal state As EnabledDisabled)
        ' Shorthand for the overload that takes userState, passing Nothing.
        Me.UpdateTeamManagerStateAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamManagerStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Caches the completion delegate on the first asynchronous call.
        If (Me.UpdateTeamManagerStateOperationCompleted Is Nothing) Then
            Me.UpdateTeamManagerStateOperationCompleted = AddressOf Me.OnUpdateTeamManagerStateOperationCompleted
        End If
        ' Completion runs OnUpdateTeamManagerStateOperationCompleted with the base class's
        ' InvokeCompletedEventArgs.
        Me.InvokeAsync("UpdateTeamManagerState", New Object() {state}, Me.UpdateTeamManagerStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateTeamManagerStateOperationCompleted(ByVal arg As Object)
        ' Skips building event arguments when the event has no handlers.
        If (Not (Me.UpdateTeamManagerStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only error, cancellation and user state, since this operation returns
            ' nothing.
            RaiseEvent UpdateTeamManagerStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetTeamManagerState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTeamManagerState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' There are no ByRef outputs, so the reply array holds only the state element, at index 0.
        Dim results() As Object = Me.Invoke("GetTeamManagerState", New Object(-1) {})
        ' The element is declared under the name state by the XmlElementAttribute on the return
        ' type.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetTeamManagerState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends an empty argument array; the state arrives only through EndGetTeamManagerState.
        Return Me.BeginInvoke("GetTeamManagerState", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetTeamManagerState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke blocks until completion and rethrows any fault before the cast runs.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same index 0 as the synchronous GetTeamManagerState.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetTeamManagerStateAsync()
        ' Delegates with no user state.
        Me.GetTeamManagerStateAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetTeamManagerStateAsync(ByVal userState As Object)
        ' Lazily creates and caches the completion delegate.
        If (Me.GetTeamManagerStateOperationCompleted Is Nothing) Then
            Me.GetTeamManagerStateOperationCompleted = AddressOf Me.OnGetTeamManagerStateOperationCompleted
        End If
        ' The empty argument array matches the parameterless request of GetTeamManagerState.
        Me.InvokeAsync("GetTeamManagerState", New Object(-1) {}, Me.GetTeamManagerStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetTeamManagerStateOperationCompleted(ByVal arg As Object)
        ' The event's backing field is Nothing when there are no subscribers.
        If (Not (Me.GetTeamManagerStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded so GetTeamManagerStateCompletedEventArgs can expose the
            ' returned state.
            RaiseEvent GetTeamManagerStateCompleted(Me, New GetTeamManagerStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateTeamManagementInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateTeamManagementInterface(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal mask As String, ByVal [interface] As TeamingInterface, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vlanName As String, ByVal apCapacityRedundancy As EnabledDisabled)
        ' There are six values in the parameter order. The TeamingInterface and EnabledDisabled
        ' values sit between strings, so moving any of them would send a value under the wrong
        ' element name; a string given as Nothing goes out as a nil element.
        Me.Invoke("UpdateTeamManagementInterface", New Object() {name, ipAddress, mask, [interface], vlanName, apCapacityRedundancy})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateTeamManagementInterface(ByVal name As String, ByVal ipAddress As String, ByVal mask As String, ByVal [interface] As TeamingInterface, ByVal vlanName As String, ByVal apCapacityRedundancy As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same name and argument order as UpdateTeamManagementInterface, whose metadata controls
        ' how the request is serialized.
        Return Me.BeginInvoke("UpdateTeamManagementInterface", New Object() {name, ipAddress, mask, [interface], vlanName, apCapacityRedundancy}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateTeamManagementInterface(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call and surfaces any fault; there is nothing to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamManagementInterfaceAsync(ByVal name As String, ByVal ipAddress As String, ByVal mask As String, ByVal [interface] As TeamingInterface, ByVal vlanName As String, ByVal apCapacityRedundancy As EnabledDisabled)
        ' Delegates with no user state.
        Me.UpdateTeamManagementInterfaceAsync(name, ipAddress, mask, [interface], vlanName, apCapacityRedundancy, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamManagementInterfaceAsync(ByVal name As String, ByVal ipAddress As String, ByVal mask As String, ByVal [interface] As TeamingInterface, ByVal vlanName As String, ByVal apCapacityRedundancy As EnabledDisabled, ByVal userState As Object)
        ' Lazily creates and caches the completion delegate.
        If (Me.UpdateTeamManagementInterfaceOperationCompleted Is Nothing) Then
            Me.UpdateTeamManagementInterfaceOperationCompleted = AddressOf Me.OnUpdateTeamManagementInterfaceOperationCompleted
        End If
        ' The argument array must keep the same order as in the synchronous and Begin forms.
        Me.InvokeAsync("UpdateTeamManagementInterface", New Object() {name, ipAddress, mask, [interface], vlanName, apCapacityRedundancy}, Me.UpdateTeamManagementInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateTeamManagementInterfaceOperationCompleted(ByVal arg As Object)
        ' Skips building event arguments when nobody listens.
        If (Not (Me.UpdateTeamManagementInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports completion without result values, since this operation returns nothing.
            RaiseEvent UpdateTeamManagementInterfaceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetTeamManagementInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTeamManagementInterface(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef mask As String, ByRef [interface] As TeamingInterface, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef vlanName As String, ByRef apCapacityRedundancy As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("name", IsNullable:=true)> String
        ' results(0) is the name element, the declared return value; after it come ipAddress at 1,
        ' mask at 2, interface at 3, vlanName at 4 and apCapacityRedundancy at 5.
        Dim results() As Object = Me.Invoke("GetTeamManagementInterface", New Object(-1) {})
        ipAddress = CType(results(1),String)
        mask = CType(results(2),String)
        ' Here interface is a ByRef output, while UpdateTeamManagementInterface takes it as an
        ' input; the square brackets escape the reserved word Interface.
        [interface] = CType(results(3),TeamingInterface)
        vlanName = CType(results(4),String)
        apCapacityRedundancy = CType(results(5),EnabledDisabled)
        ' The name is returned last, after every output has been set.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetTeamManagementInterface(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The request is empty; the six values are available only from
        ' EndGetTeamManagementInterface.
        Return Me.BeginInvoke("GetTeamManagementInterface", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetTeamManagementInterface(ByVal asyncResult As System.IAsyncResult, ByRef ipAddress As String, ByRef mask As String, ByRef [interface] As TeamingInterface, ByRef vlanName As String, ByRef apCapacityRedundancy As EnabledDisabled) As String
        ' Uses the same six-slot layout as GetTeamManagementInterface, so the two mappings must
        ' change together.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ipAddress = CType(results(1),String)
        mask = CType(results(2),String)
        [interface] = CType(results(3),TeamingInterface)
        vlanName = CType(results(4),String)
        apCapacityRedundancy = CType(results(5),EnabledDisabled)
        ' Index 0 holds the nullable name element, which may come back as Nothing.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetTeamManagementInterfaceAsync()
        ' Delegates with no user state.
        Me.GetTeamManagementInterfaceAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetTeamManagementInterfaceAsync(ByVal userState As Object)
        ' Lazily creates and caches the completion delegate.
        If (Me.GetTeamManagementInterfaceOperationCompleted Is Nothing) Then
            Me.GetTeamManagementInterfaceOperationCompleted = AddressOf Me.OnGetTeamManagementInterfaceOperationCompleted
        End If
        ' The completion handler receives the reply array inside InvokeCompletedEventArgs.
        Me.InvokeAsync("GetTeamManagementInterface", New Object(-1) {}, Me.GetTeamManagementInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetTeamManagementInterfaceOperationCompleted(ByVal arg As Object)
        ' Skips building event arguments when the event has no handlers.
        If (Not (Me.GetTeamManagementInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards Results so GetTeamManagementInterfaceCompletedEventArgs can read the same
            ' six-element array.
            RaiseEvent GetTeamManagementInterfaceCompleted(Me, New GetTeamManagementInterfaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateActionId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateActionId(ByVal actionId As UInteger)
        ' actionId is UInteger, so any value from 0 to 4294967295 can be sent. It is boxed into
        ' the array and serialized as an unsigned int.
        Me.Invoke("UpdateActionId", New Object() {actionId})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateActionId(ByVal actionId As UInteger, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same single-element argument array as the synchronous call.
        Return Me.BeginInvoke("UpdateActionId", New Object() {actionId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateActionId(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault; the reply carries no values.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateActionIdAsync(ByVal actionId As UInteger)
        ' Delegates with no user state.
        Me.UpdateActionIdAsync(actionId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateActionIdAsync(ByVal actionId As UInteger, ByVal userState As Object)
        ' Lazily creates and caches the completion delegate.
        If (Me.UpdateActionIdOperationCompleted Is Nothing) Then
            Me.UpdateActionIdOperationCompleted = AddressOf Me.OnUpdateActionIdOperationCompleted
        End If
        ' Completion is delivered through OnUpdateActionIdOperationCompleted.
        Me.InvokeAsync("UpdateActionId", New Object() {actionId}, Me.UpdateActionIdOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateActionIdOperationCompleted(ByVal arg As Object)
        ' Skips building event arguments when nobody has subscribed.
        If (Not (Me.UpdateActionIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only error, cancellation and user state.
            RaiseEvent UpdateActionIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddTeamMemberInternal", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddTeamMemberInternal(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal bridgeIPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal serial As String, ByVal uniqueId As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal contact As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal location As String)
        ' There are seven values; uniqueId is the only one that is not a string. Each string may
        ' be Nothing and is then sent as a nil element.
        Me.Invoke("AddTeamMemberInternal", New Object() {name, macAddress, bridgeIPAddress, serial, uniqueId, contact, location})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddTeamMemberInternal(ByVal name As String, ByVal macAddress As String, ByVal bridgeIPAddress As String, ByVal serial As String, ByVal uniqueId As Integer, ByVal contact As String, ByVal location As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Argument order must match AddTeamMemberInternal, whose parameter names become the
        ' request element names.
        Return Me.BeginInvoke("AddTeamMemberInternal", New Object() {name, macAddress, bridgeIPAddress, serial, uniqueId, contact, location}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddTeamMemberInternal(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call and surfaces any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddTeamMemberInternalAsync(ByVal name As String, ByVal macAddress As String, ByVal bridgeIPAddress As String, ByVal serial As String, ByVal uniqueId As Integer, ByVal contact As String, ByVal location As String)
        ' Delegates with no user state.
        Me.AddTeamMemberInternalAsync(name, macAddress, bridgeIPAddress, serial, uniqueId, contact, location, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddTeamMemberInternalAsync(ByVal name As String, ByVal macAddress As String, ByVal bridgeIPAddress As String, ByVal serial As String, ByVal uniqueId As Integer, ByVal contact As String, ByVal location As String, ByVal userState As Object)
        ' Lazily creates and caches the completion delegate.
        If (Me.AddTeamMemberInternalOperationCompleted Is Nothing) Then
            Me.AddTeamMemberInternalOperationCompleted = AddressOf Me.OnAddTeamMemberInternalOperationCompleted
        End If
        ' Same seven-value array as the synchronous form.
        Me.InvokeAsync("AddTeamMemberInternal", New Object() {name, macAddress, bridgeIPAddress, serial, uniqueId, contact, location}, Me.AddTeamMemberInternalOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddTeamMemberInternalOperationCompleted(ByVal arg As Object)
        ' Skips building event arguments when the event has no handlers.
        If (Not (Me.AddTeamMemberInternalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports completion without results, since this operation returns nothing.
            RaiseEvent AddTeamMemberInternalCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddTeamMember", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddTeamMember(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal contact As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal location As String)
        ' Takes a subset of AddTeamMemberInternal's fields, without bridge address, serial or
        ' unique id. Both operations follow the same call path and differ only in operation name
        ' and arguments.
        Me.Invoke("AddTeamMember", New Object() {name, macAddress, contact, location})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddTeamMember(ByVal name As String, ByVal macAddress As String, ByVal contact As String, ByVal location As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same four values in the same order as AddTeamMember.
        Return Me.BeginInvoke("AddTeamMember", New Object() {name, macAddress, contact, location}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddTeamMember(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddTeamMemberAsync(ByVal name As String, ByVal macAddress As String, ByVal contact As String, ByVal location As String)
        ' Delegates with no user state.
        Me.AddTeamMemberAsync(name, macAddress, contact, location, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddTeamMemberAsync(ByVal name As String, ByVal macAddress As String, ByVal contact As String, ByVal location As String, ByVal userState As Object)
        ' Lazily creates and caches the completion delegate.
        If (Me.AddTeamMemberOperationCompleted Is Nothing) Then
            Me.AddTeamMemberOperationCompleted = AddressOf Me.OnAddTeamMemberOperationCompleted
        End If
        ' Completion runs OnAddTeamMemberOperationCompleted with InvokeCompletedEventArgs.
        Me.InvokeAsync("AddTeamMember", New Object() {name, macAddress, contact, location}, Me.AddTeamMemberOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddTeamMemberOperationCompleted(ByVal arg As Object)
        ' Skips building event arguments when nobody listens.
        If (Not (Me.AddTeamMemberCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only error, cancellation and user state.
            RaiseEvent AddTeamMemberCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateTeamMember", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateTeamMember(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal contact As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal location As String)
        ' The member is identified by macAddress, while newName carries the replacement name. Both
        ' are strings, so swapping their positions in the array would compile but send each value
        ' under the other element name.
        Me.Invoke("UpdateTeamMember", New Object() {macAddress, newName, contact, location})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateTeamMember(ByVal macAddress As String, ByVal newName As String, ByVal contact As String, ByVal location As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same name and argument order as UpdateTeamMember. The returned IAsyncResult identifies
        ' this call when it is handed to EndInvoke.
        Return Me.BeginInvoke("UpdateTeamMember", New Object() {macAddress, newName, contact, location}, callback, asyncState)
    End Function
    
End Class
