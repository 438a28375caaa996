' Exposes a set of remote SOAP operations as methods on a client proxy, each offered in three
' calling styles: a blocking call, a Begin/End pair, and an event-based Async form. All three
' styles hand the operation name and an object array of inputs to the inherited
' SoapHttpClientProtocol members Invoke, BeginInvoke/EndInvoke or InvokeAsync. The reply comes
' back as an object array whose element 0 is the return value, and later elements fill the ByRef
' outputs in declaration order. The event-based form keeps one SendOrPostCallback field per
' operation, created on first use, which routes completion to an OnXxxOperationCompleted handler
' that raises the matching Completed event. Each End call must receive the IAsyncResult returned
' by its own Begin call.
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
    ''' Completion delegate for the event-based reauthentication update. It stays Nothing until the
    ''' first UpdateUserReauthenticationOnLocationChangeStateAsync call assigns it, and later calls
    ''' on the same proxy instance reuse that delegate instead of allocating a new one.
    ''' </summary>
    Private UpdateUserReauthenticationOnLocationChangeStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazy, per-instance caching as the field above, here for the reauthentication read; the
    ''' nine fields in this block differ only in which OnXxxOperationCompleted handler they end up
    ''' pointing at.
    ''' </summary>
    Private GetUserReauthenticationOnLocationChangeStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateBSSIDAllocationMethodOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateCDPStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCDPStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Assigned by GetSflowGlobalIfIndexesAsync on its first call and read by InvokeAsync on every
    ''' call after that.
    ''' </summary>
    Private GetSflowGlobalIfIndexesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSflowAgentOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSflowControllerStatsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSflowDeviceStatsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Last of the cached delegates; it belongs to the receiver-table read, the only operation here
    ''' that both sends an input and returns several outputs.
    ''' </summary>
    Private GetSflowReceiverTableRowOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserReauthenticatio"& _ 
        "nOnLocationChangeState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateUserReauthenticationOnLocationChangeState(ByVal reauthState As EnabledDisabled)
        ' Invoke looks up this method by the name in the string and reads its
        ' SoapDocumentMethodAttribute for the action and namespaces, so the string must match the
        ' method name exactly. The reply array is discarded because the operation returns nothing,
        ' but a SOAP fault still surfaces as an exception from Invoke.
        Me.Invoke("UpdateUserReauthenticationOnLocationChangeState", New Object() {reauthState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateUserReauthenticationOnLocationChangeState(ByVal reauthState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The callback runs when the reply arrives, and
        ' asyncState is exposed on the returned IAsyncResult for the caller to identify the call.
        Return Me.BeginInvoke("UpdateUserReauthenticationOnLocationChangeState", New Object() {reauthState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateUserReauthenticationOnLocationChangeState(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the call begun by the Begin method. Any failure during the request is thrown
        ' here rather than from Begin, so callers must reach this line to observe errors.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateUserReauthenticationOnLocationChangeStateAsync(ByVal reauthState As EnabledDisabled)
        ' Passes Nothing as the user state, so the Completed event args carry no token; concurrent
        ' calls made through this overload cannot be told apart in the handler.
        Me.UpdateUserReauthenticationOnLocationChangeStateAsync(reauthState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateUserReauthenticationOnLocationChangeStateAsync(ByVal reauthState As EnabledDisabled, ByVal userState As Object)
        ' The delegate is built only when the field is still Nothing, which means it is created
        ' once per proxy instance, on the first asynchronous call.
        If (Me.UpdateUserReauthenticationOnLocationChangeStateOperationCompleted Is Nothing) Then
            Me.UpdateUserReauthenticationOnLocationChangeStateOperationCompleted = AddressOf Me.OnUpdateUserReauthenticationOnLocationChangeStateOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so the cached delegate is
        ' posted back to that context (for example a UI thread) when the reply or an error
        ' arrives. userState comes back unchanged in the event args.
        Me.InvokeAsync("UpdateUserReauthenticationOnLocationChangeState", New Object() {reauthState}, Me.UpdateUserReauthenticationOnLocationChangeStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the InvokeCompletedEventArgs boxed as Object, because a SendOrPostCallback takes a
    ''' single Object argument.
    ''' </summary>
    Private Sub OnUpdateUserReauthenticationOnLocationChangeStateOperationCompleted(ByVal arg As Object)
        ' UpdateUserReauthenticationOnLocationChangeStateCompletedEvent is the backing delegate
        ' that VB generates for the event. When no handler is attached it is Nothing, and the
        ' outcome is dropped without building any event args.
        If (Not (Me.UpdateUserReauthenticationOnLocationChangeStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns no data, so only Error, Cancelled and UserState are forwarded.
            ' A handler must check Error before assuming the update took effect.
            RaiseEvent UpdateUserReauthenticationOnLocationChangeStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserReauthenticationOnLoc"& _ 
        "ationChangeState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserReauthenticationOnLocationChangeState() As <System.Xml.Serialization.XmlElementAttribute("reauthState")> EnabledDisabled
        ' New Object(-1) {} is a zero-length array in VB because -1 is its upper bound, so the
        ' request carries no parameters.
        Dim results() As Object = Me.Invoke("GetUserReauthenticationOnLocationChangeState", New Object(-1) {})
        ' Element 0 holds the reauthState response element, as named by the return attribute,
        ' already deserialized to EnabledDisabled, so the cast only unboxes it.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetUserReauthenticationOnLocationChangeState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the empty parameter array, the callback and asyncState are passed, because this
        ' read takes no inputs.
        Return Me.BeginInvoke("GetUserReauthenticationOnLocationChangeState", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetUserReauthenticationOnLocationChangeState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unpacks the reply the same way as the blocking form: element 0 is the state value.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetUserReauthenticationOnLocationChangeStateAsync()
        Me.GetUserReauthenticationOnLocationChangeStateAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetUserReauthenticationOnLocationChangeStateAsync(ByVal userState As Object)
        If (Me.GetUserReauthenticationOnLocationChangeStateOperationCompleted Is Nothing) Then
            Me.GetUserReauthenticationOnLocationChangeStateOperationCompleted = AddressOf Me.OnGetUserReauthenticationOnLocationChangeStateOperationCompleted
        End If
        ' Sends an empty parameter array and routes completion through the cached read delegate
        ' assigned just above.
        Me.InvokeAsync("GetUserReauthenticationOnLocationChangeState", New Object(-1) {}, Me.GetUserReauthenticationOnLocationChangeStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUserReauthenticationOnLocationChangeStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserReauthenticationOnLocationChangeStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this passes invokeArgs.Results into typed event args, so
            ' the returned state reaches the handler alongside Error and Cancelled.
            RaiseEvent GetUserReauthenticationOnLocationChangeStateCompleted(Me, New GetUserReauthenticationOnLocationChangeStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateBSSIDAllocationMethod"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateBSSIDAllocationMethod(ByVal state As EnabledDisabled)
        ' Sends state as the only wrapped child of the UpdateBSSIDAllocationMethod request
        ' element; nothing comes back beyond a possible fault.
        Me.Invoke("UpdateBSSIDAllocationMethod", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateBSSIDAllocationMethod(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateBSSIDAllocationMethod", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateBSSIDAllocationMethod(ByVal asyncResult As System.IAsyncResult)
        ' Errors from the asynchronous update are thrown here; there is no value to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateBSSIDAllocationMethodAsync(ByVal state As EnabledDisabled)
        Me.UpdateBSSIDAllocationMethodAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateBSSIDAllocationMethodAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Lazily creates the completion delegate for BSSID allocation updates, following the same
        ' rule as the other Async methods.
        If (Me.UpdateBSSIDAllocationMethodOperationCompleted Is Nothing) Then
            Me.UpdateBSSIDAllocationMethodOperationCompleted = AddressOf Me.OnUpdateBSSIDAllocationMethodOperationCompleted
        End If
        Me.InvokeAsync("UpdateBSSIDAllocationMethod", New Object() {state}, Me.UpdateBSSIDAllocationMethodOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateBSSIDAllocationMethodOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateBSSIDAllocationMethodCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No reply data exists for this update, so plain AsyncCompletedEventArgs is enough.
            RaiseEvent UpdateBSSIDAllocationMethodCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateCDPState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateCDPState(ByVal state As EnabledDisabled)
        ' Same shape as the BSSID update: one EnabledDisabled input, no return value, and faults
        ' raised as exceptions.
        Me.Invoke("UpdateCDPState", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateCDPState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateCDPState", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateCDPState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateCDPStateAsync(ByVal state As EnabledDisabled)
        Me.UpdateCDPStateAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateCDPStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateCDPStateOperationCompleted Is Nothing) Then
            Me.UpdateCDPStateOperationCompleted = AddressOf Me.OnUpdateCDPStateOperationCompleted
        End If
        ' The completion for this call is posted to OnUpdateCDPStateOperationCompleted through the
        ' cached delegate.
        Me.InvokeAsync("UpdateCDPState", New Object() {state}, Me.UpdateCDPStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateCDPStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateCDPStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateCDPStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetCDPState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCDPState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The response element here is named state rather than reauthState, matching this
        ' operation's return attribute; the request itself is empty.
        Dim results() As Object = Me.Invoke("GetCDPState", New Object(-1) {})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetCDPState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetCDPState", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetCDPState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Element 0 is unboxed to EnabledDisabled exactly as in the blocking GetCDPState.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetCDPStateAsync()
        Me.GetCDPStateAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetCDPStateAsync(ByVal userState As Object)
        If (Me.GetCDPStateOperationCompleted Is Nothing) Then
            Me.GetCDPStateOperationCompleted = AddressOf Me.OnGetCDPStateOperationCompleted
        End If
        Me.InvokeAsync("GetCDPState", New Object(-1) {}, Me.GetCDPStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetCDPStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCDPStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the reply array so the handler can read the CDP state from the typed args.
            RaiseEvent GetCDPStateCompleted(Me, New GetCDPStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSflowGlobalIfIndexes", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSflowGlobalIfIndexes() As <System.Xml.Serialization.XmlElementAttribute("sFlowGlobalIfIndexes", IsNullable:=true)> String
        ' IsNullable on the return allows the reply to carry a nil element, which arrives as
        ' Nothing; callers must allow for a Nothing string as well as an empty one.
        Dim results() As Object = Me.Invoke("GetSflowGlobalIfIndexes", New Object(-1) {})
        ' CType to String leaves Nothing as Nothing; it does not turn it into an empty string.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSflowGlobalIfIndexes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSflowGlobalIfIndexes", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSflowGlobalIfIndexes(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same nullable string result as the blocking call.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSflowGlobalIfIndexesAsync()
        Me.GetSflowGlobalIfIndexesAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSflowGlobalIfIndexesAsync(ByVal userState As Object)
        If (Me.GetSflowGlobalIfIndexesOperationCompleted Is Nothing) Then
            Me.GetSflowGlobalIfIndexesOperationCompleted = AddressOf Me.OnGetSflowGlobalIfIndexesOperationCompleted
        End If
        Me.InvokeAsync("GetSflowGlobalIfIndexes", New Object(-1) {}, Me.GetSflowGlobalIfIndexesOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSflowGlobalIfIndexesOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSflowGlobalIfIndexesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results holds the single string, so the typed args expose it to the handler.
            RaiseEvent GetSflowGlobalIfIndexesCompleted(Me, New GetSflowGlobalIfIndexesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSflowAgent", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSflowAgent(ByRef sFlowAddressType As UInteger, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef sFlowAddress As String) As <System.Xml.Serialization.XmlElementAttribute("sFlowVersion", IsNullable:=true)> String
        ' No inputs are sent even though two parameters are ByRef. They are outputs only, so any
        ' value the caller places in them is ignored and then overwritten.
        Dim results() As Object = Me.Invoke("GetSflowAgent", New Object(-1) {})
        ' The reply order is the return value first, then outputs in declaration order: results(0)
        ' is sFlowVersion, results(1) is the address type, and results(2) is the address.
        sFlowAddressType = CType(results(1),UInteger)
        ' The address element is nullable, so sFlowAddress may come back as Nothing.
        sFlowAddress = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSflowAgent(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSflowAgent", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSflowAgent(ByVal asyncResult As System.IAsyncResult, ByRef sFlowAddressType As UInteger, ByRef sFlowAddress As String) As String
        ' The End form declares the two outputs as ByRef as well and fills them from the same
        ' reply positions as the blocking call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        sFlowAddressType = CType(results(1),UInteger)
        sFlowAddress = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSflowAgentAsync()
        Me.GetSflowAgentAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSflowAgentAsync(ByVal userState As Object)
        If (Me.GetSflowAgentOperationCompleted Is Nothing) Then
            Me.GetSflowAgentOperationCompleted = AddressOf Me.OnGetSflowAgentOperationCompleted
        End If
        Me.InvokeAsync("GetSflowAgent", New Object(-1) {}, Me.GetSflowAgentOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSflowAgentOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSflowAgentCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole three-element reply travels in the event args, because an event handler
            ' cannot receive ByRef outputs.
            RaiseEvent GetSflowAgentCompleted(Me, New GetSflowAgentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSflowControllerStats", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSflowControllerStats() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetSflowControllerStatsResponseResult()
        ' The response wraps repeated item elements inside a result element, as the XmlArray and
        ' XmlArrayItem attributes declare, and they are deserialized into a single array at
        ' element 0.
        Dim results() As Object = Me.Invoke("GetSflowControllerStats", New Object(-1) {})
        ' The cast hands back the deserialized array as-is; no per-item processing happens here.
        Return CType(results(0),GetSflowControllerStatsResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetSflowControllerStats(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSflowControllerStats", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSflowControllerStats(ByVal asyncResult As System.IAsyncResult) As GetSflowControllerStatsResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Returns the same array type as the blocking call, taken from element 0 of the completed
        ' reply.
        Return CType(results(0),GetSflowControllerStatsResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSflowControllerStatsAsync()
        Me.GetSflowControllerStatsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSflowControllerStatsAsync(ByVal userState As Object)
        If (Me.GetSflowControllerStatsOperationCompleted Is Nothing) Then
            Me.GetSflowControllerStatsOperationCompleted = AddressOf Me.OnGetSflowControllerStatsOperationCompleted
        End If
        Me.InvokeAsync("GetSflowControllerStats", New Object(-1) {}, Me.GetSflowControllerStatsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSflowControllerStatsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSflowControllerStatsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The stats array reaches event handlers through Results rather than through a return
            ' value.
            RaiseEvent GetSflowControllerStatsCompleted(Me, New GetSflowControllerStatsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSflowDeviceStats", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSflowDeviceStats(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal deviceMacAddress As String) As <System.Xml.Serialization.XmlElementAttribute("TotalPacketsSentToProxy")> UInteger
        ' Sends the MAC address string as the sole parameter. Because IsNullable is set, Nothing
        ' is written as a nil element rather than being omitted.
        Dim results() As Object = Me.Invoke("GetSflowDeviceStats", New Object() {deviceMacAddress})
        ' Element 0 is the TotalPacketsSentToProxy count, unboxed to UInteger.
        Return CType(results(0),UInteger)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSflowDeviceStats(ByVal deviceMacAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same single-argument payload as the blocking call, sent without waiting for the reply.
        Return Me.BeginInvoke("GetSflowDeviceStats", New Object() {deviceMacAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSflowDeviceStats(ByVal asyncResult As System.IAsyncResult) As UInteger
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UInteger)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSflowDeviceStatsAsync(ByVal deviceMacAddress As String)
        Me.GetSflowDeviceStatsAsync(deviceMacAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSflowDeviceStatsAsync(ByVal deviceMacAddress As String, ByVal userState As Object)
        If (Me.GetSflowDeviceStatsOperationCompleted Is Nothing) Then
            Me.GetSflowDeviceStatsOperationCompleted = AddressOf Me.OnGetSflowDeviceStatsOperationCompleted
        End If
        ' The MAC address is packed into a one-element array, matching the blocking and Begin
        ' forms.
        Me.InvokeAsync("GetSflowDeviceStats", New Object() {deviceMacAddress}, Me.GetSflowDeviceStatsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSflowDeviceStatsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSflowDeviceStatsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The count is carried in Results for the typed event args to expose.
            RaiseEvent GetSflowDeviceStatsCompleted(Me, New GetSflowDeviceStatsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSflowReceiverTableRow", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSflowReceiverTableRow(ByVal RcvrIndex As UInteger, ByRef RcvrTimeout As UInteger, ByRef RcvrMaximumDatagramSize As UInteger, ByRef RcvrAddressType As UInteger, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef RcvrAddress As String, ByRef RcvrPort As UInteger, ByRef RcvrDatagramVersion As UInteger, ByRef RcvrPMMCompatibility As UInteger) As <System.Xml.Serialization.XmlElementAttribute("RcvrOwner", IsNullable:=true)> String
        ' Only RcvrIndex is sent; the seven ByRef parameters are outputs. For RcvrIndex 2, for
        ' example, the request carries {2} and the reply holds eight values: the owner plus seven
        ' row fields.
        Dim results() As Object = Me.Invoke("GetSflowReceiverTableRow", New Object() {RcvrIndex})
        ' results(1) through results(7) map to the outputs in the order they are declared, so
        ' reordering the parameters would assign values to the wrong variables.
        RcvrTimeout = CType(results(1),UInteger)
        RcvrMaximumDatagramSize = CType(results(2),UInteger)
        RcvrAddressType = CType(results(3),UInteger)
        ' RcvrAddress is nullable and may come back as Nothing.
        RcvrAddress = CType(results(4),String)
        RcvrPort = CType(results(5),UInteger)
        RcvrDatagramVersion = CType(results(6),UInteger)
        RcvrPMMCompatibility = CType(results(7),UInteger)
        ' results(0) is the RcvrOwner string, the declared return value, and it may also be
        ' Nothing.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSflowReceiverTableRow(ByVal RcvrIndex As UInteger, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the row index is needed to start the request; the row fields are collected later in
        ' the End method.
        Return Me.BeginInvoke("GetSflowReceiverTableRow", New Object() {RcvrIndex}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSflowReceiverTableRow(ByVal asyncResult As System.IAsyncResult, ByRef RcvrTimeout As UInteger, ByRef RcvrMaximumDatagramSize As UInteger, ByRef RcvrAddressType As UInteger, ByRef RcvrAddress As String, ByRef RcvrPort As UInteger, ByRef RcvrDatagramVersion As UInteger, ByRef RcvrPMMCompatibility As UInteger) As String
        ' Unpacks the same eight-element reply as the blocking form, so index changes must be made
        ' in both places.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        RcvrTimeout = CType(results(1),UInteger)
        RcvrMaximumDatagramSize = CType(results(2),UInteger)
        RcvrAddressType = CType(results(3),UInteger)
        RcvrAddress = CType(results(4),String)
        RcvrPort = CType(results(5),UInteger)
        RcvrDatagramVersion = CType(results(6),UInteger)
        RcvrPMMCompatibility = CType(results(7),UInteger)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSflowReceiverTableRowAsync(ByVal RcvrIndex As UInteger)
        ' Forwards the index with no user state, so concurrent row reads through this overload
        ' share an identical, empty token.
        Me.GetSflowReceiverTableRowAsync(RcvrIndex, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSflowReceiverTableRowAsync(ByVal RcvrIndex As UInteger, ByVal userState As Object)
        If (Me.GetSflowReceiverTableRowOperationCompleted Is Nothing) Then
            Me.GetSflowReceiverTableRowOperationCompleted = AddressOf Me.OnGetSflowReceiverTableRowOperationCompleted
        End If
        ' The index travels in a one-element array, and completion goes to the cached
        ' receiver-table delegate.
        Me.InvokeAsync("GetSflowReceiverTableRow", New Object() {RcvrIndex}, Me.GetSflowReceiverTableRowOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSflowReceiverTableRowOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSflowReceiverTableRowCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' All eight reply values travel together in Results, because the event pattern cannot
            ' fill ByRef parameters the way the blocking and End forms do.
            RaiseEvent GetSflowReceiverTableRowCompleted(Me, New GetSflowReceiverTableRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
