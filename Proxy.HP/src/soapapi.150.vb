' Wraps a set of remote radio-configuration operations as SOAP calls on the SoapHttpClientProtocol
' base, each offered in three calling styles. The synchronous method packs its arguments, in
' parameter order, into an object array for Invoke and casts entries of the returned array back to
' typed values. Begin/End pairs run the same call through BeginInvoke and EndInvoke, and an End
' method must receive the IAsyncResult its Begin method returned. The Async overloads lazily cache
' a completion delegate in a per-operation field and hand it to InvokeAsync; that delegate raises
' the matching Completed event, passing the results array along for operations that return data.
' The operations cover scan and fast-scan channel delays, roaming persistence, a device's
' restricted-channel list and a bulk radio-profile update, all addressed by a DeviceId.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Sends a new scan channel delay for one device as a document/literal wrapped request, so
    ''' deviceId and delay become child elements of one wrapper element, in that order. The
    ''' operation name given to Invoke must match this method's name, because the base class finds
    ''' the SOAP metadata of the calling method by that name. Nothing is returned, and a SOAP fault
    ''' or transport failure surfaces as an exception from Invoke.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioScanChannelDel"& _ 
        "ay", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioScanChannelDelay(ByVal deviceId As DeviceId, ByVal delay As Integer)
        ' The object array is positional: entry i is serialized as parameter i, so its order has
        ' to follow the parameter list exactly.
        Me.Invoke("UpdateRadioScanChannelDelay", New Object() {deviceId, delay})
    End Sub
    
    ''' <summary>
    ''' Starts the same update without blocking. The callback, if given, runs when the response or
    ''' failure is ready, and asyncState is exposed on the returned IAsyncResult.
    ''' </summary>
    Public Function BeginUpdateRadioScanChannelDelay(ByVal deviceId As DeviceId, ByVal delay As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRadioScanChannelDelay", New Object() {deviceId, delay}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes a call started by BeginUpdateRadioScanChannelDelay, blocking until it finishes if
    ''' it has not yet. Any exception raised during the call is rethrown here rather than from the
    ''' Begin method.
    ''' </summary>
    Public Sub EndUpdateRadioScanChannelDelay(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Event-based variant with no caller state; the outcome is reported only through the
    ''' UpdateRadioScanChannelDelayCompleted event.
    ''' </summary>
    Public Overloads Sub UpdateRadioScanChannelDelayAsync(ByVal deviceId As DeviceId, ByVal delay As Integer)
        Me.UpdateRadioScanChannelDelayAsync(deviceId, delay, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the update and returns at once. userState comes back in the completion event and,
    ''' when not Nothing, identifies this call to CancelAsync; the base class rejects a non-Nothing
    ''' userState already used by a pending call.
    ''' </summary>
    Public Overloads Sub UpdateRadioScanChannelDelayAsync(ByVal deviceId As DeviceId, ByVal delay As Integer, ByVal userState As Object)
        ' The callback delegate is created once per proxy instance and then reused by every later
        ' call of this operation.
        If (Me.UpdateRadioScanChannelDelayOperationCompleted Is Nothing) Then
            Me.UpdateRadioScanChannelDelayOperationCompleted = AddressOf Me.OnUpdateRadioScanChannelDelayOperationCompleted
        End If
        ' A failure does not throw here; it arrives later in the Error property of the event
        ' arguments.
        Me.InvokeAsync("UpdateRadioScanChannelDelay", New Object() {deviceId, delay}, Me.UpdateRadioScanChannelDelayOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when InvokeAsync finishes; arg is the base class's InvokeCompletedEventArgs carrying
    ''' the call's error, cancelled flag and userState.
    ''' </summary>
    Private Sub OnUpdateRadioScanChannelDelayOperationCompleted(ByVal arg As Object)
        ' UpdateRadioScanChannelDelayCompletedEvent is the hidden delegate field Visual Basic
        ' creates for the event; testing it skips building event arguments when no handler is
        ' attached.
        If (Not (Me.UpdateRadioScanChannelDelayCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs suffices because the operation returns nothing;
            ' handlers must inspect Error and Cancelled to learn whether the update took effect.
            RaiseEvent UpdateRadioScanChannelDelayCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the current scan channel delay of one device; the response's delay element, named by
    ''' the XmlElement attribute on the return type, is deserialized as the return value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioScanChannelDelay", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioScanChannelDelay(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("delay")> Integer
        ' Invoke returns the response's out values in order, with the return value first. For a
        ' response whose delay element holds 30, results is {30} and the method returns 30.
        Dim results() As Object = Me.Invoke("GetRadioScanChannelDelay", New Object() {deviceId})
        ' CType follows Visual Basic's Object-to-Integer conversion, under which a Nothing entry
        ' would become 0 rather than throwing.
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Asynchronous start of the delay read; the value is obtained only by passing the returned
    ''' IAsyncResult to EndGetRadioScanChannelDelay.
    ''' </summary>
    Public Function BeginGetRadioScanChannelDelay(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioScanChannelDelay", New Object() {deviceId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the started read completes, rethrows its failure, and then extracts the delay
    ''' from index 0 exactly as the synchronous read does.
    ''' </summary>
    Public Function EndGetRadioScanChannelDelay(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Event-based read without caller state; forwards to the overload below with userState set to
    ''' Nothing.
    ''' </summary>
    Public Overloads Sub GetRadioScanChannelDelayAsync(ByVal deviceId As DeviceId)
        Me.GetRadioScanChannelDelayAsync(deviceId, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy-delegate pattern as the update methods; the delay arrives through
    ''' GetRadioScanChannelDelayCompletedEventArgs instead of as a return value.
    ''' </summary>
    Public Overloads Sub GetRadioScanChannelDelayAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioScanChannelDelayOperationCompleted Is Nothing) Then
            Me.GetRadioScanChannelDelayOperationCompleted = AddressOf Me.OnGetRadioScanChannelDelayOperationCompleted
        End If
        Me.InvokeAsync("GetRadioScanChannelDelay", New Object() {deviceId}, Me.GetRadioScanChannelDelayOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioScanChannelDelayOperationCompleted(ByVal arg As Object)
        ' Skips building the typed event arguments when no handler is attached to
        ' GetRadioScanChannelDelayCompleted.
        If (Not (Me.GetRadioScanChannelDelayCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array goes into the typed arguments so handlers can read the
            ' delay, which they should do only after checking Error and Cancelled.
            RaiseEvent GetRadioScanChannelDelayCompleted(Me, New GetRadioScanChannelDelayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Fast-scan counterpart of UpdateRadioScanChannelDelay, with the same wrapped layout of
    ''' deviceId then delay and no return value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioFastScanChannelD"& _ 
        "elay", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioFastScanChannelDelay(ByVal deviceId As DeviceId, ByVal delay As Integer)
        Me.Invoke("UpdateRadioFastScanChannelDelay", New Object() {deviceId, delay})
    End Sub
    
    ''' <summary>
    ''' Begin half of the fast-scan delay update; its IAsyncResult is to be passed only to
    ''' EndUpdateRadioFastScanChannelDelay.
    ''' </summary>
    Public Function BeginUpdateRadioFastScanChannelDelay(ByVal deviceId As DeviceId, ByVal delay As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRadioFastScanChannelDelay", New Object() {deviceId, delay}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any failure of the fast-scan update that was started by the Begin method.
    ''' </summary>
    Public Sub EndUpdateRadioFastScanChannelDelay(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRadioFastScanChannelDelayAsync(ByVal deviceId As DeviceId, ByVal delay As Integer)
        Me.UpdateRadioFastScanChannelDelayAsync(deviceId, delay, Nothing)
    End Sub
    
    ''' <summary>
    ''' Uses a cached delegate field of its own, separate from the scan-delay one, so each
    ''' operation's completion raises its own event.
    ''' </summary>
    Public Overloads Sub UpdateRadioFastScanChannelDelayAsync(ByVal deviceId As DeviceId, ByVal delay As Integer, ByVal userState As Object)
        If (Me.UpdateRadioFastScanChannelDelayOperationCompleted Is Nothing) Then
            Me.UpdateRadioFastScanChannelDelayOperationCompleted = AddressOf Me.OnUpdateRadioFastScanChannelDelayOperationCompleted
        End If
        Me.InvokeAsync("UpdateRadioFastScanChannelDelay", New Object() {deviceId, delay}, Me.UpdateRadioFastScanChannelDelayOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioFastScanChannelDelayOperationCompleted(ByVal arg As Object)
        ' No event arguments are built unless UpdateRadioFastScanChannelDelayCompleted has a
        ' subscriber.
        If (Not (Me.UpdateRadioFastScanChannelDelayCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Carries only error, cancellation and userState, since this update returns no data.
            RaiseEvent UpdateRadioFastScanChannelDelayCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the fast-scan delay; as with the scan-delay read, the single delay element is the only
    ''' out value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioFastScanChannelDelay", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioFastScanChannelDelay(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("delay")> Integer
        ' Only deviceId is sent, and the returned array holds the delay at index 0.
        Dim results() As Object = Me.Invoke("GetRadioFastScanChannelDelay", New Object() {deviceId})
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetRadioFastScanChannelDelay(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioFastScanChannelDelay", New Object() {deviceId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult returned by BeginGetRadioFastScanChannelDelay; it rethrows any
    ''' failure before reading index 0.
    ''' </summary>
    Public Function EndGetRadioFastScanChannelDelay(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetRadioFastScanChannelDelayAsync(ByVal deviceId As DeviceId)
        Me.GetRadioFastScanChannelDelayAsync(deviceId, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based fast-scan read; the cached delegate routes completion to
    ''' OnGetRadioFastScanChannelDelayOperationCompleted.
    ''' </summary>
    Public Overloads Sub GetRadioFastScanChannelDelayAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioFastScanChannelDelayOperationCompleted Is Nothing) Then
            Me.GetRadioFastScanChannelDelayOperationCompleted = AddressOf Me.OnGetRadioFastScanChannelDelayOperationCompleted
        End If
        Me.InvokeAsync("GetRadioFastScanChannelDelay", New Object() {deviceId}, Me.GetRadioFastScanChannelDelayOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioFastScanChannelDelayOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioFastScanChannelDelayCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array is handed to the typed event arguments so handlers can read the
            ' fast-scan delay.
            RaiseEvent GetRadioFastScanChannelDelayCompleted(Me, New GetRadioFastScanChannelDelayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets roaming persistence on or off together with its value in one request, serialized as
    ''' sibling elements deviceId, state, persistence. The operation name keeps the spelling
    ''' Persistance while the value element is persistence, and each must match the service as
    ''' written.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioRoamingPersistanc"& _ 
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioRoamingPersistance(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal persistence As Integer)
        Me.Invoke("UpdateRadioRoamingPersistance", New Object() {deviceId, state, persistence})
    End Sub
    
    ''' <summary>
    ''' Begin half of the persistence update; the three values go into the array in the same order
    ''' as in the synchronous method.
    ''' </summary>
    Public Function BeginUpdateRadioRoamingPersistance(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal persistence As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRadioRoamingPersistance", New Object() {deviceId, state, persistence}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the persistence update and rethrows any failure from it.
    ''' </summary>
    Public Sub EndUpdateRadioRoamingPersistance(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateRadioRoamingPersistanceAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal persistence As Integer)
        Me.UpdateRadioRoamingPersistanceAsync(deviceId, state, persistence, Nothing)
    End Sub
    
    ''' <summary>
    ''' The three-entry array must repeat the synchronous order deviceId, state, persistence, or
    ''' values land in the wrong elements.
    ''' </summary>
    Public Overloads Sub UpdateRadioRoamingPersistanceAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal persistence As Integer, ByVal userState As Object)
        If (Me.UpdateRadioRoamingPersistanceOperationCompleted Is Nothing) Then
            Me.UpdateRadioRoamingPersistanceOperationCompleted = AddressOf Me.OnUpdateRadioRoamingPersistanceOperationCompleted
        End If
        Me.InvokeAsync("UpdateRadioRoamingPersistance", New Object() {deviceId, state, persistence}, Me.UpdateRadioRoamingPersistanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioRoamingPersistanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateRadioRoamingPersistanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only outcome, error and userState, since the update returns no data.
            RaiseEvent UpdateRadioRoamingPersistanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads two values in one call: the state element becomes the return value and the persistence
    ''' element is written to the ByRef argument, overwriting whatever the caller's variable held.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioRoamingPersistance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioRoamingPersistance(ByVal deviceId As DeviceId, ByRef persistence As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only deviceId is sent; persistence is ByRef solely to receive output, so its incoming
        ' value is never serialized.
        Dim results() As Object = Me.Invoke("GetRadioRoamingPersistance", New Object() {deviceId})
        ' Out values follow response order, index 0 being state and index 1 persistence. For a
        ' response carrying some state s and persistence 5, results is {s, 5}, persistence becomes
        ' 5 and the method returns s.
        persistence = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' The Begin half takes no persistence argument, because that value exists only in the
    ''' response.
    ''' </summary>
    Public Function BeginGetRadioRoamingPersistance(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioRoamingPersistance", New Object() {deviceId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Recovers both values from the finished call, filling persistence from index 1 and returning
    ''' state from index 0, as the synchronous read does.
    ''' </summary>
    Public Function EndGetRadioRoamingPersistance(ByVal asyncResult As System.IAsyncResult, ByRef persistence As Integer) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        persistence = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetRadioRoamingPersistanceAsync(ByVal deviceId As DeviceId)
        Me.GetRadioRoamingPersistanceAsync(deviceId, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based read; both values travel in the Results array given to
    ''' GetRadioRoamingPersistanceCompletedEventArgs, since an event cannot fill a ByRef argument.
    ''' </summary>
    Public Overloads Sub GetRadioRoamingPersistanceAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioRoamingPersistanceOperationCompleted Is Nothing) Then
            Me.GetRadioRoamingPersistanceOperationCompleted = AddressOf Me.OnGetRadioRoamingPersistanceOperationCompleted
        End If
        Me.InvokeAsync("GetRadioRoamingPersistance", New Object() {deviceId}, Me.GetRadioRoamingPersistanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioRoamingPersistanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioRoamingPersistanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the two-entry Results array through unchanged, leaving the split into state
            ' and persistence to the typed event arguments.
            RaiseEvent GetRadioRoamingPersistanceCompleted(Me, New GetRadioRoamingPersistanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Adds one restricted channel to a device; XmlSerializer writes the RestrictedChannel object
    ''' as a nested element after deviceId. A rejection by the service, such as a SOAP fault,
    ''' surfaces as an exception from Invoke.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddRadioRestrictedChannel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddRadioRestrictedChannel(ByVal deviceId As DeviceId, ByVal restrictedChannel As RestrictedChannel)
        Me.Invoke("AddRadioRestrictedChannel", New Object() {deviceId, restrictedChannel})
    End Sub
    
    ''' <summary>
    ''' Begin half of adding a restricted channel; finish it with EndAddRadioRestrictedChannel to
    ''' observe failures.
    ''' </summary>
    Public Function BeginAddRadioRestrictedChannel(ByVal deviceId As DeviceId, ByVal restrictedChannel As RestrictedChannel, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddRadioRestrictedChannel", New Object() {deviceId, restrictedChannel}, callback, asyncState)
    End Function
    
    Public Sub EndAddRadioRestrictedChannel(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub AddRadioRestrictedChannelAsync(ByVal deviceId As DeviceId, ByVal restrictedChannel As RestrictedChannel)
        Me.AddRadioRestrictedChannelAsync(deviceId, restrictedChannel, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the add without blocking; the result arrives through
    ''' AddRadioRestrictedChannelCompleted with Error set on failure.
    ''' </summary>
    Public Overloads Sub AddRadioRestrictedChannelAsync(ByVal deviceId As DeviceId, ByVal restrictedChannel As RestrictedChannel, ByVal userState As Object)
        If (Me.AddRadioRestrictedChannelOperationCompleted Is Nothing) Then
            Me.AddRadioRestrictedChannelOperationCompleted = AddressOf Me.OnAddRadioRestrictedChannelOperationCompleted
        End If
        Me.InvokeAsync("AddRadioRestrictedChannel", New Object() {deviceId, restrictedChannel}, Me.AddRadioRestrictedChannelOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddRadioRestrictedChannelOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddRadioRestrictedChannelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddRadioRestrictedChannelCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Removes the restricted channel described by the RestrictedChannel value sent, using the same
    ''' request layout as AddRadioRestrictedChannel; the action string is joined with an empty
    ''' literal, which leaves it unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteRadioRestrictedChannel"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteRadioRestrictedChannel(ByVal deviceId As DeviceId, ByVal restrictedChannel As RestrictedChannel)
        Me.Invoke("DeleteRadioRestrictedChannel", New Object() {deviceId, restrictedChannel})
    End Sub
    
    ''' <summary>
    ''' Begin half of the removal; the array repeats the order deviceId, restrictedChannel.
    ''' </summary>
    Public Function BeginDeleteRadioRestrictedChannel(ByVal deviceId As DeviceId, ByVal restrictedChannel As RestrictedChannel, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteRadioRestrictedChannel", New Object() {deviceId, restrictedChannel}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteRadioRestrictedChannel(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteRadioRestrictedChannelAsync(ByVal deviceId As DeviceId, ByVal restrictedChannel As RestrictedChannel)
        Me.DeleteRadioRestrictedChannelAsync(deviceId, restrictedChannel, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the removal without blocking; completion is routed through its own cached delegate to
    ''' DeleteRadioRestrictedChannelCompleted.
    ''' </summary>
    Public Overloads Sub DeleteRadioRestrictedChannelAsync(ByVal deviceId As DeviceId, ByVal restrictedChannel As RestrictedChannel, ByVal userState As Object)
        If (Me.DeleteRadioRestrictedChannelOperationCompleted Is Nothing) Then
            Me.DeleteRadioRestrictedChannelOperationCompleted = AddressOf Me.OnDeleteRadioRestrictedChannelOperationCompleted
        End If
        Me.InvokeAsync("DeleteRadioRestrictedChannel", New Object() {deviceId, restrictedChannel}, Me.DeleteRadioRestrictedChannelOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteRadioRestrictedChannelOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteRadioRestrictedChannelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteRadioRestrictedChannelCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Lists a device's restricted channels: the response's result element wraps item elements,
    ''' each deserialized into one GetRadioRestrictedChannelsResponseResult of the returned array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioRestrictedChannels", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioRestrictedChannels(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlArrayItemAttribute("item"), System.Xml.Serialization.XmlArrayAttribute("result")> GetRadioRestrictedChannelsResponseResult()
        Dim results() As Object = Me.Invoke("GetRadioRestrictedChannels", New Object() {deviceId})
        ' results(0) is the whole array rather than its first channel, and the cast keeps the
        ' order of the items in the response.
        Return CType(results(0),GetRadioRestrictedChannelsResponseResult())
    End Function
    
    Public Function BeginGetRadioRestrictedChannels(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRadioRestrictedChannels", New Object() {deviceId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same extraction as the synchronous read, applied to the finished asynchronous call after any
    ''' failure has been rethrown.
    ''' </summary>
    Public Function EndGetRadioRestrictedChannels(ByVal asyncResult As System.IAsyncResult) As GetRadioRestrictedChannelsResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetRadioRestrictedChannelsResponseResult())
    End Function
    
    Public Overloads Sub GetRadioRestrictedChannelsAsync(ByVal deviceId As DeviceId)
        Me.GetRadioRestrictedChannelsAsync(deviceId, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based listing; the array arrives in the Results passed to
    ''' GetRadioRestrictedChannelsCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub GetRadioRestrictedChannelsAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioRestrictedChannelsOperationCompleted Is Nothing) Then
            Me.GetRadioRestrictedChannelsOperationCompleted = AddressOf Me.OnGetRadioRestrictedChannelsOperationCompleted
        End If
        Me.InvokeAsync("GetRadioRestrictedChannels", New Object() {deviceId}, Me.GetRadioRestrictedChannelsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioRestrictedChannelsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioRestrictedChannelsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full Results array is forwarded so handlers can reach the channel array at its
            ' first position.
            RaiseEvent GetRadioRestrictedChannelsCompleted(Me, New GetRadioRestrictedChannelsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Pushes a whole radio profile in one request of fourteen values serialized in parameter
    ''' order, several pairing an EnabledDisabled flag with the integer that follows it: rssiState
    ''' with rssiThreshold, fastRoamingState with fastRoamingThreshold, roamingPersistenceState with
    ''' persistance, rtsThresholdState with bytes. powerDBm is a string marked IsNullable, so
    ''' Nothing is sent as an element flagged xsi:nil rather than omitted.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioProfile(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType, ByVal delay As Integer, ByVal rssiState As EnabledDisabled, ByVal rssiThreshold As Integer, ByVal fastRoamingState As EnabledDisabled, ByVal fastRoamingThreshold As Integer, ByVal roamingPersistenceState As EnabledDisabled, ByVal persistance As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal powerDBm As String, ByVal rtsThresholdState As EnabledDisabled, ByVal bytes As Integer)
        ' Any change to this order must be mirrored in the Begin and Async overloads, which build
        ' the same fourteen-entry array.
        Me.Invoke("UpdateRadioProfile", New Object() {deviceId, state, radioOperatingMode, radioPhyType, delay, rssiState, rssiThreshold, fastRoamingState, fastRoamingThreshold, roamingPersistenceState, persistance, powerDBm, rtsThresholdState, bytes})
    End Sub
    
    ''' <summary>
    ''' Begin half of the profile update; it is invoked under the same operation name, so the
    ''' request has the same layout as the synchronous call.
    ''' </summary>
    Public Function BeginUpdateRadioProfile(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType, ByVal delay As Integer, ByVal rssiState As EnabledDisabled, ByVal rssiThreshold As Integer, ByVal fastRoamingState As EnabledDisabled, ByVal fastRoamingThreshold As Integer, ByVal roamingPersistenceState As EnabledDisabled, ByVal persistance As Integer, ByVal powerDBm As String, ByVal rtsThresholdState As EnabledDisabled, ByVal bytes As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateRadioProfile", New Object() {deviceId, state, radioOperatingMode, radioPhyType, delay, rssiState, rssiThreshold, fastRoamingState, fastRoamingThreshold, roamingPersistenceState, persistance, powerDBm, rtsThresholdState, bytes}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the profile update and rethrows any failure from it.
    ''' </summary>
    Public Sub EndUpdateRadioProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Event-based profile update without caller state; forwards every value unchanged, plus
    ''' Nothing as userState, to the overload that takes userState.
    ''' </summary>
    Public Overloads Sub UpdateRadioProfileAsync(ByVal deviceId As DeviceId, ByVal state As EnabledDisabled, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType, ByVal delay As Integer, ByVal rssiState As EnabledDisabled, ByVal rssiThreshold As Integer, ByVal fastRoamingState As EnabledDisabled, ByVal fastRoamingThreshold As Integer, ByVal roamingPersistenceState As EnabledDisabled, ByVal persistance As Integer, ByVal powerDBm As String, ByVal rtsThresholdState As EnabledDisabled, ByVal bytes As Integer)
        Me.UpdateRadioProfileAsync(deviceId, state, radioOperatingMode, radioPhyType, delay, rssiState, rssiThreshold, fastRoamingState, fastRoamingThreshold, roamingPersistenceState, persistance, powerDBm, rtsThresholdState, bytes, Nothing)
    End Sub

End Class
