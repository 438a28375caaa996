' Wraps remote SOAP operations as methods on a client proxy class. The operations read and change
' local mesh IP QoS profiles, local mesh IP QoS inheritance, and provisioning interface settings,
' including a static IP, for a controlled-network level and entity. Most operations come in
' several forms: a blocking call, a Begin/End pair, and event-based Async overloads. All of them
' pass the operation name and an object array of arguments, in declared order, to the base class's
' Invoke, BeginInvoke or InvokeAsync. Replies return as an object array with the return value at
' index 0, followed by any ByRef outputs in declaration order. Option Strict Off permits the
' implicit conversions, and the Partial declaration lets other parts of soapapi hold the delegate
' fields and Completed events used here.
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
    ''' The attribute supplies the SOAPAction and document/literal wrapped framing, so the arguments
    ''' travel as child elements of a wrapper named after the operation in the API namespace. The
    ''' action string is split with &amp; only for length, and the joined text must stay exactly
    ''' what the server expects. IsNullable on entityName makes Nothing go out as an element marked
    ''' nil, not an omitted one.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteAllLocalMes"& _ 
        "hIPQoSProfiles", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteAllLocalMeshIPQoSProfiles(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String)
        ' Invoke finds this method's SOAP metadata by the name string, so the string must match
        ' the method name exactly. The array order must follow the parameter order because values
        ' are serialized by position. No result is read since the operation returns nothing, and a
        ' SOAP fault is thrown here as an exception.
        Me.Invoke("ControlledNetworkDeleteAllLocalMeshIPQoSProfiles", New Object() {level, entityName})
    End Sub
    
    ''' <summary>
    ''' Starts the same request without blocking the caller. The callback fires once the reply or
    ''' failure is ready, and the returned IAsyncResult must later be handed to the End method.
    ''' </summary>
    Public Function BeginControlledNetworkDeleteAllLocalMeshIPQoSProfiles(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same operation name as the blocking method, which is how the base class finds
        ' the SOAP attributes even though this method carries none.
        Return Me.BeginInvoke("ControlledNetworkDeleteAllLocalMeshIPQoSProfiles", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes a call begun by the Begin method, and any fault or transport error from that
    ''' request is thrown here rather than in Begin.
    ''' </summary>
    Public Sub EndControlledNetworkDeleteAllLocalMeshIPQoSProfiles(ByVal asyncResult As System.IAsyncResult)
        ' The result array is discarded because this operation has no return value or ByRef
        ' outputs.
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState, so handlers see Nothing in UserState and cannot tell
    ''' overlapping calls made through this overload apart by state.
    ''' </summary>
    Public Overloads Sub ControlledNetworkDeleteAllLocalMeshIPQoSProfilesAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkDeleteAllLocalMeshIPQoSProfilesAsync(level, entityName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Returns at once and reports completion only through the Completed event, with no End call
    ''' needed.
    ''' </summary>
    Public Overloads Sub ControlledNetworkDeleteAllLocalMeshIPQoSProfilesAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The callback delegate is created on first use and then reused by every later Async call
        ' on this instance.
        If (Me.ControlledNetworkDeleteAllLocalMeshIPQoSProfilesOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteAllLocalMeshIPQoSProfilesOperationCompleted = AddressOf Me.OnControlledNetworkDeleteAllLocalMeshIPQoSProfilesOperationCompleted
        End If
        ' The base class calls the cached delegate when the request ends, and userState is carried
        ' unchanged into the event arguments.
        Me.InvokeAsync("ControlledNetworkDeleteAllLocalMeshIPQoSProfiles", New Object() {level, entityName}, Me.ControlledNetworkDeleteAllLocalMeshIPQoSProfilesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's completion object into the public event. Void operations use plain
    ''' AsyncCompletedEventArgs because there are no results to expose.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteAllLocalMeshIPQoSProfilesOperationCompleted(ByVal arg As Object)
        ' VB keeps each event's handlers in a hidden field named after the event plus Event. That
        ' field is Nothing with no subscribers, so the completion, including any error it carries,
        ' is dropped.
        If (Not (Me.ControlledNetworkDeleteAllLocalMeshIPQoSProfilesCompletedEvent) Is Nothing) Then
            ' The callback delegate types its argument as Object, so it is cast back to the
            ' InvokeCompletedEventArgs the base class supplies.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error and Cancelled are forwarded, so a handler has to check both before treating
            ' the profiles as deleted.
            RaiseEvent ControlledNetworkDeleteAllLocalMeshIPQoSProfilesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The reply is an array: XmlArray names its wrapper element result and XmlArrayItem names each
    ''' entry item. A result element holding two item elements therefore becomes a two-element
    ''' array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetLocalMeshIPQoS"& _ 
        "ProfileList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetLocalMeshIPQoSProfileList(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlArrayItemAttribute("item"),  _
        System.Xml.Serialization.XmlArrayAttribute("result")> ControlledNetworkGetLocalMeshIPQoSProfileListResponseResult()
        ' Only level and entityName are sent. The reply has no ByRef outputs, so the returned list
        ' is the lone entry at index 0.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetLocalMeshIPQoSProfileList", New Object() {level, entityName})
        ' CType here is a reference conversion of the deserialized array, not a copy of it.
        Return CType(results(0),ControlledNetworkGetLocalMeshIPQoSProfileListResponseResult())
    End Function
    
    ''' <summary>
    ''' Starts the list request in the background; the profile array is obtained later from the
    ''' matching End method.
    ''' </summary>
    Public Function BeginControlledNetworkGetLocalMeshIPQoSProfileList(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetLocalMeshIPQoSProfileList", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Reads the reply with the same index-0 layout as the blocking call.
    ''' </summary>
    Public Function EndControlledNetworkGetLocalMeshIPQoSProfileList(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetLocalMeshIPQoSProfileListResponseResult()
        ' EndInvoke rethrows a failure captured during the background request, so the cast below
        ' runs only after a successful reply.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetLocalMeshIPQoSProfileListResponseResult())
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState to the overload that does the work.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetLocalMeshIPQoSProfileListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetLocalMeshIPQoSProfileListAsync(level, entityName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy delegate caching as the other Async methods, but this one uses its own delegate
    ''' field and handler.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetLocalMeshIPQoSProfileListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetLocalMeshIPQoSProfileListOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetLocalMeshIPQoSProfileListOperationCompleted = AddressOf Me.OnControlledNetworkGetLocalMeshIPQoSProfileListOperationCompleted
        End If
        ' The completion handler receives the reply through the base class once the request
        ' finishes.
        Me.InvokeAsync("ControlledNetworkGetLocalMeshIPQoSProfileList", New Object() {level, entityName}, Me.ControlledNetworkGetLocalMeshIPQoSProfileListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the void operations, the whole Results array goes into the custom event arguments so
    ''' handlers can read the profile list from them.
    ''' </summary>
    Private Sub OnControlledNetworkGetLocalMeshIPQoSProfileListOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when no handler is attached, so the fetched list is lost in that case.
        If (Not (Me.ControlledNetworkGetLocalMeshIPQoSProfileListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetLocalMeshIPQoSProfileListCompleted(Me, New ControlledNetworkGetLocalMeshIPQoSProfileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets whether this entity's local mesh IP QoS settings inherit, sending state as a third
    ''' element after level and entityName.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateLocalMeshI"& _ 
        "PQoSInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateLocalMeshIPQoSInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Argument order is level, entityName, state, and it must match the signature for
        ' positional serialization.
        Me.Invoke("ControlledNetworkUpdateLocalMeshIPQoSInheritance", New Object() {level, entityName, state})
    End Sub
    
    ''' <summary>
    ''' Same three request values as the blocking call, followed by the APM callback and state
    ''' object.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateLocalMeshIPQoSInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateLocalMeshIPQoSInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Surfaces any fault from the inheritance update begun by the Begin method.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateLocalMeshIPQoSInheritance(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateLocalMeshIPQoSInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Supplies Nothing as userState while keeping the three request values.
        Me.ControlledNetworkUpdateLocalMeshIPQoSInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateLocalMeshIPQoSInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Caches this operation's completion delegate on first use.
        If (Me.ControlledNetworkUpdateLocalMeshIPQoSInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateLocalMeshIPQoSInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateLocalMeshIPQoSInheritanceOperationCompleted
        End If
        ' The request values must keep the same order here as in the blocking call.
        Me.InvokeAsync("ControlledNetworkUpdateLocalMeshIPQoSInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateLocalMeshIPQoSInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises a plain completion event, since the update returns no data.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateLocalMeshIPQoSInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateLocalMeshIPQoSInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are available to handlers of this event.
            RaiseEvent ControlledNetworkUpdateLocalMeshIPQoSInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return element is named state through XmlElement. fromLevel and parentName return as
    ''' further elements of the reply wrapper and are mapped onto the ByRef parameters; parentName
    ''' may come back as Nothing because it is nullable.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetLocalMeshIPQoS"& _ 
        "Inheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetLocalMeshIPQoSInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' ByRef parameters act only as outputs: their incoming values are never put in the request
        ' array.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetLocalMeshIPQoSInheritance", New Object() {level, entityName})
        ' Index 0 holds the return value state, then the ByRef outputs follow in declaration
        ' order, so index 1 is fromLevel and index 2 is parentName. Reordering these parameters
        ' would shift the indexes.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Takes no fromLevel or parentName because the End method delivers those outputs.
    ''' </summary>
    Public Function BeginControlledNetworkGetLocalMeshIPQoSInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetLocalMeshIPQoSInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the same three values with the same index layout as the blocking call.
    ''' </summary>
    Public Function EndControlledNetworkGetLocalMeshIPQoSInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetLocalMeshIPQoSInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetLocalMeshIPQoSInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetLocalMeshIPQoSInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Lazily creates and stores this operation's completion delegate.
        If (Me.ControlledNetworkGetLocalMeshIPQoSInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetLocalMeshIPQoSInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetLocalMeshIPQoSInheritanceOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetLocalMeshIPQoSInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetLocalMeshIPQoSInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetLocalMeshIPQoSInheritanceOperationCompleted(ByVal arg As Object)
        ' Skips raising the event when no handler is subscribed.
        If (Not (Me.ControlledNetworkGetLocalMeshIPQoSInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full Results array is forwarded, so the event arguments can expose state,
            ' fromLevel and parentName.
            RaiseEvent ControlledNetworkGetLocalMeshIPQoSInheritanceCompleted(Me, New ControlledNetworkGetLocalMeshIPQoSInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends six values for the provisioning interface: the entity, its enabled state, a VLAN
    ''' state, a VLAN id and an IP assignment mode.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateProvisioni"& _ 
        "ngInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateProvisioningInterface(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled, ByVal vlanState As EnabledDisabled, ByVal vlanId As Integer, ByVal assignationMode As IPAssignationMode)
        ' The order level, entityName, state, vlanState, vlanId, assignationMode must match the
        ' signature. vlanId is sent as given, whatever vlanState says.
        Me.Invoke("ControlledNetworkUpdateProvisioningInterface", New Object() {level, entityName, state, vlanState, vlanId, assignationMode})
    End Sub
    
    ''' <summary>
    ''' Takes the same six request values, then the APM callback and state object.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateProvisioningInterface(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal vlanState As EnabledDisabled, ByVal vlanId As Integer, ByVal assignationMode As IPAssignationMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningInterface", New Object() {level, entityName, state, vlanState, vlanId, assignationMode}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkUpdateProvisioningInterface(ByVal asyncResult As System.IAsyncResult)
        ' Throws here if the provisioning update failed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateProvisioningInterfaceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal vlanState As EnabledDisabled, ByVal vlanId As Integer, ByVal assignationMode As IPAssignationMode)
        ' Appends Nothing as userState to the six request values.
        Me.ControlledNetworkUpdateProvisioningInterfaceAsync(level, entityName, state, vlanState, vlanId, assignationMode, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateProvisioningInterfaceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal vlanState As EnabledDisabled, ByVal vlanId As Integer, ByVal assignationMode As IPAssignationMode, ByVal userState As Object)
        ' Caches the completion delegate for provisioning interface updates.
        If (Me.ControlledNetworkUpdateProvisioningInterfaceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateProvisioningInterfaceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningInterfaceOperationCompleted
        End If
        ' Sends the same six values in the same order as the blocking call.
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningInterface", New Object() {level, entityName, state, vlanState, vlanId, assignationMode}, Me.ControlledNetworkUpdateProvisioningInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateProvisioningInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateProvisioningInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain completion event, since the update returns no data.
            RaiseEvent ControlledNetworkUpdateProvisioningInterfaceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' ipAddress, ipMask and ipGateway are plain nullable strings: this proxy sends them as given,
    ''' and any of them may be Nothing, which goes out as a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateProvisioni"& _ 
        "ngInterfaceStaticIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateProvisioningInterfaceStaticIP(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipGateway As String)
        ' Arguments are level, entityName, then address, mask and gateway in that order.
        Me.Invoke("ControlledNetworkUpdateProvisioningInterfaceStaticIP", New Object() {level, entityName, ipAddress, ipMask, ipGateway})
    End Sub
    
    Public Function BeginControlledNetworkUpdateProvisioningInterfaceStaticIP(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same five request values as the blocking call.
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningInterfaceStaticIP", New Object() {level, entityName, ipAddress, ipMask, ipGateway}, callback, asyncState)
    End Function
    
    Public Sub EndControlledNetworkUpdateProvisioningInterfaceStaticIP(ByVal asyncResult As System.IAsyncResult)
        ' Surfaces any fault from the static IP update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateProvisioningInterfaceStaticIPAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkUpdateProvisioningInterfaceStaticIPAsync(level, entityName, ipAddress, ipMask, ipGateway, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateProvisioningInterfaceStaticIPAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal userState As Object)
        ' Lazily creates the static IP completion delegate.
        If (Me.ControlledNetworkUpdateProvisioningInterfaceStaticIPOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateProvisioningInterfaceStaticIPOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningInterfaceStaticIPOperationCompleted
        End If
        ' Its handler raises the static IP Completed event once the request ends.
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningInterfaceStaticIP", New Object() {level, entityName, ipAddress, ipMask, ipGateway}, Me.ControlledNetworkUpdateProvisioningInterfaceStaticIPOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateProvisioningInterfaceStaticIPOperationCompleted(ByVal arg As Object)
        ' No event is raised and nothing is reported when no handler is attached.
        If (Not (Me.ControlledNetworkUpdateProvisioningInterfaceStaticIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers get only Error, Cancelled and UserState, because the update returns
            ' nothing.
            RaiseEvent ControlledNetworkUpdateProvisioningInterfaceStaticIPCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return element is named state. vlanState, vlanId and assignationMode come back as
    ''' further reply elements, mirroring the values the update operation sends.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisioning"& _ 
        "Interface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetProvisioningInterface(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef vlanState As EnabledDisabled, ByRef vlanId As Integer, ByRef assignationMode As IPAssignationMode) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only level and entityName are sent; the three ByRef parameters are filled from the
        ' reply.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningInterface", New Object() {level, entityName})
        ' Layout: index 0 is state, index 1 is vlanState, index 2 is vlanId and index 3 is
        ' assignationMode. For example, a reply of enabled, disabled, 10 and a mode value fills
        ' the outputs in exactly that order.
        vlanState = CType(results(1),EnabledDisabled)
        ' The boxed Integer from the reply is converted back to the vlanId output.
        vlanId = CType(results(2),Integer)
        assignationMode = CType(results(3),IPAssignationMode)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Begin sends only level and entityName; the outputs wait for the End method.
    ''' </summary>
    Public Function BeginControlledNetworkGetProvisioningInterface(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningInterface", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the four reply values with the same index layout as the blocking call.
    ''' </summary>
    Public Function EndControlledNetworkGetProvisioningInterface(ByVal asyncResult As System.IAsyncResult, ByRef vlanState As EnabledDisabled, ByRef vlanId As Integer, ByRef assignationMode As IPAssignationMode) As EnabledDisabled
        ' Throws here if the request failed, before any output is assigned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        vlanState = CType(results(1),EnabledDisabled)
        vlanId = CType(results(2),Integer)
        assignationMode = CType(results(3),IPAssignationMode)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub ControlledNetworkGetProvisioningInterfaceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Supplies Nothing as userState.
        Me.ControlledNetworkGetProvisioningInterfaceAsync(level, entityName, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkGetProvisioningInterfaceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Lazily caches the completion delegate for this read.
        If (Me.ControlledNetworkGetProvisioningInterfaceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetProvisioningInterfaceOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningInterfaceOperationCompleted
        End If
        ' The reply is handed to the handler through the base class once the request finishes.
        Me.InvokeAsync("ControlledNetworkGetProvisioningInterface", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetProvisioningInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetProvisioningInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are forwarded whole so the event arguments can expose all four reply values.
            RaiseEvent ControlledNetworkGetProvisioningInterfaceCompleted(Me, New ControlledNetworkGetProvisioningInterfaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return element is ipAddress and is nullable, so a nil reply gives Nothing, not an empty
    ''' string. The same holds for ipMask and ipGateway.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisioning"& _ 
        "InterfaceStaticIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetProvisioningInterfaceStaticIP(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ipMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ipGateway As String) As <System.Xml.Serialization.XmlElementAttribute("ipAddress", IsNullable:=true)> String
        ' Sends only level and entityName; address, mask and gateway all come from the reply.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningInterfaceStaticIP", New Object() {level, entityName})
        ' Index 0 is the address returned below, index 1 the mask and index 2 the gateway.
        ipMask = CType(results(1),String)
        ipGateway = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    Public Function BeginControlledNetworkGetProvisioningInterfaceStaticIP(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The address, mask and gateway are obtained later through the End method.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningInterfaceStaticIP", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    Public Function EndControlledNetworkGetProvisioningInterfaceStaticIP(ByVal asyncResult As System.IAsyncResult, ByRef ipMask As String, ByRef ipGateway As String) As String
        ' Rethrows any failure from the background request before the outputs are set.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ipMask = CType(results(1),String)
        ipGateway = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState to the overload that takes one, which handles delegate caching
    ''' and raises the Completed event.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetProvisioningInterfaceStaticIPAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetProvisioningInterfaceStaticIPAsync(level, entityName, Nothing)
    End Sub
    
End Class
