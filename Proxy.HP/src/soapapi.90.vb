' Wraps a SOAP web service's DHCP relay, DHCP server, fixed-lease and address-allocation-mode
' operations as client methods of the partial soapapi class, built on SoapHttpClientProtocol. Most
' operations come in three call styles. The first is a blocking call through Invoke. The second is
' a Begin/End pair through BeginInvoke and EndInvoke, where the IAsyncResult from Begin must be
' handed to End. The third is an event-based Async call through InvokeAsync, which completes
' through a lazily cached SendOrPostCallback field and a private On...OperationCompleted handler
' that raises the matching Completed event. Arguments go out as an Object array in parameter
' order. Replies come back as an Object array whose element 0 is the return value and whose later
' elements fill the ByRef parameters in declaration order.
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
    ''' Completion delegate for UpdateVirtualSCDHCPRelayAsync. It stays Nothing until the first
    ''' async call, then is created once per proxy instance and reused, so repeated calls do not
    ''' allocate a new delegate each time.
    ''' </summary>
    Private UpdateVirtualSCDHCPRelayOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazy, per-instance cache, here pointing at OnGetVirtualSCDHCPRelayOperationCompleted
    ''' once GetVirtualSCDHCPRelayAsync has run.
    ''' </summary>
    Private GetVirtualSCDHCPRelayOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for UpdateVirtualSCDHCPServerAsync, filled on first use.
    ''' </summary>
    Private UpdateVirtualSCDHCPServerOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for AddDHCPFixedLeaseAsync, filled on first use.
    ''' </summary>
    Private AddDHCPFixedLeaseOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for DeleteDHCPFixedLeaseAsync, filled on first use.
    ''' </summary>
    Private DeleteDHCPFixedLeaseOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for GetDHCPFixedLeasesAsync, filled on first use.
    ''' </summary>
    Private GetDHCPFixedLeasesOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for GetVirtualSCDHCPServerAsync, filled on first use.
    ''' </summary>
    Private GetVirtualSCDHCPServerOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for GetIPAddressAllocationModeAsync, filled on first use.
    ''' </summary>
    Private GetIPAddressAllocationModeOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCDHCPRelay(ByVal vscName As String, ByVal primaryIP As String, ByVal secondaryIP As String, ByVal circuitID As String, ByVal remoteID As String, ByVal giAddr As String, ByVal giMask As String, ByVal state As EnabledDisabled, ByVal forwardToEgressInterface As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the request without blocking and returns at once. The string names the proxy
        ' method whose SOAP metadata the base class uses to serialize the array. The nine values
        ' must therefore stay in this order, or they are written under the wrong element names.
        Return Me.BeginInvoke("UpdateVirtualSCDHCPRelay", New Object() {vscName, primaryIP, secondaryIP, circuitID, remoteID, giAddr, giMask, state, forwardToEgressInterface}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCDHCPRelay(ByVal asyncResult As System.IAsyncResult)
        ' Blocks if the reply has not yet arrived, and rethrows any SOAP fault or transport error
        ' from the call. The reply array is discarded because this operation has no output.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCDHCPRelayAsync(ByVal vscName As String, ByVal primaryIP As String, ByVal secondaryIP As String, ByVal circuitID As String, ByVal remoteID As String, ByVal giAddr As String, ByVal giMask As String, ByVal state As EnabledDisabled, ByVal forwardToEgressInterface As EnabledDisabled)
        ' Convenience overload that passes Nothing as userState. Handlers then cannot use
        ' UserState to tell concurrent calls of this operation apart.
        Me.UpdateVirtualSCDHCPRelayAsync(vscName, primaryIP, secondaryIP, circuitID, remoteID, giAddr, giMask, state, forwardToEgressInterface, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCDHCPRelayAsync(ByVal vscName As String, ByVal primaryIP As String, ByVal secondaryIP As String, ByVal circuitID As String, ByVal remoteID As String, ByVal giAddr As String, ByVal giMask As String, ByVal state As EnabledDisabled, ByVal forwardToEgressInterface As EnabledDisabled, ByVal userState As Object)
        ' Creates the delegate only on the first call, so later calls reuse the same instance
        ' stored in the field.
        If (Me.UpdateVirtualSCDHCPRelayOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCDHCPRelayOperationCompleted = AddressOf Me.OnUpdateVirtualSCDHCPRelayOperationCompleted
        End If
        ' The base class sends the request in the background. It posts the callback through the
        ' synchronization context captured at this call, so the Completed event runs on the
        ' caller's context, such as a UI thread, rather than a worker thread.
        Me.InvokeAsync("UpdateVirtualSCDHCPRelay", New Object() {vscName, primaryIP, secondaryIP, circuitID, remoteID, giAddr, giMask, state, forwardToEgressInterface}, Me.UpdateVirtualSCDHCPRelayOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCDHCPRelayOperationCompleted(ByVal arg As Object)
        ' UpdateVirtualSCDHCPRelayCompletedEvent is the hidden backing delegate VB generates for
        ' the UpdateVirtualSCDHCPRelayCompleted event. Testing it first skips building event
        ' arguments when no handler is attached.
        If (Not (Me.UpdateVirtualSCDHCPRelayCompletedEvent) Is Nothing) Then
            ' arg is the InvokeCompletedEventArgs that the base class hands to the callback. It
            ' carries Error, Cancelled, UserState and, for operations with output, Results.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs is enough because the operation returns nothing. A
            ' failed call surfaces only through Error here, not as a thrown exception, so handlers
            ' must check it before assuming success.
            RaiseEvent UpdateVirtualSCDHCPRelayCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCDHCPRelay", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCDHCPRelay(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef secondaryIP As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef circuitID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef remoteID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef giAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef giMask As String, ByRef state As EnabledDisabled, ByRef forwardToEgressInterface As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("primaryIP", IsNullable:=true)> String
        ' Only vscName is sent. The wrapped reply yields eight elements: primaryIP at index 0 and
        ' the seven ByRef outputs at indices 1 to 7 in parameter order. Reordering the parameters
        ' or the assignments below would bind values to the wrong names.
        Dim results() As Object = Me.Invoke("GetVirtualSCDHCPRelay", New Object() {vscName})
        ' Strings declared IsNullable arrive as Nothing when the reply carries a nil element, so
        ' each of these outputs may be Nothing.
        secondaryIP = CType(results(1),String)
        circuitID = CType(results(2),String)
        remoteID = CType(results(3),String)
        giAddr = CType(results(4),String)
        giMask = CType(results(5),String)
        ' The serializer already produced an EnabledDisabled value, so CType only unboxes it. A
        ' Nothing element would instead become the enum's zero value under VB conversion rules.
        state = CType(results(6),EnabledDisabled)
        forwardToEgressInterface = CType(results(7),EnabledDisabled)
        ' Returned after all ByRef outputs are assigned. If Invoke throws, none of the ByRef
        ' arguments is touched and they keep the caller's values.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCDHCPRelay(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only vscName. All eight reply values are unpacked later by
        ' EndGetVirtualSCDHCPRelay.
        Return Me.BeginInvoke("GetVirtualSCDHCPRelay", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCDHCPRelay(ByVal asyncResult As System.IAsyncResult, ByRef secondaryIP As String, ByRef circuitID As String, ByRef remoteID As String, ByRef giAddr As String, ByRef giMask As String, ByRef state As EnabledDisabled, ByRef forwardToEgressInterface As EnabledDisabled) As String
        ' Needs the IAsyncResult returned by BeginGetVirtualSCDHCPRelay. The unpacking mirrors the
        ' blocking method: index 0 is primaryIP, and indices 1 to 7 fill secondaryIP through
        ' forwardToEgressInterface.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        secondaryIP = CType(results(1),String)
        circuitID = CType(results(2),String)
        remoteID = CType(results(3),String)
        giAddr = CType(results(4),String)
        giMask = CType(results(5),String)
        state = CType(results(6),EnabledDisabled)
        forwardToEgressInterface = CType(results(7),EnabledDisabled)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCDHCPRelayAsync(ByVal vscName As String)
        ' Passes Nothing as userState to the full overload.
        Me.GetVirtualSCDHCPRelayAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCDHCPRelayAsync(ByVal vscName As String, ByVal userState As Object)
        ' Lazily binds the shared completion delegate, as for the other Async methods.
        If (Me.GetVirtualSCDHCPRelayOperationCompleted Is Nothing) Then
            Me.GetVirtualSCDHCPRelayOperationCompleted = AddressOf Me.OnGetVirtualSCDHCPRelayOperationCompleted
        End If
        ' Same one-element argument array as the blocking call. The reply reaches
        ' OnGetVirtualSCDHCPRelayOperationCompleted instead of being returned.
        Me.InvokeAsync("GetVirtualSCDHCPRelay", New Object() {vscName}, Me.GetVirtualSCDHCPRelayOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCDHCPRelayOperationCompleted(ByVal arg As Object)
        ' Skips all work when no handler is subscribed to GetVirtualSCDHCPRelayCompleted.
        If (Not (Me.GetVirtualSCDHCPRelayCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the raw Results array, indexed as in the blocking method, to the typed event
            ' args. That lets handlers read the eight relay values together with Error and
            ' Cancelled.
            RaiseEvent GetVirtualSCDHCPRelayCompleted(Me, New GetVirtualSCDHCPRelayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCDHCPServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCDHCPServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rangeBegin As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rangeEnd As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dnsAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal gatewayAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal subnetAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal maskAddr As String, ByVal state As EnabledDisabled)
        ' Sends eight values in this exact order. Because the strings are IsNullable, passing
        ' Nothing sends an explicit nil element rather than omitting the field. The state enum is
        ' always sent as a value.
        Me.Invoke("UpdateVirtualSCDHCPServer", New Object() {vscName, rangeBegin, rangeEnd, dnsAddr, gatewayAddr, subnetAddr, maskAddr, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCDHCPServer(ByVal vscName As String, ByVal rangeBegin As String, ByVal rangeEnd As String, ByVal dnsAddr As String, ByVal gatewayAddr As String, ByVal subnetAddr As String, ByVal maskAddr As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous counterpart of UpdateVirtualSCDHCPServer with an identical argument array.
        ' The result must be collected with EndUpdateVirtualSCDHCPServer.
        Return Me.BeginInvoke("UpdateVirtualSCDHCPServer", New Object() {vscName, rangeBegin, rangeEnd, dnsAddr, gatewayAddr, subnetAddr, maskAddr, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCDHCPServer(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the call. There is no output to unpack.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCDHCPServerAsync(ByVal vscName As String, ByVal rangeBegin As String, ByVal rangeEnd As String, ByVal dnsAddr As String, ByVal gatewayAddr As String, ByVal subnetAddr As String, ByVal maskAddr As String, ByVal state As EnabledDisabled)
        ' Delegates with Nothing as userState.
        Me.UpdateVirtualSCDHCPServerAsync(vscName, rangeBegin, rangeEnd, dnsAddr, gatewayAddr, subnetAddr, maskAddr, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCDHCPServerAsync(ByVal vscName As String, ByVal rangeBegin As String, ByVal rangeEnd As String, ByVal dnsAddr As String, ByVal gatewayAddr As String, ByVal subnetAddr As String, ByVal maskAddr As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateVirtualSCDHCPServerOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCDHCPServerOperationCompleted = AddressOf Me.OnUpdateVirtualSCDHCPServerOperationCompleted
        End If
        ' Same eight-element payload as the blocking update. Completion is routed to
        ' OnUpdateVirtualSCDHCPServerOperationCompleted through the cached delegate.
        Me.InvokeAsync("UpdateVirtualSCDHCPServer", New Object() {vscName, rangeBegin, rangeEnd, dnsAddr, gatewayAddr, subnetAddr, maskAddr, state}, Me.UpdateVirtualSCDHCPServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCDHCPServerOperationCompleted(ByVal arg As Object)
        ' The backing field of UpdateVirtualSCDHCPServerCompleted is Nothing when no handler is
        ' attached, so nothing is raised.
        If (Not (Me.UpdateVirtualSCDHCPServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No Results are passed because the operation returns nothing. Success is signalled
            ' only by Error being Nothing and Cancelled being False.
            RaiseEvent UpdateVirtualSCDHCPServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddDHCPFixedLease", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddDHCPFixedLease(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal MACAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal IPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal UID As String)
        ' Sends MACAddress, IPAddress and UID in that order. Any of them passed as Nothing goes
        ' out as a nil element because of IsNullable. A fault returned by the service is thrown
        ' from Invoke.
        Me.Invoke("AddDHCPFixedLease", New Object() {MACAddress, IPAddress, UID})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddDHCPFixedLease(ByVal MACAddress As String, ByVal IPAddress As String, ByVal UID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form of AddDHCPFixedLease with the same three-element array. It must be
        ' paired with EndAddDHCPFixedLease to observe errors.
        Return Me.BeginInvoke("AddDHCPFixedLease", New Object() {MACAddress, IPAddress, UID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddDHCPFixedLease(ByVal asyncResult As System.IAsyncResult)
        ' Completes the add and rethrows any fault raised during it.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddDHCPFixedLeaseAsync(ByVal MACAddress As String, ByVal IPAddress As String, ByVal UID As String)
        ' Delegates with Nothing as userState.
        Me.AddDHCPFixedLeaseAsync(MACAddress, IPAddress, UID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddDHCPFixedLeaseAsync(ByVal MACAddress As String, ByVal IPAddress As String, ByVal UID As String, ByVal userState As Object)
        If (Me.AddDHCPFixedLeaseOperationCompleted Is Nothing) Then
            Me.AddDHCPFixedLeaseOperationCompleted = AddressOf Me.OnAddDHCPFixedLeaseOperationCompleted
        End If
        ' Uses the cached AddDHCPFixedLeaseOperationCompleted delegate set just above, so the
        ' first call also works.
        Me.InvokeAsync("AddDHCPFixedLease", New Object() {MACAddress, IPAddress, UID}, Me.AddDHCPFixedLeaseOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddDHCPFixedLeaseOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddDHCPFixedLeaseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only completion status, since adding a lease returns no data.
            RaiseEvent AddDHCPFixedLeaseCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteDHCPFixedLease", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteDHCPFixedLease(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal MACAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal IPAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal UID As String)
        ' Takes the same three values as AddDHCPFixedLease, in the same order and with the same
        ' nil handling.
        Me.Invoke("DeleteDHCPFixedLease", New Object() {MACAddress, IPAddress, UID})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteDHCPFixedLease(ByVal MACAddress As String, ByVal IPAddress As String, ByVal UID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking delete. The IAsyncResult must be passed to EndDeleteDHCPFixedLease.
        Return Me.BeginInvoke("DeleteDHCPFixedLease", New Object() {MACAddress, IPAddress, UID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteDHCPFixedLease(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the delete. There is no result.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteDHCPFixedLeaseAsync(ByVal MACAddress As String, ByVal IPAddress As String, ByVal UID As String)
        ' Delegates with Nothing as userState.
        Me.DeleteDHCPFixedLeaseAsync(MACAddress, IPAddress, UID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteDHCPFixedLeaseAsync(ByVal MACAddress As String, ByVal IPAddress As String, ByVal UID As String, ByVal userState As Object)
        If (Me.DeleteDHCPFixedLeaseOperationCompleted Is Nothing) Then
            Me.DeleteDHCPFixedLeaseOperationCompleted = AddressOf Me.OnDeleteDHCPFixedLeaseOperationCompleted
        End If
        ' Completion is posted to OnDeleteDHCPFixedLeaseOperationCompleted on the captured
        ' context.
        Me.InvokeAsync("DeleteDHCPFixedLease", New Object() {MACAddress, IPAddress, UID}, Me.DeleteDHCPFixedLeaseOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteDHCPFixedLeaseOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteDHCPFixedLeaseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Status-only event args, because the delete has no output.
            RaiseEvent DeleteDHCPFixedLeaseCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDHCPFixedLeases", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDHCPFixedLeases() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetDHCPFixedLeasesResponseResult()
        ' New Object(-1) {} is an empty array (upper bound -1), matching an operation with no
        ' parameters. The reply holds one element, the lease array, at index 0.
        Dim results() As Object = Me.Invoke("GetDHCPFixedLeases", New Object(-1) {})
        ' The serializer builds this array from the item children of the result element, following
        ' the XmlArray attributes. If the reply lacks the result element, the value can be
        ' Nothing, so callers should check before looping.
        Return CType(results(0),GetDHCPFixedLeasesResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetDHCPFixedLeases(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same empty argument array as the blocking call.
        Return Me.BeginInvoke("GetDHCPFixedLeases", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDHCPFixedLeases(ByVal asyncResult As System.IAsyncResult) As GetDHCPFixedLeasesResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same single-element unpacking as GetDHCPFixedLeases, so the same Nothing check applies.
        Return CType(results(0),GetDHCPFixedLeasesResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDHCPFixedLeasesAsync()
        ' Delegates with Nothing as userState.
        Me.GetDHCPFixedLeasesAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDHCPFixedLeasesAsync(ByVal userState As Object)
        If (Me.GetDHCPFixedLeasesOperationCompleted Is Nothing) Then
            Me.GetDHCPFixedLeasesOperationCompleted = AddressOf Me.OnGetDHCPFixedLeasesOperationCompleted
        End If
        ' No arguments are sent. The lease array arrives through GetDHCPFixedLeasesCompleted.
        Me.InvokeAsync("GetDHCPFixedLeases", New Object(-1) {}, Me.GetDHCPFixedLeasesOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDHCPFixedLeasesOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDHCPFixedLeasesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array, whose element 0 is the lease array, into the typed
            ' event args.
            RaiseEvent GetDHCPFixedLeasesCompleted(Me, New GetDHCPFixedLeasesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCDHCPServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCDHCPServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef rangeEnd As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef dnsAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef gatewayAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef subnetAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef maskAddr As String, ByRef state As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("rangeBegin", IsNullable:=true)> String
        ' Sends vscName only. The reply has seven elements: rangeBegin as the return value at
        ' index 0, then indices 1 to 6 fill rangeEnd through state. For example, results(5) lands
        ' in maskAddr and results(6) in state.
        Dim results() As Object = Me.Invoke("GetVirtualSCDHCPServer", New Object() {vscName})
        rangeEnd = CType(results(1),String)
        dnsAddr = CType(results(2),String)
        gatewayAddr = CType(results(3),String)
        subnetAddr = CType(results(4),String)
        maskAddr = CType(results(5),String)
        ' A Nothing element converts to the enum's zero value rather than failing.
        state = CType(results(6),EnabledDisabled)
        ' Returned last, so all six ByRef outputs are set. If Invoke throws, they stay unchanged.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCDHCPServer(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only vscName. The seven values are recovered by EndGetVirtualSCDHCPServer.
        Return Me.BeginInvoke("GetVirtualSCDHCPServer", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCDHCPServer(ByVal asyncResult As System.IAsyncResult, ByRef rangeEnd As String, ByRef dnsAddr As String, ByRef gatewayAddr As String, ByRef subnetAddr As String, ByRef maskAddr As String, ByRef state As EnabledDisabled) As String
        ' Same index layout as GetVirtualSCDHCPServer: index 0 is returned as rangeBegin, and
        ' indices 1 to 6 go to the ByRef outputs in order.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        rangeEnd = CType(results(1),String)
        dnsAddr = CType(results(2),String)
        gatewayAddr = CType(results(3),String)
        subnetAddr = CType(results(4),String)
        maskAddr = CType(results(5),String)
        state = CType(results(6),EnabledDisabled)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCDHCPServerAsync(ByVal vscName As String)
        ' Delegates with Nothing as userState.
        Me.GetVirtualSCDHCPServerAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCDHCPServerAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCDHCPServerOperationCompleted Is Nothing) Then
            Me.GetVirtualSCDHCPServerOperationCompleted = AddressOf Me.OnGetVirtualSCDHCPServerOperationCompleted
        End If
        ' The server settings come back through GetVirtualSCDHCPServerCompleted rather than ByRef
        ' arguments.
        Me.InvokeAsync("GetVirtualSCDHCPServer", New Object() {vscName}, Me.GetVirtualSCDHCPServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCDHCPServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCDHCPServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the raw seven-element Results array, indexed as in the blocking method, for
            ' handlers.
            RaiseEvent GetVirtualSCDHCPServerCompleted(Me, New GetVirtualSCDHCPServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIPAddressAllocationMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIPAddressAllocationMode() As <System.Xml.Serialization.XmlElementAttribute("addressAllocationMode")> AddressAllocationMode
        ' A parameterless call whose reply carries one addressAllocationMode element at index 0.
        Dim results() As Object = Me.Invoke("GetIPAddressAllocationMode", New Object(-1) {})
        ' If the service sends text matching no AddressAllocationMode member, XmlSerializer fails
        ' while reading the reply, so the exception comes out of Invoke, before this cast.
        Return CType(results(0),AddressAllocationMode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetIPAddressAllocationMode(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form with an empty argument array.
        Return Me.BeginInvoke("GetIPAddressAllocationMode", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetIPAddressAllocationMode(ByVal asyncResult As System.IAsyncResult) As AddressAllocationMode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same index-0 unpacking as the blocking call. Serializer errors for an unknown enum value
        ' surface here instead.
        Return CType(results(0),AddressAllocationMode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetIPAddressAllocationModeAsync()
        ' Delegates with Nothing as userState.
        Me.GetIPAddressAllocationModeAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetIPAddressAllocationModeAsync(ByVal userState As Object)
        If (Me.GetIPAddressAllocationModeOperationCompleted Is Nothing) Then
            Me.GetIPAddressAllocationModeOperationCompleted = AddressOf Me.OnGetIPAddressAllocationModeOperationCompleted
        End If
        ' No arguments are sent. The mode is delivered through
        ' GetIPAddressAllocationModeCompleted.
        Me.InvokeAsync("GetIPAddressAllocationMode", New Object(-1) {}, Me.GetIPAddressAllocationModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIPAddressAllocationModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIPAddressAllocationModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raw Results, holding the mode at index 0, go to the typed event args.
            RaiseEvent GetIPAddressAllocationModeCompleted(Me, New GetIPAddressAllocationModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateIPAddressAllocationMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateIPAddressAllocationMode(ByVal addressAllocationMode As AddressAllocationMode)
        ' Sends the single enum value, serialized by name. Any fault returned by the service is
        ' thrown from Invoke.
        Me.Invoke("UpdateIPAddressAllocationMode", New Object() {addressAllocationMode})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateIPAddressAllocationMode(ByVal addressAllocationMode As AddressAllocationMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form of the mode update. It must be finished with
        ' EndUpdateIPAddressAllocationMode.
        Return Me.BeginInvoke("UpdateIPAddressAllocationMode", New Object() {addressAllocationMode}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateIPAddressAllocationMode(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the update. There is nothing to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateIPAddressAllocationModeAsync(ByVal addressAllocationMode As AddressAllocationMode)
        ' Forwards to the overload that takes userState, passing Nothing, so callers cannot
        ' distinguish concurrent updates by state.
        Me.UpdateIPAddressAllocationModeAsync(addressAllocationMode, Nothing)
    End Sub
    
End Class
