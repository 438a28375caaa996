' Exposes part of a SOAP client proxy whose remote operations read and update radio profile and
' wireless port settings, each in three calling styles. The blocking style goes through Invoke and
' the Begin/End pair goes through BeginInvoke and EndInvoke. Both pack arguments into an Object
' array in declared order and unpack a reply array whose slot 0 is the return value and whose
' later slots fill the ByRef outputs. The event style goes through InvokeAsync and creates one
' SendOrPostCallback per operation on first use, keeping it in a private field. That callback
' turns the base class's InvokeCompletedEventArgs into the operation's Completed event, which
' carries the reply data for Get operations and only error, cancel flag and userState for Update
' operations.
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
    ''' Completion delegate for UpdateRadioProfileAsync. It starts as Nothing, is created on the
    ''' first call and is then reused by every later call, so overlapping requests share one
    ''' callback and are told apart only by their userState.
    ''' </summary>
    Private UpdateRadioProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created delegate for GetRadioProfileAsync; its handler is one of those that
    ''' forward reply data, not just the outcome.
    ''' </summary>
    Private GetRadioProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for UpdateWirelessNATAsync, created on first use and kept for the life of this
    ''' proxy instance.
    ''' </summary>
    Private UpdateWirelessNATOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for GetWirelessNATAsync, built by the same first-use check as the others.
    ''' </summary>
    Private GetWirelessNATOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for UpdateWirelessDHCPClientIdAsync; it stays Nothing until that overload is first
    ''' called.
    ''' </summary>
    Private UpdateWirelessDHCPClientIdOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for GetWirelessDHCPClientIdAsync, shared by every call of that overload.
    ''' </summary>
    Private GetWirelessDHCPClientIdOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for UpdateWirelessIPAssignationModeAsync, created lazily like the rest.
    ''' </summary>
    Private UpdateWirelessIPAssignationModeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for GetWirelessIPAssignationModeAsync, created lazily like the rest.
    ''' </summary>
    Private GetWirelessIPAssignationModeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate for UpdateWirelessStaticAddrAsync, created lazily like the rest.
    ''' </summary>
    Private UpdateWirelessStaticAddrOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioProfileAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType, ByVal delay As Integer, ByVal rssiState As EnabledDisabled, ByVal rssiThreshold As Integer, ByVal fastRoamingState As EnabledDisabled, ByVal fastRoamingThreshold As Integer, ByVal roamingPersistenceState As EnabledDisabled, ByVal persistance As Integer, ByVal powerDBm As String, ByVal rtsThresholdState As EnabledDisabled, ByVal bytes As Integer, ByVal userState As Object)
        ' The check is not locked, so two first calls on different threads can each build a
        ' delegate. Both point at the same handler, so whichever assignment is kept behaves the
        ' same.
        If (Me.UpdateRadioProfileOperationCompleted Is Nothing) Then
            Me.UpdateRadioProfileOperationCompleted = AddressOf Me.OnUpdateRadioProfileOperationCompleted
        End If
        ' The base class finds the serialization layout by the string "UpdateRadioProfile", and it
        ' maps this array by position. The 14 values must stay in that operation's parameter
        ' order. A mismatch puts values under the wrong elements or fails serialization. The call
        ' returns at once, and the outcome arrives later through the cached callback.
        Me.InvokeAsync("UpdateRadioProfile", New Object() {deviceId, state, radioOperatingMode, radioPhyType, delay, rssiState, rssiThreshold, fastRoamingState, fastRoamingThreshold, roamingPersistenceState, persistance, powerDBm, rtsThresholdState, bytes}, Me.UpdateRadioProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Called by the base class when the UpdateRadioProfile request ends, through the
    ''' synchronization context captured when InvokeAsync was called. In a UI application it
    ''' therefore runs on the thread that started the request.
    ''' </summary>
    Private Sub OnUpdateRadioProfileOperationCompleted(ByVal arg As Object)
        ' UpdateRadioProfileCompletedEvent is the backing field VB creates for the
        ' UpdateRadioProfileCompleted event. It is Nothing when no handler is attached, and then
        ' the outcome, including any error, is silently dropped.
        If (Not (Me.UpdateRadioProfileCompletedEvent) Is Nothing) Then
            ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast holds for
            ' calls arriving by that route.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns no data, so plain AsyncCompletedEventArgs are enough. Nothing
            ' is thrown here, so handlers must check Error themselves to notice a failed update.
            RaiseEvent UpdateRadioProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioProfile(ByRef deviceId As DeviceId, ByRef radioOperatingMode As RadioOperatingMode, ByRef radioPhyType As RadioPhyType, ByRef autoState As EnabledDisabled, ByRef channel As Integer, ByRef powerControlMode As PowerControlMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef powerDBm As String, ByRef radioInterval As RadioInterval, ByRef delay As Integer, ByRef rssiState As EnabledDisabled, ByRef rssiThreshold As Integer, ByRef fastRoamingState As EnabledDisabled, ByRef fastRoamingThreshold As Integer, ByRef roamingPersistenceState As EnabledDisabled, ByRef persistance As Integer, ByRef rtsThresholdState As EnabledDisabled, ByRef bytes As Integer, <System.Xml.Serialization.XmlArrayItemAttribute("item")> ByRef result() As GetRadioProfileResponseResult) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Blocks until the reply arrives. Only deviceId is sent, even though it is ByRef. A SOAP
        ' fault or transport error is thrown from here before any assignment below, so on failure
        ' every ByRef argument keeps the value the caller passed in.
        Dim results() As Object = Me.Invoke("GetRadioProfile", New Object() {deviceId})
        ' Slots 1 to 18 follow the ByRef parameters in declared order, so deviceId is replaced by
        ' the value the server returns. For example, channel is the fifth ByRef parameter, so it
        ' takes results(5).
        deviceId = CType(results(1),DeviceId)
        radioOperatingMode = CType(results(2),RadioOperatingMode)
        radioPhyType = CType(results(3),RadioPhyType)
        autoState = CType(results(4),EnabledDisabled)
        channel = CType(results(5),Integer)
        powerControlMode = CType(results(6),PowerControlMode)
        ' powerDBm is marked nullable on this method, so a nil element in the reply comes back as
        ' Nothing, and callers must allow for that.
        powerDBm = CType(results(7),String)
        radioInterval = CType(results(8),RadioInterval)
        delay = CType(results(9),Integer)
        rssiState = CType(results(10),EnabledDisabled)
        rssiThreshold = CType(results(11),Integer)
        fastRoamingState = CType(results(12),EnabledDisabled)
        fastRoamingThreshold = CType(results(13),Integer)
        roamingPersistenceState = CType(results(14),EnabledDisabled)
        persistance = CType(results(15),Integer)
        rtsThresholdState = CType(results(16),EnabledDisabled)
        bytes = CType(results(17),Integer)
        ' The reply wraps the array in one element, and each child element named item becomes one
        ' GetRadioProfileResponseResult, as set by XmlArrayItemAttribute on the parameter.
        result = CType(results(18),GetRadioProfileResponseResult())
        ' The return value is the reply element named state, per the XmlElement attribute on the
        ' return type. It sits in slot 0 ahead of all the ByRef outputs.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioProfile(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The returned IAsyncResult must later go to
        ' EndGetRadioProfile to get the values, and the callback may run on a different thread
        ' from the caller.
        Return Me.BeginInvoke("GetRadioProfile", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioProfile(ByVal asyncResult As System.IAsyncResult, ByRef deviceId As DeviceId, ByRef radioOperatingMode As RadioOperatingMode, ByRef radioPhyType As RadioPhyType, ByRef autoState As EnabledDisabled, ByRef channel As Integer, ByRef powerControlMode As PowerControlMode, ByRef powerDBm As String, ByRef radioInterval As RadioInterval, ByRef delay As Integer, ByRef rssiState As EnabledDisabled, ByRef rssiThreshold As Integer, ByRef fastRoamingState As EnabledDisabled, ByRef fastRoamingThreshold As Integer, ByRef roamingPersistenceState As EnabledDisabled, ByRef persistance As Integer, ByRef rtsThresholdState As EnabledDisabled, ByRef bytes As Integer, ByRef result() As GetRadioProfileResponseResult) As EnabledDisabled
        ' EndInvoke waits if the request is still running and rethrows any error from it, so the
        ' unpacking below runs only on success. The slot layout must stay the same as in
        ' GetRadioProfile, because both read the same reply shape.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        deviceId = CType(results(1),DeviceId)
        radioOperatingMode = CType(results(2),RadioOperatingMode)
        radioPhyType = CType(results(3),RadioPhyType)
        autoState = CType(results(4),EnabledDisabled)
        channel = CType(results(5),Integer)
        powerControlMode = CType(results(6),PowerControlMode)
        powerDBm = CType(results(7),String)
        radioInterval = CType(results(8),RadioInterval)
        delay = CType(results(9),Integer)
        rssiState = CType(results(10),EnabledDisabled)
        rssiThreshold = CType(results(11),Integer)
        fastRoamingState = CType(results(12),EnabledDisabled)
        fastRoamingThreshold = CType(results(13),Integer)
        roamingPersistenceState = CType(results(14),EnabledDisabled)
        persistance = CType(results(15),Integer)
        rtsThresholdState = CType(results(16),EnabledDisabled)
        bytes = CType(results(17),Integer)
        result = CType(results(18),GetRadioProfileResponseResult())
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioProfileAsync(ByVal deviceId As DeviceId)
        ' Passing Nothing as userState means a handler cannot tell overlapping requests apart. Use
        ' the two-argument overload with a distinct object when more than one request may be
        ' pending, because the base class rejects a non-Nothing userState that is already in use.
        Me.GetRadioProfileAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioProfileAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Same first-use creation of the completion delegate as in UpdateRadioProfileAsync.
        If (Me.GetRadioProfileOperationCompleted Is Nothing) Then
            Me.GetRadioProfileOperationCompleted = AddressOf Me.OnGetRadioProfileOperationCompleted
        End If
        ' Sends only deviceId. The reply, with its 19 slots, reaches the handler through
        ' invokeArgs.Results rather than through ByRef arguments.
        Me.InvokeAsync("GetRadioProfile", New Object() {deviceId}, Me.GetRadioProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the reply to GetRadioProfileCompleted; no ByRef parameters are filled on this path.
    ''' </summary>
    Private Sub OnGetRadioProfileOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the reply and any error are discarded.
        If (Not (Me.GetRadioProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this passes invokeArgs.Results on so the handler can
            ' read the reply. The handler should check Error first, because a failed call has no
            ' usable reply in Results.
            RaiseEvent GetRadioProfileCompleted(Me, New GetRadioProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWirelessNAT", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWirelessNAT(ByVal portId As PortId, ByVal state As EnabledDisabled)
        ' The reply carries no data and is ignored. The only sign of failure is an exception
        ' thrown by Invoke.
        Me.Invoke("UpdateWirelessNAT", New Object() {portId, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateWirelessNAT(ByVal portId As PortId, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The string must name a method of this class that carries SoapDocumentMethodAttribute,
        ' because the base class takes the serialization layout from UpdateWirelessNAT by that
        ' name. Renaming the method without this string breaks the call.
        Return Me.BeginInvoke("UpdateWirelessNAT", New Object() {portId, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateWirelessNAT(ByVal asyncResult As System.IAsyncResult)
        ' Must receive the IAsyncResult returned by BeginUpdateWirelessNAT. Calling it is the only
        ' way to see a failure of that request, because EndInvoke rethrows the error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWirelessNATAsync(ByVal portId As PortId, ByVal state As EnabledDisabled)
        ' Starts the update with Nothing as userState, so overlapping calls look alike to the
        ' handler.
        Me.UpdateWirelessNATAsync(portId, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWirelessNATAsync(ByVal portId As PortId, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Builds the shared completion delegate only on the first call.
        If (Me.UpdateWirelessNATOperationCompleted Is Nothing) Then
            Me.UpdateWirelessNATOperationCompleted = AddressOf Me.OnUpdateWirelessNATOperationCompleted
        End If
        ' The argument order portId, state must match the parameters of UpdateWirelessNAT, since
        ' the serializer maps them by position.
        Me.InvokeAsync("UpdateWirelessNAT", New Object() {portId, state}, Me.UpdateWirelessNATOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWirelessNATOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, a failed NAT update goes unreported.
        If (Not (Me.UpdateWirelessNATCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the outcome is reported, because the operation returns nothing.
            RaiseEvent UpdateWirelessNATCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessNAT", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWirelessNAT(ByVal portId As PortId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Sends portId alone; the reply holds one element named state.
        Dim results() As Object = Me.Invoke("GetWirelessNAT", New Object() {portId})
        ' Slot 0 is the single reply value, unboxed to the enum.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetWirelessNAT(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWirelessNAT", New Object() {portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWirelessNAT(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' EndInvoke has already rethrown any error, so slot 0 here always comes from a successful
        ' reply.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWirelessNATAsync(ByVal portId As PortId)
        ' Same as the two-argument overload, with Nothing as userState.
        Me.GetWirelessNATAsync(portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWirelessNATAsync(ByVal portId As PortId, ByVal userState As Object)
        If (Me.GetWirelessNATOperationCompleted Is Nothing) Then
            Me.GetWirelessNATOperationCompleted = AddressOf Me.OnGetWirelessNATOperationCompleted
        End If
        ' The reply value is later read by the handler from invokeArgs.Results.
        Me.InvokeAsync("GetWirelessNAT", New Object() {portId}, Me.GetWirelessNATOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWirelessNATOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWirelessNATCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The reply array goes to GetWirelessNATCompletedEventArgs, where its single slot
            ' holds the state.
            RaiseEvent GetWirelessNATCompleted(Me, New GetWirelessNATCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWirelessDHCPClientId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWirelessDHCPClientId(ByVal portId As PortId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clientID As String)
        ' clientID is nullable, so passing Nothing sends an explicit nil element instead of
        ' leaving the element out.
        Me.Invoke("UpdateWirelessDHCPClientId", New Object() {portId, clientID})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateWirelessDHCPClientId(ByVal portId As PortId, ByVal clientID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This parameter has no nullable attribute, yet nil handling still applies, because the
        ' base class serializes by the attributes on UpdateWirelessDHCPClientId, which it looks up
        ' by the method name string.
        Return Me.BeginInvoke("UpdateWirelessDHCPClientId", New Object() {portId, clientID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateWirelessDHCPClientId(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any error from the matching Begin call; there is no reply value to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWirelessDHCPClientIdAsync(ByVal portId As PortId, ByVal clientID As String)
        ' Same as the three-argument overload, with Nothing as userState.
        Me.UpdateWirelessDHCPClientIdAsync(portId, clientID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWirelessDHCPClientIdAsync(ByVal portId As PortId, ByVal clientID As String, ByVal userState As Object)
        If (Me.UpdateWirelessDHCPClientIdOperationCompleted Is Nothing) Then
            Me.UpdateWirelessDHCPClientIdOperationCompleted = AddressOf Me.OnUpdateWirelessDHCPClientIdOperationCompleted
        End If
        ' The argument order portId, clientID must match the parameters of the named operation.
        Me.InvokeAsync("UpdateWirelessDHCPClientId", New Object() {portId, clientID}, Me.UpdateWirelessDHCPClientIdOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWirelessDHCPClientIdOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWirelessDHCPClientIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only the outcome of the update, because the operation returns no data.
            RaiseEvent UpdateWirelessDHCPClientIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessDHCPClientId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWirelessDHCPClientId(ByVal portId As PortId) As <System.Xml.Serialization.XmlElementAttribute("clientID", IsNullable:=true)> String
        ' Sends portId alone; the reply holds one element named clientID.
        Dim results() As Object = Me.Invoke("GetWirelessDHCPClientId", New Object() {portId})
        ' The return element is nullable, so a nil clientID in the reply comes back as Nothing.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetWirelessDHCPClientId(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWirelessDHCPClientId", New Object() {portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWirelessDHCPClientId(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Can also return Nothing, because the reply is read with the same nullable mapping as
        ' GetWirelessDHCPClientId.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWirelessDHCPClientIdAsync(ByVal portId As PortId)
        ' Same as the two-argument overload, with Nothing as userState.
        Me.GetWirelessDHCPClientIdAsync(portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWirelessDHCPClientIdAsync(ByVal portId As PortId, ByVal userState As Object)
        If (Me.GetWirelessDHCPClientIdOperationCompleted Is Nothing) Then
            Me.GetWirelessDHCPClientIdOperationCompleted = AddressOf Me.OnGetWirelessDHCPClientIdOperationCompleted
        End If
        ' The reply string, which may be Nothing, reaches the handler through invokeArgs.Results.
        Me.InvokeAsync("GetWirelessDHCPClientId", New Object() {portId}, Me.GetWirelessDHCPClientIdOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWirelessDHCPClientIdOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWirelessDHCPClientIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the reply array on so the handler can read the client identifier after
            ' checking Error.
            RaiseEvent GetWirelessDHCPClientIdCompleted(Me, New GetWirelessDHCPClientIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWirelessIPAssignationMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWirelessIPAssignationMode(ByVal portId As PortId, ByVal assignationMode As IPAssignationMode)
        ' The IPAssignationMode value is written as its enum element name by the XML serializer.
        Me.Invoke("UpdateWirelessIPAssignationMode", New Object() {portId, assignationMode})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateWirelessIPAssignationMode(ByVal portId As PortId, ByVal assignationMode As IPAssignationMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Serialized by the attributes of UpdateWirelessIPAssignationMode, found by the name
        ' string.
        Return Me.BeginInvoke("UpdateWirelessIPAssignationMode", New Object() {portId, assignationMode}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateWirelessIPAssignationMode(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any error from the matching Begin call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWirelessIPAssignationModeAsync(ByVal portId As PortId, ByVal assignationMode As IPAssignationMode)
        ' Same as the three-argument overload, with Nothing as userState.
        Me.UpdateWirelessIPAssignationModeAsync(portId, assignationMode, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWirelessIPAssignationModeAsync(ByVal portId As PortId, ByVal assignationMode As IPAssignationMode, ByVal userState As Object)
        If (Me.UpdateWirelessIPAssignationModeOperationCompleted Is Nothing) Then
            Me.UpdateWirelessIPAssignationModeOperationCompleted = AddressOf Me.OnUpdateWirelessIPAssignationModeOperationCompleted
        End If
        ' The argument order portId, assignationMode must match the parameters of the named
        ' operation.
        Me.InvokeAsync("UpdateWirelessIPAssignationMode", New Object() {portId, assignationMode}, Me.UpdateWirelessIPAssignationModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWirelessIPAssignationModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWirelessIPAssignationModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only the outcome of the update, because no data comes back.
            RaiseEvent UpdateWirelessIPAssignationModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessIPAssignationMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWirelessIPAssignationMode(ByVal portId As PortId) As <System.Xml.Serialization.XmlElementAttribute("assignationMode")> IPAssignationMode
        ' The reply element named assignationMode fills slot 0.
        Dim results() As Object = Me.Invoke("GetWirelessIPAssignationMode", New Object() {portId})
        ' Unboxes slot 0 to the enum type declared on the return element.
        Return CType(results(0),IPAssignationMode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetWirelessIPAssignationMode(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWirelessIPAssignationMode", New Object() {portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWirelessIPAssignationMode(ByVal asyncResult As System.IAsyncResult) As IPAssignationMode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Reads slot 0 exactly as the blocking form does.
        Return CType(results(0),IPAssignationMode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWirelessIPAssignationModeAsync(ByVal portId As PortId)
        ' Same as the two-argument overload, with Nothing as userState.
        Me.GetWirelessIPAssignationModeAsync(portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWirelessIPAssignationModeAsync(ByVal portId As PortId, ByVal userState As Object)
        If (Me.GetWirelessIPAssignationModeOperationCompleted Is Nothing) Then
            Me.GetWirelessIPAssignationModeOperationCompleted = AddressOf Me.OnGetWirelessIPAssignationModeOperationCompleted
        End If
        ' The reply value reaches the handler through invokeArgs.Results.
        Me.InvokeAsync("GetWirelessIPAssignationMode", New Object() {portId}, Me.GetWirelessIPAssignationModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWirelessIPAssignationModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWirelessIPAssignationModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the reply array on, so the handler reads the mode from
            ' GetWirelessIPAssignationModeCompletedEventArgs.
            RaiseEvent GetWirelessIPAssignationModeCompleted(Me, New GetWirelessIPAssignationModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWirelessStaticAddr", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWirelessStaticAddr(ByVal portId As PortId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal addressMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal host As String)
        ' All three strings are nullable, so any of them passed as Nothing goes out as a nil
        ' element. The order ipAddress, addressMask, host must stay the same as the declared
        ' parameters, because all three have the same type and a swap would not be caught.
        Me.Invoke("UpdateWirelessStaticAddr", New Object() {portId, ipAddress, addressMask, host})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateWirelessStaticAddr(ByVal portId As PortId, ByVal ipAddress As String, ByVal addressMask As String, ByVal host As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Serialized by the attributes of UpdateWirelessStaticAddr, found by the name string, so
        ' nil handling applies here too.
        Return Me.BeginInvoke("UpdateWirelessStaticAddr", New Object() {portId, ipAddress, addressMask, host}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateWirelessStaticAddr(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any error from the matching Begin call; there is no reply value.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWirelessStaticAddrAsync(ByVal portId As PortId, ByVal ipAddress As String, ByVal addressMask As String, ByVal host As String)
        ' Same as the five-argument overload, with Nothing as userState.
        Me.UpdateWirelessStaticAddrAsync(portId, ipAddress, addressMask, host, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWirelessStaticAddrAsync(ByVal portId As PortId, ByVal ipAddress As String, ByVal addressMask As String, ByVal host As String, ByVal userState As Object)
        If (Me.UpdateWirelessStaticAddrOperationCompleted Is Nothing) Then
            Me.UpdateWirelessStaticAddrOperationCompleted = AddressOf Me.OnUpdateWirelessStaticAddrOperationCompleted
        End If
        ' Same positional order as the blocking form, and the call returns before the server
        ' replies.
        Me.InvokeAsync("UpdateWirelessStaticAddr", New Object() {portId, ipAddress, addressMask, host}, Me.UpdateWirelessStaticAddrOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWirelessStaticAddrOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWirelessStaticAddrCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only the outcome, because the update returns no data. Handlers must read
            ' Error to learn whether the address was applied.
            RaiseEvent UpdateWirelessStaticAddrCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
