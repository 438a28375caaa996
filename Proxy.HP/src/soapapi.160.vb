' Gives the soapapi SOAP client its operations on a named local mesh profile: dynamic addressing,
' addressing type, dynamic and static ports, the port list and policy manager settings. Most
' operations come in four forms that all call into the SoapHttpClientProtocol base: a blocking
' call through Invoke, a Begin/End pair over BeginInvoke and EndInvoke, and an event-based Async
' pair over InvokeAsync. The operation name string given to the base must equal the name of the
' attributed synchronous method, because the base finds the serialization metadata and SOAPAction
' by that name. Result arrays hold the return element at index 0 and the ByRef values after it, in
' declaration order, and the Begin/End and event forms read the same layout. Each event form keeps
' its completion delegate in a per-operation field that is created once and reused, and its
' private handler raises the matching Completed event only when a subscriber is attached.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' The base calls this completion handler for the event-based dynamic addressing update once
    ''' that call ends, whether it succeeded, failed or was cancelled, and passes an
    ''' InvokeCompletedEventArgs as a plain Object.
    ''' </summary>
    Private Sub OnUpdateLocalMeshProfileDynamicAddressingOperationCompleted(ByVal arg As Object)
        ' Visual Basic's hidden Event field for an event is Nothing while no handler is attached,
        ' so with no subscriber the outcome, including any error, is not reported to anyone.
        If (Not (Me.UpdateLocalMeshProfileDynamicAddressingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update returns no values, so a plain AsyncCompletedEventArgs carries only the
            ' error, the cancel flag and the caller's userState; a handler must check Error before
            ' treating the update as applied.
            RaiseEvent UpdateLocalMeshProfileDynamicAddressingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalMeshProfileDynamicAddressin"& _ 
        "g", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalMeshProfileDynamicAddressing(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByRef meshId As Integer, ByRef minimumSNR As Integer, ByRef snrCostPerHop As Integer, ByRef allowedDowntime As Integer, ByRef maximumLinks As Integer, ByRef discoveryTime As Integer, ByRef promiscuousModeState As EnabledDisabled, ByRef promiscuousModeStandoffTime As Integer, ByRef preserveMasterLink As EnabledDisabled, ByRef allowForcedLinks As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("mode")> DWDSMode
        ' Only the profile name goes out, and the wrapped response comes back as an array of
        ' eleven entries: index 0 for the mode element named by the return attribute, then indexes
        ' 1 to 10 for the ByRef parameters in declared order. A fault or transport error is thrown
        ' from Invoke before any ByRef parameter is assigned, so the caller's variables keep their
        ' previous values.
        Dim results() As Object = Me.Invoke("GetLocalMeshProfileDynamicAddressing", New Object() {name})
        ' The serializer has already typed each entry from the method signature, so each CType
        ' only unboxes. Reordering the ByRef parameters would shift these indexes, and the End
        ' method would need the same change.
        meshId = CType(results(1),Integer)
        minimumSNR = CType(results(2),Integer)
        snrCostPerHop = CType(results(3),Integer)
        allowedDowntime = CType(results(4),Integer)
        maximumLinks = CType(results(5),Integer)
        discoveryTime = CType(results(6),Integer)
        ' Enum values arrive as boxed EnabledDisabled, so this cast, like those at indexes 9 and
        ' 10, needs no conversion.
        promiscuousModeState = CType(results(7),EnabledDisabled)
        promiscuousModeStandoffTime = CType(results(8),Integer)
        preserveMasterLink = CType(results(9),EnabledDisabled)
        allowForcedLinks = CType(results(10),EnabledDisabled)
        ' Trace: for a response listing mode, meshId and so on up to allowForcedLinks, results(0)
        ' is the mode returned here, results(1) is meshId and results(10) is allowForcedLinks.
        Return CType(results(0),DWDSMode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalMeshProfileDynamicAddressing(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the name is sent now; the ten ByRef values become available only when the End
        ' method is given the IAsyncResult returned here. The callback is invoked on completion,
        ' and asyncState comes back unchanged as that IAsyncResult's AsyncState.
        Return Me.BeginInvoke("GetLocalMeshProfileDynamicAddressing", New Object() {name}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLocalMeshProfileDynamicAddressing(ByVal asyncResult As System.IAsyncResult, ByRef meshId As Integer, ByRef minimumSNR As Integer, ByRef snrCostPerHop As Integer, ByRef allowedDowntime As Integer, ByRef maximumLinks As Integer, ByRef discoveryTime As Integer, ByRef promiscuousModeState As EnabledDisabled, ByRef promiscuousModeStandoffTime As Integer, ByRef preserveMasterLink As EnabledDisabled, ByRef allowForcedLinks As EnabledDisabled) As DWDSMode
        ' EndInvoke waits if the call has not finished yet and throws any fault or transport error
        ' here rather than in the callback. It must receive the IAsyncResult from the matching
        ' Begin call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same layout as the synchronous method: results(1) to results(10) for the ByRef
        ' parameters and results(0) for the mode, so both methods must change together.
        meshId = CType(results(1),Integer)
        minimumSNR = CType(results(2),Integer)
        snrCostPerHop = CType(results(3),Integer)
        allowedDowntime = CType(results(4),Integer)
        maximumLinks = CType(results(5),Integer)
        discoveryTime = CType(results(6),Integer)
        promiscuousModeState = CType(results(7),EnabledDisabled)
        promiscuousModeStandoffTime = CType(results(8),Integer)
        preserveMasterLink = CType(results(9),EnabledDisabled)
        allowForcedLinks = CType(results(10),EnabledDisabled)
        Return CType(results(0),DWDSMode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfileDynamicAddressingAsync(ByVal name As String)
        ' Passes a Nothing userState, so the Completed events of overlapping calls made through
        ' this overload cannot be told apart by UserState.
        Me.GetLocalMeshProfileDynamicAddressingAsync(name, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfileDynamicAddressingAsync(ByVal name As String, ByVal userState As Object)
        ' The completion delegate is created on first use and kept in a field, so every later call
        ' on this instance reuses that delegate instead of making a new one.
        If (Me.GetLocalMeshProfileDynamicAddressingOperationCompleted Is Nothing) Then
            Me.GetLocalMeshProfileDynamicAddressingOperationCompleted = AddressOf Me.OnGetLocalMeshProfileDynamicAddressingOperationCompleted
        End If
        ' InvokeAsync returns at once. When the call ends, the stored delegate runs the private
        ' handler below with the results, error, cancel flag and userState. InvokeAsync captures
        ' the caller's synchronization context, so in a UI application the event is raised on the
        ' thread that started the call.
        Me.InvokeAsync("GetLocalMeshProfileDynamicAddressing", New Object() {name}, Me.GetLocalMeshProfileDynamicAddressingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base's completion data into the typed Completed event for the dynamic addressing
    ''' read.
    ''' </summary>
    Private Sub OnGetLocalMeshProfileDynamicAddressingOperationCompleted(ByVal arg As Object)
        ' No event is raised when nobody has subscribed, as in every completion handler here.
        If (Not (Me.GetLocalMeshProfileDynamicAddressingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this hands invokeArgs.Results to the event arguments in
            ' the same index layout as the synchronous method, so a subscriber receives the mode
            ' and the ten addressing values along with the error, cancel flag and userState.
            RaiseEvent GetLocalMeshProfileDynamicAddressingCompleted(Me, New GetLocalMeshProfileDynamicAddressingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalMeshProfileAddressingTyp"& _ 
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalMeshProfileAddressingType(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal type As DWDSType)
        ' Name and type are sent by position. The array order must match this attributed method's
        ' parameter order, because the base serializes arguments against that signature.
        ' IsNullable on name makes a Nothing name go out as a nil element rather than be left out.
        Me.Invoke("UpdateLocalMeshProfileAddressingType", New Object() {name, type})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLocalMeshProfileAddressingType(ByVal name As String, ByVal type As DWDSType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same two positional arguments as the synchronous call. Nothing comes back but
        ' completion, which the End method reports.
        Return Me.BeginInvoke("UpdateLocalMeshProfileAddressingType", New Object() {name, type}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLocalMeshProfileAddressingType(ByVal asyncResult As System.IAsyncResult)
        ' The result array is discarded, but calling this still matters because it waits for
        ' completion and throws any error the call produced.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalMeshProfileAddressingTypeAsync(ByVal name As String, ByVal type As DWDSType)
        ' Passes a Nothing userState, so overlapping calls through this overload share the same
        ' UserState in their events.
        Me.UpdateLocalMeshProfileAddressingTypeAsync(name, type, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalMeshProfileAddressingTypeAsync(ByVal name As String, ByVal type As DWDSType, ByVal userState As Object)
        ' Lazily creates and caches this operation's completion delegate, in the same pattern as
        ' the other Async methods.
        If (Me.UpdateLocalMeshProfileAddressingTypeOperationCompleted Is Nothing) Then
            Me.UpdateLocalMeshProfileAddressingTypeOperationCompleted = AddressOf Me.OnUpdateLocalMeshProfileAddressingTypeOperationCompleted
        End If
        ' The argument array order must match the synchronous method's parameters, exactly as in
        ' the Invoke and BeginInvoke calls above.
        Me.InvokeAsync("UpdateLocalMeshProfileAddressingType", New Object() {name, type}, Me.UpdateLocalMeshProfileAddressingTypeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The base calls this when the event-based addressing type update finishes.
    ''' </summary>
    Private Sub OnUpdateLocalMeshProfileAddressingTypeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalMeshProfileAddressingTypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' There are no return values to pass on, so only error, cancel flag and userState
            ' reach the subscriber.
            RaiseEvent UpdateLocalMeshProfileAddressingTypeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalMeshProfileAddressingType", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalMeshProfileAddressingType(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String) As <System.Xml.Serialization.XmlElementAttribute("type")> DWDSType
        ' Only the profile name is sent. The response holds one value, the type element named by
        ' the return attribute, at index 0.
        Dim results() As Object = Me.Invoke("GetLocalMeshProfileAddressingType", New Object() {name})
        ' The serializer has already produced a DWDSType, so the cast only unboxes it.
        Return CType(results(0),DWDSType)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalMeshProfileAddressingType(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only the name. The type is read from the End method's result array at index 0.
        Return Me.BeginInvoke("GetLocalMeshProfileAddressingType", New Object() {name}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLocalMeshProfileAddressingType(ByVal asyncResult As System.IAsyncResult) As DWDSType
        ' EndInvoke throws any fault here, so the return statement runs only on success.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),DWDSType)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfileAddressingTypeAsync(ByVal name As String)
        ' Uses a Nothing userState for callers that do not need to match events to calls.
        Me.GetLocalMeshProfileAddressingTypeAsync(name, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfileAddressingTypeAsync(ByVal name As String, ByVal userState As Object)
        ' Creates the completion delegate only once per instance and reuses it on later calls.
        If (Me.GetLocalMeshProfileAddressingTypeOperationCompleted Is Nothing) Then
            Me.GetLocalMeshProfileAddressingTypeOperationCompleted = AddressOf Me.OnGetLocalMeshProfileAddressingTypeOperationCompleted
        End If
        ' The result arrives through the Completed event, not through a return value.
        Me.InvokeAsync("GetLocalMeshProfileAddressingType", New Object() {name}, Me.GetLocalMeshProfileAddressingTypeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalMeshProfileAddressingTypeOperationCompleted(ByVal arg As Object)
        ' If no subscriber is attached, the type that was read is discarded.
        If (Not (Me.GetLocalMeshProfileAddressingTypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes invokeArgs.Results on so the subscriber receives the type at index 0, the
            ' same place the synchronous method reads it from.
            RaiseEvent GetLocalMeshProfileAddressingTypeCompleted(Me, New GetLocalMeshProfileAddressingTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddLocalMeshProfileDynamicPort", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddLocalMeshProfileDynamicPort(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal port As DeviceId)
        ' Sends the profile name and a DeviceId port in this order, matching the signature. No
        ' value is returned, so success is signalled only by the absence of an exception.
        Me.Invoke("AddLocalMeshProfileDynamicPort", New Object() {name, port})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddLocalMeshProfileDynamicPort(ByVal name As String, ByVal port As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two positional arguments as the synchronous add. Completion and errors come out
        ' through the End method.
        Return Me.BeginInvoke("AddLocalMeshProfileDynamicPort", New Object() {name, port}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddLocalMeshProfileDynamicPort(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any error from the add. The empty result array is
        ' ignored.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddLocalMeshProfileDynamicPortAsync(ByVal name As String, ByVal port As DeviceId)
        ' Passes a Nothing userState to the full overload below.
        Me.AddLocalMeshProfileDynamicPortAsync(name, port, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddLocalMeshProfileDynamicPortAsync(ByVal name As String, ByVal port As DeviceId, ByVal userState As Object)
        ' Caches this operation's completion delegate on the first call.
        If (Me.AddLocalMeshProfileDynamicPortOperationCompleted Is Nothing) Then
            Me.AddLocalMeshProfileDynamicPortOperationCompleted = AddressOf Me.OnAddLocalMeshProfileDynamicPortOperationCompleted
        End If
        ' Starts the add and returns immediately. The outcome arrives through the
        ' AddLocalMeshProfileDynamicPortCompleted event.
        Me.InvokeAsync("AddLocalMeshProfileDynamicPort", New Object() {name, port}, Me.AddLocalMeshProfileDynamicPortOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddLocalMeshProfileDynamicPortOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddLocalMeshProfileDynamicPortCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancel flag and userState are passed on, because the add returns no
            ' values.
            RaiseEvent AddLocalMeshProfileDynamicPortCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteLocalMeshProfileDynamicPort", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteLocalMeshProfileDynamicPort(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal port As DeviceId)
        ' Has the same shape as the add. Only the operation name differs, and that name alone
        ' selects which attributed method, and so which SOAPAction and wrapper element, the base
        ' uses.
        Me.Invoke("DeleteLocalMeshProfileDynamicPort", New Object() {name, port})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteLocalMeshProfileDynamicPort(ByVal name As String, ByVal port As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same positional arguments as the synchronous delete.
        Return Me.BeginInvoke("DeleteLocalMeshProfileDynamicPort", New Object() {name, port}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteLocalMeshProfileDynamicPort(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the delete to finish and rethrows any error it produced.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteLocalMeshProfileDynamicPortAsync(ByVal name As String, ByVal port As DeviceId)
        ' Passes a Nothing userState to the full overload below.
        Me.DeleteLocalMeshProfileDynamicPortAsync(name, port, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteLocalMeshProfileDynamicPortAsync(ByVal name As String, ByVal port As DeviceId, ByVal userState As Object)
        ' Lazily creates and caches this operation's completion delegate.
        If (Me.DeleteLocalMeshProfileDynamicPortOperationCompleted Is Nothing) Then
            Me.DeleteLocalMeshProfileDynamicPortOperationCompleted = AddressOf Me.OnDeleteLocalMeshProfileDynamicPortOperationCompleted
        End If
        ' Starts the delete without blocking. Its outcome reaches subscribers of
        ' DeleteLocalMeshProfileDynamicPortCompleted.
        Me.InvokeAsync("DeleteLocalMeshProfileDynamicPort", New Object() {name, port}, Me.DeleteLocalMeshProfileDynamicPortOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteLocalMeshProfileDynamicPortOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteLocalMeshProfileDynamicPortCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancel flag and userState, since the delete returns nothing.
            RaiseEvent DeleteLocalMeshProfileDynamicPortCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalMeshProfileStaticPort", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalMeshProfileStaticPort(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal port As DeviceId)
        ' Takes a single DeviceId like the dynamic port calls, sent after the name in signature
        ' order. No value comes back.
        Me.Invoke("UpdateLocalMeshProfileStaticPort", New Object() {name, port})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLocalMeshProfileStaticPort(ByVal name As String, ByVal port As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two positional arguments as the synchronous update.
        Return Me.BeginInvoke("UpdateLocalMeshProfileStaticPort", New Object() {name, port}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLocalMeshProfileStaticPort(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and surfaces any error from the static port update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalMeshProfileStaticPortAsync(ByVal name As String, ByVal port As DeviceId)
        ' Passes a Nothing userState to the full overload below.
        Me.UpdateLocalMeshProfileStaticPortAsync(name, port, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalMeshProfileStaticPortAsync(ByVal name As String, ByVal port As DeviceId, ByVal userState As Object)
        ' Creates the completion delegate once and keeps it for later calls on this instance.
        If (Me.UpdateLocalMeshProfileStaticPortOperationCompleted Is Nothing) Then
            Me.UpdateLocalMeshProfileStaticPortOperationCompleted = AddressOf Me.OnUpdateLocalMeshProfileStaticPortOperationCompleted
        End If
        ' Starts the update asynchronously. Its outcome arrives through
        ' UpdateLocalMeshProfileStaticPortCompleted.
        Me.InvokeAsync("UpdateLocalMeshProfileStaticPort", New Object() {name, port}, Me.UpdateLocalMeshProfileStaticPortOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalMeshProfileStaticPortOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalMeshProfileStaticPortCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancel flag and userState, as the update returns no values.
            RaiseEvent UpdateLocalMeshProfileStaticPortCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalMeshProfilePortList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalMeshProfilePortList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetLocalMeshProfilePortListResponseResult()
        ' The return attributes make the serializer read the array from a result element whose
        ' children are item elements, one array entry per item.
        Dim results() As Object = Me.Invoke("GetLocalMeshProfilePortList", New Object() {name})
        ' If the deserialized value is Nothing, this cast yields Nothing rather than an empty
        ' array, so callers should handle both cases.
        Return CType(results(0),GetLocalMeshProfilePortListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalMeshProfilePortList(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only the name. The array is read at index 0 of the End method's results.
        Return Me.BeginInvoke("GetLocalMeshProfilePortList", New Object() {name}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLocalMeshProfilePortList(ByVal asyncResult As System.IAsyncResult) As GetLocalMeshProfilePortListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same cast as the synchronous method, including the Nothing case.
        Return CType(results(0),GetLocalMeshProfilePortListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfilePortListAsync(ByVal name As String)
        ' Passes a Nothing userState to the full overload below.
        Me.GetLocalMeshProfilePortListAsync(name, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfilePortListAsync(ByVal name As String, ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.GetLocalMeshProfilePortListOperationCompleted Is Nothing) Then
            Me.GetLocalMeshProfilePortListOperationCompleted = AddressOf Me.OnGetLocalMeshProfilePortListOperationCompleted
        End If
        ' The port list reaches the caller only through the Completed event.
        Me.InvokeAsync("GetLocalMeshProfilePortList", New Object() {name}, Me.GetLocalMeshProfilePortListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalMeshProfilePortListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalMeshProfilePortListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes invokeArgs.Results on, so the subscriber finds the port array at index 0, as
            ' in the synchronous method.
            RaiseEvent GetLocalMeshProfilePortListCompleted(Me, New GetLocalMeshProfilePortListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalMeshProfilePolicyManage"& _ 
        "r", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalMeshProfilePolicyManager(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal policyManagerState As EnabledDisabled, ByVal enforceNodeLimitState As EnabledDisabled, ByVal nodeLimit As Integer)
        ' Four values go out in this order: name, policyManagerState, enforceNodeLimitState and
        ' nodeLimit. Swapping the two EnabledDisabled arguments at the call site would still
        ' compile, since they share a type, but would set the wrong flags.
        Me.Invoke("UpdateLocalMeshProfilePolicyManager", New Object() {name, policyManagerState, enforceNodeLimitState, nodeLimit})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLocalMeshProfilePolicyManager(ByVal name As String, ByVal policyManagerState As EnabledDisabled, ByVal enforceNodeLimitState As EnabledDisabled, ByVal nodeLimit As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same four positional arguments as the synchronous update, followed by the callback and
        ' asyncState.
        Return Me.BeginInvoke("UpdateLocalMeshProfilePolicyManager", New Object() {name, policyManagerState, enforceNodeLimitState, nodeLimit}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLocalMeshProfilePolicyManager(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any error from the policy manager update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalMeshProfilePolicyManagerAsync(ByVal name As String, ByVal policyManagerState As EnabledDisabled, ByVal enforceNodeLimitState As EnabledDisabled, ByVal nodeLimit As Integer)
        ' Passes a Nothing userState to the full overload below.
        Me.UpdateLocalMeshProfilePolicyManagerAsync(name, policyManagerState, enforceNodeLimitState, nodeLimit, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalMeshProfilePolicyManagerAsync(ByVal name As String, ByVal policyManagerState As EnabledDisabled, ByVal enforceNodeLimitState As EnabledDisabled, ByVal nodeLimit As Integer, ByVal userState As Object)
        ' Creates this operation's completion delegate once and reuses it afterwards.
        If (Me.UpdateLocalMeshProfilePolicyManagerOperationCompleted Is Nothing) Then
            Me.UpdateLocalMeshProfilePolicyManagerOperationCompleted = AddressOf Me.OnUpdateLocalMeshProfilePolicyManagerOperationCompleted
        End If
        ' Argument order matches the synchronous method exactly, as the base requires.
        Me.InvokeAsync("UpdateLocalMeshProfilePolicyManager", New Object() {name, policyManagerState, enforceNodeLimitState, nodeLimit}, Me.UpdateLocalMeshProfilePolicyManagerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The base calls this when the event-based policy manager update ends.
    ''' </summary>
    Private Sub OnUpdateLocalMeshProfilePolicyManagerOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalMeshProfilePolicyManagerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancel flag and userState, as the update returns no values.
            RaiseEvent UpdateLocalMeshProfilePolicyManagerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalMeshProfilePolicyManager", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalMeshProfilePolicyManager(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByRef enforceNodeLimitState As EnabledDisabled, ByRef nodeLimit As Integer) As <System.Xml.Serialization.XmlElementAttribute("policyManagerState")> EnabledDisabled
        ' Sends only the name. The response holds three values: policyManagerState at index 0,
        ' enforceNodeLimitState at 1 and nodeLimit at 2.
        Dim results() As Object = Me.Invoke("GetLocalMeshProfilePolicyManager", New Object() {name})
        ' ByRef values are filled only after Invoke succeeds. A fault leaves the caller's
        ' variables unchanged.
        enforceNodeLimitState = CType(results(1),EnabledDisabled)
        nodeLimit = CType(results(2),Integer)
        ' policyManagerState comes from index 0, as the return attribute names it.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLocalMeshProfilePolicyManager(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read with the name only. The state and both ByRef values become available
        ' only after EndInvoke is called on the returned IAsyncResult, in the same index layout as
        ' the synchronous method.
        Return Me.BeginInvoke("GetLocalMeshProfilePolicyManager", New Object() {name}, callback, asyncState)
    End Function
    
End Class
