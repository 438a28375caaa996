' Client-side proxy operations for a SOAP service that manages controlled-network settings:
' deleting all network assignations, reading the assignation list, reading and updating whether
' that list is inherited, and reading and updating bridge and VLAN bridge spanning tree protocol
' state and priority. Every operation is offered three ways. A blocking call goes through the base
' class Invoke. A Begin/End pair goes through BeginInvoke and EndInvoke. An Async method goes
' through InvokeAsync and finishes in a private On...OperationCompleted callback that raises a
' matching Completed event. The Async methods share per-operation delegate fields that are filled
' on first use, and every path relies on the base class returning the response as an Object array
' with the return value at index 0 and any ByRef outputs after it in declaration order.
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
    ''' Runs when an event-based DeleteNetworkAssignation call finishes; the base class hands over
    ''' an InvokeCompletedEventArgs typed as Object, which is cast back and reduced to a plain
    ''' AsyncCompletedEventArgs because the operation returns no data.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteNetworkAssignationOperationCompleted(ByVal arg As Object)
        ' The ...CompletedEvent name is the hidden backing field Visual Basic creates for the
        ' event; when no handler is attached the cast and the argument object are skipped
        ' entirely.
        If (Not (Me.ControlledNetworkDeleteNetworkAssignationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error carries any fault or transport exception from the call, so handlers must check
            ' it (and Cancelled) before assuming the delete took effect; UserState is the token
            ' passed to the Async method.
            RaiseEvent ControlledNetworkDeleteNetworkAssignationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteAllN"& _ 
        "etworkAssignations", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteAllNetworkAssignations(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String)
        ' Invoke finds this method by the given name, reads its SOAP attributes, and serialises
        ' the array values in order as wrapped literal child elements, so the array must match the
        ' parameter list exactly; a Nothing entityName is sent as an explicit nil element because
        ' of IsNullable:=true. The returned array is discarded since the operation has no outputs,
        ' and server faults surface as exceptions from this line.
        Me.Invoke("ControlledNetworkDeleteAllNetworkAssignations", New Object() {level, entityName})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteAllNetworkAssignations(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns at once without waiting for the response; callback may be Nothing, and
        ' asyncState comes back as the AsyncState of the returned IAsyncResult.
        Return Me.BeginInvoke("ControlledNetworkDeleteAllNetworkAssignations", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteAllNetworkAssignations(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the call started by the matching Begin method completes, then rethrows any
        ' fault raised during it; passing an IAsyncResult from a different call breaks this.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllNetworkAssignationsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Supplies Nothing as the user state; the base class tracks pending calls by user state,
        ' so a second overlapping call that also uses Nothing is rejected, and callers needing
        ' concurrency should use the overload that takes a distinct state object.
        Me.ControlledNetworkDeleteAllNetworkAssignationsAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllNetworkAssignationsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The completion delegate is created only once per client instance and then reused, so
        ' later calls do not allocate a new one.
        If (Me.ControlledNetworkDeleteAllNetworkAssignationsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteAllNetworkAssignationsOperationCompleted = AddressOf Me.OnControlledNetworkDeleteAllNetworkAssignationsOperationCompleted
        End If
        ' InvokeAsync captures the current synchronisation context, so the callback, and therefore
        ' the Completed event, runs on the context that started the call, for example a UI thread.
        Me.InvokeAsync("ControlledNetworkDeleteAllNetworkAssignations", New Object() {level, entityName}, Me.ControlledNetworkDeleteAllNetworkAssignationsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Same completion pattern as the single-assignation delete: no result data, only error,
    ''' cancellation and user state are forwarded.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteAllNetworkAssignationsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkDeleteAllNetworkAssignationsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A failed DeleteAll still raises the event; the exception is only reported through
            ' the Error property, never thrown.
            RaiseEvent ControlledNetworkDeleteAllNetworkAssignationsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetNetworkAs"& _ 
        "signationList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetNetworkAssignationList(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
            System.Xml.Serialization.XmlArrayItemAttribute("item")> ControlledNetworkGetNetworkAssignationListResponseResult()
        ' The response element named "result" is read as an array whose entries are "item"
        ' elements, as declared by the XmlArray attributes on the return type.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetNetworkAssignationList", New Object() {level, entityName})
        ' Index 0 is the only entry because the operation has no ByRef outputs; the cast is to the
        ' array type, not to a single item.
        Return CType(results(0),ControlledNetworkGetNetworkAssignationListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetNetworkAssignationList(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only level and entityName travel in the request; the list comes back solely through the
        ' matching End method.
        Return Me.BeginInvoke("ControlledNetworkGetNetworkAssignationList", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetNetworkAssignationList(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetNetworkAssignationListResponseResult()
        ' Unpacks the response the same way as the blocking call, so both paths yield identical
        ' arrays for the same server reply.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetNetworkAssignationListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetNetworkAssignationListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Delegates to the three-argument overload with Nothing as user state, with the same
        ' overlap limit as the other single-state Async methods.
        Me.ControlledNetworkGetNetworkAssignationListAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetNetworkAssignationListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Lazily binds the list callback; the field is specific to this operation, so each
        ' operation's callback stays separate.
        If (Me.ControlledNetworkGetNetworkAssignationListOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetNetworkAssignationListOperationCompleted = AddressOf Me.OnControlledNetworkGetNetworkAssignationListOperationCompleted
        End If
        ' Completion is routed to OnControlledNetworkGetNetworkAssignationListOperationCompleted
        ' through the delegate cached above.
        Me.InvokeAsync("ControlledNetworkGetNetworkAssignationList", New Object() {level, entityName}, Me.ControlledNetworkGetNetworkAssignationListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the void operations, this callback keeps the Results array so the list can reach the
    ''' event handler.
    ''' </summary>
    Private Sub OnControlledNetworkGetNetworkAssignationListOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetNetworkAssignationListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed through untouched, with the list at index 0; the custom event args
            ' are expected to read it from there, and reading it when Error is set would be
            ' meaningless.
            RaiseEvent ControlledNetworkGetNetworkAssignationListCompleted(Me, New ControlledNetworkGetNetworkAssignationListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateNetwor"& _ 
        "kAssignationListInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateNetworkAssignationListInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Sends the enabled or disabled inheritance state together with the target level and
        ' entity; the state value is serialised as its enum name in the literal XML body.
        Me.Invoke("ControlledNetworkUpdateNetworkAssignationListInheritance", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateNetworkAssignationListInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The request array carries all three inputs in declaration order, matching the blocking
        ' call so both produce the same SOAP body.
        Return Me.BeginInvoke("ControlledNetworkUpdateNetworkAssignationListInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateNetworkAssignationListInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Nothing is returned, but this call is still required to observe a fault raised by the
        ' update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateNetworkAssignationListInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Forwards with Nothing as user state, keeping the same argument order as the
        ' four-argument overload.
        Me.ControlledNetworkUpdateNetworkAssignationListInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateNetworkAssignationListInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' First Async use of this operation creates its completion delegate; later calls reuse it.
        If (Me.ControlledNetworkUpdateNetworkAssignationListInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateNetworkAssignationListInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateNetworkAssignationListInheritanceOperationCompleted
        End If
        ' State is included in the request array exactly as in the blocking and Begin paths.
        Me.InvokeAsync("ControlledNetworkUpdateNetworkAssignationListInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateNetworkAssignationListInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports only completion status, since the inheritance update returns no values.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateNetworkAssignationListInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateNetworkAssignationListInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers learn of failure only through Error; no exception propagates from this
            ' callback.
            RaiseEvent ControlledNetworkUpdateNetworkAssignationListInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetNetworkAs"& _ 
        "signationListInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetNetworkAssignationListInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only level and entityName are sent; the incoming values of the ByRef fromLevel and
        ' parentName are never read and are always overwritten below.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetNetworkAssignationListInheritance", New Object() {level, entityName})
        ' The response holds three values in element order: the state at index 0, then fromLevel
        ' and parentName. For a reply with state Enabled, a level value and parent "root", results
        ' is {Enabled, that level, "root"}.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        ' parentName can come back as Nothing, because the element is declared nullable.
        parentName = CType(results(2),String)
        ' The state enum is returned last, after both outputs have been assigned, so a bad cast
        ' here still leaves the outputs set.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetNetworkAssignationListInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form has no output parameters; fromLevel and parentName are only available
        ' from the End method.
        Return Me.BeginInvoke("ControlledNetworkGetNetworkAssignationListInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetNetworkAssignationListInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' Waits for the call and rethrows any fault before any output is touched, so on failure
        ' the caller's fromLevel and parentName keep their previous values.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        ' Index positions match the blocking method: 0 is state, 1 is fromLevel, 2 is parentName.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetNetworkAssignationListInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Forwards with Nothing as user state, the same as the other two-argument Async overloads.
        Me.ControlledNetworkGetNetworkAssignationListInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetNetworkAssignationListInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Caches this operation's completion delegate on first use.
        If (Me.ControlledNetworkGetNetworkAssignationListInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetNetworkAssignationListInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetNetworkAssignationListInheritanceOperationCompleted
        End If
        ' The three response values reach handlers only through the Results array in the
        ' completion event, not through parameters.
        Me.InvokeAsync("ControlledNetworkGetNetworkAssignationListInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetNetworkAssignationListInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the whole Results array so the event args can expose the state along with the
    ''' inherited-from level and parent name.
    ''' </summary>
    Private Sub OnControlledNetworkGetNetworkAssignationListInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetNetworkAssignationListInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results keeps the same ordering as in the blocking call, with state at 0, fromLevel
            ' at 1 and parentName at 2.
            RaiseEvent ControlledNetworkGetNetworkAssignationListInheritanceCompleted(Me, New ControlledNetworkGetNetworkAssignationListInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateBridge"& _ 
        "SpanningTreeProtocol", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateBridgeSpanningTreeProtocol(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled, ByVal priority As Integer)
        ' Priority is sent as given; the client does no range check, so any validation of the
        ' spanning tree priority happens on the service side and shows up as a fault.
        Me.Invoke("ControlledNetworkUpdateBridgeSpanningTreeProtocol", New Object() {level, entityName, state, priority})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateBridgeSpanningTreeProtocol(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal priority As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The request carries level, entityName, state and priority in that order, identical to
        ' the blocking call.
        Return Me.BeginInvoke("ControlledNetworkUpdateBridgeSpanningTreeProtocol", New Object() {level, entityName, state, priority}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateBridgeSpanningTreeProtocol(ByVal asyncResult As System.IAsyncResult)
        ' Completes the asynchronous update and rethrows any service fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateBridgeSpanningTreeProtocolAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal priority As Integer)
        ' Passes Nothing as the fifth argument, the user state.
        Me.ControlledNetworkUpdateBridgeSpanningTreeProtocolAsync(level, entityName, state, priority, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateBridgeSpanningTreeProtocolAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal priority As Integer, ByVal userState As Object)
        ' Lazy one-time creation of the completion delegate for the bridge spanning tree update.
        If (Me.ControlledNetworkUpdateBridgeSpanningTreeProtocolOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateBridgeSpanningTreeProtocolOperationCompleted = AddressOf Me.OnControlledNetworkUpdateBridgeSpanningTreeProtocolOperationCompleted
        End If
        ' Completion is delivered through the cached delegate to the private callback below.
        Me.InvokeAsync("ControlledNetworkUpdateBridgeSpanningTreeProtocol", New Object() {level, entityName, state, priority}, Me.ControlledNetworkUpdateBridgeSpanningTreeProtocolOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Void-result completion: only error, cancellation and user state are forwarded.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateBridgeSpanningTreeProtocolOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateBridgeSpanningTreeProtocolCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A rejected priority or state arrives here as Error rather than as an exception.
            RaiseEvent ControlledNetworkUpdateBridgeSpanningTreeProtocolCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetBridgeSp"& _ 
        "anningTreeProtocol", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetBridgeSpanningTreeProtocol(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef priority As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The priority argument is output only; its value on entry is ignored and not sent.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetBridgeSpanningTreeProtocol", New Object() {level, entityName})
        ' Index 1 holds the priority returned after the state element; the cast unboxes it to
        ' Integer.
        priority = CType(results(1),Integer)
        ' Index 0 is the state that the XmlElement attribute names "state".
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetBridgeSpanningTreeProtocol(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin takes no priority argument; the priority is read back from the End method.
        Return Me.BeginInvoke("ControlledNetworkGetBridgeSpanningTreeProtocol", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetBridgeSpanningTreeProtocol(ByVal asyncResult As System.IAsyncResult, ByRef priority As Integer) As EnabledDisabled
        ' Rethrows any fault first, leaving the caller's priority unchanged on failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        priority = CType(results(1),Integer)
        ' Same unpacking as the blocking call: state from index 0, priority from index 1.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetBridgeSpanningTreeProtocolAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Forwards with Nothing as user state.
        Me.ControlledNetworkGetBridgeSpanningTreeProtocolAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetBridgeSpanningTreeProtocolAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' This operation's completion delegate is created once and then reused.
        If (Me.ControlledNetworkGetBridgeSpanningTreeProtocolOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetBridgeSpanningTreeProtocolOperationCompleted = AddressOf Me.OnControlledNetworkGetBridgeSpanningTreeProtocolOperationCompleted
        End If
        ' Results reach handlers through the completion event args, not through parameters.
        Me.InvokeAsync("ControlledNetworkGetBridgeSpanningTreeProtocol", New Object() {level, entityName}, Me.ControlledNetworkGetBridgeSpanningTreeProtocolOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Keeps Results so the event args can offer both state and priority.
    ''' </summary>
    Private Sub OnControlledNetworkGetBridgeSpanningTreeProtocolOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetBridgeSpanningTreeProtocolCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results order is state then priority, matching the blocking method's unpacking.
            RaiseEvent ControlledNetworkGetBridgeSpanningTreeProtocolCompleted(Me, New ControlledNetworkGetBridgeSpanningTreeProtocolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateVLANBr"& _ 
        "idgeSpanningTreeProtocol", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateVLANBridgeSpanningTreeProtocol(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled, ByVal priority As Integer)
        ' Same request shape as the bridge update, but bound to the VLAN-specific SOAP operation
        ' name.
        Me.Invoke("ControlledNetworkUpdateVLANBridgeSpanningTreeProtocol", New Object() {level, entityName, state, priority})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateVLANBridgeSpanningTreeProtocol(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal priority As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument order must stay level, entityName, state, priority to line up with the
        ' method signature that Invoke reflects on.
        Return Me.BeginInvoke("ControlledNetworkUpdateVLANBridgeSpanningTreeProtocol", New Object() {level, entityName, state, priority}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateVLANBridgeSpanningTreeProtocol(ByVal asyncResult As System.IAsyncResult)
        ' Completes the VLAN bridge update and rethrows any fault raised during it.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal priority As Integer)
        ' Forwards with Nothing as user state.
        Me.ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolAsync(level, entityName, state, priority, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal priority As Integer, ByVal userState As Object)
        ' Lazily creates the VLAN update completion delegate once per client.
        If (Me.ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolOperationCompleted = AddressOf Me.OnControlledNetworkUpdateVLANBridgeSpanningTreeProtocolOperationCompleted
        End If
        ' The request array matches the blocking and Begin paths so all three produce the same
        ' message.
        Me.InvokeAsync("ControlledNetworkUpdateVLANBridgeSpanningTreeProtocol", New Object() {level, entityName, state, priority}, Me.ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports only status for the VLAN update, since it returns nothing.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateVLANBridgeSpanningTreeProtocolOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Failure is visible only through Error on the raised event.
            RaiseEvent ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetVLANBri"& _ 
        "dgeSpanningTreeProtocol", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetVLANBridgeSpanningTreeProtocol(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef priority As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only level and entityName are sent; priority is filled from the response.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetVLANBridgeSpanningTreeProtocol", New Object() {level, entityName})
        ' Index 1 is the returned VLAN bridge priority, unboxed to Integer.
        priority = CType(results(1),Integer)
        ' Index 0 is the state element.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetVLANBridgeSpanningTreeProtocol(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Priority is not part of the Begin call; it comes back from the End method.
        Return Me.BeginInvoke("ControlledNetworkGetVLANBridgeSpanningTreeProtocol", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetVLANBridgeSpanningTreeProtocol(ByVal asyncResult As System.IAsyncResult, ByRef priority As Integer) As EnabledDisabled
        ' Any fault is rethrown here, before priority is assigned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        priority = CType(results(1),Integer)
        ' Same layout as the blocking call: state at 0, priority at 1.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetVLANBridgeSpanningTreeProtocolAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Forwards with Nothing as user state; overlapping calls need distinct state objects.
        Me.ControlledNetworkGetVLANBridgeSpanningTreeProtocolAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetVLANBridgeSpanningTreeProtocolAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' First use binds the VLAN get completion callback and caches it in this operation's
        ' field.
        If (Me.ControlledNetworkGetVLANBridgeSpanningTreeProtocolOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetVLANBridgeSpanningTreeProtocolOperationCompleted = AddressOf Me.OnControlledNetworkGetVLANBridgeSpanningTreeProtocolOperationCompleted
        End If
        ' Completion is routed through the cached delegate on the synchronisation context captured
        ' by InvokeAsync.
        Me.InvokeAsync("ControlledNetworkGetVLANBridgeSpanningTreeProtocol", New Object() {level, entityName}, Me.ControlledNetworkGetVLANBridgeSpanningTreeProtocolOperationCompleted, userState)
    End Sub
    
End Class
