' Client-side calls to a remote SOAP service that read and change per-virtual-service settings:
' user rate, bandwidth priority, wireless QoS, location-aware content, IP filter state and IP
' filter entries, all sent through the SoapHttpClientProtocol base class. An operation can appear
' in three styles: a blocking call through Invoke, a Begin/End pair built on IAsyncResult, and an
' event-based Async overload that returns at once and later raises a matching Completed event. On
' the event path, control goes from the Async method through InvokeAsync to a private
' On...OperationCompleted handler, which wraps the base class's InvokeCompletedEventArgs and
' raises the public event. The only state the class keeps is one lazily created SendOrPostCallback
' field per operation, shared by every event-based call of that operation on this instance. Get
' operations take their return value from results(0) and fill ByRef outputs from the later slots
' of the same array.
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
    ''' Cached completion callback for event-based GetVirtualSCUserRate calls; it stays Nothing
    ''' until the first Async call creates it, and that one delegate is then reused for every later
    ''' call on this proxy instance.
    ''' </summary>
    Private GetVirtualSCUserRateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Each field below follows the same rule for its own operation and is paired with exactly one
    ''' On...OperationCompleted handler; wiring a field to another operation's handler would raise
    ''' the wrong event.
    ''' </summary>
    Private UpdateVirtualSCBandwidthControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCBandwidthControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCWirelessQoSOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCWirelessQoSOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCLocationAwareOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCLocationAwareOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCIPFiltersStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCIPFiltersStateOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Function BeginGetVirtualSCUserRate(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the call without blocking. The object array must list the inputs in the order of
        ' the SOAP method's parameters, because they are serialized by position, and the operation
        ' name string must match the attributed method, since the base class finds the SOAP
        ' metadata by that name.
        Return Me.BeginInvoke("GetVirtualSCUserRate", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCUserRate(ByVal asyncResult As System.IAsyncResult, ByRef rxRate As Integer, ByRef txRate As Integer) As EnabledDisabled
        ' EndInvoke blocks until the call finishes and rethrows any failure from it, such as a
        ' SOAP fault, so the casts below run only on a successful response.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The results array holds the return value at index 0 and the ByRef outputs after it in
        ' declaration order: state, rxRate and txRate map to results(0), results(1) and
        ' results(2). Both rates are Integer, so swapping these two indices would still compile
        ' but would silently exchange the values.
        rxRate = CType(results(1),Integer)
        txRate = CType(results(2),Integer)
        ' The EnabledDisabled state is the function result, read last but stored first in the
        ' array.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCUserRateAsync(ByVal vscName As String)
        ' Passing Nothing as the user state means the completed event reports UserState as
        ' Nothing, so the caller cannot tell overlapping calls apart or name one of them in
        ' CancelAsync.
        Me.GetVirtualSCUserRateAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCUserRateAsync(ByVal vscName As String, ByVal userState As Object)
        ' The callback is created on first use and then kept; proxies that never use the event
        ' path never allocate it.
        If (Me.GetVirtualSCUserRateOperationCompleted Is Nothing) Then
            Me.GetVirtualSCUserRateOperationCompleted = AddressOf Me.OnGetVirtualSCUserRateOperationCompleted
        End If
        ' InvokeAsync returns at once; when the response arrives, the base class calls the cached
        ' callback with an InvokeCompletedEventArgs, posted through the synchronization context
        ' captured when this call started.
        Me.InvokeAsync("GetVirtualSCUserRate", New Object() {vscName}, Me.GetVirtualSCUserRateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs once for each finished event-based call, whether it succeeded, failed or was cancelled.
    ''' </summary>
    Private Sub OnGetVirtualSCUserRateOperationCompleted(ByVal arg As Object)
        ' GetVirtualSCUserRateCompletedEvent is the hidden delegate field that Visual Basic
        ' generates for the event; when no handler is attached, the outcome, including any error,
        ' is dropped without notice.
        If (Not (Me.GetVirtualSCUserRateCompletedEvent) Is Nothing) Then
            ' The base class passes its callback an InvokeCompletedEventArgs, so this cast expects
            ' exactly that type.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed whole so the event args can expose the state and both rates; Error
            ' and Cancelled are forwarded too, so subscribers must check them before reading any
            ' result.
            RaiseEvent GetVirtualSCUserRateCompleted(Me, New GetVirtualSCUserRateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCBandwidthControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCBandwidthControl(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal priority As TrafficPriority)
        ' Blocks until the server replies; with no return value, success means only that no
        ' exception was thrown. A Nothing vscName is still sent, as a nil element, because the
        ' parameter is marked IsNullable.
        Me.Invoke("UpdateVirtualSCBandwidthControl", New Object() {vscName, priority})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCBandwidthControl(ByVal vscName As String, ByVal priority As TrafficPriority, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same argument order as the blocking call; callback and asyncState go to the base class
        ' and do not reach the server.
        Return Me.BeginInvoke("UpdateVirtualSCBandwidthControl", New Object() {vscName, priority}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCBandwidthControl(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke is still needed for an operation with no result, because this is where a
        ' failure of the call surfaces as an exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCBandwidthControlAsync(ByVal vscName As String, ByVal priority As TrafficPriority)
        ' Forwards with Nothing as the user state, so the completed event cannot identify which
        ' call it belongs to.
        Me.UpdateVirtualSCBandwidthControlAsync(vscName, priority, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCBandwidthControlAsync(ByVal vscName As String, ByVal priority As TrafficPriority, ByVal userState As Object)
        ' Lazily creates the shared callback the first time this operation is started through the
        ' event path.
        If (Me.UpdateVirtualSCBandwidthControlOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCBandwidthControlOperationCompleted = AddressOf Me.OnUpdateVirtualSCBandwidthControlOperationCompleted
        End If
        ' Argument order here must match the blocking call: vscName first, then priority.
        Me.InvokeAsync("UpdateVirtualSCBandwidthControl", New Object() {vscName, priority}, Me.UpdateVirtualSCBandwidthControlOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Called by the base class when an event-based bandwidth update finishes.
    ''' </summary>
    Private Sub OnUpdateVirtualSCBandwidthControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCBandwidthControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns nothing, so the plain AsyncCompletedEventArgs is enough and
            ' invokeArgs.Results is not passed on.
            RaiseEvent UpdateVirtualSCBandwidthControlCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCBandwidthControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCBandwidthControl(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("priority")> TrafficPriority
        ' In the wrapped response, the element named priority, as set by XmlElementAttribute on
        ' the return type, becomes results(0).
        Dim results() As Object = Me.Invoke("GetVirtualSCBandwidthControl", New Object() {vscName})
        Return CType(results(0),TrafficPriority)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCBandwidthControl(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only vscName is sent; the priority comes back later through
        ' EndGetVirtualSCBandwidthControl.
        Return Me.BeginInvoke("GetVirtualSCBandwidthControl", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCBandwidthControl(ByVal asyncResult As System.IAsyncResult) As TrafficPriority
        ' The single result sits at index 0; any SOAP fault is thrown by EndInvoke before this
        ' cast runs.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),TrafficPriority)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCBandwidthControlAsync(ByVal vscName As String)
        Me.GetVirtualSCBandwidthControlAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCBandwidthControlAsync(ByVal vscName As String, ByVal userState As Object)
        ' The first event-based call creates the callback, and every later call reuses it.
        If (Me.GetVirtualSCBandwidthControlOperationCompleted Is Nothing) Then
            Me.GetVirtualSCBandwidthControlOperationCompleted = AddressOf Me.OnGetVirtualSCBandwidthControlOperationCompleted
        End If
        Me.InvokeAsync("GetVirtualSCBandwidthControl", New Object() {vscName}, Me.GetVirtualSCBandwidthControlOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCBandwidthControlOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the priority read from the server is discarded.
        If (Not (Me.GetVirtualSCBandwidthControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is handed over so the event args can return the priority
            ' from index 0.
            RaiseEvent GetVirtualSCBandwidthControlCompleted(Me, New GetVirtualSCBandwidthControlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCWirelessQoS", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCWirelessQoS(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal priority As TrafficPriority, ByVal diffServ As EnabledDisabled, ByVal wmmAdvertising As EnabledDisabled)
        ' Four inputs go out in this fixed order; diffServ and wmmAdvertising share the
        ' EnabledDisabled type, so swapping them compiles but sends the wrong settings.
        Me.Invoke("UpdateVirtualSCWirelessQoS", New Object() {vscName, priority, diffServ, wmmAdvertising})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCWirelessQoS(ByVal vscName As String, ByVal priority As TrafficPriority, ByVal diffServ As EnabledDisabled, ByVal wmmAdvertising As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Keep this array in step with the blocking call, because the base class serializes the
        ' arguments by position against the attributed method.
        Return Me.BeginInvoke("UpdateVirtualSCWirelessQoS", New Object() {vscName, priority, diffServ, wmmAdvertising}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCWirelessQoS(ByVal asyncResult As System.IAsyncResult)
        ' Completes the asynchronous QoS update and rethrows any error it raised.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCWirelessQoSAsync(ByVal vscName As String, ByVal priority As TrafficPriority, ByVal diffServ As EnabledDisabled, ByVal wmmAdvertising As EnabledDisabled)
        ' Forwards to the overload with a user state, passing Nothing.
        Me.UpdateVirtualSCWirelessQoSAsync(vscName, priority, diffServ, wmmAdvertising, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCWirelessQoSAsync(ByVal vscName As String, ByVal priority As TrafficPriority, ByVal diffServ As EnabledDisabled, ByVal wmmAdvertising As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateVirtualSCWirelessQoSOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCWirelessQoSOperationCompleted = AddressOf Me.OnUpdateVirtualSCWirelessQoSOperationCompleted
        End If
        ' The same four values, in the same order, are used on the event path.
        Me.InvokeAsync("UpdateVirtualSCWirelessQoS", New Object() {vscName, priority, diffServ, wmmAdvertising}, Me.UpdateVirtualSCWirelessQoSOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCWirelessQoSOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when no handler is attached, so an error from this update would then
        ' go unseen.
        If (Not (Me.UpdateVirtualSCWirelessQoSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results are passed on, since the QoS update returns none.
            RaiseEvent UpdateVirtualSCWirelessQoSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCWirelessQoS", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCWirelessQoS(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef diffServ As EnabledDisabled, ByRef wmmAdvertising As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("priority")> TrafficPriority
        ' Only vscName is sent; the response carries three values, which are read below from fixed
        ' positions in the array.
        Dim results() As Object = Me.Invoke("GetVirtualSCWirelessQoS", New Object() {vscName})
        ' results(1) is diffServ and results(2) is wmmAdvertising, in the order of the ByRef
        ' parameters, while results(0) holds the priority return value.
        diffServ = CType(results(1),EnabledDisabled)
        wmmAdvertising = CType(results(2),EnabledDisabled)
        Return CType(results(0),TrafficPriority)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCWirelessQoS(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetVirtualSCWirelessQoS", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCWirelessQoS(ByVal asyncResult As System.IAsyncResult, ByRef diffServ As EnabledDisabled, ByRef wmmAdvertising As EnabledDisabled) As TrafficPriority
        ' Same index layout as the blocking call: 0 is priority, 1 is diffServ, 2 is
        ' wmmAdvertising; both methods must agree with the shape of the server's response.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        diffServ = CType(results(1),EnabledDisabled)
        wmmAdvertising = CType(results(2),EnabledDisabled)
        Return CType(results(0),TrafficPriority)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCWirelessQoSAsync(ByVal vscName As String)
        Me.GetVirtualSCWirelessQoSAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCWirelessQoSAsync(ByVal vscName As String, ByVal userState As Object)
        ' The callback is created once per proxy instance for this operation.
        If (Me.GetVirtualSCWirelessQoSOperationCompleted Is Nothing) Then
            Me.GetVirtualSCWirelessQoSOperationCompleted = AddressOf Me.OnGetVirtualSCWirelessQoSOperationCompleted
        End If
        Me.InvokeAsync("GetVirtualSCWirelessQoS", New Object() {vscName}, Me.GetVirtualSCWirelessQoSOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCWirelessQoSOperationCompleted(ByVal arg As Object)
        ' The check uses the hidden delegate field behind GetVirtualSCWirelessQoSCompleted.
        If (Not (Me.GetVirtualSCWirelessQoSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carries all three QoS values, so the event args can read them by the same
            ' indices used in EndGetVirtualSCWirelessQoS.
            RaiseEvent GetVirtualSCWirelessQoSCompleted(Me, New GetVirtualSCWirelessQoSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCLocationAware", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCLocationAware(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, ByVal contentType As LocationAwareContent)
        ' vscName and groupName are both nullable elements, so Nothing in either is sent as nil;
        ' contentType, an enum, always has a value.
        Me.Invoke("UpdateVirtualSCLocationAware", New Object() {vscName, groupName, contentType})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCLocationAware(ByVal vscName As String, ByVal groupName As String, ByVal contentType As LocationAwareContent, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument order vscName, groupName, contentType must stay the same as in the blocking
        ' call.
        Return Me.BeginInvoke("UpdateVirtualSCLocationAware", New Object() {vscName, groupName, contentType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCLocationAware(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update; any failure is rethrown here rather than in the Begin call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCLocationAwareAsync(ByVal vscName As String, ByVal groupName As String, ByVal contentType As LocationAwareContent)
        ' Forwards with Nothing as the user state.
        Me.UpdateVirtualSCLocationAwareAsync(vscName, groupName, contentType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCLocationAwareAsync(ByVal vscName As String, ByVal groupName As String, ByVal contentType As LocationAwareContent, ByVal userState As Object)
        If (Me.UpdateVirtualSCLocationAwareOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCLocationAwareOperationCompleted = AddressOf Me.OnUpdateVirtualSCLocationAwareOperationCompleted
        End If
        ' Starts the location-aware update on the event path, reusing the cached callback.
        Me.InvokeAsync("UpdateVirtualSCLocationAware", New Object() {vscName, groupName, contentType}, Me.UpdateVirtualSCLocationAwareOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCLocationAwareOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCLocationAwareCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The caller gets only the error, cancellation and user state, because this update
            ' returns no data.
            RaiseEvent UpdateVirtualSCLocationAwareCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCLocationAware", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCLocationAware(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef contentType As LocationAwareContent) As <System.Xml.Serialization.XmlElementAttribute("groupName", IsNullable:=true)> String
        ' The response holds groupName and contentType, unpacked below by position.
        Dim results() As Object = Me.Invoke("GetVirtualSCLocationAware", New Object() {vscName})
        ' contentType, the only ByRef output, comes from results(1); the groupName return is at
        ' results(0) and may be Nothing, since that element is declared nullable.
        contentType = CType(results(1),LocationAwareContent)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCLocationAware(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The asynchronous read sends only vscName, like the blocking call.
        Return Me.BeginInvoke("GetVirtualSCLocationAware", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCLocationAware(ByVal asyncResult As System.IAsyncResult, ByRef contentType As LocationAwareContent) As String
        ' Same layout as the blocking call: groupName at 0 and contentType at 1, so a nil
        ' groupName ends up as Nothing.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        contentType = CType(results(1),LocationAwareContent)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCLocationAwareAsync(ByVal vscName As String)
        Me.GetVirtualSCLocationAwareAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCLocationAwareAsync(ByVal vscName As String, ByVal userState As Object)
        ' The callback is created lazily and reused afterward.
        If (Me.GetVirtualSCLocationAwareOperationCompleted Is Nothing) Then
            Me.GetVirtualSCLocationAwareOperationCompleted = AddressOf Me.OnGetVirtualSCLocationAwareOperationCompleted
        End If
        Me.InvokeAsync("GetVirtualSCLocationAware", New Object() {vscName}, Me.GetVirtualSCLocationAwareOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCLocationAwareOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCLocationAwareCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The args get the raw Results array, with groupName at 0 and contentType at 1.
            RaiseEvent GetVirtualSCLocationAwareCompleted(Me, New GetVirtualSCLocationAwareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCIPFiltersState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCIPFiltersState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Sends the new filter state for the named service; success is only the absence of an
        ' exception.
        Me.Invoke("UpdateVirtualSCIPFiltersState", New Object() {vscName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCIPFiltersState(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two arguments in the same order as the blocking call.
        Return Me.BeginInvoke("UpdateVirtualSCIPFiltersState", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCIPFiltersState(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the asynchronous filter-state update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCIPFiltersStateAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Forwards with Nothing as the user state.
        Me.UpdateVirtualSCIPFiltersStateAsync(vscName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCIPFiltersStateAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateVirtualSCIPFiltersStateOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCIPFiltersStateOperationCompleted = AddressOf Me.OnUpdateVirtualSCIPFiltersStateOperationCompleted
        End If
        ' Starts the filter-state update on the event path with the shared callback.
        Me.InvokeAsync("UpdateVirtualSCIPFiltersState", New Object() {vscName, state}, Me.UpdateVirtualSCIPFiltersStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCIPFiltersStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCIPFiltersStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The plain AsyncCompletedEventArgs is used here because this update has no result.
            RaiseEvent UpdateVirtualSCIPFiltersStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCIPFiltersState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCIPFiltersState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The wrapped response element named state becomes results(0).
        Dim results() As Object = Me.Invoke("GetVirtualSCIPFiltersState", New Object() {vscName})
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCIPFiltersState(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only vscName travels with the request.
        Return Me.BeginInvoke("GetVirtualSCIPFiltersState", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCIPFiltersState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' The state is read from index 0 after EndInvoke has rethrown any failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCIPFiltersStateAsync(ByVal vscName As String)
        Me.GetVirtualSCIPFiltersStateAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCIPFiltersStateAsync(ByVal vscName As String, ByVal userState As Object)
        ' The completion callback is created on the first event-based call.
        If (Me.GetVirtualSCIPFiltersStateOperationCompleted Is Nothing) Then
            Me.GetVirtualSCIPFiltersStateOperationCompleted = AddressOf Me.OnGetVirtualSCIPFiltersStateOperationCompleted
        End If
        Me.InvokeAsync("GetVirtualSCIPFiltersState", New Object() {vscName}, Me.GetVirtualSCIPFiltersStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCIPFiltersStateOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the state read from the server is dropped.
        If (Not (Me.GetVirtualSCIPFiltersStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded so the event args can expose the state from index 0.
            RaiseEvent GetVirtualSCIPFiltersStateCompleted(Me, New GetVirtualSCIPFiltersStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddVirtualSCIPFilter", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddVirtualSCIPFilter(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipMask As String)
        ' Three strings go in this order; all are nullable elements, so Nothing in any of them is
        ' sent as nil rather than rejected here, and the address and mask are passed exactly as
        ' given, with no format check on this side.
        Me.Invoke("AddVirtualSCIPFilter", New Object() {vscName, ipAddress, ipMask})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddVirtualSCIPFilter(ByVal vscName As String, ByVal ipAddress As String, ByVal ipMask As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same argument order as the blocking call, because the base class serializes by position.
        Return Me.BeginInvoke("AddVirtualSCIPFilter", New Object() {vscName, ipAddress, ipMask}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddVirtualSCIPFilter(ByVal asyncResult As System.IAsyncResult)
        ' Completes the asynchronous filter add; a server-side rejection surfaces here as an
        ' exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddVirtualSCIPFilterAsync(ByVal vscName As String, ByVal ipAddress As String, ByVal ipMask As String)
        ' Forwards with Nothing as the user state to the overload that takes one, which starts the
        ' event-based call.
        Me.AddVirtualSCIPFilterAsync(vscName, ipAddress, ipMask, Nothing)
    End Sub
    
End Class
