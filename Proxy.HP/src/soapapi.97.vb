' Wraps provisioning operations of a SOAP web service as client calls: begin and end a
' provisioning configuration, read and set the discovery state, the provisioning interface and its
' static IP, and DWDS radio settings. Most operations come in three forms: a blocking method that
' calls Invoke, a Begin/End pair built on BeginInvoke and EndInvoke, and an event-based ...Async
' method that calls InvokeAsync with a cached callback delegate whose handler raises a matching
' Completed event. The calling methods pass the operation name as a string, and the base class
' uses that name to find the method that carries the SOAP attribute. Names and argument order must
' therefore stay in step with the synchronous signature. Replies come back as an object array:
' slot 0 holds the return value and later slots hold ByRef outputs in parameter order.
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
    ''' Runs when an InvokeAsync call for GetVirtualSCRadioAssignation finishes.
    ''' GetVirtualSCRadioAssignationCompletedEvent is the backing delegate that VB creates for the
    ''' event, so a Nothing value means no handler is subscribed and the outcome is dropped without
    ''' any error.
    ''' </summary>
    Private Sub OnGetVirtualSCRadioAssignationOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCRadioAssignationCompletedEvent) Is Nothing) Then
            ' The base class passes an InvokeCompletedEventArgs as a plain Object, so it is cast
            ' back here before its Results, Error, Cancelled and UserState are read.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args receive the raw Results array, which lets a subscriber read the
            ' decoded reply. A failed call still raises the event, with Error set instead of
            ' results.
            RaiseEvent GetVirtualSCRadioAssignationCompleted(Me, New GetVirtualSCRadioAssignationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The SoapAction, the request and response namespaces, Literal use and Wrapped style together
    ''' shape the envelope: arguments are placed inside a single element named after the operation
    ''' in that namespace. Changing any of these changes what the server receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteBeginProvisioningConfiguration", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ExecuteBeginProvisioningConfiguration()
        ' New Object(-1) {} has upper bound -1, so the array holds zero elements, which matches
        ' this parameterless method. The string must equal this method's own name because Invoke
        ' locates the SOAP metadata by name. A SOAP fault surfaces here as an exception.
        Me.Invoke("ExecuteBeginProvisioningConfiguration", New Object(-1) {})
    End Sub
    
    Public Function BeginExecuteBeginProvisioningConfiguration(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The returned IAsyncResult must later be passed
        ' to EndExecuteBeginProvisioningConfiguration to complete the call and observe any error.
        Return Me.BeginInvoke("ExecuteBeginProvisioningConfiguration", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndExecuteBeginProvisioningConfiguration(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the request started by the Begin method finishes and rethrows any failure
        ' from it. There is no reply value to unpack.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ExecuteBeginProvisioningConfigurationAsync()
        ' Forwards with a Nothing userState, so the completion event cannot tell which of several
        ' overlapping calls finished.
        Me.ExecuteBeginProvisioningConfigurationAsync(Nothing)
    End Sub
    
    Public Overloads Sub ExecuteBeginProvisioningConfigurationAsync(ByVal userState As Object)
        ' The completion delegate is created on first use and reused by later calls, so repeated
        ' async calls do not allocate a new delegate each time.
        If (Me.ExecuteBeginProvisioningConfigurationOperationCompleted Is Nothing) Then
            Me.ExecuteBeginProvisioningConfigurationOperationCompleted = AddressOf Me.OnExecuteBeginProvisioningConfigurationOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context through the component-model
        ' async machinery. OnExecuteBeginProvisioningConfigurationOperationCompleted therefore
        ' runs on that context, for example the UI thread that started the call.
        Me.InvokeAsync("ExecuteBeginProvisioningConfiguration", New Object(-1) {}, Me.ExecuteBeginProvisioningConfigurationOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecuteBeginProvisioningConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteBeginProvisioningConfigurationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation has no reply values, so plain AsyncCompletedEventArgs is enough. Error
            ' carries any SOAP fault or transport failure, and Cancelled reports a cancelled call.
            RaiseEvent ExecuteBeginProvisioningConfigurationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The SoapAction string is split with &amp; _ only to keep the line short. The two pieces join
    ''' into one action name, so an edit must keep them concatenated exactly.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteEndProvisioningConfi"& _ 
        "guration", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ExecuteEndProvisioningConfiguration()
        ' No client-side state links this call to ExecuteBeginProvisioningConfiguration. Any
        ' required order between the two is decided by the server, not by this class.
        Me.Invoke("ExecuteEndProvisioningConfiguration", New Object(-1) {})
    End Sub
    
    Public Function BeginExecuteEndProvisioningConfiguration(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the end-configuration request asynchronously. The IAsyncResult must be handed to
        ' EndExecuteEndProvisioningConfiguration.
        Return Me.BeginInvoke("ExecuteEndProvisioningConfiguration", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndExecuteEndProvisioningConfiguration(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault raised by the server while the request was in flight.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ExecuteEndProvisioningConfigurationAsync()
        Me.ExecuteEndProvisioningConfigurationAsync(Nothing)
    End Sub
    
    Public Overloads Sub ExecuteEndProvisioningConfigurationAsync(ByVal userState As Object)
        ' Same lazy creation as the other async methods. The delegate field is shared by every
        ' call to this operation on the instance.
        If (Me.ExecuteEndProvisioningConfigurationOperationCompleted Is Nothing) Then
            Me.ExecuteEndProvisioningConfigurationOperationCompleted = AddressOf Me.OnExecuteEndProvisioningConfigurationOperationCompleted
        End If
        Me.InvokeAsync("ExecuteEndProvisioningConfiguration", New Object(-1) {}, Me.ExecuteEndProvisioningConfigurationOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecuteEndProvisioningConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteEndProvisioningConfigurationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Completion carries only error, cancellation and user state, because the operation
            ' returns nothing.
            RaiseEvent ExecuteEndProvisioningConfigurationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateProvisioningDiscover"& _ 
        "yState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateProvisioningDiscoveryState(ByVal state As EnabledDisabled)
        ' The single enum value is boxed into a one-element array. XmlSerializer writes it as its
        ' XML enum text inside the wrapper element named "state".
        Me.Invoke("UpdateProvisioningDiscoveryState", New Object() {state})
    End Sub
    
    Public Function BeginUpdateProvisioningDiscoveryState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The callback and asyncState pass straight to the base class. The state argument is
        ' serialized when the request is sent.
        Return Me.BeginInvoke("UpdateProvisioningDiscoveryState", New Object() {state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateProvisioningDiscoveryState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateProvisioningDiscoveryStateAsync(ByVal state As EnabledDisabled)
        ' Forwards with a Nothing userState, so handlers receive Nothing in UserState.
        Me.UpdateProvisioningDiscoveryStateAsync(state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateProvisioningDiscoveryStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateProvisioningDiscoveryStateOperationCompleted Is Nothing) Then
            Me.UpdateProvisioningDiscoveryStateOperationCompleted = AddressOf Me.OnUpdateProvisioningDiscoveryStateOperationCompleted
        End If
        ' The state value is captured in the argument array at this point, so changing the
        ' caller's variable afterwards does not alter the request.
        Me.InvokeAsync("UpdateProvisioningDiscoveryState", New Object() {state}, Me.UpdateProvisioningDiscoveryStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateProvisioningDiscoveryStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateProvisioningDiscoveryStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The reply has no values, so AsyncCompletedEventArgs is used and only Error needs
            ' checking.
            RaiseEvent UpdateProvisioningDiscoveryStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetProvisioningDiscoverySta"& _ 
        "te", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetProvisioningDiscoveryState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The reply element "state", named by the XmlElement attribute on the return type, is
        ' decoded into slot 0 of the results array.
        Dim results() As Object = Me.Invoke("GetProvisioningDiscoveryState", New Object(-1) {})
        ' CType unboxes the deserialized enum. With Option Strict Off no explicit cast is
        ' required, but an explicit one keeps the conversion visible.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetProvisioningDiscoveryState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read without blocking. Call EndGetProvisioningDiscoveryState with the
        ' returned IAsyncResult to obtain the value.
        Return Me.BeginInvoke("GetProvisioningDiscoveryState", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetProvisioningDiscoveryState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke waits for completion and rethrows any fault before the results array is
        ' indexed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetProvisioningDiscoveryStateAsync()
        Me.GetProvisioningDiscoveryStateAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetProvisioningDiscoveryStateAsync(ByVal userState As Object)
        If (Me.GetProvisioningDiscoveryStateOperationCompleted Is Nothing) Then
            Me.GetProvisioningDiscoveryStateOperationCompleted = AddressOf Me.OnGetProvisioningDiscoveryStateOperationCompleted
        End If
        ' The empty argument array matches the parameterless request. The decoded value reaches
        ' subscribers only through the typed event args.
        Me.InvokeAsync("GetProvisioningDiscoveryState", New Object(-1) {}, Me.GetProvisioningDiscoveryStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetProvisioningDiscoveryStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetProvisioningDiscoveryStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is passed on, so
            ' GetProvisioningDiscoveryStateCompletedEventArgs can expose slot 0 as the state.
            RaiseEvent GetProvisioningDiscoveryStateCompleted(Me, New GetProvisioningDiscoveryStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateProvisioningInterface"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateProvisioningInterface(ByVal state As EnabledDisabled, ByVal connectivityMode As ConnectivityMode, ByVal vlanState As EnabledDisabled, ByVal vlanId As Integer, ByVal assignationMode As IPAssignationMode)
        ' The five values are serialized positionally into elements named after the synchronous
        ' parameters, so their order here must match the signature. vlanId is sent even when
        ' vlanState is disabled.
        Me.Invoke("UpdateProvisioningInterface", New Object() {state, connectivityMode, vlanState, vlanId, assignationMode})
    End Sub
    
    Public Function BeginUpdateProvisioningInterface(ByVal state As EnabledDisabled, ByVal connectivityMode As ConnectivityMode, ByVal vlanState As EnabledDisabled, ByVal vlanId As Integer, ByVal assignationMode As IPAssignationMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array mirrors the synchronous call exactly. Reordering it would put values
        ' into the wrong XML elements.
        Return Me.BeginInvoke("UpdateProvisioningInterface", New Object() {state, connectivityMode, vlanState, vlanId, assignationMode}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateProvisioningInterface(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateProvisioningInterfaceAsync(ByVal state As EnabledDisabled, ByVal connectivityMode As ConnectivityMode, ByVal vlanState As EnabledDisabled, ByVal vlanId As Integer, ByVal assignationMode As IPAssignationMode)
        ' Forwards with a Nothing userState. All five settings are passed unchanged.
        Me.UpdateProvisioningInterfaceAsync(state, connectivityMode, vlanState, vlanId, assignationMode, Nothing)
    End Sub
    
    Public Overloads Sub UpdateProvisioningInterfaceAsync(ByVal state As EnabledDisabled, ByVal connectivityMode As ConnectivityMode, ByVal vlanState As EnabledDisabled, ByVal vlanId As Integer, ByVal assignationMode As IPAssignationMode, ByVal userState As Object)
        If (Me.UpdateProvisioningInterfaceOperationCompleted Is Nothing) Then
            Me.UpdateProvisioningInterfaceOperationCompleted = AddressOf Me.OnUpdateProvisioningInterfaceOperationCompleted
        End If
        ' The argument order here must also match the synchronous signature, because InvokeAsync
        ' serializes against that method's metadata.
        Me.InvokeAsync("UpdateProvisioningInterface", New Object() {state, connectivityMode, vlanState, vlanId, assignationMode}, Me.UpdateProvisioningInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateProvisioningInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateProvisioningInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The reply has no values, so only error, cancellation and user state are reported.
            RaiseEvent UpdateProvisioningInterfaceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddProvisioningInterfaceCo"& _ 
        "nnectivityMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub AddProvisioningInterfaceConnectivityMode(ByVal connectivityMode As ConnectivityMode)
        ' Sends one connectivity mode value. Whether a repeated or duplicate mode is accepted is
        ' decided by the server.
        Me.Invoke("AddProvisioningInterfaceConnectivityMode", New Object() {connectivityMode})
    End Sub
    
    Public Function BeginAddProvisioningInterfaceConnectivityMode(ByVal connectivityMode As ConnectivityMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the add request asynchronously. Finish it with
        ' EndAddProvisioningInterfaceConnectivityMode.
        Return Me.BeginInvoke("AddProvisioningInterfaceConnectivityMode", New Object() {connectivityMode}, callback, asyncState)
    End Function
    
    Public Sub EndAddProvisioningInterfaceConnectivityMode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub AddProvisioningInterfaceConnectivityModeAsync(ByVal connectivityMode As ConnectivityMode)
        Me.AddProvisioningInterfaceConnectivityModeAsync(connectivityMode, Nothing)
    End Sub
    
    Public Overloads Sub AddProvisioningInterfaceConnectivityModeAsync(ByVal connectivityMode As ConnectivityMode, ByVal userState As Object)
        If (Me.AddProvisioningInterfaceConnectivityModeOperationCompleted Is Nothing) Then
            Me.AddProvisioningInterfaceConnectivityModeOperationCompleted = AddressOf Me.OnAddProvisioningInterfaceConnectivityModeOperationCompleted
        End If
        ' The same cached-delegate pattern is used. Completion is raised through
        ' OnAddProvisioningInterfaceConnectivityModeOperationCompleted.
        Me.InvokeAsync("AddProvisioningInterfaceConnectivityMode", New Object() {connectivityMode}, Me.AddProvisioningInterfaceConnectivityModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddProvisioningInterfaceConnectivityModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddProvisioningInterfaceConnectivityModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddProvisioningInterfaceConnectivityModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetProvisioningInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetProvisioningInterface(ByRef vlanState As EnabledDisabled, ByRef vlanId As Integer, ByRef assignationMode As IPAssignationMode) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The request has no arguments. The reply holds four values: state in slot 0, then the
        ' three ByRef outputs.
        Dim results() As Object = Me.Invoke("GetProvisioningInterface", New Object(-1) {})
        ' For example, a reply carrying state s, vlanState v, vlanId 10 and mode m yields results
        ' = {s, v, 10, m}. The caller then gets vlanState = v, vlanId = 10 and assignationMode =
        ' m, and the function returns s.
        vlanState = CType(results(1),EnabledDisabled)
        ' The cast unboxes the deserialized Integer. The ByRef outputs are assigned before the
        ' return, so they are set only if every cast succeeds.
        vlanId = CType(results(2),Integer)
        assignationMode = CType(results(3),IPAssignationMode)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetProvisioningInterface(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetProvisioningInterface", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetProvisioningInterface(ByVal asyncResult As System.IAsyncResult, ByRef vlanState As EnabledDisabled, ByRef vlanId As Integer, ByRef assignationMode As IPAssignationMode) As EnabledDisabled
        ' EndInvoke rethrows any fault, in which case none of the ByRef outputs are written.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The slots are read in the same order as in GetProvisioningInterface, so both paths
        ' decode the reply identically.
        vlanState = CType(results(1),EnabledDisabled)
        vlanId = CType(results(2),Integer)
        assignationMode = CType(results(3),IPAssignationMode)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetProvisioningInterfaceAsync()
        Me.GetProvisioningInterfaceAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetProvisioningInterfaceAsync(ByVal userState As Object)
        If (Me.GetProvisioningInterfaceOperationCompleted Is Nothing) Then
            Me.GetProvisioningInterfaceOperationCompleted = AddressOf Me.OnGetProvisioningInterfaceOperationCompleted
        End If
        ' The async form cannot fill ByRef outputs. The four reply values reach subscribers only
        ' through the Results array in the event args.
        Me.InvokeAsync("GetProvisioningInterface", New Object(-1) {}, Me.GetProvisioningInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetProvisioningInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetProvisioningInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' GetProvisioningInterfaceCompletedEventArgs receives the full four-slot Results
            ' array, with the same slot order as the synchronous method.
            RaiseEvent GetProvisioningInterfaceCompleted(Me, New GetProvisioningInterfaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' IsNullable:=True on each string parameter means a Nothing argument is sent as an empty
    ''' element marked xsi:nil rather than being left out of the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateProvisioningInterface"& _ 
        "StaticIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateProvisioningInterfaceStaticIP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal ipMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal ipGateway As String)
        ' Any of the three strings may be Nothing. Their text is passed as given, with no address
        ' format check.
        Me.Invoke("UpdateProvisioningInterfaceStaticIP", New Object() {ipAddress, ipMask, ipGateway})
    End Sub
    
    Public Function BeginUpdateProvisioningInterfaceStaticIP(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This signature has no XmlElement attributes, but BeginInvoke serializes using the
        ' synchronous method's metadata by name, so Nothing values are still sent as nil elements.
        Return Me.BeginInvoke("UpdateProvisioningInterfaceStaticIP", New Object() {ipAddress, ipMask, ipGateway}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateProvisioningInterfaceStaticIP(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateProvisioningInterfaceStaticIPAsync(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String)
        Me.UpdateProvisioningInterfaceStaticIPAsync(ipAddress, ipMask, ipGateway, Nothing)
    End Sub
    
    Public Overloads Sub UpdateProvisioningInterfaceStaticIPAsync(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal userState As Object)
        If (Me.UpdateProvisioningInterfaceStaticIPOperationCompleted Is Nothing) Then
            Me.UpdateProvisioningInterfaceStaticIPOperationCompleted = AddressOf Me.OnUpdateProvisioningInterfaceStaticIPOperationCompleted
        End If
        ' The values go through the same synchronous metadata, so the nullable handling matches
        ' the blocking call.
        Me.InvokeAsync("UpdateProvisioningInterfaceStaticIP", New Object() {ipAddress, ipMask, ipGateway}, Me.UpdateProvisioningInterfaceStaticIPOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateProvisioningInterfaceStaticIPOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateProvisioningInterfaceStaticIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateProvisioningInterfaceStaticIPCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetProvisioningInterfaceSta"& _ 
        "ticIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetProvisioningInterfaceStaticIP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByRef ipMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByRef ipGateway As String) As <System.Xml.Serialization.XmlElementAttribute("ipAddress", IsNullable:=True)> String
        ' The reply element named "ipAddress" is decoded as the return value in slot 0, and the
        ' mask and gateway follow in slots 1 and 2.
        Dim results() As Object = Me.Invoke("GetProvisioningInterfaceStaticIP", New Object(-1) {})
        ' A nil element deserializes to Nothing, and CType of Nothing to String stays Nothing, so
        ' callers must allow for missing values.
        ipMask = CType(results(1),String)
        ipGateway = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetProvisioningInterfaceStaticIP(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetProvisioningInterfaceStaticIP", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetProvisioningInterfaceStaticIP(ByVal asyncResult As System.IAsyncResult, ByRef ipMask As String, ByRef ipGateway As String) As String
        ' EndInvoke rethrows any fault before the outputs are assigned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ipMask = CType(results(1),String)
        ipGateway = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetProvisioningInterfaceStaticIPAsync()
        Me.GetProvisioningInterfaceStaticIPAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetProvisioningInterfaceStaticIPAsync(ByVal userState As Object)
        If (Me.GetProvisioningInterfaceStaticIPOperationCompleted Is Nothing) Then
            Me.GetProvisioningInterfaceStaticIPOperationCompleted = AddressOf Me.OnGetProvisioningInterfaceStaticIPOperationCompleted
        End If
        ' Subscribers read the address, mask and gateway from the Results array in the typed event
        ' args.
        Me.InvokeAsync("GetProvisioningInterfaceStaticIP", New Object(-1) {}, Me.GetProvisioningInterfaceStaticIPOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetProvisioningInterfaceStaticIPOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetProvisioningInterfaceStaticIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes all three reply slots on unchanged to the typed args.
            RaiseEvent GetProvisioningInterfaceStaticIPCompleted(Me, New GetProvisioningInterfaceStaticIPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Only key is marked nullable, so a Nothing key is sent as a nil element. groupId is UInt32
    ''' and is serialized as an unsigned 32-bit value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateProvisioningDWDS", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateProvisioningDWDS(ByVal radioId As DeviceId, ByVal radioPhyType As RadioPhyType, ByVal antennaArraySelection As AntennaArraySelection, ByVal groupId As UInt32, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal key As String, ByVal autoFindGroupIdState As EnabledDisabled)
        ' The eight values are serialized positionally in signature order. The DeviceId radioId is
        ' written as a nested element by XmlSerializer.
        Me.Invoke("UpdateProvisioningDWDS", New Object() {radioId, radioPhyType, antennaArraySelection, groupId, securityState, securityMode, key, autoFindGroupIdState})
    End Sub
    
    Public Function BeginUpdateProvisioningDWDS(ByVal radioId As DeviceId, ByVal radioPhyType As RadioPhyType, ByVal antennaArraySelection As AntennaArraySelection, ByVal groupId As UInt32, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, ByVal key As String, ByVal autoFindGroupIdState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same eight-value array as the blocking call. Reordering either array would desynchronize
        ' them from the synchronous metadata.
        Return Me.BeginInvoke("UpdateProvisioningDWDS", New Object() {radioId, radioPhyType, antennaArraySelection, groupId, securityState, securityMode, key, autoFindGroupIdState}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateProvisioningDWDS(ByVal asyncResult As System.IAsyncResult)
        ' Completes the DWDS update and rethrows any fault from the server.
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards to the overload that also takes a userState, passing Nothing for it.
    ''' </summary>
    Public Overloads Sub UpdateProvisioningDWDSAsync(ByVal radioId As DeviceId, ByVal radioPhyType As RadioPhyType, ByVal antennaArraySelection As AntennaArraySelection, ByVal groupId As UInt32, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, ByVal key As String, ByVal autoFindGroupIdState As EnabledDisabled)
        Me.UpdateProvisioningDWDSAsync(radioId, radioPhyType, antennaArraySelection, groupId, securityState, securityMode, key, autoFindGroupIdState, Nothing)
    End Sub
    
End Class
