' Exposes ten remote SOAP operations as a partial client class over SoapHttpClientProtocol, in
' three calling styles. The blocking style uses Invoke, the Begin/End pair uses BeginInvoke and
' EndInvoke, and the event style uses InvokeAsync with a completion callback that raises a
' matching Completed event. Arguments go out as an Object array in the wrapped request's parameter
' order. Replies come back as an Object array whose slot 0 holds the return value and whose later
' slots hold any out values. The per-operation callback fields and the events' backing fields are
' the only state shared between the starting and completing halves of an event-style call.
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
    ''' Completion delegate for the event-style GetNetworkTraceSettings call; it stays Nothing until
    ''' the first Async call creates it, and later calls reuse that delegate.
    ''' </summary>
    Private GetNetworkTraceSettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Created on the first GetDHCPLeasesStatusAsync call and reused afterwards; InvokeAsync
    ''' receives it as the routine to run when the reply arrives.
    ''' </summary>
    Private GetDHCPLeasesStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazily bound to OnGetWirelessPortsStatusOperationCompleted, in the same pattern as the other
    ''' completion fields in this class.
    ''' </summary>
    Private GetWirelessPortsStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for the per-device variant that takes a macAddress argument; it is kept
    ''' separate from the plain variant's field so each operation raises its own event.
    ''' </summary>
    Private ControlledNetworkGetWirelessPortsStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound on first use to OnGetWirelessAssociatedClientStatusOperationCompleted.
    ''' </summary>
    Private GetWirelessAssociatedClientStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Per-entity variant's completion delegate; it is separate from the unscoped client-status
    ''' field.
    ''' </summary>
    Private ControlledNetworkGetWirelessAssociatedClientStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound on first use to OnGetWirelessAssociatedClientDataRatesOperationCompleted.
    ''' </summary>
    Private GetWirelessAssociatedClientDataRatesOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Per-entity data-rates completion delegate; it is created lazily like the others.
    ''' </summary>
    Private ControlledNetworkGetWirelessAssociatedClientDataRatesOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound on first use to OnGetInterfaceStatusOperationCompleted.
    ''' </summary>
    Private GetInterfaceStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Per-entity interface-status completion delegate; it is created lazily like the others.
    ''' </summary>
    Private ControlledNetworkGetInterfaceStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Function EndGetNetworkTraceSettings(ByVal asyncResult As System.IAsyncResult, ByRef url As String, ByRef timeout As Integer, ByRef numberOfPackets As Integer, ByRef packetSize As Integer, ByRef filter As String) As NetworkTraceMode
        ' EndInvoke waits for the call started by the matching Begin call and rethrows any
        ' transport or SOAP fault here. The reply array holds the return value in slot 0 and the
        ' five out values in slots 1 to 5, in declaration order.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The ByRef arguments are assigned before the return value is read, so the caller's
        ' variables are filled even though the function result is produced last. A reordered
        ' response schema would shift these indexes.
        url = CType(results(1),String)
        ' With Option Strict Off, CType converts the boxed slot to Integer; the slot order must
        ' stay aligned with the response element order.
        timeout = CType(results(2),Integer)
        numberOfPackets = CType(results(3),Integer)
        packetSize = CType(results(4),Integer)
        filter = CType(results(5),String)
        ' Slot 0 carries the enum return value. For example, a reply of {mode, "u", 30, 100, 64,
        ' "f"} yields mode, and url becomes "u", timeout 30, numberOfPackets 100, packetSize 64
        ' and filter "f".
        Return CType(results(0),NetworkTraceMode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetNetworkTraceSettingsAsync()
        ' Forwards Nothing as userState. The completion event then cannot tell overlapping calls
        ' apart, so callers that start several calls should use the other overload with distinct
        ' state objects.
        Me.GetNetworkTraceSettingsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetNetworkTraceSettingsAsync(ByVal userState As Object)
        ' The delegate is created once per instance and cached; the check avoids building a new
        ' delegate on every call.
        If (Me.GetNetworkTraceSettingsOperationCompleted Is Nothing) Then
            Me.GetNetworkTraceSettingsOperationCompleted = AddressOf Me.OnGetNetworkTraceSettingsOperationCompleted
        End If
        ' New Object(-1) {} is an empty array because this operation sends no input parameters.
        ' InvokeAsync runs the callback through the synchronization context captured at the call,
        ' which for a UI caller is the UI thread.
        Me.InvokeAsync("GetNetworkTraceSettings", New Object(-1) {}, Me.GetNetworkTraceSettingsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the event-style call finishes; arg is the InvokeCompletedEventArgs produced by the
    ''' base class.
    ''' </summary>
    Private Sub OnGetNetworkTraceSettingsOperationCompleted(ByVal arg As Object)
        ' Tests the event's backing field. With no subscribers the reply is dropped, including any
        ' Error it carries, so failures go unseen unless a handler is attached.
        If (Not (Me.GetNetworkTraceSettingsCompletedEvent) Is Nothing) Then
            ' The cast is required because SendOrPostCallback passes its state as Object.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array, the error, the cancellation flag and the caller's
            ' userState into the operation-specific event arguments unchanged.
            RaiseEvent GetNetworkTraceSettingsCompleted(Me, New GetNetworkTraceSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDHCPLeasesStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDHCPLeasesStatus() As <System.Xml.Serialization.XmlArrayItemAttribute("item"),  _
        System.Xml.Serialization.XmlArrayAttribute("result")> GetDHCPLeasesStatusResponseResult()
        ' Invoke blocks until the reply arrives and locates this method by its name to read its
        ' SOAP attributes. The string must therefore match the method's own name, and renaming one
        ' without the other breaks the call.
        Dim results() As Object = Me.Invoke("GetDHCPLeasesStatus", New Object(-1) {})
        ' Slot 0 holds the deserialized array; the attributes on the return type map a "result"
        ' wrapper element whose children are "item" elements into this array.
        Return CType(results(0),GetDHCPLeasesStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetDHCPLeasesStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and returns at once. The callback, if given,
        ' fires on completion, and the IAsyncResult must later be passed to
        ' EndGetDHCPLeasesStatus.
        Return Me.BeginInvoke("GetDHCPLeasesStatus", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDHCPLeasesStatus(ByVal asyncResult As System.IAsyncResult) As GetDHCPLeasesStatusResponseResult()
        ' Blocks if the call has not yet finished; faults raised during the request surface here
        ' rather than in the Begin call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Slot 0 is read in the same way as in the blocking call, so both styles return identical
        ' data.
        Return CType(results(0),GetDHCPLeasesStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDHCPLeasesStatusAsync()
        ' This is the convenience overload with no user state; see the overload below for how
        ' completion is routed.
        Me.GetDHCPLeasesStatusAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDHCPLeasesStatusAsync(ByVal userState As Object)
        ' The delegate is cached on first use, so repeated Async calls share one callback target.
        If (Me.GetDHCPLeasesStatusOperationCompleted Is Nothing) Then
            Me.GetDHCPLeasesStatusOperationCompleted = AddressOf Me.OnGetDHCPLeasesStatusOperationCompleted
        End If
        ' Raises GetDHCPLeasesStatusCompleted through the cached delegate once the reply arrives.
        Me.InvokeAsync("GetDHCPLeasesStatus", New Object(-1) {}, Me.GetDHCPLeasesStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDHCPLeasesStatusOperationCompleted(ByVal arg As Object)
        ' Without a subscribed handler, nothing happens and the result is discarded.
        If (Not (Me.GetDHCPLeasesStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event args receive the full Results array; the lease array itself sits in its
            ' slot 0.
            RaiseEvent GetDHCPLeasesStatusCompleted(Me, New GetDHCPLeasesStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessPortsStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWirelessPortsStatus() As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> GetWirelessPortsStatusResponseResult()
        ' Blocking call with no arguments; the empty array matches the empty wrapped request
        ' element.
        Dim results() As Object = Me.Invoke("GetWirelessPortsStatus", New Object(-1) {})
        ' Slot 0 is cast to the port-status item array; an error reply throws inside Invoke before
        ' this line runs.
        Return CType(results(0),GetWirelessPortsStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetWirelessPortsStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same request as the blocking version, started asynchronously; pair it with
        ' EndGetWirelessPortsStatus.
        Return Me.BeginInvoke("GetWirelessPortsStatus", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWirelessPortsStatus(ByVal asyncResult As System.IAsyncResult) As GetWirelessPortsStatusResponseResult()
        ' EndInvoke blocks until completion and rethrows any error from the request.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetWirelessPortsStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWirelessPortsStatusAsync()
        ' Starts the event-style call with Nothing as its user state.
        Me.GetWirelessPortsStatusAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWirelessPortsStatusAsync(ByVal userState As Object)
        ' The completion delegate is created only when the field is still Nothing.
        If (Me.GetWirelessPortsStatusOperationCompleted Is Nothing) Then
            Me.GetWirelessPortsStatusOperationCompleted = AddressOf Me.OnGetWirelessPortsStatusOperationCompleted
        End If
        ' The result is delivered through GetWirelessPortsStatusCompleted, not returned from this
        ' Sub.
        Me.InvokeAsync("GetWirelessPortsStatus", New Object(-1) {}, Me.GetWirelessPortsStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWirelessPortsStatusOperationCompleted(ByVal arg As Object)
        ' Only raises the event when at least one handler is attached.
        If (Not (Me.GetWirelessPortsStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the base-class completion data into the typed event arguments for this
            ' operation.
            RaiseEvent GetWirelessPortsStatusCompleted(Me, New GetWirelessPortsStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetWirelessPor"& _ 
        "tsStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetWirelessPortsStatus(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String) As <System.Xml.Serialization.XmlArrayItemAttribute("item"),  _
        System.Xml.Serialization.XmlArrayAttribute("result")> ControlledNetworkGetWirelessPortsStatusResponseResult()
        ' The single argument goes in slot 0 of the request array. Because of IsNullable on the
        ' parameter, passing Nothing sends the element marked as nil instead of leaving it out.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetWirelessPortsStatus", New Object() {macAddress})
        ' The reply's slot 0 holds the items for the given macAddress.
        Return CType(results(0),ControlledNetworkGetWirelessPortsStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetWirelessPortsStatus(ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array must keep the same single-slot layout as the blocking call, or the
        ' request body would not match the operation.
        Return Me.BeginInvoke("ControlledNetworkGetWirelessPortsStatus", New Object() {macAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetWirelessPortsStatus(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetWirelessPortsStatusResponseResult()
        ' Pass the IAsyncResult returned by the Begin call above; this blocks until that call
        ' completes.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetWirelessPortsStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetWirelessPortsStatusAsync(ByVal macAddress As String)
        ' Forwards macAddress with Nothing as user state.
        Me.ControlledNetworkGetWirelessPortsStatusAsync(macAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetWirelessPortsStatusAsync(ByVal macAddress As String, ByVal userState As Object)
        ' The delegate is created once and reused for every later call on this instance.
        If (Me.ControlledNetworkGetWirelessPortsStatusOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetWirelessPortsStatusOperationCompleted = AddressOf Me.OnControlledNetworkGetWirelessPortsStatusOperationCompleted
        End If
        ' Sends macAddress as the only request parameter; the reply is delivered through
        ' ControlledNetworkGetWirelessPortsStatusCompleted.
        Me.InvokeAsync("ControlledNetworkGetWirelessPortsStatus", New Object() {macAddress}, Me.ControlledNetworkGetWirelessPortsStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetWirelessPortsStatusOperationCompleted(ByVal arg As Object)
        ' Skips work when no handler is subscribed.
        If (Not (Me.ControlledNetworkGetWirelessPortsStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Builds the typed event args from the base-class completion values.
            RaiseEvent ControlledNetworkGetWirelessPortsStatusCompleted(Me, New ControlledNetworkGetWirelessPortsStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessAssociatedClientStat"& _ 
        "us", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWirelessAssociatedClientStatus() As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> GetWirelessAssociatedClientStatusResponseResult()
        Dim results() As Object = Me.Invoke("GetWirelessAssociatedClientStatus", New Object(-1) {})
        Return CType(results(0),GetWirelessAssociatedClientStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetWirelessAssociatedClientStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWirelessAssociatedClientStatus", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWirelessAssociatedClientStatus(ByVal asyncResult As System.IAsyncResult) As GetWirelessAssociatedClientStatusResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetWirelessAssociatedClientStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWirelessAssociatedClientStatusAsync()
        Me.GetWirelessAssociatedClientStatusAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWirelessAssociatedClientStatusAsync(ByVal userState As Object)
        If (Me.GetWirelessAssociatedClientStatusOperationCompleted Is Nothing) Then
            Me.GetWirelessAssociatedClientStatusOperationCompleted = AddressOf Me.OnGetWirelessAssociatedClientStatusOperationCompleted
        End If
        Me.InvokeAsync("GetWirelessAssociatedClientStatus", New Object(-1) {}, Me.GetWirelessAssociatedClientStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWirelessAssociatedClientStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWirelessAssociatedClientStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetWirelessAssociatedClientStatusCompleted(Me, New GetWirelessAssociatedClientStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetWirelessAsso"& _ 
        "ciatedClientStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetWirelessAssociatedClientStatus(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> ControlledNetworkGetWirelessAssociatedClientStatusResponseResult()
        ' Sends entityName as the only wrapped parameter; Nothing is serialized as a nil element
        ' because of IsNullable.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetWirelessAssociatedClientStatus", New Object() {entityName})
        ' Casts slot 0 to the per-entity client-status item array.
        Return CType(results(0),ControlledNetworkGetWirelessAssociatedClientStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetWirelessAssociatedClientStatus(ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form of the same request; keep the argument order identical to the blocking
        ' call.
        Return Me.BeginInvoke("ControlledNetworkGetWirelessAssociatedClientStatus", New Object() {entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetWirelessAssociatedClientStatus(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetWirelessAssociatedClientStatusResponseResult()
        ' Completes the call begun above and rethrows any failure from it.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetWirelessAssociatedClientStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetWirelessAssociatedClientStatusAsync(ByVal entityName As String)
        ' Overload without user state; it delegates to the two-argument form.
        Me.ControlledNetworkGetWirelessAssociatedClientStatusAsync(entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetWirelessAssociatedClientStatusAsync(ByVal entityName As String, ByVal userState As Object)
        ' Lazy, one-time binding of the completion delegate.
        If (Me.ControlledNetworkGetWirelessAssociatedClientStatusOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetWirelessAssociatedClientStatusOperationCompleted = AddressOf Me.OnControlledNetworkGetWirelessAssociatedClientStatusOperationCompleted
        End If
        ' Starts the request with entityName as its only parameter and routes the reply to the
        ' handler below.
        Me.InvokeAsync("ControlledNetworkGetWirelessAssociatedClientStatus", New Object() {entityName}, Me.ControlledNetworkGetWirelessAssociatedClientStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetWirelessAssociatedClientStatusOperationCompleted(ByVal arg As Object)
        ' Reads the event's backing field to see whether anyone is listening.
        If (Not (Me.ControlledNetworkGetWirelessAssociatedClientStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises the event with the results, error, cancellation flag and user state of this
            ' call.
            RaiseEvent ControlledNetworkGetWirelessAssociatedClientStatusCompleted(Me, New ControlledNetworkGetWirelessAssociatedClientStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessAssociatedClientData"& _ 
        "Rates", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWirelessAssociatedClientDataRates() As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> GetWirelessAssociatedClientDataRatesResponseResult()
        ' Parameterless blocking request; Invoke finds the SOAP action through this method's
        ' attribute, looked up by the name string.
        Dim results() As Object = Me.Invoke("GetWirelessAssociatedClientDataRates", New Object(-1) {})
        ' Slot 0 holds the data-rate items that were deserialized from the "result" and "item"
        ' elements.
        Return CType(results(0),GetWirelessAssociatedClientDataRatesResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetWirelessAssociatedClientDataRates(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start of the same request; finish it with
        ' EndGetWirelessAssociatedClientDataRates.
        Return Me.BeginInvoke("GetWirelessAssociatedClientDataRates", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWirelessAssociatedClientDataRates(ByVal asyncResult As System.IAsyncResult) As GetWirelessAssociatedClientDataRatesResponseResult()
        ' Blocks until the started call ends and surfaces its errors.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetWirelessAssociatedClientDataRatesResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWirelessAssociatedClientDataRatesAsync()
        ' Starts the event-style call with Nothing as the user state.
        Me.GetWirelessAssociatedClientDataRatesAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWirelessAssociatedClientDataRatesAsync(ByVal userState As Object)
        ' Creates the completion delegate only on the first call.
        If (Me.GetWirelessAssociatedClientDataRatesOperationCompleted Is Nothing) Then
            Me.GetWirelessAssociatedClientDataRatesOperationCompleted = AddressOf Me.OnGetWirelessAssociatedClientDataRatesOperationCompleted
        End If
        ' The reply arrives later through GetWirelessAssociatedClientDataRatesCompleted.
        Me.InvokeAsync("GetWirelessAssociatedClientDataRates", New Object(-1) {}, Me.GetWirelessAssociatedClientDataRatesOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWirelessAssociatedClientDataRatesOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the completion is dropped.
        If (Not (Me.GetWirelessAssociatedClientDataRatesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw completion values into the typed event arguments.
            RaiseEvent GetWirelessAssociatedClientDataRatesCompleted(Me, New GetWirelessAssociatedClientDataRatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetWirelessAsso"& _ 
        "ciatedClientDataRates", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetWirelessAssociatedClientDataRates(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> ControlledNetworkGetWirelessAssociatedClientDataRatesResponseResult()
        ' entityName fills the only request slot; because of IsNullable, Nothing becomes a nil
        ' element rather than an absent one.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetWirelessAssociatedClientDataRates", New Object() {entityName})
        ' Returns slot 0 cast to the per-entity data-rate item array.
        Return CType(results(0),ControlledNetworkGetWirelessAssociatedClientDataRatesResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetWirelessAssociatedClientDataRates(ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the per-entity data-rate call; keep the argument array layout identical to
        ' the blocking call.
        Return Me.BeginInvoke("ControlledNetworkGetWirelessAssociatedClientDataRates", New Object() {entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetWirelessAssociatedClientDataRates(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetWirelessAssociatedClientDataRatesResponseResult()
        ' Must receive the IAsyncResult from the matching Begin call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetWirelessAssociatedClientDataRatesResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetWirelessAssociatedClientDataRatesAsync(ByVal entityName As String)
        ' Forwards entityName with Nothing as the user state.
        Me.ControlledNetworkGetWirelessAssociatedClientDataRatesAsync(entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetWirelessAssociatedClientDataRatesAsync(ByVal entityName As String, ByVal userState As Object)
        ' The cached delegate keeps a single callback target per instance.
        If (Me.ControlledNetworkGetWirelessAssociatedClientDataRatesOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetWirelessAssociatedClientDataRatesOperationCompleted = AddressOf Me.OnControlledNetworkGetWirelessAssociatedClientDataRatesOperationCompleted
        End If
        ' Starts the request; the outcome is delivered through
        ' ControlledNetworkGetWirelessAssociatedClientDataRatesCompleted.
        Me.InvokeAsync("ControlledNetworkGetWirelessAssociatedClientDataRates", New Object() {entityName}, Me.ControlledNetworkGetWirelessAssociatedClientDataRatesOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetWirelessAssociatedClientDataRatesOperationCompleted(ByVal arg As Object)
        ' Raises nothing when the event has no subscribers.
        If (Not (Me.ControlledNetworkGetWirelessAssociatedClientDataRatesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the completion values into the operation's typed event arguments.
            RaiseEvent ControlledNetworkGetWirelessAssociatedClientDataRatesCompleted(Me, New ControlledNetworkGetWirelessAssociatedClientDataRatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetInterfaceStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetInterfaceStatus() As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> GetInterfaceStatusResponseResult()
        ' Blocking request with an empty parameter array; faults are thrown from Invoke.
        Dim results() As Object = Me.Invoke("GetInterfaceStatus", New Object(-1) {})
        ' Slot 0 holds the interface-status item array.
        Return CType(results(0),GetInterfaceStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetInterfaceStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start; complete it with EndGetInterfaceStatus using the returned
        ' IAsyncResult.
        Return Me.BeginInvoke("GetInterfaceStatus", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetInterfaceStatus(ByVal asyncResult As System.IAsyncResult) As GetInterfaceStatusResponseResult()
        ' Waits for the call to finish and rethrows any failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetInterfaceStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetInterfaceStatusAsync()
        ' Starts the event-style call with no user state.
        Me.GetInterfaceStatusAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetInterfaceStatusAsync(ByVal userState As Object)
        ' Binds the completion delegate on first use only.
        If (Me.GetInterfaceStatusOperationCompleted Is Nothing) Then
            Me.GetInterfaceStatusOperationCompleted = AddressOf Me.OnGetInterfaceStatusOperationCompleted
        End If
        ' The reply is reported through GetInterfaceStatusCompleted once it arrives.
        Me.InvokeAsync("GetInterfaceStatus", New Object(-1) {}, Me.GetInterfaceStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetInterfaceStatusOperationCompleted(ByVal arg As Object)
        ' Checks for subscribers before building the event arguments.
        If (Not (Me.GetInterfaceStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the raw results, error, cancellation flag and user state to the typed event
            ' arguments.
            RaiseEvent GetInterfaceStatusCompleted(Me, New GetInterfaceStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetInterfaceSt"& _ 
        "atus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetInterfaceStatus(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> ControlledNetworkGetInterfaceStatusResponseResult()
        ' entityName is the single wrapped parameter; Nothing is sent as a nil element because of
        ' IsNullable.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetInterfaceStatus", New Object() {entityName})
        ' Slot 0 is cast to the per-entity interface-status item array.
        Return CType(results(0),ControlledNetworkGetInterfaceStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetInterfaceStatus(ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the per-entity interface-status call; the argument layout matches the
        ' blocking call.
        Return Me.BeginInvoke("ControlledNetworkGetInterfaceStatus", New Object() {entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetInterfaceStatus(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetInterfaceStatusResponseResult()
        ' Ends the call started above; errors surface here, not in the Begin call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetInterfaceStatusResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetInterfaceStatusAsync(ByVal entityName As String)
        ' Forwards entityName with Nothing as the user state.
        Me.ControlledNetworkGetInterfaceStatusAsync(entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetInterfaceStatusAsync(ByVal entityName As String, ByVal userState As Object)
        ' The completion delegate is created lazily and reused afterwards.
        If (Me.ControlledNetworkGetInterfaceStatusOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetInterfaceStatusOperationCompleted = AddressOf Me.OnControlledNetworkGetInterfaceStatusOperationCompleted
        End If
        ' Sends entityName and routes the reply to
        ' OnControlledNetworkGetInterfaceStatusOperationCompleted.
        Me.InvokeAsync("ControlledNetworkGetInterfaceStatus", New Object() {entityName}, Me.ControlledNetworkGetInterfaceStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetInterfaceStatusOperationCompleted(ByVal arg As Object)
        ' Raises the event only when a handler is attached; otherwise the result is lost.
        If (Not (Me.ControlledNetworkGetInterfaceStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Builds the typed event args from the completion values and raises the event with
            ' this instance as sender.
            RaiseEvent ControlledNetworkGetInterfaceStatusCompleted(Me, New ControlledNetworkGetInterfaceStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
