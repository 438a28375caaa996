' Exposes remote SOAP operations that read and change switch-port settings of a controlled
' network: port state, name, flow control, power forwarding, power limit, and where a port setting
' is inherited from. They are methods on a client proxy derived from SoapHttpClientProtocol. Most
' operations come in four forms: a blocking call over Invoke, a Begin/End pair over BeginInvoke
' and EndInvoke, and an event-based Async method that completes through a private handler raising
' a public Completed event. Every form names its operation by a string, and the library uses that
' string to find the attributed blocking method, so that method's signature defines the SOAP
' message for all forms. Arguments travel as an object array in parameter order, and results come
' back as an object array with the return value first.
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
    ''' Blocking inheritance query. In wrapped literal style, level and entityName become child
    ''' elements of one request element named after the operation. Because IsNullable is set on
    ''' entityName and parentName, Nothing is written and read as a nil element instead of being
    ''' left out. The return value is read from a response element named state.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortInherit"& _ 
        "ance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only the two ByVal inputs go into the request. The ByRef parameters are output only, so
        ' whatever the caller passes in for fromLevel and parentName is never sent.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortInheritance", New Object() {level, entityName})
        ' Invoke puts the return value at index 0, followed by the out values in parameter order,
        ' so a reply array is {state, fromLevel, parentName}. Reordering the ByRef parameters
        ' would shift these indexes.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        ' If the service faults, Invoke throws before any of these lines run, so the ByRef outputs
        ' keep the values the caller passed in.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking. The ByRef outputs are left out here because they
    ''' exist only once the call finishes, and they are read through the matching End method.
    ''' </summary>
    Public Function BeginControlledNetworkGetSwitchPortInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This string must match the attributed blocking method's name, because the library looks
        ' up the message layout by that name; renaming only one of them breaks this form.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult from the matching Begin call. EndInvoke waits if the call is
    ''' still running and rethrows any failure from it.
    ''' </summary>
    Public Function EndControlledNetworkGetSwitchPortInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same index layout as the blocking form: indexes 1 and 2 hold the out values, and index 0
        ' holds the state.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Convenience overload, so the completion event later sees Nothing as its UserState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetSwitchPortInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetSwitchPortInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetSwitchPortInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The completion delegate is created on first use and kept in a field, so later calls
        ' reuse one delegate instead of allocating a new one each time.
        If (Me.ControlledNetworkGetSwitchPortInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortInheritanceOperationCompleted
        End If
        ' InvokeAsync returns at once. When the reply or an error arrives, the library calls the
        ' delegate above through the synchronization context captured at this call, and userState
        ' is carried into the event arguments and serves as the key for CancelAsync.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetSwitchPortInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the library's generic completion arguments into this operation's own event arguments.
    ''' </summary>
    Private Sub OnControlledNetworkGetSwitchPortInheritanceOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached. In that case the reply is dropped, and any
        ' Error it carries is never thrown.
        If (Not (Me.ControlledNetworkGetSwitchPortInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed on whole, so the event arguments see the same {state, fromLevel,
            ' parentName} layout. Error, Cancelled and UserState are forwarded unchanged.
            RaiseEvent ControlledNetworkGetSwitchPortInheritanceCompleted(Me, New ControlledNetworkGetSwitchPortInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Update with no declared return element. A successful call just returns, and a service fault
    ''' surfaces as an exception from Invoke.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortS"& _ 
        "tate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' The serializer pairs array items with parameters by position, so the order level,
        ' entityName, portId, state must follow the parameter list.
        Me.Invoke("ControlledNetworkUpdateSwitchPortState", New Object() {level, entityName, portId, state})
    End Sub
    
    ''' <summary>
    ''' Begin form of the state update. It takes the same four inputs plus the callback and caller
    ''' state.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateSwitchPortState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortState", New Object() {level, entityName, portId, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke's result array is empty for this operation, but the call is still needed to
    ''' observe whether the update failed.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateSwitchPortState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Overload without user state; it forwards Nothing.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateSwitchPortStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        Me.ControlledNetworkUpdateSwitchPortStateAsync(level, entityName, portId, state, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The completion delegate is created lazily and reused, as for the other operations.
        If (Me.ControlledNetworkUpdateSwitchPortStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortStateOperationCompleted
        End If
        ' Starts the update in the background, and completion is routed to
        ' OnControlledNetworkUpdateSwitchPortStateOperationCompleted.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortState", New Object() {level, entityName, portId, state}, Me.ControlledNetworkUpdateSwitchPortStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' With no result to carry, the plain AsyncCompletedEventArgs is used. It holds only
            ' the error, the cancel flag and the user state, so a handler learns whether the
            ' update succeeded only by checking Error and Cancelled.
            RaiseEvent ControlledNetworkUpdateSwitchPortStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the state of the port given by portId on the entity selected by level and entityName.
    ''' The reply's state element becomes the return value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortState"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' With no ByRef parameters, the reply array holds one item, and only index 0 is read.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortState", New Object() {level, entityName, portId})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginControlledNetworkGetSwitchPortState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same three inputs, in the same order, as the blocking form.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortState", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    Public Function EndControlledNetworkGetSwitchPortState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' If the call failed, EndInvoke throws here, before the cast is reached.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub ControlledNetworkGetSwitchPortStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Forwards Nothing as user state.
        Me.ControlledNetworkGetSwitchPortStateAsync(level, entityName, portId, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetSwitchPortStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        ' Creates the shared completion delegate on the first asynchronous call only.
        If (Me.ControlledNetworkGetSwitchPortStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSwitchPortStateOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortStateOperationCompleted
        End If
        ' Returns immediately; the result is delivered through the
        ' ControlledNetworkGetSwitchPortStateCompleted event.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortState", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortStateOperationCompleted(ByVal arg As Object)
        ' Without a subscriber, the completion is ignored.
        If (Not (Me.ControlledNetworkGetSwitchPortStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The result array goes to this operation's own event arguments type, which is where a
            ' handler reads the returned state. A handler should check Error and Cancelled before
            ' using it.
            RaiseEvent ControlledNetworkGetSwitchPortStateCompleted(Me, New ControlledNetworkGetSwitchPortStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Renames a port. Because portName is nullable, passing Nothing sends a nil element rather
    ''' than omitting the element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortN"& _ 
        "ame", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortName(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal portName As String)
        ' The four values follow the parameter order, and the empty result array from Invoke is
        ' discarded.
        Me.Invoke("ControlledNetworkUpdateSwitchPortName", New Object() {level, entityName, portId, portName})
    End Sub
    
    Public Function BeginControlledNetworkUpdateSwitchPortName(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal portName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the rename. The request body is identical to the blocking call.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortName", New Object() {level, entityName, portId, portName}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkUpdateSwitchPortName(ByVal asyncResult As System.IAsyncResult)
        ' Completes the rename and rethrows any service fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortNameAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal portName As String)
        ' Forwards Nothing as user state.
        Me.ControlledNetworkUpdateSwitchPortNameAsync(level, entityName, portId, portName, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortNameAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal portName As String, ByVal userState As Object)
        ' The completion delegate is built once per proxy instance and kept for reuse.
        If (Me.ControlledNetworkUpdateSwitchPortNameOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortNameOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortNameOperationCompleted
        End If
        ' Starts the rename asynchronously; userState is returned untouched in the event.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortName", New Object() {level, entityName, portId, portName}, Me.ControlledNetworkUpdateSwitchPortNameOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortNameOperationCompleted(ByVal arg As Object)
        ' Only builds event arguments when someone listens.
        If (Not (Me.ControlledNetworkUpdateSwitchPortNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' There is no return value, so the event reports only the outcome through Error and
            ' Cancelled.
            RaiseEvent ControlledNetworkUpdateSwitchPortNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets flow control on one port to the given EnabledDisabled value. It has the same message
    ''' shape as the state update, differing only in the operation name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortF"& _ 
        "lowControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortFlowControl(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' An exception from Invoke means the setting was not confirmed by the service.
        Me.Invoke("ControlledNetworkUpdateSwitchPortFlowControl", New Object() {level, entityName, portId, state})
    End Sub
    
    Public Function BeginControlledNetworkUpdateSwitchPortFlowControl(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The string must match ControlledNetworkUpdateSwitchPortFlowControl exactly for the
        ' library to find the message layout.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortFlowControl", New Object() {level, entityName, portId, state}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkUpdateSwitchPortFlowControl(ByVal asyncResult As System.IAsyncResult)
        ' Call with the Begin result to complete the operation and surface errors.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortFlowControlAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' Forwards Nothing as user state.
        Me.ControlledNetworkUpdateSwitchPortFlowControlAsync(level, entityName, portId, state, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortFlowControlAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Lazy, one-time creation of the completion delegate.
        If (Me.ControlledNetworkUpdateSwitchPortFlowControlOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSwitchPortFlowControlOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortFlowControlOperationCompleted
        End If
        ' Completion is routed to
        ' OnControlledNetworkUpdateSwitchPortFlowControlOperationCompleted.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortFlowControl", New Object() {level, entityName, portId, state}, Me.ControlledNetworkUpdateSwitchPortFlowControlOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortFlowControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortFlowControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses the plain completion arguments because the operation returns nothing.
            RaiseEvent ControlledNetworkUpdateSwitchPortFlowControlCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the flow-control setting of one port. The result element is named state, matching the
    ''' other Get operations.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortFlow"& _ 
        "Control", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortFlowControl(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The single result sits at index 0 of the reply array.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortFlowControl", New Object() {level, entityName, portId})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginControlledNetworkGetSwitchPortFlowControl(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same inputs as the blocking form, in the same order.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortFlowControl", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    Public Function EndControlledNetworkGetSwitchPortFlowControl(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Rethrows a failed call before the result is cast.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub ControlledNetworkGetSwitchPortFlowControlAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Forwards Nothing as user state.
        Me.ControlledNetworkGetSwitchPortFlowControlAsync(level, entityName, portId, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetSwitchPortFlowControlAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        If (Me.ControlledNetworkGetSwitchPortFlowControlOperationCompleted Is Nothing) Then
            ' Reuses one completion delegate across calls.
            Me.ControlledNetworkGetSwitchPortFlowControlOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortFlowControlOperationCompleted
        End If
        ' Starts the read; the value arrives through
        ' ControlledNetworkGetSwitchPortFlowControlCompleted.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortFlowControl", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortFlowControlOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortFlowControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortFlowControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the raw result array to the operation-specific event arguments; a handler
            ' should check Error first.
            RaiseEvent ControlledNetworkGetSwitchPortFlowControlCompleted(Me, New ControlledNetworkGetSwitchPortFlowControlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Enables or disables power forwarding on one port. The request carries level, entityName,
    ''' portId and state.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortP"& _ 
        "owerForwarding", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortPowerForwarding(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' Invoke's empty result is ignored; a fault arrives as an exception.
        Me.Invoke("ControlledNetworkUpdateSwitchPortPowerForwarding", New Object() {level, entityName, portId, state})
    End Sub
    
    Public Function BeginControlledNetworkUpdateSwitchPortPowerForwarding(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The operation name must equal the blocking method's name for the library to find its
        ' metadata.
        Return Me.BeginInvoke("ControlledNetworkUpdateSwitchPortPowerForwarding", New Object() {level, entityName, portId, state}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkUpdateSwitchPortPowerForwarding(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortPowerForwardingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled)
        ' Forwards Nothing as user state.
        Me.ControlledNetworkUpdateSwitchPortPowerForwardingAsync(level, entityName, portId, state, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateSwitchPortPowerForwardingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateSwitchPortPowerForwardingOperationCompleted Is Nothing) Then
            ' Creates the completion delegate once.
            Me.ControlledNetworkUpdateSwitchPortPowerForwardingOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSwitchPortPowerForwardingOperationCompleted
        End If
        ' Starts the update; completion goes through
        ' OnControlledNetworkUpdateSwitchPortPowerForwardingOperationCompleted.
        Me.InvokeAsync("ControlledNetworkUpdateSwitchPortPowerForwarding", New Object() {level, entityName, portId, state}, Me.ControlledNetworkUpdateSwitchPortPowerForwardingOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateSwitchPortPowerForwardingOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSwitchPortPowerForwardingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancel flag and user state, since there is no result.
            RaiseEvent ControlledNetworkUpdateSwitchPortPowerForwardingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the power-forwarding setting of one port, returned from the state element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSwitchPortPower"& _ 
        "Forwarding", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSwitchPortPowerForwarding(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' One result is expected, at index 0.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSwitchPortPowerForwarding", New Object() {level, entityName, portId})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginControlledNetworkGetSwitchPortPowerForwarding(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the three inputs in declaration order.
        Return Me.BeginInvoke("ControlledNetworkGetSwitchPortPowerForwarding", New Object() {level, entityName, portId}, callback, asyncState)
    End Function
    
    Public Function EndControlledNetworkGetSwitchPortPowerForwarding(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Throws here if the call failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub ControlledNetworkGetSwitchPortPowerForwardingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId)
        ' Forwards Nothing as user state.
        Me.ControlledNetworkGetSwitchPortPowerForwardingAsync(level, entityName, portId, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetSwitchPortPowerForwardingAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal portId As DeviceId, ByVal userState As Object)
        If (Me.ControlledNetworkGetSwitchPortPowerForwardingOperationCompleted Is Nothing) Then
            ' The delegate is created on first use and reused afterwards.
            Me.ControlledNetworkGetSwitchPortPowerForwardingOperationCompleted = AddressOf Me.OnControlledNetworkGetSwitchPortPowerForwardingOperationCompleted
        End If
        ' The result is delivered through ControlledNetworkGetSwitchPortPowerForwardingCompleted.
        Me.InvokeAsync("ControlledNetworkGetSwitchPortPowerForwarding", New Object() {level, entityName, portId}, Me.ControlledNetworkGetSwitchPortPowerForwardingOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetSwitchPortPowerForwardingOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSwitchPortPowerForwardingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the result array on to the operation-specific event arguments, together with
            ' Error and Cancelled.
            RaiseEvent ControlledNetworkGetSwitchPortPowerForwardingCompleted(Me, New ControlledNetworkGetSwitchPortPowerForwardingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets a port's power limit. Instead of an EnabledDisabled value, it sends a
    ''' SwitchPortPoEPowerLimit, which the serializer writes under an element named poePowerLimit.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSwitchPortP"& _ 
        "owerLimit", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSwitchPortPowerLimit(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal portId As DeviceId, ByVal poePowerLimit As SwitchPortPoEPowerLimit)
        ' As with the other updates, the empty result of Invoke is discarded, and failures arrive
        ' as exceptions.
        Me.Invoke("ControlledNetworkUpdateSwitchPortPowerLimit", New Object() {level, entityName, portId, poePowerLimit})
    End Sub
    
End Class
