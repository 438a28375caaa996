' Client-side members of a SOAP web-service proxy that call a remote service's status and
' configuration operations over HTTP, with transport and XML serialization inherited from
' SoapHttpClientProtocol. Each status operation is exposed three ways: a blocking call through
' Invoke, a Begin/End pair over BeginInvoke and EndInvoke, and an event-based Async call through
' InvokeAsync. The event-based path finishes in a private On...OperationCompleted method that
' raises the matching Completed event. Each Async operation keeps one SendOrPostCallback field per
' instance, assigned on first use and reused after that. The operation name string given to the
' base class must match the method carrying the SoapDocumentMethodAttribute, because the base
' class finds that method's serialization layout by name. The last method sends a configuration
' update and returns nothing.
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
    ''' Completion delegate for ControlledNetworkGetWirelessBSSIDAsync. It stays Nothing until the
    ''' first Async call assigns it, and then every later call of that operation on this instance
    ''' reuses the same delegate.
    ''' </summary>
    Private ControlledNetworkGetWirelessBSSIDOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetWirelessNeighborhoodStatusAsync, assigned on first use like the
    ''' one above.
    ''' </summary>
    Private GetWirelessNeighborhoodStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetWirelessRogueAPStatusAsync, assigned on first use and then
    ''' reused.
    ''' </summary>
    Private GetWirelessRogueAPStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetSatelliteListStatusAsync, assigned on first use and then reused.
    ''' </summary>
    Private GetSatelliteListStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetWDSInterfacesStatusAsync, assigned on first use and then reused.
    ''' </summary>
    Private GetWDSInterfacesStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetDWDSPossiblePeerListStatusAsync, assigned on first use and then
    ''' reused.
    ''' </summary>
    Private GetDWDSPossiblePeerListStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetAuthenticatedAccessControlledUserListAsync, assigned on first use
    ''' and then reused.
    ''' </summary>
    Private GetAuthenticatedAccessControlledUserListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetAuthenticatedNonAccessControlledUserListAsync, assigned on first
    ''' use and then reused.
    ''' </summary>
    Private GetAuthenticatedNonAccessControlledUserListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetRADIUSServerTotalStatisticsAsync, assigned on first use and then
    ''' reused.
    ''' </summary>
    Private GetRADIUSServerTotalStatisticsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetRADIUSServerClientStatisticsAsync, assigned on first use and then
    ''' reused.
    ''' </summary>
    Private GetRADIUSServerClientStatisticsOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetWirelessBSSI"& _ 
        "D", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetWirelessBSSID(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> ControlledNetworkGetWirelessBSSIDResponseResult()
        ' Blocking call. The base Invoke wraps entityName in an element named after the operation,
        ' posts it with the SOAPAction taken from the attribute above, and waits for the reply. A
        ' SOAP fault or transport error surfaces here as an exception, not as a return value.
        ' Because the parameter is marked IsNullable, a Nothing entityName is sent as an explicit
        ' nil element rather than being left out.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetWirelessBSSID", New Object() {entityName})
        ' Invoke returns the return value first, followed by any out parameters, so index 0 is the
        ' array read from the response's result element, with one entry per item child. If the
        ' response carries no result, CType of Nothing yields Nothing rather than an empty array,
        ' so callers need to handle both.
        Return CType(results(0),ControlledNetworkGetWirelessBSSIDResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetWirelessBSSID(ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and returns the IAsyncResult that must later go
        ' to EndControlledNetworkGetWirelessBSSID. The callback runs when the reply arrives, and
        ' asyncState comes back unchanged as IAsyncResult.AsyncState.
        Return Me.BeginInvoke("ControlledNetworkGetWirelessBSSID", New Object() {entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetWirelessBSSID(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetWirelessBSSIDResponseResult()
        ' EndInvoke waits if the request is still running and rethrows any error captured during
        ' it. Failures on the Begin/End path therefore appear here, not in the Begin call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unwrapping as the blocking call: element 0 is the deserialized result array, or
        ' Nothing if the response had none.
        Return CType(results(0),ControlledNetworkGetWirelessBSSIDResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetWirelessBSSIDAsync(ByVal entityName As String)
        ' Forwards Nothing as the user state, so the UserState seen by handlers of the completed
        ' event is Nothing for this call.
        Me.ControlledNetworkGetWirelessBSSIDAsync(entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetWirelessBSSIDAsync(ByVal entityName As String, ByVal userState As Object)
        ' Assigns the completion delegate only on first use; later calls reuse the cached delegate
        ' instead of creating a new one each time.
        If (Me.ControlledNetworkGetWirelessBSSIDOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetWirelessBSSIDOperationCompleted = AddressOf Me.OnControlledNetworkGetWirelessBSSIDOperationCompleted
        End If
        ' InvokeAsync returns at once. When the reply arrives, the base class calls the cached
        ' delegate through the synchronization context captured at this call, so a call made on a
        ' UI thread completes on that thread. userState is handed back in the event args and is
        ' the key that CancelAsync uses to pick this call.
        Me.InvokeAsync("ControlledNetworkGetWirelessBSSID", New Object() {entityName}, Me.ControlledNetworkGetWirelessBSSIDOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the base class's completion notice. The cast below relies on arg being the
    ''' InvokeCompletedEventArgs that InvokeAsync supplies.
    ''' </summary>
    Private Sub OnControlledNetworkGetWirelessBSSIDOperationCompleted(ByVal arg As Object)
        ' Tests the event's backing delegate so that no event-args object is built when nobody has
        ' subscribed. With no handler, the result, including any error, is dropped without notice.
        If (Not (Me.ControlledNetworkGetWirelessBSSIDCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Copies the raw Results array, Error, Cancelled flag and UserState into the
            ' operation-specific args type and raises the event on the thread the base class
            ' chose.
            RaiseEvent ControlledNetworkGetWirelessBSSIDCompleted(Me, New ControlledNetworkGetWirelessBSSIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessNeighborhoodStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWirelessNeighborhoodStatus() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetWirelessNeighborhoodStatusResponseResult()
        ' New Object(-1) {} has upper bound -1, which means length 0, matching the parameterless
        ' signature. The request body is then just the empty wrapper element for the operation.
        Dim results() As Object = Me.Invoke("GetWirelessNeighborhoodStatus", New Object(-1) {})
        ' Element 0 is the neighborhood array built from the result/item elements, or Nothing when
        ' the response had no result element.
        Return CType(results(0),GetWirelessNeighborhoodStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetWirelessNeighborhoodStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the pair. Pass the returned IAsyncResult to
        ' EndGetWirelessNeighborhoodStatus to collect the array or the error.
        Return Me.BeginInvoke("GetWirelessNeighborhoodStatus", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWirelessNeighborhoodStatus(ByVal asyncResult As System.IAsyncResult) As GetWirelessNeighborhoodStatusResponseResult()
        ' Blocks until the request finishes and rethrows any fault raised while it ran.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetWirelessNeighborhoodStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWirelessNeighborhoodStatusAsync()
        ' Convenience overload that forwards Nothing as the user state.
        Me.GetWirelessNeighborhoodStatusAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWirelessNeighborhoodStatusAsync(ByVal userState As Object)
        ' First Async call on this instance wires the delegate to
        ' OnGetWirelessNeighborhoodStatusOperationCompleted; later calls skip this.
        If (Me.GetWirelessNeighborhoodStatusOperationCompleted Is Nothing) Then
            Me.GetWirelessNeighborhoodStatusOperationCompleted = AddressOf Me.OnGetWirelessNeighborhoodStatusOperationCompleted
        End If
        ' Sends the empty argument array; completion comes back through the cached delegate with
        ' userState attached.
        Me.InvokeAsync("GetWirelessNeighborhoodStatus", New Object(-1) {}, Me.GetWirelessNeighborhoodStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWirelessNeighborhoodStatusOperationCompleted(ByVal arg As Object)
        ' Nothing is raised, and the result is discarded, when
        ' GetWirelessNeighborhoodStatusCompleted has no handler.
        If (Not (Me.GetWirelessNeighborhoodStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results still holds the whole object array from the base class; the typed args
            ' object is responsible for exposing element 0.
            RaiseEvent GetWirelessNeighborhoodStatusCompleted(Me, New GetWirelessNeighborhoodStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessRogueAPStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWirelessRogueAPStatus() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetWirelessRogueAPStatusResponseResult()
        ' No arguments, so a zero-length object array is passed. Errors from the service or the
        ' connection propagate to the caller as exceptions.
        Dim results() As Object = Me.Invoke("GetWirelessRogueAPStatus", New Object(-1) {})
        ' Casts the first returned element to the rogue-AP result array; a missing result element
        ' gives Nothing.
        Return CType(results(0),GetWirelessRogueAPStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetWirelessRogueAPStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start. The IAsyncResult returned must be handed to
        ' EndGetWirelessRogueAPStatus to finish the call and see any error.
        Return Me.BeginInvoke("GetWirelessRogueAPStatus", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWirelessRogueAPStatus(ByVal asyncResult As System.IAsyncResult) As GetWirelessRogueAPStatusResponseResult()
        ' Waits for completion and rethrows a stored failure before any result is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetWirelessRogueAPStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWirelessRogueAPStatusAsync()
        ' Overload without state; forwards Nothing.
        Me.GetWirelessRogueAPStatusAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWirelessRogueAPStatusAsync(ByVal userState As Object)
        ' Lazy, one-time creation of the rogue-AP completion delegate.
        If (Me.GetWirelessRogueAPStatusOperationCompleted Is Nothing) Then
            Me.GetWirelessRogueAPStatusOperationCompleted = AddressOf Me.OnGetWirelessRogueAPStatusOperationCompleted
        End If
        ' Queues the call and returns immediately; the reply arrives later through
        ' OnGetWirelessRogueAPStatusOperationCompleted.
        Me.InvokeAsync("GetWirelessRogueAPStatus", New Object(-1) {}, Me.GetWirelessRogueAPStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWirelessRogueAPStatusOperationCompleted(ByVal arg As Object)
        ' Guards the raise so that no args object is allocated when no one listens.
        If (Not (Me.GetWirelessRogueAPStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the base args into GetWirelessRogueAPStatusCompletedEventArgs, keeping Error
            ' and Cancelled so handlers can tell failure from success.
            RaiseEvent GetWirelessRogueAPStatusCompleted(Me, New GetWirelessRogueAPStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSatelliteListStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSatelliteListStatus() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetSatelliteListStatusResponseResult()
        ' Blocking call with an empty parameter list. The SOAPAction and namespaces come from the
        ' attribute on this method, which the base class finds by the operation name given here.
        Dim results() As Object = Me.Invoke("GetSatelliteListStatus", New Object(-1) {})
        ' Index 0 holds the satellite list, deserialized from item elements inside result.
        Return CType(results(0),GetSatelliteListStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetSatelliteListStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the satellite-list request; finish it with EndGetSatelliteListStatus.
        Return Me.BeginInvoke("GetSatelliteListStatus", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSatelliteListStatus(ByVal asyncResult As System.IAsyncResult) As GetSatelliteListStatusResponseResult()
        ' EndInvoke blocks if needed and rethrows errors from the request.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetSatelliteListStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSatelliteListStatusAsync()
        ' Delegates to the userState overload with Nothing.
        Me.GetSatelliteListStatusAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSatelliteListStatusAsync(ByVal userState As Object)
        ' Creates the satellite-list completion delegate once per proxy instance.
        If (Me.GetSatelliteListStatusOperationCompleted Is Nothing) Then
            Me.GetSatelliteListStatusOperationCompleted = AddressOf Me.OnGetSatelliteListStatusOperationCompleted
        End If
        ' The asynchronous request carries no arguments; userState travels with it to the
        ' completed event.
        Me.InvokeAsync("GetSatelliteListStatus", New Object(-1) {}, Me.GetSatelliteListStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSatelliteListStatusOperationCompleted(ByVal arg As Object)
        ' Skips the work when GetSatelliteListStatusCompleted has no subscribers.
        If (Not (Me.GetSatelliteListStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises the typed event with the base class's results, error, cancellation flag and
            ' user state.
            RaiseEvent GetSatelliteListStatusCompleted(Me, New GetSatelliteListStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWDSInterfacesStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWDSInterfacesStatus() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetWDSInterfacesStatusResponseResult()
        ' Blocking request for WDS interface status; the zero-length array means no parameters are
        ' serialized.
        Dim results() As Object = Me.Invoke("GetWDSInterfacesStatus", New Object(-1) {})
        ' Returns the first element as the WDS result array; Nothing if the reply carried no
        ' result.
        Return CType(results(0),GetWDSInterfacesStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetWDSInterfacesStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the WDS status pair; the callback fires once the reply is in.
        Return Me.BeginInvoke("GetWDSInterfacesStatus", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWDSInterfacesStatus(ByVal asyncResult As System.IAsyncResult) As GetWDSInterfacesStatusResponseResult()
        ' Completes the WDS call and rethrows any exception captured while it ran.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetWDSInterfacesStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWDSInterfacesStatusAsync()
        ' No-state convenience overload.
        Me.GetWDSInterfacesStatusAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWDSInterfacesStatusAsync(ByVal userState As Object)
        ' Assigns the WDS completion delegate on first use only.
        If (Me.GetWDSInterfacesStatusOperationCompleted Is Nothing) Then
            Me.GetWDSInterfacesStatusOperationCompleted = AddressOf Me.OnGetWDSInterfacesStatusOperationCompleted
        End If
        ' Dispatches the call asynchronously; the base class posts completion to the captured
        ' synchronization context.
        Me.InvokeAsync("GetWDSInterfacesStatus", New Object(-1) {}, Me.GetWDSInterfacesStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWDSInterfacesStatusOperationCompleted(ByVal arg As Object)
        ' The raise happens only if a handler is attached to GetWDSInterfacesStatusCompleted.
        If (Not (Me.GetWDSInterfacesStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Packs the completion data into GetWDSInterfacesStatusCompletedEventArgs for
            ' subscribers.
            RaiseEvent GetWDSInterfacesStatusCompleted(Me, New GetWDSInterfacesStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDWDSPossiblePeerListStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDWDSPossiblePeerListStatus() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetDWDSPossiblePeerListStatusResponseResult()
        ' Blocking request with no parameters; the response array is wrapped as result/item in the
        ' reply body.
        Dim results() As Object = Me.Invoke("GetDWDSPossiblePeerListStatus", New Object(-1) {})
        ' Element 0 is the DWDS peer list array, or Nothing when absent.
        Return CType(results(0),GetDWDSPossiblePeerListStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetDWDSPossiblePeerListStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the DWDS peer-list request without waiting.
        Return Me.BeginInvoke("GetDWDSPossiblePeerListStatus", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDWDSPossiblePeerListStatus(ByVal asyncResult As System.IAsyncResult) As GetDWDSPossiblePeerListStatusResponseResult()
        ' Waits for and ends the DWDS request, rethrowing any stored failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetDWDSPossiblePeerListStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDWDSPossiblePeerListStatusAsync()
        ' Forwards Nothing as the user state.
        Me.GetDWDSPossiblePeerListStatusAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDWDSPossiblePeerListStatusAsync(ByVal userState As Object)
        ' Lazy assignment of the DWDS completion delegate.
        If (Me.GetDWDSPossiblePeerListStatusOperationCompleted Is Nothing) Then
            Me.GetDWDSPossiblePeerListStatusOperationCompleted = AddressOf Me.OnGetDWDSPossiblePeerListStatusOperationCompleted
        End If
        ' Queues the DWDS call; completion is routed to
        ' OnGetDWDSPossiblePeerListStatusOperationCompleted.
        Me.InvokeAsync("GetDWDSPossiblePeerListStatus", New Object(-1) {}, Me.GetDWDSPossiblePeerListStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDWDSPossiblePeerListStatusOperationCompleted(ByVal arg As Object)
        ' Avoids building args when GetDWDSPossiblePeerListStatusCompleted has no handler.
        If (Not (Me.GetDWDSPossiblePeerListStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises the DWDS completed event with the copied completion data.
            RaiseEvent GetDWDSPossiblePeerListStatusCompleted(Me, New GetDWDSPossiblePeerListStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAuthenticatedAccessControlledUs"& _ 
        "erList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAuthenticatedAccessControlledUserList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetAuthenticatedAccessControlledUserListResponseResult()
        ' Blocking call; the operation name here must match this method's name for the base class
        ' to find its SOAP attribute.
        Dim results() As Object = Me.Invoke("GetAuthenticatedAccessControlledUserList", New Object(-1) {})
        ' Casts element 0 to the access-controlled user array.
        Return CType(results(0),GetAuthenticatedAccessControlledUserListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetAuthenticatedAccessControlledUserList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start of the access-controlled user-list request.
        Return Me.BeginInvoke("GetAuthenticatedAccessControlledUserList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAuthenticatedAccessControlledUserList(ByVal asyncResult As System.IAsyncResult) As GetAuthenticatedAccessControlledUserListResponseResult()
        ' Ends the request and rethrows any error before the cast.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetAuthenticatedAccessControlledUserListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAuthenticatedAccessControlledUserListAsync()
        ' Convenience overload with Nothing state.
        Me.GetAuthenticatedAccessControlledUserListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAuthenticatedAccessControlledUserListAsync(ByVal userState As Object)
        ' First-use assignment of the access-controlled list completion delegate.
        If (Me.GetAuthenticatedAccessControlledUserListOperationCompleted Is Nothing) Then
            Me.GetAuthenticatedAccessControlledUserListOperationCompleted = AddressOf Me.OnGetAuthenticatedAccessControlledUserListOperationCompleted
        End If
        ' Dispatches without arguments; userState is returned in the event args.
        Me.InvokeAsync("GetAuthenticatedAccessControlledUserList", New Object(-1) {}, Me.GetAuthenticatedAccessControlledUserListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAuthenticatedAccessControlledUserListOperationCompleted(ByVal arg As Object)
        ' No handler means no event and a discarded result.
        If (Not (Me.GetAuthenticatedAccessControlledUserListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises GetAuthenticatedAccessControlledUserListCompleted with the base results and
            ' status.
            RaiseEvent GetAuthenticatedAccessControlledUserListCompleted(Me, New GetAuthenticatedAccessControlledUserListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAuthenticatedNonAccessControll"& _ 
        "edUserList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAuthenticatedNonAccessControlledUserList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetAuthenticatedNonAccessControlledUserListResponseResult()
        ' Blocking request for the non-access-controlled user list; the argument array is empty.
        Dim results() As Object = Me.Invoke("GetAuthenticatedNonAccessControlledUserList", New Object(-1) {})
        ' Element 0 is the non-access-controlled user array, or Nothing if the reply lacked it.
        Return CType(results(0),GetAuthenticatedNonAccessControlledUserListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetAuthenticatedNonAccessControlledUserList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the non-access-controlled request; finish it with the matching End method.
        Return Me.BeginInvoke("GetAuthenticatedNonAccessControlledUserList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAuthenticatedNonAccessControlledUserList(ByVal asyncResult As System.IAsyncResult) As GetAuthenticatedNonAccessControlledUserListResponseResult()
        ' Blocks until done and surfaces any fault raised during the call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetAuthenticatedNonAccessControlledUserListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAuthenticatedNonAccessControlledUserListAsync()
        ' Passes Nothing through as the user state.
        Me.GetAuthenticatedNonAccessControlledUserListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAuthenticatedNonAccessControlledUserListAsync(ByVal userState As Object)
        ' Assigns this operation's completion delegate once.
        If (Me.GetAuthenticatedNonAccessControlledUserListOperationCompleted Is Nothing) Then
            Me.GetAuthenticatedNonAccessControlledUserListOperationCompleted = AddressOf Me.OnGetAuthenticatedNonAccessControlledUserListOperationCompleted
        End If
        ' Asynchronous dispatch; completion goes through the cached delegate.
        Me.InvokeAsync("GetAuthenticatedNonAccessControlledUserList", New Object(-1) {}, Me.GetAuthenticatedNonAccessControlledUserListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAuthenticatedNonAccessControlledUserListOperationCompleted(ByVal arg As Object)
        ' Raises nothing when no handler is subscribed.
        If (Not (Me.GetAuthenticatedNonAccessControlledUserListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards completion data in the operation-specific args type.
            RaiseEvent GetAuthenticatedNonAccessControlledUserListCompleted(Me, New GetAuthenticatedNonAccessControlledUserListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSServerTotalStatistics", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSServerTotalStatistics() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetRADIUSServerTotalStatisticsResponseResult()
        ' Blocking request for the RADIUS server total statistics; no parameters are sent.
        Dim results() As Object = Me.Invoke("GetRADIUSServerTotalStatistics", New Object(-1) {})
        ' Element 0 is cast to the total statistics result array.
        Return CType(results(0),GetRADIUSServerTotalStatisticsResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetRADIUSServerTotalStatistics(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half for the total statistics request.
        Return Me.BeginInvoke("GetRADIUSServerTotalStatistics", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRADIUSServerTotalStatistics(ByVal asyncResult As System.IAsyncResult) As GetRADIUSServerTotalStatisticsResponseResult()
        ' Ends the call, rethrowing any captured error.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetRADIUSServerTotalStatisticsResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerTotalStatisticsAsync()
        ' No-state overload.
        Me.GetRADIUSServerTotalStatisticsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerTotalStatisticsAsync(ByVal userState As Object)
        ' Lazy creation of the total statistics completion delegate.
        If (Me.GetRADIUSServerTotalStatisticsOperationCompleted Is Nothing) Then
            Me.GetRADIUSServerTotalStatisticsOperationCompleted = AddressOf Me.OnGetRADIUSServerTotalStatisticsOperationCompleted
        End If
        ' Queues the request and returns immediately.
        Me.InvokeAsync("GetRADIUSServerTotalStatistics", New Object(-1) {}, Me.GetRADIUSServerTotalStatisticsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRADIUSServerTotalStatisticsOperationCompleted(ByVal arg As Object)
        ' Skips raising when nobody listens to GetRADIUSServerTotalStatisticsCompleted.
        If (Not (Me.GetRADIUSServerTotalStatisticsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Builds the typed args and raises the completed event.
            RaiseEvent GetRADIUSServerTotalStatisticsCompleted(Me, New GetRADIUSServerTotalStatisticsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRADIUSServerClientStatistics", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRADIUSServerClientStatistics() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetRADIUSServerClientStatisticsResponseResult()
        ' Blocking request for the RADIUS per-client statistics with an empty argument array.
        Dim results() As Object = Me.Invoke("GetRADIUSServerClientStatistics", New Object(-1) {})
        ' Returns element 0 as the per-client statistics array, or Nothing if the reply carried no
        ' result.
        Return CType(results(0),GetRADIUSServerClientStatisticsResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetRADIUSServerClientStatistics(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the per-client statistics request without blocking.
        Return Me.BeginInvoke("GetRADIUSServerClientStatistics", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRADIUSServerClientStatistics(ByVal asyncResult As System.IAsyncResult) As GetRADIUSServerClientStatisticsResponseResult()
        ' Completes that request; errors from it are rethrown here.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetRADIUSServerClientStatisticsResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerClientStatisticsAsync()
        ' Forwards Nothing as the user state.
        Me.GetRADIUSServerClientStatisticsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRADIUSServerClientStatisticsAsync(ByVal userState As Object)
        ' Assigns the per-client completion delegate on first use.
        If (Me.GetRADIUSServerClientStatisticsOperationCompleted Is Nothing) Then
            Me.GetRADIUSServerClientStatisticsOperationCompleted = AddressOf Me.OnGetRADIUSServerClientStatisticsOperationCompleted
        End If
        ' Asynchronous dispatch whose completion returns through
        ' OnGetRADIUSServerClientStatisticsOperationCompleted.
        Me.InvokeAsync("GetRADIUSServerClientStatistics", New Object(-1) {}, Me.GetRADIUSServerClientStatisticsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRADIUSServerClientStatisticsOperationCompleted(ByVal arg As Object)
        ' The event is raised only when a handler exists.
        If (Not (Me.GetRADIUSServerClientStatisticsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the results, error, cancelled flag and user state to subscribers.
            RaiseEvent GetRADIUSServerClientStatisticsCompleted(Me, New GetRADIUSServerClientStatisticsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCDHCPRelay", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCDHCPRelay(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal primaryIP As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal secondaryIP As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal circuitID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal remoteID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal giAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal giMask As String, ByVal state As EnabledDisabled, ByVal forwardToEgressInterface As EnabledDisabled)
        ' Blocking update. Invoke writes the nine arguments as child elements of the wrapper in
        ' declaration order, so reordering the parameters changes the request. The seven strings
        ' are IsNullable, so a Nothing value goes out as a nil element. XmlSerializer writes the
        ' two EnabledDisabled values as their member names, not numbers. The returned object array
        ' is ignored because this operation is a Sub, so success shows only as the absence of an
        ' exception.
        Me.Invoke("UpdateVirtualSCDHCPRelay", New Object() {vscName, primaryIP, secondaryIP, circuitID, remoteID, giAddr, giMask, state, forwardToEgressInterface})
    End Sub
    
End Class
