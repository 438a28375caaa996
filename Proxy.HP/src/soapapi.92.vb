' Client-side SOAP proxy for a remote service. It reads and writes DHCP relay settings: server
' addresses, circuit and remote IDs, the interfaces that listen for requests, and internet port
' extension. It also adds, updates, renames and reads IP QoS profiles. Each operation with a
' blocking method can be called three ways: blocking through Invoke, as a Begin/End pair through
' BeginInvoke and EndInvoke, or event-based through an Async overload that calls InvokeAsync with
' a private handler which raises the matching Completed event. All three send an argument array in
' the same order as the attributed blocking method's parameters. Replies come back as a result
' array where element 0 is the return value and later elements fill the ByRef parameters in order.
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
    ''' Each of these SendOrPostCallback fields holds the delegate handed to InvokeAsync for one
    ''' operation. It stays Nothing until that operation's Async overload is first called, and is
    ''' then built once and reused for every later asynchronous call on this instance.
    ''' </summary>
    Private GetDHCPRelayOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateDHCPRelayOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDHCPRelayRequestListenOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateDHCPRelayRequestListenOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDHCPRelayInternetPortExtensionStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateDHCPRelayInternetPortExtensionStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddIPQosProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateIPQosProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateIPQosProfileNameOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDHCPRelay", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDHCPRelay(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef secondaryServerIPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef circuitID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef remoteID As String) As <System.Xml.Serialization.XmlElementAttribute("primaryServerIPAddress", IsNullable:=true)> String
        ' New Object(-1) {} is an array with no elements, so the wrapped request has no arguments.
        ' Invoke blocks until the reply arrives and throws if the service returns a SOAP fault, so
        ' on failure none of the ByRef parameters below is assigned.
        Dim results() As Object = Me.Invoke("GetDHCPRelay", New Object(-1) {})
        ' The reply array holds the return value first, then the ByRef outputs in parameter order.
        ' For a reply of primary "p", secondary "s", circuit "c" and remote "r", results is {"p",
        ' "s", "c", "r"}, so index 1 feeds secondaryServerIPAddress. The elements are nullable, so
        ' any of them may come back as Nothing.
        secondaryServerIPAddress = CType(results(1),String)
        circuitID = CType(results(2),String)
        remoteID = CType(results(3),String)
        ' The return-value attribute maps index 0 to primaryServerIPAddress, so the primary server
        ' comes back as the function result rather than through a ByRef.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetDHCPRelay(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' BeginInvoke starts the same request without blocking and returns the IAsyncResult that
        ' EndGetDHCPRelay must later receive. The callback runs when the reply is in, and
        ' asyncState comes back unchanged in that result.
        Return Me.BeginInvoke("GetDHCPRelay", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDHCPRelay(ByVal asyncResult As System.IAsyncResult, ByRef secondaryServerIPAddress As String, ByRef circuitID As String, ByRef remoteID As String) As String
        ' EndInvoke waits if the call is still pending and rethrows any fault from it. It then
        ' returns the same ordered result array the blocking call gets, so the index mapping below
        ' must match GetDHCPRelay exactly.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        secondaryServerIPAddress = CType(results(1),String)
        circuitID = CType(results(2),String)
        remoteID = CType(results(3),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDHCPRelayAsync()
        ' With Nothing as userState, the Completed event reports a UserState of Nothing. A caller
        ' that starts several of these at once then cannot tell their completions apart.
        Me.GetDHCPRelayAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDHCPRelayAsync(ByVal userState As Object)
        ' The delegate is created only on first use and kept in the field, so repeated
        ' asynchronous calls share one delegate instead of allocating a new one each time.
        If (Me.GetDHCPRelayOperationCompleted Is Nothing) Then
            Me.GetDHCPRelayOperationCompleted = AddressOf Me.OnGetDHCPRelayOperationCompleted
        End If
        ' InvokeAsync returns at once. When the reply or a fault arrives, the base class calls the
        ' stored delegate with an InvokeCompletedEventArgs, posted through the synchronization
        ' context that was current at this call, so a UI caller receives the completion on its own
        ' thread.
        Me.InvokeAsync("GetDHCPRelay", New Object(-1) {}, Me.GetDHCPRelayOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's untyped completion callback into the typed GetDHCPRelayCompleted
    ''' event. Within this class it is reached only through the delegate stored by the Async
    ''' overload.
    ''' </summary>
    Private Sub OnGetDHCPRelayOperationCompleted(ByVal arg As Object)
        ' GetDHCPRelayCompletedEvent is the backing field Visual Basic creates for the event. It
        ' is Nothing when no handler is attached, and in that case the reply, including any error,
        ' is dropped without notice.
        If (Not (Me.GetDHCPRelayCompletedEvent) Is Nothing) Then
            ' The cast relies on InvokeAsync passing its completion delegate an
            ' InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw result array is passed on unchanged, so the event-args type receives the
            ' same index order as GetDHCPRelay: primary first, then secondary, circuit ID and
            ' remote ID.
            RaiseEvent GetDHCPRelayCompleted(Me, New GetDHCPRelayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateDHCPRelay", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateDHCPRelay(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal primaryServerIPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal secondaryServerIPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal circuitID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal remoteID As String)
        ' The four values must stay in this order because the serializer pairs array positions
        ' with this method's parameters. Because of IsNullable, a Nothing string is written as an
        ' explicit nil element rather than left out. The method returns nothing, so success shows
        ' only as the absence of an exception.
        Me.Invoke("UpdateDHCPRelay", New Object() {primaryServerIPAddress, secondaryServerIPAddress, circuitID, remoteID})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateDHCPRelay(ByVal primaryServerIPAddress As String, ByVal secondaryServerIPAddress As String, ByVal circuitID As String, ByVal remoteID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This argument array must match the blocking call's in content and order. BeginInvoke
        ' uses the operation name to serialize it against UpdateDHCPRelay's signature.
        Return Me.BeginInvoke("UpdateDHCPRelay", New Object() {primaryServerIPAddress, secondaryServerIPAddress, circuitID, remoteID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateDHCPRelay(ByVal asyncResult As System.IAsyncResult)
        ' The result array is discarded, but the call is still needed to finish the operation and
        ' to surface any fault raised by the service.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDHCPRelayAsync(ByVal primaryServerIPAddress As String, ByVal secondaryServerIPAddress As String, ByVal circuitID As String, ByVal remoteID As String)
        Me.UpdateDHCPRelayAsync(primaryServerIPAddress, secondaryServerIPAddress, circuitID, remoteID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDHCPRelayAsync(ByVal primaryServerIPAddress As String, ByVal secondaryServerIPAddress As String, ByVal circuitID As String, ByVal remoteID As String, ByVal userState As Object)
        If (Me.UpdateDHCPRelayOperationCompleted Is Nothing) Then
            Me.UpdateDHCPRelayOperationCompleted = AddressOf Me.OnUpdateDHCPRelayOperationCompleted
        End If
        ' Uses the same argument order as UpdateDHCPRelay. userState travels with the call and
        ' comes back as the Completed event's UserState.
        Me.InvokeAsync("UpdateDHCPRelay", New Object() {primaryServerIPAddress, secondaryServerIPAddress, circuitID, remoteID}, Me.UpdateDHCPRelayOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateDHCPRelayOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateDHCPRelayCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' This operation has no reply data, so a plain AsyncCompletedEventArgs is enough.
            ' Nothing is thrown on this path, so subscribers learn of a failure only from its
            ' Error property.
            RaiseEvent UpdateDHCPRelayCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDHCPRelayRequestListen", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDHCPRelayRequestListen(ByRef listenOnClientDataTunnel As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("listenOnLAN")> EnabledDisabled
        ' The reply has two elements. The return attribute maps index 0 to listenOnLAN and index 1
        ' fills listenOnClientDataTunnel, so the LAN setting is the function result and the tunnel
        ' setting comes back through the ByRef.
        Dim results() As Object = Me.Invoke("GetDHCPRelayRequestListen", New Object(-1) {})
        ' CType unboxes the enum value that the serializer has already produced from the reply
        ' text.
        listenOnClientDataTunnel = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetDHCPRelayRequestListen(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the request with no arguments. The returned IAsyncResult must be passed to
        ' EndGetDHCPRelayRequestListen.
        Return Me.BeginInvoke("GetDHCPRelayRequestListen", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDHCPRelayRequestListen(ByVal asyncResult As System.IAsyncResult, ByRef listenOnClientDataTunnel As EnabledDisabled) As EnabledDisabled
        ' Uses the same two-element layout as the blocking call: element 1 goes to the ByRef
        ' tunnel setting, and element 0 is returned as the LAN setting.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        listenOnClientDataTunnel = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDHCPRelayRequestListenAsync()
        Me.GetDHCPRelayRequestListenAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDHCPRelayRequestListenAsync(ByVal userState As Object)
        If (Me.GetDHCPRelayRequestListenOperationCompleted Is Nothing) Then
            Me.GetDHCPRelayRequestListenOperationCompleted = AddressOf Me.OnGetDHCPRelayRequestListenOperationCompleted
        End If
        Me.InvokeAsync("GetDHCPRelayRequestListen", New Object(-1) {}, Me.GetDHCPRelayRequestListenOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDHCPRelayRequestListenOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDHCPRelayRequestListenCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results holds the LAN setting at index 0 and the client data tunnel setting at index
            ' 1, and the event-args type receives them in that order.
            RaiseEvent GetDHCPRelayRequestListenCompleted(Me, New GetDHCPRelayRequestListenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateDHCPRelayRequestListen", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateDHCPRelayRequestListen(ByVal listenOnLAN As EnabledDisabled, ByVal listenOnClientDataTunnel As EnabledDisabled)
        ' The enum values are boxed into the argument array and serialized as enum values. The LAN
        ' value comes first to match this method's parameter order, so swapping them would apply
        ' each setting to the other interface.
        Me.Invoke("UpdateDHCPRelayRequestListen", New Object() {listenOnLAN, listenOnClientDataTunnel})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateDHCPRelayRequestListen(ByVal listenOnLAN As EnabledDisabled, ByVal listenOnClientDataTunnel As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateDHCPRelayRequestListen", New Object() {listenOnLAN, listenOnClientDataTunnel}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateDHCPRelayRequestListen(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDHCPRelayRequestListenAsync(ByVal listenOnLAN As EnabledDisabled, ByVal listenOnClientDataTunnel As EnabledDisabled)
        Me.UpdateDHCPRelayRequestListenAsync(listenOnLAN, listenOnClientDataTunnel, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDHCPRelayRequestListenAsync(ByVal listenOnLAN As EnabledDisabled, ByVal listenOnClientDataTunnel As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateDHCPRelayRequestListenOperationCompleted Is Nothing) Then
            Me.UpdateDHCPRelayRequestListenOperationCompleted = AddressOf Me.OnUpdateDHCPRelayRequestListenOperationCompleted
        End If
        Me.InvokeAsync("UpdateDHCPRelayRequestListen", New Object() {listenOnLAN, listenOnClientDataTunnel}, Me.UpdateDHCPRelayRequestListenOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateDHCPRelayRequestListenOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateDHCPRelayRequestListenCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateDHCPRelayRequestListenCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDHCPRelayInternetPortExtensi"& _ 
        "onState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDHCPRelayInternetPortExtensionState() As <System.Xml.Serialization.XmlElementAttribute("extendInternetPort")> EnabledDisabled
        ' The reply carries a single element, extendInternetPort, so there is no ByRef output and
        ' only index 0 is read.
        Dim results() As Object = Me.Invoke("GetDHCPRelayInternetPortExtensionState", New Object(-1) {})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetDHCPRelayInternetPortExtensionState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetDHCPRelayInternetPortExtensionState", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDHCPRelayInternetPortExtensionState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke must receive the IAsyncResult returned by
        ' BeginGetDHCPRelayInternetPortExtensionState. Index 0 is the only element in the result.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDHCPRelayInternetPortExtensionStateAsync()
        Me.GetDHCPRelayInternetPortExtensionStateAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDHCPRelayInternetPortExtensionStateAsync(ByVal userState As Object)
        If (Me.GetDHCPRelayInternetPortExtensionStateOperationCompleted Is Nothing) Then
            Me.GetDHCPRelayInternetPortExtensionStateOperationCompleted = AddressOf Me.OnGetDHCPRelayInternetPortExtensionStateOperationCompleted
        End If
        Me.InvokeAsync("GetDHCPRelayInternetPortExtensionState", New Object(-1) {}, Me.GetDHCPRelayInternetPortExtensionStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDHCPRelayInternetPortExtensionStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDHCPRelayInternetPortExtensionStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the one-element result array on to the typed event args.
            RaiseEvent GetDHCPRelayInternetPortExtensionStateCompleted(Me, New GetDHCPRelayInternetPortExtensionStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateDHCPRelayInternetPortExte"& _ 
        "nsionState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateDHCPRelayInternetPortExtensionState(ByVal extendInternetPort As EnabledDisabled)
        ' The single enum value is wrapped in a one-element array. The reply is not read, so only
        ' a thrown fault signals failure.
        Me.Invoke("UpdateDHCPRelayInternetPortExtensionState", New Object() {extendInternetPort})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateDHCPRelayInternetPortExtensionState(ByVal extendInternetPort As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateDHCPRelayInternetPortExtensionState", New Object() {extendInternetPort}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateDHCPRelayInternetPortExtensionState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDHCPRelayInternetPortExtensionStateAsync(ByVal extendInternetPort As EnabledDisabled)
        Me.UpdateDHCPRelayInternetPortExtensionStateAsync(extendInternetPort, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDHCPRelayInternetPortExtensionStateAsync(ByVal extendInternetPort As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateDHCPRelayInternetPortExtensionStateOperationCompleted Is Nothing) Then
            Me.UpdateDHCPRelayInternetPortExtensionStateOperationCompleted = AddressOf Me.OnUpdateDHCPRelayInternetPortExtensionStateOperationCompleted
        End If
        Me.InvokeAsync("UpdateDHCPRelayInternetPortExtensionState", New Object() {extendInternetPort}, Me.UpdateDHCPRelayInternetPortExtensionStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateDHCPRelayInternetPortExtensionStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateDHCPRelayInternetPortExtensionStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateDHCPRelayInternetPortExtensionStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddIPQosProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddIPQosProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipQosProfileName As String, ByVal protocol As Integer, ByVal startPort As Integer, ByVal endPort As Integer, ByVal priority As IpQosPriority)
        ' Protocol, ports and priority are value types and cannot be Nothing, so they are always
        ' sent; only the profile name may go out as nil. The integers are not range-checked here,
        ' so a startPort greater than endPort reaches the service unchanged.
        Me.Invoke("AddIPQosProfile", New Object() {ipQosProfileName, protocol, startPort, endPort, priority})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddIPQosProfile(ByVal ipQosProfileName As String, ByVal protocol As Integer, ByVal startPort As Integer, ByVal endPort As Integer, ByVal priority As IpQosPriority, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument order must match AddIPQosProfile's parameters: name, protocol, startPort,
        ' endPort, priority.
        Return Me.BeginInvoke("AddIPQosProfile", New Object() {ipQosProfileName, protocol, startPort, endPort, priority}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddIPQosProfile(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the add and rethrows any fault. There is no result to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddIPQosProfileAsync(ByVal ipQosProfileName As String, ByVal protocol As Integer, ByVal startPort As Integer, ByVal endPort As Integer, ByVal priority As IpQosPriority)
        Me.AddIPQosProfileAsync(ipQosProfileName, protocol, startPort, endPort, priority, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddIPQosProfileAsync(ByVal ipQosProfileName As String, ByVal protocol As Integer, ByVal startPort As Integer, ByVal endPort As Integer, ByVal priority As IpQosPriority, ByVal userState As Object)
        If (Me.AddIPQosProfileOperationCompleted Is Nothing) Then
            Me.AddIPQosProfileOperationCompleted = AddressOf Me.OnAddIPQosProfileOperationCompleted
        End If
        Me.InvokeAsync("AddIPQosProfile", New Object() {ipQosProfileName, protocol, startPort, endPort, priority}, Me.AddIPQosProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddIPQosProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddIPQosProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The add returns no data, so the event carries only the error, the cancel flag and
            ' the user state.
            RaiseEvent AddIPQosProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateIPQosProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateIPQosProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipQosProfileName As String, ByVal protocol As Integer, ByVal startPort As Integer, ByVal endPort As Integer, ByVal priority As IpQosPriority)
        ' Takes the same five values in the same order as AddIPQosProfile and sends them under the
        ' update operation name.
        Me.Invoke("UpdateIPQosProfile", New Object() {ipQosProfileName, protocol, startPort, endPort, priority})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateIPQosProfile(ByVal ipQosProfileName As String, ByVal protocol As Integer, ByVal startPort As Integer, ByVal endPort As Integer, ByVal priority As IpQosPriority, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateIPQosProfile", New Object() {ipQosProfileName, protocol, startPort, endPort, priority}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateIPQosProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateIPQosProfileAsync(ByVal ipQosProfileName As String, ByVal protocol As Integer, ByVal startPort As Integer, ByVal endPort As Integer, ByVal priority As IpQosPriority)
        Me.UpdateIPQosProfileAsync(ipQosProfileName, protocol, startPort, endPort, priority, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateIPQosProfileAsync(ByVal ipQosProfileName As String, ByVal protocol As Integer, ByVal startPort As Integer, ByVal endPort As Integer, ByVal priority As IpQosPriority, ByVal userState As Object)
        If (Me.UpdateIPQosProfileOperationCompleted Is Nothing) Then
            Me.UpdateIPQosProfileOperationCompleted = AddressOf Me.OnUpdateIPQosProfileOperationCompleted
        End If
        Me.InvokeAsync("UpdateIPQosProfile", New Object() {ipQosProfileName, protocol, startPort, endPort, priority}, Me.UpdateIPQosProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateIPQosProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateIPQosProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateIPQosProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateIPQosProfileName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateIPQosProfileName(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldIPQosProfileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newIPQosProfileName As String)
        ' The old name must stay first and the new name second. Position decides the mapping, so
        ' swapping them would send each name under the other element.
        Me.Invoke("UpdateIPQosProfileName", New Object() {oldIPQosProfileName, newIPQosProfileName})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateIPQosProfileName(ByVal oldIPQosProfileName As String, ByVal newIPQosProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateIPQosProfileName", New Object() {oldIPQosProfileName, newIPQosProfileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateIPQosProfileName(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateIPQosProfileNameAsync(ByVal oldIPQosProfileName As String, ByVal newIPQosProfileName As String)
        Me.UpdateIPQosProfileNameAsync(oldIPQosProfileName, newIPQosProfileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateIPQosProfileNameAsync(ByVal oldIPQosProfileName As String, ByVal newIPQosProfileName As String, ByVal userState As Object)
        If (Me.UpdateIPQosProfileNameOperationCompleted Is Nothing) Then
            Me.UpdateIPQosProfileNameOperationCompleted = AddressOf Me.OnUpdateIPQosProfileNameOperationCompleted
        End If
        Me.InvokeAsync("UpdateIPQosProfileName", New Object() {oldIPQosProfileName, newIPQosProfileName}, Me.UpdateIPQosProfileNameOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateIPQosProfileNameOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateIPQosProfileNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateIPQosProfileNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIPQosProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIPQosProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipQosProfileName As String, ByRef startPort As Integer, ByRef endPort As Integer, ByRef priority As IpQosPriority) As <System.Xml.Serialization.XmlElementAttribute("protocol")> Integer
        ' The profile name is the only request argument. The reply returns protocol at index 0 as
        ' the function result, and startPort, endPort and priority at indices 1 to 3 through the
        ' ByRef parameters.
        Dim results() As Object = Me.Invoke("GetIPQosProfile", New Object() {ipQosProfileName})
        ' For a reply of protocol 6, start 80, end 90 and priority P, results is {6, 80, 90, P}.
        ' startPort becomes 80, endPort becomes 90, and the function returns 6.
        startPort = CType(results(1),Integer)
        endPort = CType(results(2),Integer)
        priority = CType(results(3),IpQosPriority)
        ' Protocol is assigned last but read from index 0. The order of these assignments does not
        ' matter; only the indices do.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetIPQosProfile(ByVal ipQosProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts reading one profile without blocking. The returned IAsyncResult must later be
        ' handed to EndInvoke, which gives the same four-element result array as GetIPQosProfile.
        Return Me.BeginInvoke("GetIPQosProfile", New Object() {ipQosProfileName}, callback, asyncState)
    End Function
    
End Class
