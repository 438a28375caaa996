' Calls remote SOAP operations over HTTP that read and change per-port switch settings: MAC filter
' lists and state, a quarantine VLAN, and 8021X state. Most operations come in three forms: a
' blocking call through Invoke, a Begin/End pair over BeginInvoke and EndInvoke, and an
' event-based ...Async method that passes a cached SendOrPostCallback to InvokeAsync. That
' callback is kept in one private field per operation and runs a private On...OperationCompleted
' handler, which turns the framework's InvokeCompletedEventArgs into that operation's completed
' event. Every form sends the operation name string plus an argument array in parameter order, so
' names, order and attributes must stay in step.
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
    ''' Completion delegate for the MAC filter state query. It stays Nothing until the first
    ''' ...Async call on this instance and is then reused by every later one, so each instance
    ''' creates it at most once.
    ''' </summary>
    Private ControlledNetworkGetSwitchPortMACFilterStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Each field below follows the same rule for its own operation: it is filled on first async
    ''' use and read by InvokeAsync on every async call after that.
    ''' </summary>
    Private ControlledNetworkAddSwitchPortMACFilterListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteSwitchPortMACFilterListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteAllSwitchPortMACFilterListsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortMACFilterListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortQuarantineVLANOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortQuarantineVLANOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for the 8021X state update.
    ''' </summary>
    Private ControlledNetworkUpdateSwitchPort8021XStateOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortMACFilterStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        ' The delegate is created lazily because it binds to this instance's handler; later calls
        ' find it set and skip the assignment.
        If (Me.ControlledNetworkGetSwitchPortMACFilterStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortMACFilterStateOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortMACFilterStateOperationCompleted
        End If
        ' The array order must match the operation's parameter order, because the framework
        ' serializes the values by position. userState is returned untouched in the completed
        ' event, so a caller can match results to overlapping calls.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortMACFilterState", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortMACFilterStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the call started above finishes. arg arrives typed as Object because
    ''' SendOrPostCallback takes a single Object.
    ''' </summary>
    Private Sub OnControlledNetworkGetSwitchPortMACFilterStateOperationCompleted(ByVal arg As Object)
        ' The ...CompletedEvent name is the backing delegate Visual Basic creates for the event.
        ' It is Nothing when no handler is attached, and then the outcome, including any error, is
        ' dropped without notice.
        If (Not (Me.ControlledNetworkGetSwitchPortMACFilterStateCompletedEvent) Is Nothing) Then
            ' InvokeAsync passes an InvokeCompletedEventArgs here; any other object would make
            ' CType throw InvalidCastException.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded whole, so the event args type chooses which array slot holds
            ' the returned state. A failure arrives in Error rather than being thrown.
            RaiseEvent ControlledNetworkGetSwitchPortMACFilterStateCompleted(Me, New ControlledNetworkGetSwitchPortMACFilterStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkAddSwitchPortMACFilterLis"& _ 
        "t", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkAddSwitchPortMACFilterList(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macListName As String)
        ' Blocks until the response arrives. The string must equal this method's name, because
        ' Invoke reads the SOAP action and namespaces from the SoapDocumentMethodAttribute of the
        ' method with that name. A SOAP fault surfaces as a SoapException. Because IsNullable is
        ' true, an entityName or macListName of Nothing is sent as an element marked xsi:nil
        ' rather than left out.
        Me.Invoke("ControlledNetworkAddSwitchPortMACFilterList", New Object() {level, entityName, portId, macListName})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkAddSwitchPortMACFilterList(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal macListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same request without blocking. callback runs once the response is in, and
        ' asyncState is carried on the returned IAsyncResult. Pass that result to the matching End
        ' method.
        Return Me.BeginInvoke("ControlledNetworkAddSwitchPortMACFilterList", New Object() {level, entityName, portId, macListName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkAddSwitchPortMACFilterList(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits if the call is still running and rethrows any failure from it. It is
        ' still needed for an operation with no return value, or faults go unseen.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddSwitchPortMACFilterListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal macListName As String)
        ' Forwards with userState Nothing, so completed events from overlapping calls through this
        ' overload carry no state to tell them apart.
        Me.ControlledNetworkAddSwitchPortMACFilterListAsync(level, entityName, portId, macListName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddSwitchPortMACFilterListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal macListName As String, ByVal userState As Object)
        If (Me.ControlledNetworkAddSwitchPortMACFilterListOperationCompleted Is Nothing) Then
            ' Created once and reused, so every async add on this instance reports through the
            ' same handler.
            Me.ControlledNetworkAddSwitchPortMACFilterListOperationCompleted = AddressOf Me.OnControlledNetworkAddSwitchPortMACFilterListOperationCompleted
        End If
        ' Returns at once; the outcome reaches callers only through the completed event raised by
        ' the handler below.
        Me.InvokeAsync("ControlledNetworkAddSwitchPortMACFilterList", New Object() {level, entityName, portId, macListName}, Me.ControlledNetworkAddSwitchPortMACFilterListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handler for the async add; arg is the InvokeCompletedEventArgs built by the framework.
    ''' </summary>
    Private Sub OnControlledNetworkAddSwitchPortMACFilterListOperationCompleted(ByVal arg As Object)
        ' Without subscribers nothing is raised, and an error from the add is lost.
        If (Not (Me.ControlledNetworkAddSwitchPortMACFilterListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns nothing, so only Error, Cancelled and UserState are forwarded
            ' in a plain AsyncCompletedEventArgs. invokeArgs.Results is not read.
            RaiseEvent ControlledNetworkAddSwitchPortMACFilterListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteSwitchPortMACFilter"& _ 
        "List", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteSwitchPortMACFilterList(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macListName As String)
        ' Same shape as the add: four arguments in the order level, entityName, portId,
        ' macListName, with a SoapException on a fault.
        Me.Invoke("ControlledNetworkDeleteSwitchPortMACFilterList", New Object() {level, entityName, portId, macListName})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteSwitchPortMACFilterList(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal macListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the delete. The argument array must match the blocking form's order exactly,
        ' since both map to the same operation metadata.
        Return Me.BeginInvoke("ControlledNetworkDeleteSwitchPortMACFilterList", New Object() {level, entityName, portId, macListName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteSwitchPortMACFilterList(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the delete started by the Begin method.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteSwitchPortMACFilterListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal macListName As String)
        ' Forwards with no userState.
        Me.ControlledNetworkDeleteSwitchPortMACFilterListAsync(level, entityName, portId, macListName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteSwitchPortMACFilterListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal macListName As String, ByVal userState As Object)
        ' Lazy, one-time binding of the delete's completion handler.
        If (Me.ControlledNetworkDeleteSwitchPortMACFilterListOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteSwitchPortMACFilterListOperationCompleted = AddressOf Me.OnControlledNetworkDeleteSwitchPortMACFilterListOperationCompleted
        End If
        ' The delete's outcome is reported only through its completed event.
        Me.InvokeAsync("ControlledNetworkDeleteSwitchPortMACFilterList", New Object() {level, entityName, portId, macListName}, Me.ControlledNetworkDeleteSwitchPortMACFilterListOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkDeleteSwitchPortMACFilterListOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkDeleteSwitchPortMACFilterListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No return value, so a plain AsyncCompletedEventArgs carries the error, cancel flag
            ' and user state.
            RaiseEvent ControlledNetworkDeleteSwitchPortMACFilterListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteAllSwitchPortMACFil"& _ 
        "terLists", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteAllSwitchPortMACFilterLists(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId)
        ' Unlike the single-list delete, this takes no macListName, so the array has only three
        ' entries.
        Me.Invoke("ControlledNetworkDeleteAllSwitchPortMACFilterLists", New Object() {level, entityName, portId})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteAllSwitchPortMACFilterLists(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Three arguments, matching the blocking form.
        Return Me.BeginInvoke("ControlledNetworkDeleteAllSwitchPortMACFilterLists", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteAllSwitchPortMACFilterLists(ByVal asyncResult As System.IAsyncResult)
        ' Surfaces any failure of the delete-all request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllSwitchPortMACFilterListsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Forwards with userState Nothing.
        Me.ControlledNetworkDeleteAllSwitchPortMACFilterListsAsync(level, entityName, portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllSwitchPortMACFilterListsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        If (Me.ControlledNetworkDeleteAllSwitchPortMACFilterListsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteAllSwitchPortMACFilterListsOperationCompleted = AddressOf Me.OnControlledNetworkDeleteAllSwitchPortMACFilterListsOperationCompleted
        End If
        ' The result is reported through the completed event raised by the handler below.
        Me.InvokeAsync("ControlledNetworkDeleteAllSwitchPortMACFilterLists", New Object() {level, entityName, portId}, Me.ControlledNetworkDeleteAllSwitchPortMACFilterListsOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkDeleteAllSwitchPortMACFilterListsOperationCompleted(ByVal arg As Object)
        ' Raises nothing when no handler is attached.
        If (Not (Me.ControlledNetworkDeleteAllSwitchPortMACFilterListsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs, since the operation returns no data.
            RaiseEvent ControlledNetworkDeleteAllSwitchPortMACFilterListsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortMACFilterL"& _ 
        "ist", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortMACFilterList(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlArrayItemAttribute("item"),  _
        System.Xml.Serialization.XmlArrayAttribute("result")> ControlledNetworkGetSwitchPortMACFilterListResponseResult()
        ' The response's result array is the element "result", with each entry an "item", as set
        ' by the return attributes. Invoke returns one Object per output part. With no ByRef
        ' parameters, index 0 is the only element and holds the deserialized array.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortMACFilterList", New Object() {level, entityName, portId})
        ' CType only retypes the array reference and does not copy its entries. It throws
        ' InvalidCastException if the element has another type.
        Return CType(results(0),ControlledNetworkGetSwitchPortMACFilterListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSwitchPortMACFilterList(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only level, entityName and portId go out; the returned array comes back through the End
        ' method.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortMACFilterList", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSwitchPortMACFilterList(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetSwitchPortMACFilterListResponseResult()
        ' EndInvoke rethrows any fault before the array is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 0 holds the result array, the same slot the blocking form reads.
        Return CType(results(0),ControlledNetworkGetSwitchPortMACFilterListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortMACFilterListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Forwards with no userState.
        Me.ControlledNetworkGetSwitchPortMACFilterListAsync(level, entityName, portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortMACFilterListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        If (Me.ControlledNetworkGetSwitchPortMACFilterListOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortMACFilterListOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortMACFilterListOperationCompleted
        End If
        ' The array is delivered later inside the completed event args, not returned from this
        ' method.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortMACFilterList", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortMACFilterListOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortMACFilterListOperationCompleted(ByVal arg As Object)
        ' Results are discarded if nobody is listening.
        If (Not (Me.ControlledNetworkGetSwitchPortMACFilterListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, invokeArgs.Results is passed on so the event args can
            ' expose the returned array.
            RaiseEvent ControlledNetworkGetSwitchPortMACFilterListCompleted(Me, New ControlledNetworkGetSwitchPortMACFilterListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortQuarant"& _ 
        "ineVLAN", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortQuarantineVLAN(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer)
        ' state and vlanId follow portId in this order in every form of this operation. vlanId is
        ' sent without any range check here.
        Me.Invoke("ControlledNetworkUpdateSwitchPortQuarantineVLAN", New Object() {level, entityName, portId, state, vlanId})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSwitchPortQuarantineVLAN(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Five arguments in the same order as the blocking form, then the callback and state.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortQuarantineVLAN", New Object() {level, entityName, portId, state, vlanId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSwitchPortQuarantineVLAN(ByVal asyncResult As System.IAsyncResult)
        ' Surfaces any fault from the update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortQuarantineVLANAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer)
        ' Forwards with userState Nothing.
        Me.ControlledNetworkUpdateSwitchPortQuarantineVLANAsync(level, entityName, portId, state, vlanId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortQuarantineVLANAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal vlanId As Integer, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateSwitchPortQuarantineVLANOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortQuarantineVLANOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortQuarantineVLANOperationCompleted
        End If
        ' The outcome arrives only through the completed event.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortQuarantineVLAN", New Object() {level, entityName, portId, state, vlanId}, Me.ControlledNetworkUpdateSwitchPortQuarantineVLANOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortQuarantineVLANOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortQuarantineVLANCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No return value, so a plain AsyncCompletedEventArgs is used.
            RaiseEvent ControlledNetworkUpdateSwitchPortQuarantineVLANCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortQuarantin"& _ 
        "eVLAN", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortQuarantineVLAN(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByRef vlanId As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The request carries only level, entityName and portId. vlanId is ByRef and is filled
        ' from the response, not sent.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortQuarantineVLAN", New Object() {level, entityName, portId})
        ' Output parts follow the return value in results: index 0 is the state element and index
        ' 1 is vlanId. For a response with some state S and vlanId 30, results is {S, 30}, so
        ' vlanId becomes 30 and S is returned.
        vlanId = CType(results(1),Integer)
        ' Converts the boxed enum value; vlanId has already been set by this point.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSwitchPortQuarantineVLAN(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' No vlanId parameter, because it is output only; the End method returns it.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortQuarantineVLAN", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSwitchPortQuarantineVLAN(ByVal asyncResult As System.IAsyncResult, ByRef vlanId As Integer) As EnabledDisabled
        ' EndInvoke rethrows any fault, so vlanId is left unchanged when the call failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Reads the same slot layout as the blocking form: 1 for vlanId, 0 for state.
        vlanId = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortQuarantineVLANAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Forwards with no userState.
        Me.ControlledNetworkGetSwitchPortQuarantineVLANAsync(level, entityName, portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPortQuarantineVLANAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        If (Me.ControlledNetworkGetSwitchPortQuarantineVLANOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortQuarantineVLANOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortQuarantineVLANOperationCompleted
        End If
        ' Both the state and vlanId reach the caller through the completed event args.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortQuarantineVLAN", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortQuarantineVLANOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortQuarantineVLANOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortQuarantineVLANCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed whole, so the event args can read both index 0 and index 1.
            RaiseEvent ControlledNetworkGetSwitchPortQuarantineVLANCompleted(Me, New ControlledNetworkGetSwitchPortQuarantineVLANCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPort8021XSt"& _ 
        "ate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPort8021XState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' Sends the new state as the fourth argument after portId.
        Me.Invoke("ControlledNetworkUpdateSwitchPort8021XState", New Object() {level, entityName, portId, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSwitchPort8021XState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same argument order as the blocking form.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPort8021XState", New Object() {level, entityName, portId, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSwitchPort8021XState(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPort8021XStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' Forwards with userState Nothing.
        Me.ControlledNetworkUpdateSwitchPort8021XStateAsync(level, entityName, portId, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSwitchPort8021XStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateSwitchPort8021XStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPort8021XStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPort8021XStateOperationCompleted
        End If
        ' The outcome arrives only through the completed event.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPort8021XState", New Object() {level, entityName, portId, state}, Me.ControlledNetworkUpdateSwitchPort8021XStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPort8021XStateOperationCompleted(ByVal arg As Object)
        ' Without a subscriber, an error from this update is not seen.
        If (Not (Me.ControlledNetworkUpdateSwitchPort8021XStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No returned data, so only the error, cancel flag and user state are forwarded.
            RaiseEvent ControlledNetworkUpdateSwitchPort8021XStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPort8021XStat"& _ 
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPort8021XState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only level, entityName and portId are sent. The single output part, the "state" element,
        ' comes back at index 0.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPort8021XState", New Object() {level, entityName, portId})
        ' Unboxes the returned enum value.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSwitchPort8021XState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the query; the state is returned later by the End method.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPort8021XState", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSwitchPort8021XState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Rethrows any fault before the result is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Reads index 0, as the blocking form does.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSwitchPort8021XStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Forwards to the overload that takes userState, passing Nothing.
        Me.ControlledNetworkGetSwitchPort8021XStateAsync(level, entityName, portId, Nothing)
    End Sub
    
End Class
