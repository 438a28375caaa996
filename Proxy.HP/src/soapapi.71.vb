' Client-side proxy for a SOAP-over-HTTP service that reads and updates IPsec peer, security,
' authentication and VLAN settings plus web server ports. Each remote operation has a blocking
' call, a Begin/End pair and an event-based Async call, and all of them go through the base
' class's Invoke, BeginInvoke/EndInvoke or InvokeAsync. Each passes the operation name and its
' arguments packed into an Object array in wire order. Replies come back as an Object array: slot
' 0 holds the return element, and later slots hold the ByRef outputs in declaration order. The
' Async path lazily caches one SendOrPostCallback per operation in the private fields, and that
' callback turns the base class's InvokeCompletedEventArgs into the matching Completed event.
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
    ''' Completion delegate for GetIPSECPeerInfoAsync. It stays Nothing until the first Async call
    ''' creates it, and that instance is reused for every later call.
    ''' </summary>
    Private GetIPSECPeerInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for UpdateIPSECSecurityInfoAsync.
    ''' </summary>
    Private UpdateIPSECSecurityInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for GetIPSECSecurityInfoAsync.
    ''' </summary>
    Private GetIPSECSecurityInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for UpdateIPSECAuthenticationModeAsync.
    ''' </summary>
    Private UpdateIPSECAuthenticationModeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for GetIPSECAuthenticationModeAsync.
    ''' </summary>
    Private GetIPSECAuthenticationModeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for UpdateIPSECVLANMappingAsync.
    ''' </summary>
    Private UpdateIPSECVLANMappingOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for GetIPSECVLANMappingAsync.
    ''' </summary>
    Private GetIPSECVLANMappingOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for UpdateWEBServerPortAsync.
    ''' </summary>
    Private UpdateWEBServerPortOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion target for the UpdateIPSECPeerInfo Async path. The base class hands it the
    ''' InvokeCompletedEventArgs typed only as Object, which is why the cast below is needed.
    ''' </summary>
    Private Sub OnUpdateIPSECPeerInfoOperationCompleted(ByVal arg As Object)
        ' The implicit Event backing field is Nothing while no handler is attached, so in that
        ' case the reply is dropped without building any event args.
        If (Not (Me.UpdateIPSECPeerInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update has no outputs, so only the error, the cancellation flag and userState are
            ' forwarded. A failure is reported through Error and is not thrown here, so handlers
            ' must check it.
            RaiseEvent UpdateIPSECPeerInfoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Document/literal wrapped binding: the first argument becomes the SOAPAction, and parameters
    ''' travel inside a request element named after the operation in the given namespace. IsNullable
    ''' on the strings means Nothing is written as an explicit nil element rather than left out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIPSECPeerInfo", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIPSECPeerInfo(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByRef peerIdType As PeerIdType, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef peerId As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef dnsIPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef domainName As String) As <System.Xml.Serialization.XmlElementAttribute("peerIPAddress", IsNullable:=true)> String
        ' Only name is sent. The other ByRef parameters are pure outputs, so whatever the caller
        ' passes in them is ignored and overwritten. Invoke throws on a SOAP fault or transport
        ' error, and then none of the outputs are assigned.
        Dim results() As Object = Me.Invoke("GetIPSECPeerInfo", New Object() {name})
        ' Output slots follow the parameter order shifted by one: peerIdType is results(1), peerId
        ' results(2), dnsIPAddress results(3) and domainName results(4).
        peerIdType = CType(results(1),PeerIdType)
        peerId = CType(results(2),String)
        dnsIPAddress = CType(results(3),String)
        domainName = CType(results(4),String)
        ' Slot 0 is the peerIPAddress return element, not one of the ByRef parameters.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking. The answer can only be read by passing the
    ''' returned IAsyncResult to EndGetIPSECPeerInfo.
    ''' </summary>
    Public Function BeginGetIPSECPeerInfo(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIPSECPeerInfo", New Object() {name}, callback, asyncState)
    End Function
    
    Public Function EndGetIPSECPeerInfo(ByVal asyncResult As System.IAsyncResult, ByRef peerIdType As PeerIdType, ByRef peerId As String, ByRef dnsIPAddress As String, ByRef domainName As String) As String
        ' EndInvoke waits if the call is still running and rethrows any failure, so the slot reads
        ' below only run on a successful reply. The layout is identical to the synchronous
        ' GetIPSECPeerInfo.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        peerIdType = CType(results(1),PeerIdType)
        peerId = CType(results(2),String)
        dnsIPAddress = CType(results(3),String)
        domainName = CType(results(4),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so handlers of the completion event cannot tell such calls
    ''' apart.
    ''' </summary>
    Public Overloads Sub GetIPSECPeerInfoAsync(ByVal name As String)
        Me.GetIPSECPeerInfoAsync(name, Nothing)
    End Sub
    
    Public Overloads Sub GetIPSECPeerInfoAsync(ByVal name As String, ByVal userState As Object)
        ' Created on first use and stored, so repeated calls reuse one delegate instead of
        ' allocating a new one each time.
        If (Me.GetIPSECPeerInfoOperationCompleted Is Nothing) Then
            Me.GetIPSECPeerInfoOperationCompleted = AddressOf Me.OnGetIPSECPeerInfoOperationCompleted
        End If
        ' InvokeAsync returns at once. When the reply arrives, the base class posts the cached
        ' callback through the synchronization context captured at this call, so handlers normally
        ' run on the calling thread's context, such as a UI thread.
        Me.InvokeAsync("GetIPSECPeerInfo", New Object() {name}, Me.GetIPSECPeerInfoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Bridges the base class completion to the public GetIPSECPeerInfoCompleted event, and does
    ''' nothing when no handler is attached.
    ''' </summary>
    Private Sub OnGetIPSECPeerInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIPSECPeerInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update operations, the whole Results array is handed to the typed event
            ' args. Handlers therefore see the same five-slot layout as the synchronous call.
            RaiseEvent GetIPSECPeerInfoCompleted(Me, New GetIPSECPeerInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same wrapped literal binding. This operation sends eight values and expects a reply with no
    ''' content.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateIPSECSecurityInfo", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateIPSECSecurityInfo(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal incomingPhase2Mode As Phase2Mode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal incomingSubnet As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal incomingMask As String, ByVal incomingNatState As EnabledDisabled, ByVal outgoingPhase2Mode As Phase2Mode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal outgoingSubnet As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal outgoingMask As String)
        ' The array order must match the parameter order, because that is the order the elements
        ' are written into the request. The empty reply is discarded, but faults still throw.
        Me.Invoke("UpdateIPSECSecurityInfo", New Object() {name, incomingPhase2Mode, incomingSubnet, incomingMask, incomingNatState, outgoingPhase2Mode, outgoingSubnet, outgoingMask})
    End Sub
    
    ''' <summary>
    ''' Non-blocking form of the update; callback and asyncState go straight to BeginInvoke.
    ''' </summary>
    Public Function BeginUpdateIPSECSecurityInfo(ByVal name As String, ByVal incomingPhase2Mode As Phase2Mode, ByVal incomingSubnet As String, ByVal incomingMask As String, ByVal incomingNatState As EnabledDisabled, ByVal outgoingPhase2Mode As Phase2Mode, ByVal outgoingSubnet As String, ByVal outgoingMask As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateIPSECSecurityInfo", New Object() {name, incomingPhase2Mode, incomingSubnet, incomingMask, incomingNatState, outgoingPhase2Mode, outgoingSubnet, outgoingMask}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' There is nothing to unpack, but this call is still needed to observe a failure, since
    ''' EndInvoke rethrows any exception raised during the request.
    ''' </summary>
    Public Sub EndUpdateIPSECSecurityInfo(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateIPSECSecurityInfoAsync(ByVal name As String, ByVal incomingPhase2Mode As Phase2Mode, ByVal incomingSubnet As String, ByVal incomingMask As String, ByVal incomingNatState As EnabledDisabled, ByVal outgoingPhase2Mode As Phase2Mode, ByVal outgoingSubnet As String, ByVal outgoingMask As String)
        ' Forwards to the overload below with a Nothing userState.
        Me.UpdateIPSECSecurityInfoAsync(name, incomingPhase2Mode, incomingSubnet, incomingMask, incomingNatState, outgoingPhase2Mode, outgoingSubnet, outgoingMask, Nothing)
    End Sub
    
    Public Overloads Sub UpdateIPSECSecurityInfoAsync(ByVal name As String, ByVal incomingPhase2Mode As Phase2Mode, ByVal incomingSubnet As String, ByVal incomingMask As String, ByVal incomingNatState As EnabledDisabled, ByVal outgoingPhase2Mode As Phase2Mode, ByVal outgoingSubnet As String, ByVal outgoingMask As String, ByVal userState As Object)
        ' Completion delegate cached on first use, as for every operation here.
        If (Me.UpdateIPSECSecurityInfoOperationCompleted Is Nothing) Then
            Me.UpdateIPSECSecurityInfoOperationCompleted = AddressOf Me.OnUpdateIPSECSecurityInfoOperationCompleted
        End If
        ' The same eight values in the same order as the synchronous call.
        Me.InvokeAsync("UpdateIPSECSecurityInfo", New Object() {name, incomingPhase2Mode, incomingSubnet, incomingMask, incomingNatState, outgoingPhase2Mode, outgoingSubnet, outgoingMask}, Me.UpdateIPSECSecurityInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateIPSECSecurityInfoOperationCompleted(ByVal arg As Object)
        ' Skipped entirely when nobody listens to UpdateIPSECSecurityInfoCompleted.
        If (Not (Me.UpdateIPSECSecurityInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the error, the cancellation flag and userState exist for an update with no
            ' outputs.
            RaiseEvent UpdateIPSECSecurityInfoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the security settings of one named entry. The return element incomingPhase2Mode is not
    ''' marked nullable, unlike the string outputs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIPSECSecurityInfo", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIPSECSecurityInfo(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef incomingSubnet As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef incomingMask As String, ByRef incomingNatState As EnabledDisabled, ByRef outgoingPhase2Mode As Phase2Mode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef outgoingSubnet As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef outgoingMask As String) As <System.Xml.Serialization.XmlElementAttribute("incomingPhase2Mode")> Phase2Mode
        ' The request carries only name; the six ByRef parameters are outputs only.
        Dim results() As Object = Me.Invoke("GetIPSECSecurityInfo", New Object() {name})
        ' Slot layout: results(0) is incomingPhase2Mode, results(1) incomingSubnet, results(2)
        ' incomingMask, results(3) incomingNatState, results(4) outgoingPhase2Mode, results(5)
        ' outgoingSubnet and results(6) outgoingMask.
        incomingSubnet = CType(results(1),String)
        incomingMask = CType(results(2),String)
        ' Enum slots hold boxed enum values that have already been deserialized, so CType only
        ' unboxes them here.
        incomingNatState = CType(results(3),EnabledDisabled)
        outgoingPhase2Mode = CType(results(4),Phase2Mode)
        outgoingSubnet = CType(results(5),String)
        outgoingMask = CType(results(6),String)
        ' Returned after all outputs are assigned, but read from slot 0.
        Return CType(results(0),Phase2Mode)
    End Function
    
    Public Function BeginGetIPSECSecurityInfo(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Finish with EndGetIPSECSecurityInfo on the returned IAsyncResult to get the seven
        ' values.
        Return Me.BeginInvoke("GetIPSECSecurityInfo", New Object() {name}, callback, asyncState)
    End Function
    
    Public Function EndGetIPSECSecurityInfo(ByVal asyncResult As System.IAsyncResult, ByRef incomingSubnet As String, ByRef incomingMask As String, ByRef incomingNatState As EnabledDisabled, ByRef outgoingPhase2Mode As Phase2Mode, ByRef outgoingSubnet As String, ByRef outgoingMask As String) As Phase2Mode
        ' Same slot mapping as GetIPSECSecurityInfo. A failure surfaces from EndInvoke before any
        ' output is assigned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        incomingSubnet = CType(results(1),String)
        incomingMask = CType(results(2),String)
        incomingNatState = CType(results(3),EnabledDisabled)
        outgoingPhase2Mode = CType(results(4),Phase2Mode)
        outgoingSubnet = CType(results(5),String)
        outgoingMask = CType(results(6),String)
        Return CType(results(0),Phase2Mode)
    End Function
    
    Public Overloads Sub GetIPSECSecurityInfoAsync(ByVal name As String)
        ' Variant without userState, which passes Nothing.
        Me.GetIPSECSecurityInfoAsync(name, Nothing)
    End Sub
    
    Public Overloads Sub GetIPSECSecurityInfoAsync(ByVal name As String, ByVal userState As Object)
        ' Lazy one-time creation of the completion delegate.
        If (Me.GetIPSECSecurityInfoOperationCompleted Is Nothing) Then
            Me.GetIPSECSecurityInfoOperationCompleted = AddressOf Me.OnGetIPSECSecurityInfoOperationCompleted
        End If
        ' The callback is posted to the captured context when the reply arrives.
        Me.InvokeAsync("GetIPSECSecurityInfo", New Object() {name}, Me.GetIPSECSecurityInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIPSECSecurityInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIPSECSecurityInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array, so the typed args see the same seven-slot layout as
            ' the synchronous call.
            RaiseEvent GetIPSECSecurityInfoCompleted(Me, New GetIPSECSecurityInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the authentication mode of a named entry together with the psk string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateIPSECAuthenticationMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateIPSECAuthenticationMode(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal mode As AuthenticationMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal psk As String)
        ' With IsNullable, a Nothing psk is sent as an explicit nil element, not omitted.
        Me.Invoke("UpdateIPSECAuthenticationMode", New Object() {name, mode, psk})
    End Sub
    
    Public Function BeginUpdateIPSECAuthenticationMode(ByVal name As String, ByVal mode As AuthenticationMode, ByVal psk As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form; arguments are packed in the same order as the synchronous call.
        Return Me.BeginInvoke("UpdateIPSECAuthenticationMode", New Object() {name, mode, psk}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateIPSECAuthenticationMode(ByVal asyncResult As System.IAsyncResult)
        ' Needed to observe failures, because EndInvoke rethrows them.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateIPSECAuthenticationModeAsync(ByVal name As String, ByVal mode As AuthenticationMode, ByVal psk As String)
        ' Forwards with a Nothing userState.
        Me.UpdateIPSECAuthenticationModeAsync(name, mode, psk, Nothing)
    End Sub
    
    Public Overloads Sub UpdateIPSECAuthenticationModeAsync(ByVal name As String, ByVal mode As AuthenticationMode, ByVal psk As String, ByVal userState As Object)
        ' Completion delegate cached on first use.
        If (Me.UpdateIPSECAuthenticationModeOperationCompleted Is Nothing) Then
            Me.UpdateIPSECAuthenticationModeOperationCompleted = AddressOf Me.OnUpdateIPSECAuthenticationModeOperationCompleted
        End If
        ' Three arguments in the same order as the synchronous call.
        Me.InvokeAsync("UpdateIPSECAuthenticationMode", New Object() {name, mode, psk}, Me.UpdateIPSECAuthenticationModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateIPSECAuthenticationModeOperationCompleted(ByVal arg As Object)
        ' Skipped when no handler is attached to UpdateIPSECAuthenticationModeCompleted.
        If (Not (Me.UpdateIPSECAuthenticationModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No outputs, so only the error, the cancellation flag and userState are forwarded.
            RaiseEvent UpdateIPSECAuthenticationModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return element is mode, and psk and groupName come back as ByRef outputs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIPSECAuthenticationMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIPSECAuthenticationMode(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef psk As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef groupName As String) As <System.Xml.Serialization.XmlElementAttribute("mode")> AuthenticationMode
        ' Sends name only; incoming values of psk and groupName are ignored.
        Dim results() As Object = Me.Invoke("GetIPSECAuthenticationMode", New Object() {name})
        ' Slot layout: results(0) is mode, which is returned below, results(1) psk and results(2)
        ' groupName.
        psk = CType(results(1),String)
        groupName = CType(results(2),String)
        Return CType(results(0),AuthenticationMode)
    End Function
    
    Public Function BeginGetIPSECAuthenticationMode(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Finish with EndGetIPSECAuthenticationMode to read mode, psk and groupName.
        Return Me.BeginInvoke("GetIPSECAuthenticationMode", New Object() {name}, callback, asyncState)
    End Function
    
    Public Function EndGetIPSECAuthenticationMode(ByVal asyncResult As System.IAsyncResult, ByRef psk As String, ByRef groupName As String) As AuthenticationMode
        ' Same three-slot layout; EndInvoke rethrows before anything is assigned if the call
        ' failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        psk = CType(results(1),String)
        groupName = CType(results(2),String)
        Return CType(results(0),AuthenticationMode)
    End Function
    
    Public Overloads Sub GetIPSECAuthenticationModeAsync(ByVal name As String)
        ' Forwards with a Nothing userState.
        Me.GetIPSECAuthenticationModeAsync(name, Nothing)
    End Sub
    
    Public Overloads Sub GetIPSECAuthenticationModeAsync(ByVal name As String, ByVal userState As Object)
        ' Completion delegate cached on first use.
        If (Me.GetIPSECAuthenticationModeOperationCompleted Is Nothing) Then
            Me.GetIPSECAuthenticationModeOperationCompleted = AddressOf Me.OnGetIPSECAuthenticationModeOperationCompleted
        End If
        ' Reply handled later by OnGetIPSECAuthenticationModeOperationCompleted.
        Me.InvokeAsync("GetIPSECAuthenticationMode", New Object() {name}, Me.GetIPSECAuthenticationModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIPSECAuthenticationModeOperationCompleted(ByVal arg As Object)
        ' Nothing to do when no handler is attached.
        If (Not (Me.GetIPSECAuthenticationModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results passed through, so handlers see mode at slot 0, psk at 1 and groupName at 2.
            RaiseEvent GetIPSECAuthenticationModeCompleted(Me, New GetIPSECAuthenticationModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the other IPsec operations, this one takes no entry name, only the two mapping
    ''' strings.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateIPSECVLANMapping", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateIPSECVLANMapping(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal internetInterfaceMapping As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal lanInterfaceMapping As String)
        ' The internet mapping goes first and the LAN mapping second, matching the signature;
        ' swapping them swaps the values on the server.
        Me.Invoke("UpdateIPSECVLANMapping", New Object() {internetInterfaceMapping, lanInterfaceMapping})
    End Sub
    
    Public Function BeginUpdateIPSECVLANMapping(ByVal internetInterfaceMapping As String, ByVal lanInterfaceMapping As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element argument order as the synchronous call.
        Return Me.BeginInvoke("UpdateIPSECVLANMapping", New Object() {internetInterfaceMapping, lanInterfaceMapping}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateIPSECVLANMapping(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateIPSECVLANMappingAsync(ByVal internetInterfaceMapping As String, ByVal lanInterfaceMapping As String)
        ' Forwards with a Nothing userState.
        Me.UpdateIPSECVLANMappingAsync(internetInterfaceMapping, lanInterfaceMapping, Nothing)
    End Sub
    
    Public Overloads Sub UpdateIPSECVLANMappingAsync(ByVal internetInterfaceMapping As String, ByVal lanInterfaceMapping As String, ByVal userState As Object)
        ' Completion delegate cached on first use.
        If (Me.UpdateIPSECVLANMappingOperationCompleted Is Nothing) Then
            Me.UpdateIPSECVLANMappingOperationCompleted = AddressOf Me.OnUpdateIPSECVLANMappingOperationCompleted
        End If
        ' Same argument order as the synchronous call.
        Me.InvokeAsync("UpdateIPSECVLANMapping", New Object() {internetInterfaceMapping, lanInterfaceMapping}, Me.UpdateIPSECVLANMappingOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateIPSECVLANMappingOperationCompleted(ByVal arg As Object)
        ' Skipped when nobody listens to UpdateIPSECVLANMappingCompleted.
        If (Not (Me.UpdateIPSECVLANMappingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No outputs, so only the error, the cancellation flag and userState are forwarded.
            RaiseEvent UpdateIPSECVLANMappingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no input. The return element internetInterfaceMapping plus the ByRef
    ''' lanInterfaceMapping give a two-slot reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIPSECVLANMapping", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIPSECVLANMapping(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef lanInterfaceMapping As String) As <System.Xml.Serialization.XmlElementAttribute("internetInterfaceMapping", IsNullable:=true)> String
        ' New Object(-1) {} has upper bound -1, meaning zero elements, so the wrapped request
        ' element is sent with no children.
        Dim results() As Object = Me.Invoke("GetIPSECVLANMapping", New Object(-1) {})
        ' results(1) is the LAN mapping, and results(0), the internet mapping, is returned below.
        lanInterfaceMapping = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetIPSECVLANMapping(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same empty argument array as the synchronous call.
        Return Me.BeginInvoke("GetIPSECVLANMapping", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetIPSECVLANMapping(ByVal asyncResult As System.IAsyncResult, ByRef lanInterfaceMapping As String) As String
        ' Same two-slot layout, read only after EndInvoke succeeds.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        lanInterfaceMapping = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetIPSECVLANMappingAsync()
        ' Forwards with a Nothing userState.
        Me.GetIPSECVLANMappingAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetIPSECVLANMappingAsync(ByVal userState As Object)
        ' Completion delegate cached on first use.
        If (Me.GetIPSECVLANMappingOperationCompleted Is Nothing) Then
            Me.GetIPSECVLANMappingOperationCompleted = AddressOf Me.OnGetIPSECVLANMappingOperationCompleted
        End If
        ' Sends the empty argument array without blocking.
        Me.InvokeAsync("GetIPSECVLANMapping", New Object(-1) {}, Me.GetIPSECVLANMappingOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIPSECVLANMappingOperationCompleted(ByVal arg As Object)
        ' Nothing to do when no handler is attached.
        If (Not (Me.GetIPSECVLANMappingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The two-slot Results array is passed through to the typed event args.
            RaiseEvent GetIPSECVLANMappingCompleted(Me, New GetIPSECVLANMappingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Two Integer parameters need no IsNullable, since value types are always written.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWEBServerPort", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWEBServerPort(ByVal httpsPort As Integer, ByVal httpPort As Integer)
        ' Both integers are boxed into the array. httpsPort goes first, matching the signature, so
        ' swapping the arguments swaps the ports on the server.
        Me.Invoke("UpdateWEBServerPort", New Object() {httpsPort, httpPort})
    End Sub
    
    Public Function BeginUpdateWEBServerPort(ByVal httpsPort As Integer, ByVal httpPort As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same argument order, without blocking.
        Return Me.BeginInvoke("UpdateWEBServerPort", New Object() {httpsPort, httpPort}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateWEBServerPort(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the port update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateWEBServerPortAsync(ByVal httpsPort As Integer, ByVal httpPort As Integer)
        ' Forwards with a Nothing userState.
        Me.UpdateWEBServerPortAsync(httpsPort, httpPort, Nothing)
    End Sub
    
    Public Overloads Sub UpdateWEBServerPortAsync(ByVal httpsPort As Integer, ByVal httpPort As Integer, ByVal userState As Object)
        ' Completion delegate cached on first use.
        If (Me.UpdateWEBServerPortOperationCompleted Is Nothing) Then
            Me.UpdateWEBServerPortOperationCompleted = AddressOf Me.OnUpdateWEBServerPortOperationCompleted
        End If
        ' Same two ports in the same order as the synchronous call.
        Me.InvokeAsync("UpdateWEBServerPort", New Object() {httpsPort, httpPort}, Me.UpdateWEBServerPortOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWEBServerPortOperationCompleted(ByVal arg As Object)
        ' Skipped when nobody listens to UpdateWEBServerPortCompleted.
        If (Not (Me.UpdateWEBServerPortCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No outputs, so only the error, the cancellation flag and userState reach the
            ' handlers.
            RaiseEvent UpdateWEBServerPortCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
