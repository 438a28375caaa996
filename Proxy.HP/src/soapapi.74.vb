' Client proxy methods that call remote SOAP operations to read and change the SNMP agent's
' protocol-version switches, the SNMP trap interface settings and the list of SNMP trap
' destinations. Each operation appears in up to four shapes, and each shape uses the inherited
' SoapHttpClientProtocol machinery: a blocking call through Invoke, a Begin/End pair through
' BeginInvoke and EndInvoke, and an event-based Async overload that passes a lazily created
' completion delegate to InvokeAsync. That delegate's handler turns the framework's
' InvokeCompletedEventArgs into the event's own argument type and raises the matching Completed
' event. Getters unpack the response array by position: the return value first, then the ByRef
' outputs in declaration order.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPAgentInterfaceProte"& _ 
        "colVersion", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPAgentInterfaceProtocolVersion(ByVal version1 As EnabledDisabled, ByVal version2c As EnabledDisabled, ByVal version3 As EnabledDisabled)
        ' The first argument to Invoke must match this method's name, because the framework uses
        ' it to find the SOAP attributes above. The array order must match the parameter list,
        ' since each element is serialized in that order as a child of the wrapped request. A
        ' fault from the server is thrown here as an exception, and nothing is returned.
        Me.Invoke("UpdateSNMPAgentInterfaceProtocolVersion", New Object() {version1, version2c, version3})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPAgentInterfaceProtocolVersion(ByVal version1 As EnabledDisabled, ByVal version2c As EnabledDisabled, ByVal version3 As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and returns the IAsyncResult that
        ' EndUpdateSNMPAgentInterfaceProtocolVersion needs. The callback receives asyncState
        ' unchanged.
        Return Me.BeginInvoke("UpdateSNMPAgentInterfaceProtocolVersion", New Object() {version1, version2c, version3}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPAgentInterfaceProtocolVersion(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the request started by the Begin call has finished. Any SOAP fault or
        ' transport error from that call is thrown here. There is no return value to unpack,
        ' because the operation's response is empty.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPAgentInterfaceProtocolVersionAsync(ByVal version1 As EnabledDisabled, ByVal version2c As EnabledDisabled, ByVal version3 As EnabledDisabled)
        ' Convenience overload that passes Nothing as userState. With Nothing, the handler of the
        ' Completed event cannot tell concurrent calls apart.
        Me.UpdateSNMPAgentInterfaceProtocolVersionAsync(version1, version2c, version3, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPAgentInterfaceProtocolVersionAsync(ByVal version1 As EnabledDisabled, ByVal version2c As EnabledDisabled, ByVal version3 As EnabledDisabled, ByVal userState As Object)
        ' The completion delegate is created once, on first use, and stored in a field. Every
        ' later call reuses it, so repeated calls do not allocate a new delegate.
        If (Me.UpdateSNMPAgentInterfaceProtocolVersionOperationCompleted Is Nothing) Then
            Me.UpdateSNMPAgentInterfaceProtocolVersionOperationCompleted = AddressOf Me.OnUpdateSNMPAgentInterfaceProtocolVersionOperationCompleted
        End If
        ' Queues the request and returns at once. When the call finishes, the framework calls the
        ' stored delegate with an InvokeCompletedEventArgs that carries userState, the error, the
        ' cancelled flag and the results.
        Me.InvokeAsync("UpdateSNMPAgentInterfaceProtocolVersion", New Object() {version1, version2c, version3}, Me.UpdateSNMPAgentInterfaceProtocolVersionOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSNMPAgentInterfaceProtocolVersionOperationCompleted(ByVal arg As Object)
        ' Checks the hidden backing field of the event. If no handler is attached, the cast and
        ' allocation below are skipped and the result is discarded without notice, including any
        ' error.
        If (Not (Me.UpdateSNMPAgentInterfaceProtocolVersionCompletedEvent) Is Nothing) Then
            ' InvokeAsync always passes this type to the completion delegate, so the narrowing
            ' cast is expected to succeed.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses the plain AsyncCompletedEventArgs because this operation returns no data.
            ' Callers should read Error in their handler, because a failure is reported only
            ' through this argument and is not thrown.
            RaiseEvent UpdateSNMPAgentInterfaceProtocolVersionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPAgentInterfaceProtocol"& _ 
        "Version", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPAgentInterfaceProtocolVersion(ByRef version2c As EnabledDisabled, ByRef version3 As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("version1")> EnabledDisabled
        ' Sends an empty parameter array because the request carries no arguments. The response
        ' array has three entries: index 0 holds the value returned below (serialized as
        ' version1), and indexes 1 and 2 fill the two ByRef arguments.
        Dim results() As Object = Me.Invoke("GetSNMPAgentInterfaceProtocolVersion", New Object(-1) {})
        ' The indexes follow the ByRef parameter order. If a ByRef parameter is inserted or
        ' reordered, these indexes shift and must change with it.
        version2c = CType(results(1),EnabledDisabled)
        version3 = CType(results(2),EnabledDisabled)
        ' Example: a response of {Enabled, Disabled, Enabled} returns Enabled and sets version2c
        ' to Disabled and version3 to Enabled.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPAgentInterfaceProtocolVersion(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Passes no request parameters. The outputs are read only when
        ' EndGetSNMPAgentInterfaceProtocolVersion is called with the returned IAsyncResult.
        Return Me.BeginInvoke("GetSNMPAgentInterfaceProtocolVersion", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPAgentInterfaceProtocolVersion(ByVal asyncResult As System.IAsyncResult, ByRef version2c As EnabledDisabled, ByRef version3 As EnabledDisabled) As EnabledDisabled
        ' Unpacks the response the same way as the blocking getter: index 0 is the return value,
        ' and indexes 1 and 2 go to version2c and version3. A server fault is thrown here.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        version2c = CType(results(1),EnabledDisabled)
        version3 = CType(results(2),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPAgentInterfaceProtocolVersionAsync()
        ' Passes Nothing as userState. The results reach the caller only through the Completed
        ' event.
        Me.GetSNMPAgentInterfaceProtocolVersionAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPAgentInterfaceProtocolVersionAsync(ByVal userState As Object)
        ' Creates the completion delegate once and stores it for reuse, the same way as the other
        ' Async overloads.
        If (Me.GetSNMPAgentInterfaceProtocolVersionOperationCompleted Is Nothing) Then
            Me.GetSNMPAgentInterfaceProtocolVersionOperationCompleted = AddressOf Me.OnGetSNMPAgentInterfaceProtocolVersionOperationCompleted
        End If
        ' Starts the request without blocking. The three values arrive through the Completed event
        ' and are not returned to this caller.
        Me.InvokeAsync("GetSNMPAgentInterfaceProtocolVersion", New Object(-1) {}, Me.GetSNMPAgentInterfaceProtocolVersionOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSNMPAgentInterfaceProtocolVersionOperationCompleted(ByVal arg As Object)
        ' If no handler is subscribed, the response is dropped.
        If (Not (Me.GetSNMPAgentInterfaceProtocolVersionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array into the operation-specific event args. These args are
            ' expected to expose the return value and the two ByRef values from that array.
            RaiseEvent GetSNMPAgentInterfaceProtocolVersionCompleted(Me, New GetSNMPAgentInterfaceProtocolVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapInterface(ByVal trapState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal communityName As String)
        ' Invoke takes two parameters in this order. Because of IsNullable on communityName, a
        ' Nothing value is sent as an explicit nil element and is not left out of the request.
        Me.Invoke("UpdateSNMPTrapInterface", New Object() {trapState, communityName})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapInterface(ByVal trapState As EnabledDisabled, ByVal communityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the trap interface update. The argument order must match the blocking form
        ' so that the serialized request is the same.
        Return Me.BeginInvoke("UpdateSNMPTrapInterface", New Object() {trapState, communityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapInterface(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update and throws any fault from the server. No data comes back.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapInterfaceAsync(ByVal trapState As EnabledDisabled, ByVal communityName As String)
        ' Defaults userState to Nothing.
        Me.UpdateSNMPTrapInterfaceAsync(trapState, communityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapInterfaceAsync(ByVal trapState As EnabledDisabled, ByVal communityName As String, ByVal userState As Object)
        ' Creates and stores the completion delegate on first use only.
        If (Me.UpdateSNMPTrapInterfaceOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapInterfaceOperationCompleted = AddressOf Me.OnUpdateSNMPTrapInterfaceOperationCompleted
        End If
        ' Starts the update without blocking. The outcome is reported only through
        ' UpdateSNMPTrapInterfaceCompleted.
        Me.InvokeAsync("UpdateSNMPTrapInterface", New Object() {trapState, communityName}, Me.UpdateSNMPTrapInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSNMPTrapInterfaceOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached, so errors from the request are lost in that
        ' case.
        If (Not (Me.UpdateSNMPTrapInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result data exists, so only the error, the cancelled flag and userState are
            ' passed on.
            RaiseEvent UpdateSNMPTrapInterfaceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapInterface(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef communityName As String) As <System.Xml.Serialization.XmlElementAttribute("trapState")> EnabledDisabled
        ' The response has two entries: index 0 is the trap state returned, and index 1 is the
        ' community name copied into the ByRef argument. The value the caller passes in for
        ' communityName is not sent.
        Dim results() As Object = Me.Invoke("GetSNMPTrapInterface", New Object(-1) {})
        ' The cast accepts Nothing, so a nil community element in the response leaves
        ' communityName set to Nothing.
        communityName = CType(results(1),String)
        ' The return value is the element named trapState, as declared by the XmlElementAttribute
        ' on the return type.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapInterface(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Takes no request data. Call EndGetSNMPTrapInterface to get the trap state and the
        ' community name.
        Return Me.BeginInvoke("GetSNMPTrapInterface", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPTrapInterface(ByVal asyncResult As System.IAsyncResult, ByRef communityName As String) As EnabledDisabled
        ' Same order as the blocking getter: index 1 is the community name and index 0 is the
        ' returned state. A fault is thrown here.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        communityName = CType(results(1),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapInterfaceAsync()
        ' Defaults userState to Nothing.
        Me.GetSNMPTrapInterfaceAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapInterfaceAsync(ByVal userState As Object)
        ' Creates the completion delegate once and reuses it on later calls.
        If (Me.GetSNMPTrapInterfaceOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapInterfaceOperationCompleted = AddressOf Me.OnGetSNMPTrapInterfaceOperationCompleted
        End If
        ' Starts the request. The trap state and community name arrive through
        ' GetSNMPTrapInterfaceCompleted.
        Me.InvokeAsync("GetSNMPTrapInterface", New Object(-1) {}, Me.GetSNMPTrapInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSNMPTrapInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSNMPTrapInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes on the two-entry Results array in operation-specific args so that handlers
            ' can read the state and the community name.
            RaiseEvent GetSNMPTrapInterfaceCompleted(Me, New GetSNMPTrapInterfaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddSNMPTrapDestination", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddSNMPTrapDestination(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal hostIP As String, ByVal portNumber As Integer, ByVal version As SNMPProtocolVersion, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal community As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String)
        ' Sends five values in declaration order. The three string parameters marked IsNullable
        ' are sent as nil elements when Nothing. portNumber is an Integer, so it is always sent
        ' and is never left out.
        Me.Invoke("AddSNMPTrapDestination", New Object() {hostIP, portNumber, version, community, username})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddSNMPTrapDestination(ByVal hostIP As String, ByVal portNumber As Integer, ByVal version As SNMPProtocolVersion, ByVal community As String, ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of adding a destination, with the same five request values in the same order
        ' as the blocking call.
        Return Me.BeginInvoke("AddSNMPTrapDestination", New Object() {hostIP, portNumber, version, community, username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddSNMPTrapDestination(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the add and throws any fault from the server, for example if the server rejects
        ' the destination.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSNMPTrapDestinationAsync(ByVal hostIP As String, ByVal portNumber As Integer, ByVal version As SNMPProtocolVersion, ByVal community As String, ByVal username As String)
        ' Defaults userState to Nothing.
        Me.AddSNMPTrapDestinationAsync(hostIP, portNumber, version, community, username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSNMPTrapDestinationAsync(ByVal hostIP As String, ByVal portNumber As Integer, ByVal version As SNMPProtocolVersion, ByVal community As String, ByVal username As String, ByVal userState As Object)
        ' Creates and stores the completion delegate on first use only.
        If (Me.AddSNMPTrapDestinationOperationCompleted Is Nothing) Then
            Me.AddSNMPTrapDestinationOperationCompleted = AddressOf Me.OnAddSNMPTrapDestinationOperationCompleted
        End If
        ' Starts the add without blocking. Success or failure is reported only through
        ' AddSNMPTrapDestinationCompleted.
        Me.InvokeAsync("AddSNMPTrapDestination", New Object() {hostIP, portNumber, version, community, username}, Me.AddSNMPTrapDestinationOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddSNMPTrapDestinationOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddSNMPTrapDestinationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only the status, because the add returns no data.
            RaiseEvent AddSNMPTrapDestinationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapDestination", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapDestination(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal hostIP As String, ByVal portNumber As Integer, ByVal version As SNMPProtocolVersion, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal community As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String)
        ' Same request shape as AddSNMPTrapDestination. The server decides which existing
        ' destination to change from the values sent, and this client applies no matching of its
        ' own.
        Me.Invoke("UpdateSNMPTrapDestination", New Object() {hostIP, portNumber, version, community, username})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapDestination(ByVal hostIP As String, ByVal portNumber As Integer, ByVal version As SNMPProtocolVersion, ByVal community As String, ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of updating a destination. The request values are the same as in the blocking
        ' call and in the same order.
        Return Me.BeginInvoke("UpdateSNMPTrapDestination", New Object() {hostIP, portNumber, version, community, username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapDestination(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the update and throws any fault from the server.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapDestinationAsync(ByVal hostIP As String, ByVal portNumber As Integer, ByVal version As SNMPProtocolVersion, ByVal community As String, ByVal username As String)
        ' Defaults userState to Nothing.
        Me.UpdateSNMPTrapDestinationAsync(hostIP, portNumber, version, community, username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapDestinationAsync(ByVal hostIP As String, ByVal portNumber As Integer, ByVal version As SNMPProtocolVersion, ByVal community As String, ByVal username As String, ByVal userState As Object)
        ' Creates the completion delegate once and stores it for reuse.
        If (Me.UpdateSNMPTrapDestinationOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapDestinationOperationCompleted = AddressOf Me.OnUpdateSNMPTrapDestinationOperationCompleted
        End If
        ' Starts the update. The outcome arrives only through UpdateSNMPTrapDestinationCompleted.
        Me.InvokeAsync("UpdateSNMPTrapDestination", New Object() {hostIP, portNumber, version, community, username}, Me.UpdateSNMPTrapDestinationOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSNMPTrapDestinationOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSNMPTrapDestinationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only the status, because the update returns no data.
            RaiseEvent UpdateSNMPTrapDestinationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteSNMPTrapDestination", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteSNMPTrapDestination(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal hostIP As String, ByVal portNumber As Integer)
        ' Identifies the destination to remove by host and port only. The version, community and
        ' username are not sent.
        Me.Invoke("DeleteSNMPTrapDestination", New Object() {hostIP, portNumber})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteSNMPTrapDestination(ByVal hostIP As String, ByVal portNumber As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of deleting one destination, keyed by host and port.
        Return Me.BeginInvoke("DeleteSNMPTrapDestination", New Object() {hostIP, portNumber}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteSNMPTrapDestination(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the delete and throws any fault from the server.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSNMPTrapDestinationAsync(ByVal hostIP As String, ByVal portNumber As Integer)
        ' Defaults userState to Nothing.
        Me.DeleteSNMPTrapDestinationAsync(hostIP, portNumber, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSNMPTrapDestinationAsync(ByVal hostIP As String, ByVal portNumber As Integer, ByVal userState As Object)
        ' Creates and stores the completion delegate on first use only.
        If (Me.DeleteSNMPTrapDestinationOperationCompleted Is Nothing) Then
            Me.DeleteSNMPTrapDestinationOperationCompleted = AddressOf Me.OnDeleteSNMPTrapDestinationOperationCompleted
        End If
        ' Starts the delete without blocking. The outcome arrives only through
        ' DeleteSNMPTrapDestinationCompleted.
        Me.InvokeAsync("DeleteSNMPTrapDestination", New Object() {hostIP, portNumber}, Me.DeleteSNMPTrapDestinationOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteSNMPTrapDestinationOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteSNMPTrapDestinationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only the status, because the delete returns no data.
            RaiseEvent DeleteSNMPTrapDestinationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllSNMPTrapDestinations", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllSNMPTrapDestinations()
        ' Sends an empty request. Unlike DeleteSNMPTrapDestination, this call takes no key and
        ' asks the server to remove every destination.
        Me.Invoke("DeleteAllSNMPTrapDestinations", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllSNMPTrapDestinations(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of removing all destinations. No request data is sent.
        Return Me.BeginInvoke("DeleteAllSNMPTrapDestinations", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllSNMPTrapDestinations(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the call and throws any fault from the server.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllSNMPTrapDestinationsAsync()
        ' Defaults userState to Nothing.
        Me.DeleteAllSNMPTrapDestinationsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllSNMPTrapDestinationsAsync(ByVal userState As Object)
        ' Creates the completion delegate once and reuses it on later calls.
        If (Me.DeleteAllSNMPTrapDestinationsOperationCompleted Is Nothing) Then
            Me.DeleteAllSNMPTrapDestinationsOperationCompleted = AddressOf Me.OnDeleteAllSNMPTrapDestinationsOperationCompleted
        End If
        ' Starts the removal without blocking. The outcome arrives only through
        ' DeleteAllSNMPTrapDestinationsCompleted.
        Me.InvokeAsync("DeleteAllSNMPTrapDestinations", New Object(-1) {}, Me.DeleteAllSNMPTrapDestinationsOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllSNMPTrapDestinationsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllSNMPTrapDestinationsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only the status, because the removal returns no data.
            RaiseEvent DeleteAllSNMPTrapDestinationsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapDestination", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapDestination(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef hostIP As String, ByRef portNumber As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef community As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef username As String) As <System.Xml.Serialization.XmlElementAttribute("version")> SNMPProtocolVersion
        ' hostIP and portNumber are both request keys and outputs. Their current values are sent,
        ' then overwritten below from the response. The response has five entries: the version at
        ' index 0, then the four ByRef values in declaration order.
        Dim results() As Object = Me.Invoke("GetSNMPTrapDestination", New Object() {hostIP, portNumber})
        ' Overwrites the caller's hostIP with the value the server echoes back. This can be
        ' Nothing if the element is nil.
        hostIP = CType(results(1),String)
        ' Index 2 is the port from the response and replaces the value the caller sent.
        portNumber = CType(results(2),Integer)
        community = CType(results(3),String)
        username = CType(results(4),String)
        ' Example: a response of {v, "h", 162, "c", "u"} returns v and sets hostIP to "h",
        ' portNumber to 162, community to "c" and username to "u".
        Return CType(results(0),SNMPProtocolVersion)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapDestination(ByVal hostIP As String, ByVal portNumber As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Here hostIP and portNumber are ByVal request keys only. The values the server returns
        ' for them are read in EndGetSNMPTrapDestination.
        Return Me.BeginInvoke("GetSNMPTrapDestination", New Object() {hostIP, portNumber}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPTrapDestination(ByVal asyncResult As System.IAsyncResult, ByRef hostIP As String, ByRef portNumber As Integer, ByRef community As String, ByRef username As String) As SNMPProtocolVersion
        ' Unpacks the five entries in the same order as the blocking getter. Because hostIP and
        ' portNumber are ByRef here, they receive the server's values and not the keys that were
        ' sent.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        hostIP = CType(results(1),String)
        portNumber = CType(results(2),Integer)
        community = CType(results(3),String)
        username = CType(results(4),String)
        ' The version at index 0 is the return value. A fault from the server is thrown at
        ' EndInvoke above, before any ByRef argument is assigned.
        Return CType(results(0),SNMPProtocolVersion)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapDestinationAsync(ByVal hostIP As String, ByVal portNumber As Integer)
        ' Defaults userState to Nothing.
        Me.GetSNMPTrapDestinationAsync(hostIP, portNumber, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapDestinationAsync(ByVal hostIP As String, ByVal portNumber As Integer, ByVal userState As Object)
        ' Creates and stores the completion delegate on first use only.
        If (Me.GetSNMPTrapDestinationOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapDestinationOperationCompleted = AddressOf Me.OnGetSNMPTrapDestinationOperationCompleted
        End If
        ' Sends host and port as the lookup key. All returned values arrive through
        ' GetSNMPTrapDestinationCompleted.
        Me.InvokeAsync("GetSNMPTrapDestination", New Object() {hostIP, portNumber}, Me.GetSNMPTrapDestinationOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSNMPTrapDestinationOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSNMPTrapDestinationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes on the five-entry Results array in operation-specific args so that handlers
            ' can read the version and the four returned values.
            RaiseEvent GetSNMPTrapDestinationCompleted(Me, New GetSNMPTrapDestinationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapDestinationList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapDestinationList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetSNMPTrapDestinationListResponseResult()
        ' Sends no parameters. The response has a single entry: an element named result, with each
        ' destination held in an item child, deserialized into an array.
        Dim results() As Object = Me.Invoke("GetSNMPTrapDestinationList", New Object(-1) {})
        ' Casts the only response entry to the array type. No copy or filtering happens here.
        Return CType(results(0),GetSNMPTrapDestinationListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapDestinationList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the list call. Unlike the other operations, the list call has no
        ' event-based Async form.
        Return Me.BeginInvoke("GetSNMPTrapDestinationList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPTrapDestinationList(ByVal asyncResult As System.IAsyncResult) As GetSNMPTrapDestinationListResponseResult()
        ' Waits for the list response and throws any fault from the server.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same cast as the blocking form: index 0 holds the whole deserialized array of
        ' destinations.
        Return CType(results(0),GetSNMPTrapDestinationListResponseResult())
    End Function
End Class
