' Client-side proxy operations for a SOAP web service, written as part of the partial soapapi
' class on top of SoapHttpClientProtocol. Each remote operation is offered in three calling styles
' that all lead into the base class: a blocking call through Invoke, a Begin/End pair over
' BeginInvoke and EndInvoke, and an event-based Async overload through InvokeAsync whose
' completion handler raises a Completed event. The operation name string handed to the base class
' must equal the proxy method's own name, because the base class looks up that method's
' SoapDocumentMethodAttribute settings (action, namespaces, literal wrapped style) by that name.
' Arguments travel as an object array in declaration order. Replies come back as an object array
' holding the return value first and then any ByRef outputs. Each operation's completion delegate
' is stored in an instance field, built on the first Async call and reused by later ones.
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
    ''' Runs when an asynchronous GetPortDataRateLevel call finishes. The framework passes its
    ''' InvokeCompletedEventArgs typed as Object, so the argument is cast back before its Results
    ''' array, error, cancellation flag and user state are wrapped in the typed event args that
    ''' handlers read the reply from.
    ''' </summary>
    Private Sub OnGetPortDataRateLevelOperationCompleted(ByVal arg As Object)
        ' GetPortDataRateLevelCompletedEvent is the hidden delegate field VB creates for the
        ' event. Testing it first skips building the event args when no handler is attached.
        If (Not (Me.GetPortDataRateLevelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetPortDataRateLevelCompleted(Me, New GetPortDataRateLevelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateDWDSProvisioningGroup", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateDWDSProvisioningGroup(ByVal actAsAlternateMaster As EnabledDisabled, ByVal useMultipleRadios As EnabledDisabled)
        ' Blocking call. It serializes both enum values, in this order, as children of a wrapper
        ' element named after the operation, then waits for the reply. A SOAP fault or a transport
        ' error surfaces here as an exception. The reply carries no data, so the returned array is
        ' ignored.
        Me.Invoke("UpdateDWDSProvisioningGroup", New Object() {actAsAlternateMaster, useMultipleRadios})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateDWDSProvisioningGroup(ByVal actAsAlternateMaster As EnabledDisabled, ByVal useMultipleRadios As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The callback runs when the request completes,
        ' and asyncState comes back through the IAsyncResult. The caller must later pass that
        ' IAsyncResult to EndUpdateDWDSProvisioningGroup.
        Return Me.BeginInvoke("UpdateDWDSProvisioningGroup", New Object() {actAsAlternateMaster, useMultipleRadios}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateDWDSProvisioningGroup(ByVal asyncResult As System.IAsyncResult)
        ' Waits if needed and completes the call started by BeginUpdateDWDSProvisioningGroup.
        ' Errors from the request are rethrown here rather than in Begin, so End must be called
        ' for failures to be seen.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDWDSProvisioningGroupAsync(ByVal actAsAlternateMaster As EnabledDisabled, ByVal useMultipleRadios As EnabledDisabled)
        ' Convenience overload that passes Nothing as the user state, so handlers of the completed
        ' event see a Nothing UserState for calls made this way.
        Me.UpdateDWDSProvisioningGroupAsync(actAsAlternateMaster, useMultipleRadios, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDWDSProvisioningGroupAsync(ByVal actAsAlternateMaster As EnabledDisabled, ByVal useMultipleRadios As EnabledDisabled, ByVal userState As Object)
        ' The delegate is built once per proxy instance and cached in a field, so repeated async
        ' calls reuse the same callback instead of creating a new one each time.
        If (Me.UpdateDWDSProvisioningGroupOperationCompleted Is Nothing) Then
            Me.UpdateDWDSProvisioningGroupOperationCompleted = AddressOf Me.OnUpdateDWDSProvisioningGroupOperationCompleted
        End If
        ' Queues the request and returns at once. When the request ends, the framework posts the
        ' cached callback through the synchronization context that was current at this call and
        ' passes userState back unchanged.
        Me.InvokeAsync("UpdateDWDSProvisioningGroup", New Object() {actAsAlternateMaster, useMultipleRadios}, Me.UpdateDWDSProvisioningGroupOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for UpdateDWDSProvisioningGroupAsync. The operation returns nothing, so
    ''' the handler reports only error, cancellation and user state through the standard
    ''' AsyncCompletedEventArgs and drops Results.
    ''' </summary>
    Private Sub OnUpdateDWDSProvisioningGroupOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateDWDSProvisioningGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Failures arrive here through e.Error instead of being thrown, so subscribers have to
            ' check it before treating the update as applied.
            RaiseEvent UpdateDWDSProvisioningGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateDWDSGroup", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateDWDSGroup(ByVal index As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal state As EnabledDisabled, ByVal radios As RadioBinding, ByVal dwdsMode As DWDSMode, ByVal groupId As UInteger, ByVal allowedDowntime As UInteger, ByVal minimumSNR As Integer, ByVal SNRPerHop As Integer, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wepKey As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal psk As String, ByVal maxLinks As Integer)
        ' The fourteen arguments are sent strictly in this order. The order must match the
        ' parameter order of the signature above, because serialization pairs array slots with
        ' parameters by position. Reordering either side would put values under the wrong element
        ' names. The three nullable strings are written as nil elements when Nothing instead of
        ' being left out.
        Me.Invoke("UpdateDWDSGroup", New Object() {index, name, state, radios, dwdsMode, groupId, allowedDowntime, minimumSNR, SNRPerHop, securityState, securityMode, wepKey, psk, maxLinks})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateDWDSGroup(ByVal index As Integer, ByVal name As String, ByVal state As EnabledDisabled, ByVal radios As RadioBinding, ByVal dwdsMode As DWDSMode, ByVal groupId As UInteger, ByVal allowedDowntime As UInteger, ByVal minimumSNR As Integer, ByVal SNRPerHop As Integer, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, ByVal wepKey As String, ByVal psk As String, ByVal maxLinks As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same fourteen-value array in the same order as the blocking call. Callback and
        ' asyncState are not part of the SOAP body.
        Return Me.BeginInvoke("UpdateDWDSGroup", New Object() {index, name, state, radios, dwdsMode, groupId, allowedDowntime, minimumSNR, SNRPerHop, securityState, securityMode, wepKey, psk, maxLinks}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateDWDSGroup(ByVal asyncResult As System.IAsyncResult)
        ' Completes a BeginUpdateDWDSGroup call. The IAsyncResult passed in must be the one that
        ' method returned. A server error is rethrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDWDSGroupAsync(ByVal index As Integer, ByVal name As String, ByVal state As EnabledDisabled, ByVal radios As RadioBinding, ByVal dwdsMode As DWDSMode, ByVal groupId As UInteger, ByVal allowedDowntime As UInteger, ByVal minimumSNR As Integer, ByVal SNRPerHop As Integer, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, ByVal wepKey As String, ByVal psk As String, ByVal maxLinks As Integer)
        ' Forwards to the overload that takes a state, passing Nothing as the user state.
        Me.UpdateDWDSGroupAsync(index, name, state, radios, dwdsMode, groupId, allowedDowntime, minimumSNR, SNRPerHop, securityState, securityMode, wepKey, psk, maxLinks, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDWDSGroupAsync(ByVal index As Integer, ByVal name As String, ByVal state As EnabledDisabled, ByVal radios As RadioBinding, ByVal dwdsMode As DWDSMode, ByVal groupId As UInteger, ByVal allowedDowntime As UInteger, ByVal minimumSNR As Integer, ByVal SNRPerHop As Integer, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, ByVal wepKey As String, ByVal psk As String, ByVal maxLinks As Integer, ByVal userState As Object)
        ' Creates the shared completion delegate lazily, as in the other Async methods, so it is
        ' built only on the first async call.
        If (Me.UpdateDWDSGroupOperationCompleted Is Nothing) Then
            Me.UpdateDWDSGroupOperationCompleted = AddressOf Me.OnUpdateDWDSGroupOperationCompleted
        End If
        ' Completion is reported only through UpdateDWDSGroupCompleted, never by a return value,
        ' and the user state comes back in that event's args.
        Me.InvokeAsync("UpdateDWDSGroup", New Object() {index, name, state, radios, dwdsMode, groupId, allowedDowntime, minimumSNR, SNRPerHop, securityState, securityMode, wepKey, psk, maxLinks}, Me.UpdateDWDSGroupOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateDWDSGroupOperationCompleted(ByVal arg As Object)
        ' Builds event args only when a handler is attached. The void operation needs only error,
        ' cancellation and state, so Results is not carried over.
        If (Not (Me.UpdateDWDSGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateDWDSGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddDWDSIPQoSProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddDWDSIPQoSProfile(ByVal index As Integer)
        ' Sends only the index. The operation has no reply payload, so nothing is read from the
        ' result.
        Me.Invoke("AddDWDSIPQoSProfile", New Object() {index})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddDWDSIPQoSProfile(ByVal index As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking counterpart of AddDWDSIPQoSProfile. The result must be passed to
        ' EndAddDWDSIPQoSProfile to finish the call and observe errors.
        Return Me.BeginInvoke("AddDWDSIPQoSProfile", New Object() {index}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddDWDSIPQoSProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddDWDSIPQoSProfileAsync(ByVal index As Integer)
        ' Passes Nothing as the user state to the overload that takes a state.
        Me.AddDWDSIPQoSProfileAsync(index, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddDWDSIPQoSProfileAsync(ByVal index As Integer, ByVal userState As Object)
        ' Caches the completion delegate on the first call so later calls reuse it.
        If (Me.AddDWDSIPQoSProfileOperationCompleted Is Nothing) Then
            Me.AddDWDSIPQoSProfileOperationCompleted = AddressOf Me.OnAddDWDSIPQoSProfileOperationCompleted
        End If
        Me.InvokeAsync("AddDWDSIPQoSProfile", New Object() {index}, Me.AddDWDSIPQoSProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddDWDSIPQoSProfileOperationCompleted(ByVal arg As Object)
        ' Raises AddDWDSIPQoSProfileCompleted only when a handler is attached, with error,
        ' cancellation and user state and no result data.
        If (Not (Me.AddDWDSIPQoSProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddDWDSIPQoSProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllDWDSIPQoSProfiles", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllDWDSIPQoSProfiles()
        ' New Object(-1) {} has upper bound -1, so it has zero elements. The operation takes no
        ' arguments, and the request body is just the empty wrapper element named after the
        ' operation.
        Me.Invoke("DeleteAllDWDSIPQoSProfiles", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllDWDSIPQoSProfiles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same empty argument array as the blocking call. Only callback and asyncState differ.
        Return Me.BeginInvoke("DeleteAllDWDSIPQoSProfiles", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllDWDSIPQoSProfiles(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any error from the delete request started by BeginDeleteAllDWDSIPQoSProfiles.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllDWDSIPQoSProfilesAsync()
        ' Forwards with a Nothing user state.
        Me.DeleteAllDWDSIPQoSProfilesAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllDWDSIPQoSProfilesAsync(ByVal userState As Object)
        If (Me.DeleteAllDWDSIPQoSProfilesOperationCompleted Is Nothing) Then
            Me.DeleteAllDWDSIPQoSProfilesOperationCompleted = AddressOf Me.OnDeleteAllDWDSIPQoSProfilesOperationCompleted
        End If
        ' Sends the empty argument array asynchronously and routes completion through the cached
        ' delegate.
        Me.InvokeAsync("DeleteAllDWDSIPQoSProfiles", New Object(-1) {}, Me.DeleteAllDWDSIPQoSProfilesOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllDWDSIPQoSProfilesOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, the completion is dropped silently, including any error, so
        ' callers that need to know about failures must subscribe before calling.
        If (Not (Me.DeleteAllDWDSIPQoSProfilesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllDWDSIPQoSProfilesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWDS", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWDS(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wdsName As String, ByVal state As EnabledDisabled, ByVal speed As RadioSpeed, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal remoteMacAddr As String, ByVal deviceId As DeviceId)
        ' wdsName and remoteMacAddr are nullable strings and are written as nil elements when
        ' Nothing. The MAC address is sent as text exactly as given, with no format check on this
        ' side.
        Me.Invoke("UpdateWDS", New Object() {wdsName, state, speed, remoteMacAddr, deviceId})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateWDS(ByVal wdsName As String, ByVal state As EnabledDisabled, ByVal speed As RadioSpeed, ByVal remoteMacAddr As String, ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same five values, in the same order as UpdateWDS, without blocking.
        Return Me.BeginInvoke("UpdateWDS", New Object() {wdsName, state, speed, remoteMacAddr, deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateWDS(ByVal asyncResult As System.IAsyncResult)
        ' Completes BeginUpdateWDS and rethrows any error from it.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWDSAsync(ByVal wdsName As String, ByVal state As EnabledDisabled, ByVal speed As RadioSpeed, ByVal remoteMacAddr As String, ByVal deviceId As DeviceId)
        Me.UpdateWDSAsync(wdsName, state, speed, remoteMacAddr, deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWDSAsync(ByVal wdsName As String, ByVal state As EnabledDisabled, ByVal speed As RadioSpeed, ByVal remoteMacAddr As String, ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Creates the completion delegate once and reuses it afterwards.
        If (Me.UpdateWDSOperationCompleted Is Nothing) Then
            Me.UpdateWDSOperationCompleted = AddressOf Me.OnUpdateWDSOperationCompleted
        End If
        Me.InvokeAsync("UpdateWDS", New Object() {wdsName, state, speed, remoteMacAddr, deviceId}, Me.UpdateWDSOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWDSOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWDSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancellation and user state, since UpdateWDS returns nothing.
            RaiseEvent UpdateWDSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWDS", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWDS(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wdsName As String, ByRef speed As RadioSpeed, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef remoteMacAddr As String, ByRef deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only wdsName is sent. Everything else comes back in the reply.
        Dim results() As Object = Me.Invoke("GetWDS", New Object() {wdsName})
        ' The reply slots follow a fixed layout. Slot 0 is the return element named state, then
        ' the ByRef outputs follow in declaration order: slot 1 is speed, slot 2 is remoteMacAddr
        ' and slot 3 is deviceId. If Invoke throws, none of the ByRef arguments is assigned.
        speed = CType(results(1),RadioSpeed)
        remoteMacAddr = CType(results(2),String)
        deviceId = CType(results(3),DeviceId)
        ' The return value is read last, after the three outputs are filled. CType unboxes the
        ' enum stored in slot 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetWDS(ByVal wdsName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the input wdsName is sent. The outputs are delivered later by EndGetWDS.
        Return Me.BeginInvoke("GetWDS", New Object() {wdsName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWDS(ByVal asyncResult As System.IAsyncResult, ByRef speed As RadioSpeed, ByRef remoteMacAddr As String, ByRef deviceId As DeviceId) As EnabledDisabled
        ' Uses the same slot layout as GetWDS: results(0) is state and results(1) through
        ' results(3) are speed, remoteMacAddr and deviceId. The decoding is written twice, so a
        ' change to one copy must be made in the other.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        speed = CType(results(1),RadioSpeed)
        remoteMacAddr = CType(results(2),String)
        deviceId = CType(results(3),DeviceId)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWDSAsync(ByVal wdsName As String)
        ' Forwards with a Nothing user state.
        Me.GetWDSAsync(wdsName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWDSAsync(ByVal wdsName As String, ByVal userState As Object)
        If (Me.GetWDSOperationCompleted Is Nothing) Then
            Me.GetWDSOperationCompleted = AddressOf Me.OnGetWDSOperationCompleted
        End If
        ' The single input goes out asynchronously. The four reply values are delivered to
        ' GetWDSCompleted rather than returned.
        Me.InvokeAsync("GetWDS", New Object() {wdsName}, Me.GetWDSOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWDSOperationCompleted(ByVal arg As Object)
        ' Skips building event args when no handler is attached.
        If (Not (Me.GetWDSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, this passes invokeArgs.Results into
            ' GetWDSCompletedEventArgs so handlers can read the reply. The slot layout is the same
            ' as in GetWDS.
            RaiseEvent GetWDSCompleted(Me, New GetWDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWDSSecurityMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWDSSecurityMode(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wdsName As String, ByVal securityEncryption As SecurityEncryption)
        ' Sends the name and the encryption mode. The enum is serialized by its XML enumeration
        ' name, not its numeric value.
        Me.Invoke("UpdateWDSSecurityMode", New Object() {wdsName, securityEncryption})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateWDSSecurityMode(ByVal wdsName As String, ByVal securityEncryption As SecurityEncryption, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form. Finish it with EndUpdateWDSSecurityMode.
        Return Me.BeginInvoke("UpdateWDSSecurityMode", New Object() {wdsName, securityEncryption}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateWDSSecurityMode(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any error from the update started by BeginUpdateWDSSecurityMode.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWDSSecurityModeAsync(ByVal wdsName As String, ByVal securityEncryption As SecurityEncryption)
        ' Forwards with a Nothing user state.
        Me.UpdateWDSSecurityModeAsync(wdsName, securityEncryption, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWDSSecurityModeAsync(ByVal wdsName As String, ByVal securityEncryption As SecurityEncryption, ByVal userState As Object)
        ' Builds the completion delegate on the first call only.
        If (Me.UpdateWDSSecurityModeOperationCompleted Is Nothing) Then
            Me.UpdateWDSSecurityModeOperationCompleted = AddressOf Me.OnUpdateWDSSecurityModeOperationCompleted
        End If
        Me.InvokeAsync("UpdateWDSSecurityMode", New Object() {wdsName, securityEncryption}, Me.UpdateWDSSecurityModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWDSSecurityModeOperationCompleted(ByVal arg As Object)
        ' Raises the completed event only when a handler is attached. The update has no reply
        ' data, so AsyncCompletedEventArgs is enough.
        If (Not (Me.UpdateWDSSecurityModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateWDSSecurityModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWDSSecurityMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWDSSecurityMode(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wdsName As String) As <System.Xml.Serialization.XmlElementAttribute("securityEncryption")> SecurityEncryption
        ' The reply holds a single value, the securityEncryption element, in results(0).
        Dim results() As Object = Me.Invoke("GetWDSSecurityMode", New Object() {wdsName})
        Return CType(results(0),SecurityEncryption)
    End Function
    
    '''<remarks/>
    Public Function BeginGetWDSSecurityMode(ByVal wdsName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only wdsName is sent. The mode is read by EndGetWDSSecurityMode.
        Return Me.BeginInvoke("GetWDSSecurityMode", New Object() {wdsName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWDSSecurityMode(ByVal asyncResult As System.IAsyncResult) As SecurityEncryption
        ' The reply layout matches the blocking call, with the mode in slot 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),SecurityEncryption)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWDSSecurityModeAsync(ByVal wdsName As String)
        ' Forwards with a Nothing user state.
        Me.GetWDSSecurityModeAsync(wdsName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWDSSecurityModeAsync(ByVal wdsName As String, ByVal userState As Object)
        ' Caches the completion delegate on the first async call.
        If (Me.GetWDSSecurityModeOperationCompleted Is Nothing) Then
            Me.GetWDSSecurityModeOperationCompleted = AddressOf Me.OnGetWDSSecurityModeOperationCompleted
        End If
        Me.InvokeAsync("GetWDSSecurityMode", New Object() {wdsName}, Me.GetWDSSecurityModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWDSSecurityModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWDSSecurityModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results into GetWDSSecurityModeCompletedEventArgs so handlers can read the
            ' returned mode from slot 0.
            RaiseEvent GetWDSSecurityModeCompleted(Me, New GetWDSSecurityModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWDSWepSecurity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWDSWepSecurity(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wdsName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wepKey As String)
        ' Both strings are nullable elements, so a Nothing key is sent as nil rather than omitted.
        ' The key travels as an element value in the SOAP body.
        Me.Invoke("UpdateWDSWepSecurity", New Object() {wdsName, wepKey})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateWDSWepSecurity(ByVal wdsName As String, ByVal wepKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form. Finish it with EndUpdateWDSWepSecurity, which rethrows failures.
        Return Me.BeginInvoke("UpdateWDSWepSecurity", New Object() {wdsName, wepKey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateWDSWepSecurity(ByVal asyncResult As System.IAsyncResult)
        ' Completes BeginUpdateWDSWepSecurity. There is no reply data to read.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWDSWepSecurityAsync(ByVal wdsName As String, ByVal wepKey As String)
        ' Forwards with a Nothing user state.
        Me.UpdateWDSWepSecurityAsync(wdsName, wepKey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWDSWepSecurityAsync(ByVal wdsName As String, ByVal wepKey As String, ByVal userState As Object)
        ' Builds the completion delegate once per instance.
        If (Me.UpdateWDSWepSecurityOperationCompleted Is Nothing) Then
            Me.UpdateWDSWepSecurityOperationCompleted = AddressOf Me.OnUpdateWDSWepSecurityOperationCompleted
        End If
        Me.InvokeAsync("UpdateWDSWepSecurity", New Object() {wdsName, wepKey}, Me.UpdateWDSWepSecurityOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWDSWepSecurityOperationCompleted(ByVal arg As Object)
        ' Reports completion only to attached handlers, with error, cancellation and user state.
        If (Not (Me.UpdateWDSWepSecurityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateWDSWepSecurityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWDSWepSecurity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWDSWepSecurity(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wdsName As String) As <System.Xml.Serialization.XmlElementAttribute("wepKey", IsNullable:=true)> String
        ' The return element wepKey is marked nullable, so a nil reply deserializes to Nothing and
        ' CType passes it through as Nothing rather than an empty string.
        Dim results() As Object = Me.Invoke("GetWDSWepSecurity", New Object() {wdsName})
        Return CType(results(0),String)
    End Function
    
End Class
