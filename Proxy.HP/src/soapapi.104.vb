' Wraps remote SOAP operations that read and change local mesh settings: the provisioning profile,
' whether that profile is inherited, the IP QoS traffic priority, and IP QoS profiles, each for an
' entity chosen by a level and a name. Every operation has three calling styles that all go
' through the base SOAP client: a blocking call via Invoke, a Begin/End pair over BeginInvoke and
' EndInvoke, and an event-based Async overload that goes through InvokeAsync and ends in a private
' handler raising a Completed event. The object array sent must list arguments in request-message
' order. The array returned puts the return value first and any ByRef outputs after it. Each
' operation's callback delegate field is created on the first Async call and reused after that.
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
    ''' Completion handler for the asynchronous provisioning-profile update. The base client passes
    ''' an InvokeCompletedEventArgs typed as Object, so the cast below holds for every call routed
    ''' through InvokeAsync. The operation returns nothing, so only Error, Cancelled and UserState
    ''' are passed on.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateLocalMeshProvisioningProfileOperationCompleted(ByVal arg As Object)
        ' The Event-suffixed member is the hidden delegate field Visual Basic creates behind a
        ' declared event. When it is Nothing, nobody is subscribed, and the outcome, including any
        ' error, is dropped without being reported.
        If (Not (Me.ControlledNetworkUpdateLocalMeshProvisioningProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs carries no result. Subscribers must check Error, and
            ' Cancelled after CancelAsync, before treating the update as applied.
            RaiseEvent ControlledNetworkUpdateLocalMeshProvisioningProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The two string pieces join into the single SOAPAction value sent with the request. Literal
    ''' use with Wrapped style means the body is one element named after the operation, in the
    ''' request namespace, holding level and entityName as children in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetLocalMeshProvisio"& _ 
        "ningProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetLocalMeshProvisioningProfile(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef useAllRadios As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("alternateMaster")> EnabledDisabled
        ' Invoke serializes the two arguments, posts the request and blocks until the reply is
        ' parsed. A SOAP fault from the server comes back as a SoapException instead of a results
        ' array.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetLocalMeshProvisioningProfile", New Object() {level, entityName})
        ' The response holds two values. The return value is named alternateMaster by the
        ' attribute on the function and lands in results(0). The ByRef useAllRadios follows as
        ' results(1), so the indices depend on that declaration order.
        useAllRadios = CType(results(1),EnabledDisabled)
        ' The first response element is the function result, independent of the useAllRadios
        ' output set just above.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Sends the same two-argument request without blocking. The callback runs when the reply
    ''' arrives, and the returned IAsyncResult must later be handed to the matching End method to
    ''' collect the values.
    ''' </summary>
    Public Function BeginControlledNetworkGetLocalMeshProvisioningProfile(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetLocalMeshProvisioningProfile", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes a call started by BeginControlledNetworkGetLocalMeshProvisioningProfile and fills
    ''' useAllRadios exactly as the blocking version does.
    ''' </summary>
    Public Function EndControlledNetworkGetLocalMeshProvisioningProfile(ByVal asyncResult As System.IAsyncResult, ByRef useAllRadios As EnabledDisabled) As EnabledDisabled
        ' EndInvoke waits if the reply has not arrived yet, and it rethrows any transport error or
        ' SOAP fault here, not in the callback. An IAsyncResult from a different operation would
        ' produce a results array with the wrong layout.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        useAllRadios = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState, so the completed event cannot tell
    ''' this call apart from others on the same instance.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetLocalMeshProvisioningProfileAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetLocalMeshProvisioningProfileAsync(level, entityName, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is handed back unchanged in the completed event args and identifies the call for
    ''' CancelAsync. Distinct values let several outstanding calls on one proxy be matched to their
    ''' results.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetLocalMeshProvisioningProfileAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The callback delegate is created on first use and then stored, so repeated async calls
        ' reuse one delegate instead of allocating one per request.
        If (Me.ControlledNetworkGetLocalMeshProvisioningProfileOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetLocalMeshProvisioningProfileOperationCompleted = AddressOf Me.OnControlledNetworkGetLocalMeshProvisioningProfileOperationCompleted
        End If
        ' InvokeAsync returns immediately. The private handler runs when the call ends, and under
        ' the event-based pattern it runs on the synchronization context captured at this point,
        ' so UI code can handle the event directly.
        Me.InvokeAsync("ControlledNetworkGetLocalMeshProvisioningProfile", New Object() {level, entityName}, Me.ControlledNetworkGetLocalMeshProvisioningProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the update handlers, this one keeps invokeArgs.Results and passes it to a
    ''' result-carrying args type. That type reads the same two-slot array the synchronous method
    ''' uses.
    ''' </summary>
    Private Sub OnControlledNetworkGetLocalMeshProvisioningProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetLocalMeshProvisioningProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' When Error is set, the results array does not hold valid values, so subscribers
            ' should check Error before reading the result properties.
            RaiseEvent ControlledNetworkGetLocalMeshProvisioningProfileCompleted(Me, New ControlledNetworkGetLocalMeshProvisioningProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reset operation with the same level and entityName request shape as the getter above but no
    ''' response values, so every calling style for it returns nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkResetLocalMeshProfi"& _ 
        "leStates", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkResetLocalMeshProfileStates(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String)
        ' The returned array is ignored. The call only waits for the reply and turns a server
        ' fault into an exception.
        Me.Invoke("ControlledNetworkResetLocalMeshProfileStates", New Object() {level, entityName})
    End Sub
    
    ''' <summary>
    ''' Begin half of the reset call. Nothing is returned later except the chance to observe failure
    ''' in EndControlledNetworkResetLocalMeshProfileStates.
    ''' </summary>
    Public Function BeginControlledNetworkResetLocalMeshProfileStates(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkResetLocalMeshProfileStates", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkResetLocalMeshProfileStates(ByVal asyncResult As System.IAsyncResult)
        ' Calling EndInvoke is still required here: it is the only place the asynchronous reset
        ' reports a failure to the caller.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkResetLocalMeshProfileStatesAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkResetLocalMeshProfileStatesAsync(level, entityName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Follows the same lazy-delegate and InvokeAsync sequence as the other Async overloads. Only
    ''' the operation name and the handler differ.
    ''' </summary>
    Public Overloads Sub ControlledNetworkResetLocalMeshProfileStatesAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkResetLocalMeshProfileStatesOperationCompleted Is Nothing) Then
            Me.ControlledNetworkResetLocalMeshProfileStatesOperationCompleted = AddressOf Me.OnControlledNetworkResetLocalMeshProfileStatesOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkResetLocalMeshProfileStates", New Object() {level, entityName}, Me.ControlledNetworkResetLocalMeshProfileStatesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reset completion handler. With no subscriber, a failed reset goes unnoticed by the caller.
    ''' </summary>
    Private Sub OnControlledNetworkResetLocalMeshProfileStatesOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkResetLocalMeshProfileStatesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkResetLocalMeshProfileStatesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets whether the entity inherits its local mesh provisioning profile. The request carries
    ''' level, entityName and state in that order, and the server matches them by element position.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateLocalMeshProvis"& _ 
        "ioningProfileInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateLocalMeshProvisioningProfileInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' state must stay third in the array. Swapping entries would put values under the wrong
        ' element names and break serialization or send the wrong setting.
        Me.Invoke("ControlledNetworkUpdateLocalMeshProvisioningProfileInheritance", New Object() {level, entityName, state})
    End Sub
    
    Public Function BeginControlledNetworkUpdateLocalMeshProvisioningProfileInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array here must match the synchronous Invoke call exactly, because both
        ' build the same request message.
        Return Me.BeginInvoke("ControlledNetworkUpdateLocalMeshProvisioningProfileInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkUpdateLocalMeshProvisioningProfileInheritance(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        Me.ControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    ''' <summary>
    ''' state is copied into the argument array before InvokeAsync returns, so later changes by the
    ''' caller to its own variable do not affect the request.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateLocalMeshProvisioningProfileInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Inheritance-update completion handler. Like the other void operations, it raises a plain
    ''' AsyncCompletedEventArgs without results.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the inheritance setting. The reply has three values: the state element as the return
    ''' value, then fromLevel and parentName as ByRef outputs, presumably naming where an inherited
    ''' value comes from.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetLocalMeshProvisio"& _ 
        "ningProfileInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetLocalMeshProvisioningProfileInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only level and entityName are sent. fromLevel and parentName are outputs only, so their
        ' incoming values are never transmitted.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetLocalMeshProvisioningProfileInheritance", New Object() {level, entityName})
        ' Layout of the results array is {state, fromLevel, parentName}. Index 1 is converted to
        ' ControlledNetworkLevel and index 2 to String, in the order the ByRef parameters are
        ' declared.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        ' parentName is marked nullable, so a nil element comes back as Nothing. CType of Nothing
        ' to String stays Nothing, so callers must allow for it.
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginControlledNetworkGetLocalMeshProvisioningProfileInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetLocalMeshProvisioningProfileInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Asynchronous counterpart that fills fromLevel and parentName from the same three-slot array
    ''' once the call is ended.
    ''' </summary>
    Public Function EndControlledNetworkGetLocalMeshProvisioningProfileInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same indices as the synchronous version: changing the output order in one method but not
        ' the other would swap values silently, or fail the cast.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub ControlledNetworkGetLocalMeshProvisioningProfileInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetLocalMeshProvisioningProfileInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the three-value read in the background. The values reach subscribers through the
    ''' result-carrying event args, not through ByRef parameters.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetLocalMeshProvisioningProfileInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetLocalMeshProvisioningProfileInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetLocalMeshProvisioningProfileInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetLocalMeshProvisioningProfileInheritanceOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetLocalMeshProvisioningProfileInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetLocalMeshProvisioningProfileInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the full results array so subscribers can read state, fromLevel and parentName from
    ''' the args object after checking Error.
    ''' </summary>
    Private Sub OnControlledNetworkGetLocalMeshProvisioningProfileInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetLocalMeshProvisioningProfileInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetLocalMeshProvisioningProfileInheritanceCompleted(Me, New ControlledNetworkGetLocalMeshProvisioningProfileInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the IP QoS traffic priority for the entity. The request sends level, entityName and
    ''' trafficPriority in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateLocalMeshIPQoS"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateLocalMeshIPQoS(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal trafficPriority As TrafficPriority)
        ' trafficPriority is sent as its enum value. XmlSerializer writes the enum member name, so
        ' only values defined in TrafficPriority can be serialized.
        Me.Invoke("ControlledNetworkUpdateLocalMeshIPQoS", New Object() {level, entityName, trafficPriority})
    End Sub
    
    Public Function BeginControlledNetworkUpdateLocalMeshIPQoS(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal trafficPriority As TrafficPriority, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateLocalMeshIPQoS", New Object() {level, entityName, trafficPriority}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Ends the asynchronous priority update and surfaces any failure. There is no result to
    ''' return.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateLocalMeshIPQoS(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateLocalMeshIPQoSAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal trafficPriority As TrafficPriority)
        Me.ControlledNetworkUpdateLocalMeshIPQoSAsync(level, entityName, trafficPriority, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based priority update that follows the shared pattern of a lazily created delegate,
    ''' then InvokeAsync with the caller's userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateLocalMeshIPQoSAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal trafficPriority As TrafficPriority, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateLocalMeshIPQoSOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateLocalMeshIPQoSOperationCompleted = AddressOf Me.OnControlledNetworkUpdateLocalMeshIPQoSOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateLocalMeshIPQoS", New Object() {level, entityName, trafficPriority}, Me.ControlledNetworkUpdateLocalMeshIPQoSOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the priority update, raising a result-less event when a subscriber is
    ''' attached.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateLocalMeshIPQoSOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateLocalMeshIPQoSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateLocalMeshIPQoSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the current IP QoS priority. The single response element, named trafficPriority, is
    ''' the only value returned, so there are no ByRef outputs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetLocalMeshIPQoS", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetLocalMeshIPQoS(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlElementAttribute("trafficPriority")> TrafficPriority
        ' With only a return value, the results array has one slot, and index 0 is the only valid
        ' index.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetLocalMeshIPQoS", New Object() {level, entityName})
        ' The value is converted back to TrafficPriority. An element value not defined in that
        ' enum fails during deserialization, before this line runs.
        Return CType(results(0),TrafficPriority)
    End Function
    
    Public Function BeginControlledNetworkGetLocalMeshIPQoS(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetLocalMeshIPQoS", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    Public Function EndControlledNetworkGetLocalMeshIPQoS(ByVal asyncResult As System.IAsyncResult) As TrafficPriority
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same single-slot layout as the synchronous read, taken from the completed asynchronous
        ' call.
        Return CType(results(0),TrafficPriority)
    End Function
    
    Public Overloads Sub ControlledNetworkGetLocalMeshIPQoSAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetLocalMeshIPQoSAsync(level, entityName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Async read of the priority. The result reaches subscribers through
    ''' ControlledNetworkGetLocalMeshIPQoSCompletedEventArgs built from the results array.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetLocalMeshIPQoSAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetLocalMeshIPQoSOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetLocalMeshIPQoSOperationCompleted = AddressOf Me.OnControlledNetworkGetLocalMeshIPQoSOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetLocalMeshIPQoS", New Object() {level, entityName}, Me.ControlledNetworkGetLocalMeshIPQoSOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes invokeArgs.Results to the result-carrying args type so the priority can be read there
    ''' when Error is Nothing.
    ''' </summary>
    Private Sub OnControlledNetworkGetLocalMeshIPQoSOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetLocalMeshIPQoSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetLocalMeshIPQoSCompleted(Me, New ControlledNetworkGetLocalMeshIPQoSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Adds an IP QoS profile by name to the entity. Both strings are nullable, so Nothing is sent
    ''' as an explicit nil element instead of being left out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkAddLocalMeshIPQoSPr"& _ 
        "ofile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkAddLocalMeshIPQoSProfile(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String)
        ' Argument order is level, entityName, profileName. The two strings share a type, so
        ' swapping them compiles but targets the wrong entity or profile.
        Me.Invoke("ControlledNetworkAddLocalMeshIPQoSProfile", New Object() {level, entityName, profileName})
    End Sub
    
    Public Function BeginControlledNetworkAddLocalMeshIPQoSProfile(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of adding a profile. It builds the same three-element argument array as the
        ' blocking call.
        Return Me.BeginInvoke("ControlledNetworkAddLocalMeshIPQoSProfile", New Object() {level, entityName, profileName}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkAddLocalMeshIPQoSProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkAddLocalMeshIPQoSProfileAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String)
        Me.ControlledNetworkAddLocalMeshIPQoSProfileAsync(level, entityName, profileName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based add. Supplying a distinct userState per profile lets a subscriber tell which add
    ''' finished or failed.
    ''' </summary>
    Public Overloads Sub ControlledNetworkAddLocalMeshIPQoSProfileAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal userState As Object)
        If (Me.ControlledNetworkAddLocalMeshIPQoSProfileOperationCompleted Is Nothing) Then
            Me.ControlledNetworkAddLocalMeshIPQoSProfileOperationCompleted = AddressOf Me.OnControlledNetworkAddLocalMeshIPQoSProfileOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkAddLocalMeshIPQoSProfile", New Object() {level, entityName, profileName}, Me.ControlledNetworkAddLocalMeshIPQoSProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for adding a profile. Errors reach the caller only through the Error
    ''' property of the raised event.
    ''' </summary>
    Private Sub OnControlledNetworkAddLocalMeshIPQoSProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkAddLocalMeshIPQoSProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkAddLocalMeshIPQoSProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Removes an IP QoS profile by name from the entity. The request has the same shape and order
    ''' as the add operation, and only the SOAPAction and operation name differ.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteLocalMeshIPQo"& _ 
        "SProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteLocalMeshIPQoSProfile(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String)
        ' There is no response value to read. A fault raised by the server is the only sign that
        ' the removal did not happen.
        Me.Invoke("ControlledNetworkDeleteLocalMeshIPQoSProfile", New Object() {level, entityName, profileName})
    End Sub
    
    Public Function BeginControlledNetworkDeleteLocalMeshIPQoSProfile(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of removing a profile. The caller must keep the IAsyncResult for
        ' EndControlledNetworkDeleteLocalMeshIPQoSProfile.
        Return Me.BeginInvoke("ControlledNetworkDeleteLocalMeshIPQoSProfile", New Object() {level, entityName, profileName}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkDeleteLocalMeshIPQoSProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkDeleteLocalMeshIPQoSProfileAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String)
        Me.ControlledNetworkDeleteLocalMeshIPQoSProfileAsync(level, entityName, profileName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based removal using the operation's own delegate field, so its completion never runs
    ''' the handler of the add operation.
    ''' </summary>
    Public Overloads Sub ControlledNetworkDeleteLocalMeshIPQoSProfileAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal userState As Object)
        If (Me.ControlledNetworkDeleteLocalMeshIPQoSProfileOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteLocalMeshIPQoSProfileOperationCompleted = AddressOf Me.OnControlledNetworkDeleteLocalMeshIPQoSProfileOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkDeleteLocalMeshIPQoSProfile", New Object() {level, entityName, profileName}, Me.ControlledNetworkDeleteLocalMeshIPQoSProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for removing a profile. It raises the event only when a subscriber exists
    ''' and forwards error, cancellation and user state without results.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteLocalMeshIPQoSProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkDeleteLocalMeshIPQoSProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkDeleteLocalMeshIPQoSProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
