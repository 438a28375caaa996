' Client proxy that calls a SOAP web service over HTTP and offers each remote operation in three
' forms: a blocking call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and
' an event-based XxxAsync call through InvokeAsync that later raises a matching XxxCompleted
' event. The blocking method carries the SoapDocumentMethodAttribute, and every other form passes
' that method's name as a string, so the base class reads the message format from it. Responses
' come back as an Object array with the return value at index 0 and any ByRef outputs after it, in
' declaration order. The only per-instance state in this part is a set of completion callbacks,
' each created on its first asynchronous use and reused afterwards.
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
    ''' Cached delegate that InvokeAsync calls when an
    ''' UpdateVLANBridgeSpanningTreeProtocolWithPriority request finishes. It stays Nothing until
    ''' the first Async call, which points it at the matching On...OperationCompleted method. Each
    ''' field below follows the same rule for its own operation, so one delegate instance serves
    ''' every call of that operation on this client.
    ''' </summary>
    Private UpdateVLANBridgeSpanningTreeProtocolWithPriorityOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for GetVLANBridgeSpanningTreeProtocolWithPriority; its handler passes on
    ''' the whole results array, because that operation yields both a state and a priority.
    ''' </summary>
    Private GetVLANBridgeSpanningTreeProtocolWithPriorityOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for GetVLANBridgeSpanningTreeProtocol, whose results array holds only
    ''' the state.
    ''' </summary>
    Private GetVLANBridgeSpanningTreeProtocolOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for ExecuteDHCPCommand, which has no results to pass on.
    ''' </summary>
    Private ExecuteDHCPCommandOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddPPTPClientOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdatePPTPClientOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for GetPPTPClient, whose results array holds seven values.
    ''' </summary>
    Private GetPPTPClientOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeletePPTPClientOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for AddPPPOE, which has no results to pass on.
    ''' </summary>
    Private AddPPPOEOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Sub UpdateVLANBridgeSpanningTreeProtocolWithPriorityAsync(ByVal bridgeName As String, ByVal state As EnabledDisabled, ByVal priority As Integer, ByVal userState As Object)
        ' The delegate is built once and reused. The check takes no lock, so two threads racing
        ' here may each assign one, but both bind the same method and either result works.
        If (Me.UpdateVLANBridgeSpanningTreeProtocolWithPriorityOperationCompleted Is Nothing) Then
            Me.UpdateVLANBridgeSpanningTreeProtocolWithPriorityOperationCompleted = AddressOf Me.OnUpdateVLANBridgeSpanningTreeProtocolWithPriorityOperationCompleted
        End If
        ' The name string must match the attributed method that InvokeAsync reads for SOAP
        ' metadata, and the array must list the arguments in that method's parameter order:
        ' bridgeName, state, priority. InvokeAsync returns at once. The callback is posted to the
        ' synchronization context captured at this call, and userState comes back in the
        ' completion args so a handler can tell overlapping calls apart, or a caller can cancel
        ' one through CancelAsync.
        Me.InvokeAsync("UpdateVLANBridgeSpanningTreeProtocolWithPriority", New Object() {bridgeName, state, priority}, Me.UpdateVLANBridgeSpanningTreeProtocolWithPriorityOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the request started by InvokeAsync finishes; arg holds an
    ''' InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnUpdateVLANBridgeSpanningTreeProtocolWithPriorityOperationCompleted(ByVal arg As Object)
        ' XxxCompletedEvent is the hidden delegate field VB creates for the XxxCompleted event,
        ' and it is Nothing while no handler is attached. In that case the outcome, including any
        ' Error, is dropped without notice.
        If (Not (Me.UpdateVLANBridgeSpanningTreeProtocolWithPriorityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns nothing, so a plain AsyncCompletedEventArgs is enough. A SOAP
            ' fault or transport failure arrives in Error instead of being thrown, and Cancelled
            ' is true when the call was stopped through CancelAsync.
            RaiseEvent UpdateVLANBridgeSpanningTreeProtocolWithPriorityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVLANBridgeSpanningTreePr"& _ 
        "otocolWithPriority", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVLANBridgeSpanningTreeProtocolWithPriority(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal bridgeName As String, ByRef priority As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Invoke sends only bridgeName. priority is an output, so it is left out of the request
        ' and read from the response. Invoke blocks until the reply arrives and throws on failure,
        ' for example a SoapException for a server fault, rather than returning partial results.
        Dim results() As Object = Me.Invoke("GetVLANBridgeSpanningTreeProtocolWithPriority", New Object() {bridgeName})
        ' Results are ordered return value first and then outputs, so priority sits at index 1.
        ' CType of a Nothing entry yields 0 here rather than failing.
        priority = CType(results(1),Integer)
        ' The return value is read from the response element named state, as the return attribute
        ' specifies. For a results array of {state, 10}, the caller gets that state and priority
        ' becomes 10.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVLANBridgeSpanningTreeProtocolWithPriority(ByVal bridgeName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The IAsyncResult it returns must later go to
        ' the matching End method, which is where errors surface.
        Return Me.BeginInvoke("GetVLANBridgeSpanningTreeProtocolWithPriority", New Object() {bridgeName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVLANBridgeSpanningTreeProtocolWithPriority(ByVal asyncResult As System.IAsyncResult, ByRef priority As Integer) As EnabledDisabled
        ' EndInvoke waits if the call is still running and rethrows any failure of the request.
        ' The array has the same layout as the one from Invoke.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 1 holds priority, as in the blocking version, so both methods must change together
        ' if the response layout changes.
        priority = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVLANBridgeSpanningTreeProtocolWithPriorityAsync(ByVal bridgeName As String)
        ' Nothing as userState still works, but calls started this way cannot be told apart by
        ' state in the completed event.
        Me.GetVLANBridgeSpanningTreeProtocolWithPriorityAsync(bridgeName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVLANBridgeSpanningTreeProtocolWithPriorityAsync(ByVal bridgeName As String, ByVal userState As Object)
        If (Me.GetVLANBridgeSpanningTreeProtocolWithPriorityOperationCompleted Is Nothing) Then
            Me.GetVLANBridgeSpanningTreeProtocolWithPriorityOperationCompleted = AddressOf Me.OnGetVLANBridgeSpanningTreeProtocolWithPriorityOperationCompleted
        End If
        ' ByRef outputs cannot be returned from an Async call, so priority reaches the caller only
        ' through the completed event's args.
        Me.InvokeAsync("GetVLANBridgeSpanningTreeProtocolWithPriority", New Object() {bridgeName}, Me.GetVLANBridgeSpanningTreeProtocolWithPriorityOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVLANBridgeSpanningTreeProtocolWithPriorityOperationCompleted(ByVal arg As Object)
        ' Skips all work, including building the event args, when no handler is listening.
        If (Not (Me.GetVLANBridgeSpanningTreeProtocolWithPriorityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array, with state at 0 and priority at 1, goes unconverted to the
            ' event args object along with the error and cancel flags. Handlers should check Error
            ' before relying on any result.
            RaiseEvent GetVLANBridgeSpanningTreeProtocolWithPriorityCompleted(Me, New GetVLANBridgeSpanningTreeProtocolWithPriorityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVLANBridgeSpanningTreePr"& _ 
        "otocol", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVLANBridgeSpanningTreeProtocol(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal bridgeName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only bridgeName travels in the request. This operation has no outputs, so the result
        ' array carries just the state at index 0.
        Dim results() As Object = Me.Invoke("GetVLANBridgeSpanningTreeProtocol", New Object() {bridgeName})
        ' A Nothing entry converts to the enum's zero value rather than throwing.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVLANBridgeSpanningTreeProtocol(ByVal bridgeName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same request as the blocking call but returns at once. callback fires when the
        ' reply is in, and asyncState is handed back through the IAsyncResult.
        Return Me.BeginInvoke("GetVLANBridgeSpanningTreeProtocol", New Object() {bridgeName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVLANBridgeSpanningTreeProtocol(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Needs the IAsyncResult from BeginGetVLANBridgeSpanningTreeProtocol. A failed request
        ' throws here, not at Begin.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVLANBridgeSpanningTreeProtocolAsync(ByVal bridgeName As String)
        ' Convenience overload that starts the call with no userState.
        Me.GetVLANBridgeSpanningTreeProtocolAsync(bridgeName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVLANBridgeSpanningTreeProtocolAsync(ByVal bridgeName As String, ByVal userState As Object)
        If (Me.GetVLANBridgeSpanningTreeProtocolOperationCompleted Is Nothing) Then
            Me.GetVLANBridgeSpanningTreeProtocolOperationCompleted = AddressOf Me.OnGetVLANBridgeSpanningTreeProtocolOperationCompleted
        End If
        ' bridgeName is the only argument, so the request matches the one the blocking call sends.
        Me.InvokeAsync("GetVLANBridgeSpanningTreeProtocol", New Object() {bridgeName}, Me.GetVLANBridgeSpanningTreeProtocolOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVLANBridgeSpanningTreeProtocolOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVLANBridgeSpanningTreeProtocolCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results keeps the single state at index 0 for the event args to expose.
            RaiseEvent GetVLANBridgeSpanningTreeProtocolCompleted(Me, New GetVLANBridgeSpanningTreeProtocolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteDHCPCommand", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteDHCPCommand(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ethName As String, ByVal command As ExecuteCommand)
        ' Nothing is returned, so success means only that no exception was thrown. ethName and
        ' command are sent in that order. Because ethName is marked IsNullable, a Nothing name
        ' goes out as a nil element rather than being left out.
        Me.Invoke("ExecuteDHCPCommand", New Object() {ethName, command})
    End Sub
    
    '''<remarks/>
    Public Function BeginExecuteDHCPCommand(ByVal ethName As String, ByVal command As ExecuteCommand, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Argument order must match ExecuteDHCPCommand, whose metadata this call reuses by name.
        Return Me.BeginInvoke("ExecuteDHCPCommand", New Object() {ethName, command}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndExecuteDHCPCommand(ByVal asyncResult As System.IAsyncResult)
        ' The result array is discarded because there are no outputs, but the call is still needed
        ' to complete the request and to observe any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteDHCPCommandAsync(ByVal ethName As String, ByVal command As ExecuteCommand)
        ' Starts the call with no userState, so it cannot be singled out later by state.
        Me.ExecuteDHCPCommandAsync(ethName, command, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteDHCPCommandAsync(ByVal ethName As String, ByVal command As ExecuteCommand, ByVal userState As Object)
        If (Me.ExecuteDHCPCommandOperationCompleted Is Nothing) Then
            Me.ExecuteDHCPCommandOperationCompleted = AddressOf Me.OnExecuteDHCPCommandOperationCompleted
        End If
        ' ethName and command in the same order as the blocking call; completion is reported
        ' through the cached callback.
        Me.InvokeAsync("ExecuteDHCPCommand", New Object() {ethName, command}, Me.ExecuteDHCPCommandOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecuteDHCPCommandOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteDHCPCommandCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancel and user state are reported, since the operation has no results.
            RaiseEvent ExecuteDHCPCommandCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddPPTPClient", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddPPTPClient(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pptpName As String, ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal serverAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal domainName As String, ByVal autoRouteDiscoveryState As EnabledDisabled, ByVal lcpEchoRequestState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal natState As EnabledDisabled)
        ' The nine arguments must stay in parameter order, because the serializer pairs array
        ' slots with parameters by position. The strings marked IsNullable go out as nil elements
        ' when Nothing, while the EnabledDisabled values are always sent.
        Me.Invoke("AddPPTPClient", New Object() {pptpName, state, serverAddr, domainName, autoRouteDiscoveryState, lcpEchoRequestState, username, password, natState})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddPPTPClient(ByVal pptpName As String, ByVal state As EnabledDisabled, ByVal serverAddr As String, ByVal domainName As String, ByVal autoRouteDiscoveryState As EnabledDisabled, ByVal lcpEchoRequestState As EnabledDisabled, ByVal username As String, ByVal password As String, ByVal natState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Argument order matches AddPPTPClient exactly, since BeginInvoke reuses that method's
        ' metadata by name.
        Return Me.BeginInvoke("AddPPTPClient", New Object() {pptpName, state, serverAddr, domainName, autoRouteDiscoveryState, lcpEchoRequestState, username, password, natState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddPPTPClient(ByVal asyncResult As System.IAsyncResult)
        ' There are no outputs, but calling EndInvoke is the only way to learn whether the add
        ' failed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddPPTPClientAsync(ByVal pptpName As String, ByVal state As EnabledDisabled, ByVal serverAddr As String, ByVal domainName As String, ByVal autoRouteDiscoveryState As EnabledDisabled, ByVal lcpEchoRequestState As EnabledDisabled, ByVal username As String, ByVal password As String, ByVal natState As EnabledDisabled)
        ' Forwards all nine values and Nothing as userState.
        Me.AddPPTPClientAsync(pptpName, state, serverAddr, domainName, autoRouteDiscoveryState, lcpEchoRequestState, username, password, natState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddPPTPClientAsync(ByVal pptpName As String, ByVal state As EnabledDisabled, ByVal serverAddr As String, ByVal domainName As String, ByVal autoRouteDiscoveryState As EnabledDisabled, ByVal lcpEchoRequestState As EnabledDisabled, ByVal username As String, ByVal password As String, ByVal natState As EnabledDisabled, ByVal userState As Object)
        If (Me.AddPPTPClientOperationCompleted Is Nothing) Then
            Me.AddPPTPClientOperationCompleted = AddressOf Me.OnAddPPTPClientOperationCompleted
        End If
        ' The same nine values and order as the blocking call. Any fault is delivered to the
        ' completed event rather than thrown.
        Me.InvokeAsync("AddPPTPClient", New Object() {pptpName, state, serverAddr, domainName, autoRouteDiscoveryState, lcpEchoRequestState, username, password, natState}, Me.AddPPTPClientOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddPPTPClientOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddPPTPClientCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' With no results, the args carry only the error, cancel flag and userState.
            RaiseEvent AddPPTPClientCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdatePPTPClient", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePPTPClient(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pptpName As String, ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal serverAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal domainName As String, ByVal autoRouteDiscoveryState As EnabledDisabled, ByVal lcpEchoRequestState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal natState As EnabledDisabled)
        ' Sends the same nine values, in the same order and with the same nil rules, as
        ' AddPPTPClient.
        Me.Invoke("UpdatePPTPClient", New Object() {pptpName, state, serverAddr, domainName, autoRouteDiscoveryState, lcpEchoRequestState, username, password, natState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdatePPTPClient(ByVal pptpName As String, ByVal state As EnabledDisabled, ByVal serverAddr As String, ByVal domainName As String, ByVal autoRouteDiscoveryState As EnabledDisabled, ByVal lcpEchoRequestState As EnabledDisabled, ByVal username As String, ByVal password As String, ByVal natState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Argument order must match UpdatePPTPClient for the serializer to map it correctly.
        Return Me.BeginInvoke("UpdatePPTPClient", New Object() {pptpName, state, serverAddr, domainName, autoRouteDiscoveryState, lcpEchoRequestState, username, password, natState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdatePPTPClient(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the update started by BeginUpdatePPTPClient.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePPTPClientAsync(ByVal pptpName As String, ByVal state As EnabledDisabled, ByVal serverAddr As String, ByVal domainName As String, ByVal autoRouteDiscoveryState As EnabledDisabled, ByVal lcpEchoRequestState As EnabledDisabled, ByVal username As String, ByVal password As String, ByVal natState As EnabledDisabled)
        ' Starts the update with no userState.
        Me.UpdatePPTPClientAsync(pptpName, state, serverAddr, domainName, autoRouteDiscoveryState, lcpEchoRequestState, username, password, natState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePPTPClientAsync(ByVal pptpName As String, ByVal state As EnabledDisabled, ByVal serverAddr As String, ByVal domainName As String, ByVal autoRouteDiscoveryState As EnabledDisabled, ByVal lcpEchoRequestState As EnabledDisabled, ByVal username As String, ByVal password As String, ByVal natState As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdatePPTPClientOperationCompleted Is Nothing) Then
            Me.UpdatePPTPClientOperationCompleted = AddressOf Me.OnUpdatePPTPClientOperationCompleted
        End If
        ' Same argument order as the blocking update; userState rides along to the completed
        ' event.
        Me.InvokeAsync("UpdatePPTPClient", New Object() {pptpName, state, serverAddr, domainName, autoRouteDiscoveryState, lcpEchoRequestState, username, password, natState}, Me.UpdatePPTPClientOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdatePPTPClientOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdatePPTPClientCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only success or failure, since the update returns nothing.
            RaiseEvent UpdatePPTPClientCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPPTPClient", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPPTPClient(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pptpName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef serverAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef domainName As String, ByRef autoRouteDiscoveryState As EnabledDisabled, ByRef lcpEchoRequestState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef username As String, ByRef natState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only pptpName is sent. Six ByRef outputs and the return value come back, and the
        ' password is not among them.
        Dim results() As Object = Me.Invoke("GetPPTPClient", New Object() {pptpName})
        ' Outputs follow the return value in parameter order: serverAddr at 1, domainName at 2,
        ' autoRouteDiscoveryState at 3, lcpEchoRequestState at 4, username at 5 and natState at 6.
        ' A string output stays Nothing when the response holds a nil element.
        serverAddr = CType(results(1),String)
        domainName = CType(results(2),String)
        autoRouteDiscoveryState = CType(results(3),EnabledDisabled)
        lcpEchoRequestState = CType(results(4),EnabledDisabled)
        username = CType(results(5),String)
        natState = CType(results(6),EnabledDisabled)
        ' The client's own state comes from index 0, the response element named state.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetPPTPClient(ByVal pptpName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only pptpName goes in the request; the outputs are read later by EndGetPPTPClient.
        Return Me.BeginInvoke("GetPPTPClient", New Object() {pptpName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetPPTPClient(ByVal asyncResult As System.IAsyncResult, ByRef serverAddr As String, ByRef domainName As String, ByRef autoRouteDiscoveryState As EnabledDisabled, ByRef lcpEchoRequestState As EnabledDisabled, ByRef username As String, ByRef natState As EnabledDisabled) As EnabledDisabled
        ' Uses the same index layout as GetPPTPClient, so the two must be kept in step.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        serverAddr = CType(results(1),String)
        domainName = CType(results(2),String)
        autoRouteDiscoveryState = CType(results(3),EnabledDisabled)
        lcpEchoRequestState = CType(results(4),EnabledDisabled)
        username = CType(results(5),String)
        natState = CType(results(6),EnabledDisabled)
        ' A Nothing state entry converts to the enum's zero value rather than throwing.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetPPTPClientAsync(ByVal pptpName As String)
        ' Starts the lookup with no userState.
        Me.GetPPTPClientAsync(pptpName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetPPTPClientAsync(ByVal pptpName As String, ByVal userState As Object)
        If (Me.GetPPTPClientOperationCompleted Is Nothing) Then
            Me.GetPPTPClientOperationCompleted = AddressOf Me.OnGetPPTPClientOperationCompleted
        End If
        ' Outputs cannot flow back through this call; the completed event's args carry the
        ' seven-element results array instead.
        Me.InvokeAsync("GetPPTPClient", New Object() {pptpName}, Me.GetPPTPClientOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetPPTPClientOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPPTPClientCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the full results array, with state at 0 and the six outputs after it, to the
            ' event args together with the error and cancel flags.
            RaiseEvent GetPPTPClientCompleted(Me, New GetPPTPClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeletePPTPClient", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeletePPTPClient(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pptpName As String)
        ' Deletes by name only. Because nothing is returned, any failure, such as an unknown name,
        ' can only show up as a thrown exception.
        Me.Invoke("DeletePPTPClient", New Object() {pptpName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeletePPTPClient(ByVal pptpName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' pptpName is the only argument, as in the blocking call.
        Return Me.BeginInvoke("DeletePPTPClient", New Object() {pptpName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeletePPTPClient(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the delete; there is nothing else to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeletePPTPClientAsync(ByVal pptpName As String)
        ' Starts the delete with no userState.
        Me.DeletePPTPClientAsync(pptpName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeletePPTPClientAsync(ByVal pptpName As String, ByVal userState As Object)
        If (Me.DeletePPTPClientOperationCompleted Is Nothing) Then
            Me.DeletePPTPClientOperationCompleted = AddressOf Me.OnDeletePPTPClientOperationCompleted
        End If
        ' The delete's outcome arrives only through DeletePPTPClientCompleted, and only if a
        ' handler is attached.
        Me.InvokeAsync("DeletePPTPClient", New Object() {pptpName}, Me.DeletePPTPClientOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeletePPTPClientOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeletePPTPClientCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results exist, so a plain AsyncCompletedEventArgs is raised.
            RaiseEvent DeletePPTPClientCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddPPPOE", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddPPPOE(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pppoeName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal mru As Integer, ByVal mtu As Integer, ByVal autoReconnectState As EnabledDisabled, ByVal unNumberedModeState As EnabledDisabled)
        ' This method does no range check on mru or mtu, so any Integer value, even 0 or a
        ' negative one, is boxed and sent as given. The order is name, username, password, mru,
        ' mtu, then the two states.
        Me.Invoke("AddPPPOE", New Object() {pppoeName, username, password, mru, mtu, autoReconnectState, unNumberedModeState})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddPPPOE(ByVal pppoeName As String, ByVal username As String, ByVal password As String, ByVal mru As Integer, ByVal mtu As Integer, ByVal autoReconnectState As EnabledDisabled, ByVal unNumberedModeState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array order must match AddPPPOE, whose metadata this call reuses by name.
        Return Me.BeginInvoke("AddPPPOE", New Object() {pppoeName, username, password, mru, mtu, autoReconnectState, unNumberedModeState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddPPPOE(ByVal asyncResult As System.IAsyncResult)
        ' Needed to complete the request and to observe any failure of the add.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddPPPOEAsync(ByVal pppoeName As String, ByVal username As String, ByVal password As String, ByVal mru As Integer, ByVal mtu As Integer, ByVal autoReconnectState As EnabledDisabled, ByVal unNumberedModeState As EnabledDisabled)
        ' Forwards all seven values and Nothing as userState.
        Me.AddPPPOEAsync(pppoeName, username, password, mru, mtu, autoReconnectState, unNumberedModeState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddPPPOEAsync(ByVal pppoeName As String, ByVal username As String, ByVal password As String, ByVal mru As Integer, ByVal mtu As Integer, ByVal autoReconnectState As EnabledDisabled, ByVal unNumberedModeState As EnabledDisabled, ByVal userState As Object)
        If (Me.AddPPPOEOperationCompleted Is Nothing) Then
            Me.AddPPPOEOperationCompleted = AddressOf Me.OnAddPPPOEOperationCompleted
        End If
        ' Completion goes to the cached AddPPPOEOperationCompleted delegate and its On... handler,
        ' and userState is returned with the result.
        Me.InvokeAsync("AddPPPOE", New Object() {pppoeName, username, password, mru, mtu, autoReconnectState, unNumberedModeState}, Me.AddPPPOEOperationCompleted, userState)
    End Sub
    
End Class
