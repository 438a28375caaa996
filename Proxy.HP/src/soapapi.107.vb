' Client-side proxy operations for a SOAP web service that read and write provisioning settings
' for an entity named at a given network level: local mesh radio configuration, interface
' inheritance, 802.1X credentials and discovery state. Each operation comes in three forms: a
' blocking call through Invoke, a Begin/End pair over BeginInvoke and EndInvoke, and event-based
' Async overloads through InvokeAsync. Every form passes the operation name as a string, so the
' attributes on the blocking method control how the message is built for all forms. Argument
' arrays must keep that method's parameter order. The event-based forms share one lazily bound
' callback field per operation, which unwraps the base class's completion data and raises the
' matching Completed event.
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
    ''' Completion callback for the event-based update of the local mesh radio configuration. It
    ''' stays Nothing until the first Async call binds it to the matching On…Completed handler, and
    ''' later calls reuse that delegate.
    ''' </summary>
    Private ControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for the event-based get of the local mesh radio configuration.
    ''' InvokeAsync runs it when the response or an error arrives.
    ''' </summary>
    Private ControlledNetworkGetProvisioningLocalMeshRadioConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for the event-based interface inheritance update, bound on first use
    ''' like the others.
    ''' </summary>
    Private ControlledNetworkUpdateProvisioningInterfaceInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for the event-based interface inheritance get, bound on first use.
    ''' </summary>
    Private ControlledNetworkGetProvisioningInterfaceInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for the event-based 802.1X update, bound on first use.
    ''' </summary>
    Private ControlledNetworkUpdateProvisioningIEEE8021XOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for the event-based 802.1X get, bound on first use.
    ''' </summary>
    Private ControlledNetworkGetProvisioningIEEE8021XOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for the event-based discovery state update, bound on first use.
    ''' </summary>
    Private ControlledNetworkUpdateProvisioningDiscoveryStateOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateProvisi"& _ 
        "oningLocalMeshRadioConfiguration", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://w"& _ 
        "ww.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateProvisioningLocalMeshRadioConfiguration(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByVal radioId As DeviceId, ByVal radioPhyType As RadioPhyType, ByVal antennaArraySelection As AntennaArraySelection)
        ' Invoke builds a wrapped, literal SOAP request from this method's attributes and sends
        ' the array's values as children of the wrapper element, matched to parameters by
        ' position, so the array order must follow the signature. Because entityName is nillable,
        ' Nothing goes out as a nil element instead of being dropped. A SOAP fault or transport
        ' error surfaces here as an exception, and the returned array is ignored because the
        ' update yields no values.
        Me.Invoke("ControlledNetworkUpdateProvisioningLocalMeshRadioConfiguration", New Object() {level, entityName, productType, radioId, radioPhyType, antennaArraySelection})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateProvisioningLocalMeshRadioConfiguration(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByVal radioId As DeviceId, ByVal radioPhyType As RadioPhyType, ByVal antennaArraySelection As AntennaArraySelection, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. This signature has no SOAP attributes; the
        ' method name ties it to the blocking method above. callback runs on completion, and
        ' asyncState comes back on the returned IAsyncResult.
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningLocalMeshRadioConfiguration", New Object() {level, entityName, productType, radioId, radioPhyType, antennaArraySelection}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateProvisioningLocalMeshRadioConfiguration(ByVal asyncResult As System.IAsyncResult)
        ' Needs the IAsyncResult returned by the matching Begin call. It blocks until the response
        ' arrives if the call has not finished, and it rethrows any fault or transport error the
        ' call met.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByVal radioId As DeviceId, ByVal radioPhyType As RadioPhyType, ByVal antennaArraySelection As AntennaArraySelection)
        ' Forwards with Nothing as userState. Callers that need to match a completion to its call,
        ' or cancel it, use the overload that takes userState.
        Me.ControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationAsync(level, entityName, productType, radioId, radioPhyType, antennaArraySelection, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByVal radioId As DeviceId, ByVal radioPhyType As RadioPhyType, ByVal antennaArraySelection As AntennaArraySelection, ByVal userState As Object)
        ' The callback is bound only once per proxy instance, and every later Async call for this
        ' operation reuses the same delegate.
        If (Me.ControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationOperationCompleted
        End If
        ' InvokeAsync returns at once. When the exchange ends, it calls the cached callback
        ' through the synchronization context captured at this call, so Completed handlers run in
        ' that context, such as a UI thread. userState is returned in the event arguments and
        ' identifies the call to CancelAsync.
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningLocalMeshRadioConfiguration", New Object() {level, entityName, productType, radioId, radioPhyType, antennaArraySelection}, Me.ControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the base class's completion data as Object. If the event has no subscriber, its
    ''' backing delegate is Nothing and nothing is raised, so the outcome of the call, including any
    ''' error, goes unobserved.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationCompletedEvent) Is Nothing) Then
            ' The cast relies on InvokeAsync passing an InvokeCompletedEventArgs to this callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update returns no values, so only Error, Cancelled and UserState are carried
            ' into plain AsyncCompletedEventArgs.
            RaiseEvent ControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisio"& _ 
        "ningLocalMeshRadioConfiguration", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://w"& _ 
        "ww.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetProvisioningLocalMeshRadioConfiguration(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByRef radioPhyType As RadioPhyType, ByRef antennaArraySelection As AntennaArraySelection) As <System.Xml.Serialization.XmlElementAttribute("radioId")> DeviceId
        ' Only the three inputs are sent; the ByRef parameters are outputs, and their incoming
        ' values are ignored. The result array holds the return element first and then the out
        ' values in signature order: results(0) is radioId, results(1) is radioPhyType and
        ' results(2) is antennaArraySelection.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningLocalMeshRadioConfiguration", New Object() {level, entityName, productType})
        ' The out values are filled before the return value is cast, so a caller's variables are
        ' already set if the final cast throws.
        radioPhyType = CType(results(1),RadioPhyType)
        antennaArraySelection = CType(results(2),AntennaArraySelection)
        ' The XmlElement attribute on the return type names the return element radioId in the
        ' response, and that element arrives at index 0.
        Return CType(results(0),DeviceId)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetProvisioningLocalMeshRadioConfiguration(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only the three inputs; the matching End method collects the radio id and the two
        ' out values.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningLocalMeshRadioConfiguration", New Object() {level, entityName, productType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetProvisioningLocalMeshRadioConfiguration(ByVal asyncResult As System.IAsyncResult, ByRef radioPhyType As RadioPhyType, ByRef antennaArraySelection As AntennaArraySelection) As DeviceId
        ' Uses the same layout as the blocking call: index 0 is the radioId return, and indexes 1
        ' and 2 fill the ByRef outputs. EndInvoke blocks until the response arrives if needed and
        ' rethrows a fault.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        radioPhyType = CType(results(1),RadioPhyType)
        antennaArraySelection = CType(results(2),AntennaArraySelection)
        Return CType(results(0),DeviceId)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningLocalMeshRadioConfigurationAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal productType As ControlledNetworkProductType)
        ' Forwards with Nothing as userState; use the other overload to tell concurrent gets
        ' apart.
        Me.ControlledNetworkGetProvisioningLocalMeshRadioConfigurationAsync(level, entityName, productType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningLocalMeshRadioConfigurationAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' Binds the get callback on first use only.
        If (Me.ControlledNetworkGetProvisioningLocalMeshRadioConfigurationOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetProvisioningLocalMeshRadioConfigurationOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningLocalMeshRadioConfigurationOperationCompleted
        End If
        ' The request carries the three inputs. The result values reach the caller only through
        ' the Completed event, not through this call.
        Me.InvokeAsync("ControlledNetworkGetProvisioningLocalMeshRadioConfiguration", New Object() {level, entityName, productType}, Me.ControlledNetworkGetProvisioningLocalMeshRadioConfigurationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises nothing when the event has no subscriber, so the fetched values are then discarded.
    ''' </summary>
    Private Sub OnControlledNetworkGetProvisioningLocalMeshRadioConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetProvisioningLocalMeshRadioConfigurationCompletedEvent) Is Nothing) Then
            ' Relies on InvokeAsync always handing this callback an InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this one passes the raw Results array into the typed
            ' arguments object, with the same index layout the blocking call reads: 0 for radioId,
            ' then radioPhyType and antennaArraySelection.
            RaiseEvent ControlledNetworkGetProvisioningLocalMeshRadioConfigurationCompleted(Me, New ControlledNetworkGetProvisioningLocalMeshRadioConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateProvisi"& _ 
        "oningInterfaceInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.pr"& _ 
        "ocurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateProvisioningInterfaceInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Sends level, entityName and state in that order. A Nothing entityName goes out as a nil
        ' element, and no values come back.
        Me.Invoke("ControlledNetworkUpdateProvisioningInterfaceInheritance", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateProvisioningInterfaceInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the inheritance update without blocking; serialization follows the attributes on
        ' the blocking method with the same operation name.
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningInterfaceInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateProvisioningInterfaceInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call started by the matching Begin method, blocking if needed and
        ' rethrowing a fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningInterfaceInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkUpdateProvisioningInterfaceInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningInterfaceInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Binds the callback only on the first Async call of this operation.
        If (Me.ControlledNetworkUpdateProvisioningInterfaceInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateProvisioningInterfaceInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningInterfaceInheritanceOperationCompleted
        End If
        ' Returns at once; the outcome is reported through the Completed event on the context
        ' captured here.
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningInterfaceInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateProvisioningInterfaceInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateProvisioningInterfaceInheritanceOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the completion, including any error, is dropped.
        If (Not (Me.ControlledNetworkUpdateProvisioningInterfaceInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No values to return, so plain AsyncCompletedEventArgs carry just the error,
            ' cancellation flag and caller state.
            RaiseEvent ControlledNetworkUpdateProvisioningInterfaceInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisio"& _ 
        "ningInterfaceInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.pr"& _ 
        "ocurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetProvisioningInterfaceInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Two inputs go out and three values come back: results(0) is the state return, results(1)
        ' is fromLevel and results(2) is parentName.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningInterfaceInheritance", New Object() {level, entityName})
        fromLevel = CType(results(1),ControlledNetworkLevel)
        ' parentName is nillable in the response, so a nil element becomes Nothing here instead of
        ' an empty string.
        parentName = CType(results(2),String)
        ' The state return sits at index 0 because the attribute on the return type maps the
        ' response element named state to it.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetProvisioningInterfaceInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only level and entityName; the End method fills fromLevel and parentName.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningInterfaceInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetProvisioningInterfaceInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' Same layout as the blocking call: index 0 is state, index 1 is fromLevel and index 2 is
        ' parentName.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningInterfaceInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkGetProvisioningInterfaceInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningInterfaceInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Binds the get callback on first use only.
        If (Me.ControlledNetworkGetProvisioningInterfaceInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetProvisioningInterfaceInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningInterfaceInheritanceOperationCompleted
        End If
        ' Two inputs go out; the three result values come back in the Completed event.
        Me.InvokeAsync("ControlledNetworkGetProvisioningInterfaceInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningInterfaceInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetProvisioningInterfaceInheritanceOperationCompleted(ByVal arg As Object)
        ' Without a subscriber, the fetched state, level and parent name are discarded.
        If (Not (Me.ControlledNetworkGetProvisioningInterfaceInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the whole Results array to the typed arguments, indexed as in the blocking
            ' get.
            RaiseEvent ControlledNetworkGetProvisioningInterfaceInheritanceCompleted(Me, New ControlledNetworkGetProvisioningInterfaceInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateProvisi"& _ 
        "oningIEEE8021X", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobil"& _ 
        "ity_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateProvisioningIEEE8021X(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled, ByVal eapMethod As EAPMethod, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal eapIdentity As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal eapPassword As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal anonymousIdentity As String)
        ' Seven values go out in signature order, including eapPassword. Each nillable string
        ' passed as Nothing becomes a nil element, so a Nothing password is sent explicitly as nil
        ' rather than left out.
        Me.Invoke("ControlledNetworkUpdateProvisioningIEEE8021X", New Object() {level, entityName, state, eapMethod, eapIdentity, eapPassword, anonymousIdentity})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateProvisioningIEEE8021X(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal eapMethod As EAPMethod, ByVal eapIdentity As String, ByVal eapPassword As String, ByVal anonymousIdentity As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the 802.1X update without blocking, using the same seven-value array order as the
        ' blocking call.
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningIEEE8021X", New Object() {level, entityName, state, eapMethod, eapIdentity, eapPassword, anonymousIdentity}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateProvisioningIEEE8021X(ByVal asyncResult As System.IAsyncResult)
        ' Completes the 802.1X update, blocking if needed and rethrowing any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningIEEE8021XAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal eapMethod As EAPMethod, ByVal eapIdentity As String, ByVal eapPassword As String, ByVal anonymousIdentity As String)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkUpdateProvisioningIEEE8021XAsync(level, entityName, state, eapMethod, eapIdentity, eapPassword, anonymousIdentity, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningIEEE8021XAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal eapMethod As EAPMethod, ByVal eapIdentity As String, ByVal eapPassword As String, ByVal anonymousIdentity As String, ByVal userState As Object)
        ' Binds the 802.1X update callback only once per proxy.
        If (Me.ControlledNetworkUpdateProvisioningIEEE8021XOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateProvisioningIEEE8021XOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningIEEE8021XOperationCompleted
        End If
        ' The argument array must keep the signature order, because the values are matched to the
        ' blocking method's parameters by position.
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningIEEE8021X", New Object() {level, entityName, state, eapMethod, eapIdentity, eapPassword, anonymousIdentity}, Me.ControlledNetworkUpdateProvisioningIEEE8021XOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateProvisioningIEEE8021XOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the result of the credential update, including any error, is lost.
        If (Not (Me.ControlledNetworkUpdateProvisioningIEEE8021XCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the error, cancellation flag and caller state are reported; the update returns
            ' no values.
            RaiseEvent ControlledNetworkUpdateProvisioningIEEE8021XCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetProvisio"& _ 
        "ningIEEE8021X", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobil"& _ 
        "ity_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetProvisioningIEEE8021X(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef eapMethod As EAPMethod, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef eapIdentity As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef anonymousIdentity As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The password can only be written through this proxy. The request carries two inputs, and
        ' the response has four values, none of them a password: results(0) is state, (1) is
        ' eapMethod, (2) is eapIdentity and (3) is anonymousIdentity.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningIEEE8021X", New Object() {level, entityName})
        eapMethod = CType(results(1),EAPMethod)
        ' Both identities are nillable, so a nil element in the response yields Nothing.
        eapIdentity = CType(results(2),String)
        anonymousIdentity = CType(results(3),String)
        ' The state element is mapped to the return value by the attribute on the return type,
        ' which puts it at index 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetProvisioningIEEE8021X(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only level and entityName; the End method fills the three out values.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningIEEE8021X", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetProvisioningIEEE8021X(ByVal asyncResult As System.IAsyncResult, ByRef eapMethod As EAPMethod, ByRef eapIdentity As String, ByRef anonymousIdentity As String) As EnabledDisabled
        ' Same four-slot layout as the blocking get: state at 0, then eapMethod, eapIdentity and
        ' anonymousIdentity.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        eapMethod = CType(results(1),EAPMethod)
        eapIdentity = CType(results(2),String)
        anonymousIdentity = CType(results(3),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningIEEE8021XAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkGetProvisioningIEEE8021XAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetProvisioningIEEE8021XAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Binds the 802.1X get callback on first use only.
        If (Me.ControlledNetworkGetProvisioningIEEE8021XOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetProvisioningIEEE8021XOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningIEEE8021XOperationCompleted
        End If
        ' Two inputs go out; the four result values come back in the Completed event.
        Me.InvokeAsync("ControlledNetworkGetProvisioningIEEE8021X", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningIEEE8021XOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetProvisioningIEEE8021XOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when the event has no subscriber.
        If (Not (Me.ControlledNetworkGetProvisioningIEEE8021XCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw four-slot Results array to the typed arguments, in the blocking get's
            ' order.
            RaiseEvent ControlledNetworkGetProvisioningIEEE8021XCompleted(Me, New ControlledNetworkGetProvisioningIEEE8021XCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateProvisi"& _ 
        "oningDiscoveryState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_"& _ 
        "mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateProvisioningDiscoveryState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Sends level, entityName and state, with a Nothing entityName as a nil element; no values
        ' come back.
        Me.Invoke("ControlledNetworkUpdateProvisioningDiscoveryState", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateProvisioningDiscoveryState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the discovery state update without blocking; this signature has no SOAP
        ' attributes, and the blocking method with the same operation name supplies them.
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningDiscoveryState", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateProvisioningDiscoveryState(ByVal asyncResult As System.IAsyncResult)
        ' Completes the discovery update, blocking until the response arrives if needed and
        ' rethrowing any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningDiscoveryStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkUpdateProvisioningDiscoveryStateAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateProvisioningDiscoveryStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Binds the discovery update callback only on first use.
        If (Me.ControlledNetworkUpdateProvisioningDiscoveryStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateProvisioningDiscoveryStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningDiscoveryStateOperationCompleted
        End If
        ' Returns at once; completion is posted to the context captured here and surfaces through
        ' the Completed event.
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningDiscoveryState", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateProvisioningDiscoveryStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateProvisioningDiscoveryStateOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the completion and any error are dropped.
        If (Not (Me.ControlledNetworkUpdateProvisioningDiscoveryStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update returns no values, so the event carries only the error, cancellation flag
            ' and caller state.
            RaiseEvent ControlledNetworkUpdateProvisioningDiscoveryStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
