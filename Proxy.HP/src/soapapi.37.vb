' Wraps SOAP operations that read and change settings of a named virtual SC, and offers each one
' in up to four calling styles built on the base class's Invoke, BeginInvoke/EndInvoke and
' InvokeAsync. The blocking methods and the End methods unpack the object array that the base
' class returns: the declared return element is at index 0, and any second response element is at
' index 1. The ...Async overloads lazily store one SendOrPostCallback per operation in the private
' fields and route completion to a private handler. That handler wraps the raw
' InvokeCompletedEventArgs and raises the matching Completed event only when something is
' subscribed. Each Begin call must be paired with its End call on the same IAsyncResult to get the
' result or see the error, and Option Strict Off lets CType unbox the Object slots.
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
    ''' Delegate cache for the event-based GetVirtualSCPSK call. It stays Nothing until the first
    ''' GetVirtualSCPSKAsync, then that same delegate is reused for every later call instead of a
    ''' new one being built each time.
    ''' </summary>
    Private GetVirtualSCPSKOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazy delegate cache, used by UpdateVirtualSCWPAAtMSCAsync.
    ''' </summary>
    Private UpdateVirtualSCWPAAtMSCOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazy delegate cache for GetVirtualSCWPAAtMSCAsync; it is set once and then shared by all
    ''' later calls on this instance.
    ''' </summary>
    Private GetVirtualSCWPAAtMSCOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazy delegate cache for UpdateVirtualSCSSIDAsync.
    ''' </summary>
    Private UpdateVirtualSCSSIDOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazy delegate cache for GetVirtualSCSSIDAsync.
    ''' </summary>
    Private GetVirtualSCSSIDOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazy delegate cache for UpdateVirtualSCBeaconAsync.
    ''' </summary>
    Private UpdateVirtualSCBeaconOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazy delegate cache for GetVirtualSCBeaconAsync, whose completion carries two result slots.
    ''' </summary>
    Private GetVirtualSCBeaconOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazy delegate cache for UpdateVirtualSCDataRateAsync.
    ''' </summary>
    Private UpdateVirtualSCDataRateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazy delegate cache for GetVirtualSCDataRateAsync.
    ''' </summary>
    Private GetVirtualSCDataRateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazy delegate cache for UpdateVirtualSCBroadcastAsync, the last operation in this part of
    ''' the class.
    ''' </summary>
    Private UpdateVirtualSCBroadcastOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Function BeginGetVirtualSCPSK(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the request without blocking, sending only the name. callback runs when the reply
        ' arrives, and asyncState comes back as the AsyncState of the returned IAsyncResult.
        Return Me.BeginInvoke("GetVirtualSCPSK", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCPSK(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke waits if the reply has not arrived yet. It rethrows any SOAP fault or
        ' transport error from the call here, not in BeginGetVirtualSCPSK.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Slot 0 is the single response element. With Option Strict Off, CType converts the Object
        ' to String, and Nothing stays Nothing.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCPSKAsync(ByVal vscName As String)
        ' Passing Nothing as userState means the Completed event reports a UserState of Nothing,
        ' so concurrent calls can't be told apart by it.
        Me.GetVirtualSCPSKAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCPSKAsync(ByVal vscName As String, ByVal userState As Object)
        ' The check makes the delegate get built only on the first async call; after that the
        ' cached field is reused as is.
        If (Me.GetVirtualSCPSKOperationCompleted Is Nothing) Then
            Me.GetVirtualSCPSKOperationCompleted = AddressOf Me.OnGetVirtualSCPSKOperationCompleted
        End If
        ' InvokeAsync returns at once. When the call ends, the base class posts the cached
        ' callback to the synchronization context captured now, so a call made from a UI thread
        ' completes back on that thread.
        Me.InvokeAsync("GetVirtualSCPSK", New Object() {vscName}, Me.GetVirtualSCPSKOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs on the posted context when GetVirtualSCPSKAsync finishes.
    ''' </summary>
    Private Sub OnGetVirtualSCPSKOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the outcome of the call, including any error, is dropped without
        ' notice.
        If (Not (Me.GetVirtualSCPSKCompletedEvent) Is Nothing) Then
            ' The base class hands this callback an InvokeCompletedEventArgs, which carries the
            ' raw results array along with the error, the cancel flag and the user state.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed whole to the typed event args. The error is reported here instead
            ' of thrown, so handlers should check Error and Cancelled before using the value.
            RaiseEvent GetVirtualSCPSKCompleted(Me, New GetVirtualSCPSKCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCWPAAtMSC", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCWPAAtMSC(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal wpaAtMSCState As EnabledDisabled)
        ' Blocks until the server replies, and a SOAP fault surfaces as an exception from Invoke.
        ' vscName is marked nillable, so Nothing is sent as an explicit nil element, while the
        ' enum is written by its XML enumeration name. The operation returns nothing, so the
        ' results array is ignored.
        Me.Invoke("UpdateVirtualSCWPAAtMSC", New Object() {vscName, wpaAtMSCState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCWPAAtMSC(ByVal vscName As String, ByVal wpaAtMSCState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array is matched to UpdateVirtualSCWPAAtMSC's parameters by position, so the name
        ' must come first and the state second.
        Return Me.BeginInvoke("UpdateVirtualSCWPAAtMSC", New Object() {vscName, wpaAtMSCState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCWPAAtMSC(ByVal asyncResult As System.IAsyncResult)
        ' There is no result to unpack, but End is still needed to wait for completion and to turn
        ' a fault into an exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCWPAAtMSCAsync(ByVal vscName As String, ByVal wpaAtMSCState As EnabledDisabled)
        ' Forwards with a userState of Nothing.
        Me.UpdateVirtualSCWPAAtMSCAsync(vscName, wpaAtMSCState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCWPAAtMSCAsync(ByVal vscName As String, ByVal wpaAtMSCState As EnabledDisabled, ByVal userState As Object)
        ' Builds the completion delegate once and keeps it in the field.
        If (Me.UpdateVirtualSCWPAAtMSCOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCWPAAtMSCOperationCompleted = AddressOf Me.OnUpdateVirtualSCWPAAtMSCOperationCompleted
        End If
        ' The argument order matches the blocking method, and completion goes to
        ' OnUpdateVirtualSCWPAAtMSCOperationCompleted.
        Me.InvokeAsync("UpdateVirtualSCWPAAtMSC", New Object() {vscName, wpaAtMSCState}, Me.UpdateVirtualSCWPAAtMSCOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the update; it only reports whether the call worked.
    ''' </summary>
    Private Sub OnUpdateVirtualSCWPAAtMSCOperationCompleted(ByVal arg As Object)
        ' The event is raised only when a handler is attached.
        If (Not (Me.UpdateVirtualSCWPAAtMSCCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update returns nothing, so plain AsyncCompletedEventArgs is used and
            ' invokeArgs.Results is not passed on.
            RaiseEvent UpdateVirtualSCWPAAtMSCCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCWPAAtMSC", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCWPAAtMSC(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("wpaAtMSCState")> EnabledDisabled
        ' The response is unwrapped by the base class into an array whose slot 0 is the
        ' wpaAtMSCState element named on the return attribute.
        Dim results() As Object = Me.Invoke("GetVirtualSCWPAAtMSC", New Object() {vscName})
        ' Unboxes slot 0 to EnabledDisabled; the value is not nillable, so a real enum value is
        ' expected.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCWPAAtMSC(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The same single input as the blocking call; the state is read later in
        ' EndGetVirtualSCWPAAtMSC.
        Return Me.BeginInvoke("GetVirtualSCWPAAtMSC", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCWPAAtMSC(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Waits if needed and rethrows a failed call's error.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same slot-0 unpacking as the blocking GetVirtualSCWPAAtMSC.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCWPAAtMSCAsync(ByVal vscName As String)
        ' Convenience overload with no user state.
        Me.GetVirtualSCWPAAtMSCAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCWPAAtMSCAsync(ByVal vscName As String, ByVal userState As Object)
        ' Lazy delegate setup, done once for each instance.
        If (Me.GetVirtualSCWPAAtMSCOperationCompleted Is Nothing) Then
            Me.GetVirtualSCWPAAtMSCOperationCompleted = AddressOf Me.OnGetVirtualSCWPAAtMSCOperationCompleted
        End If
        ' Queues the call and returns immediately; the result arrives through
        ' GetVirtualSCWPAAtMSCCompleted.
        Me.InvokeAsync("GetVirtualSCWPAAtMSC", New Object() {vscName}, Me.GetVirtualSCWPAAtMSCOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCWPAAtMSCOperationCompleted(ByVal arg As Object)
        ' Skips all work when nothing listens for GetVirtualSCWPAAtMSCCompleted.
        If (Not (Me.GetVirtualSCWPAAtMSCCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The results array, holding the state in slot 0, is handed to the typed event args.
            RaiseEvent GetVirtualSCWPAAtMSCCompleted(Me, New GetVirtualSCWPAAtMSCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCSSID", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCSSID(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ssid As String)
        ' Both strings are nillable, so Nothing for either one is sent as an explicit nil element
        ' rather than left out. The order is name, then ssid.
        Me.Invoke("UpdateVirtualSCSSID", New Object() {vscName, ssid})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCSSID(ByVal vscName As String, ByVal ssid As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same positional order as UpdateVirtualSCSSID: name first, then ssid.
        Return Me.BeginInvoke("UpdateVirtualSCSSID", New Object() {vscName, ssid}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCSSID(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update and surfaces any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCSSIDAsync(ByVal vscName As String, ByVal ssid As String)
        ' Forwards with Nothing as the user state.
        Me.UpdateVirtualSCSSIDAsync(vscName, ssid, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCSSIDAsync(ByVal vscName As String, ByVal ssid As String, ByVal userState As Object)
        ' Creates the completion delegate on first use only.
        If (Me.UpdateVirtualSCSSIDOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCSSIDOperationCompleted = AddressOf Me.OnUpdateVirtualSCSSIDOperationCompleted
        End If
        ' Fire-and-notify form of UpdateVirtualSCSSID; any outcome is reported through
        ' UpdateVirtualSCSSIDCompleted.
        Me.InvokeAsync("UpdateVirtualSCSSID", New Object() {vscName, ssid}, Me.UpdateVirtualSCSSIDOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCSSIDOperationCompleted(ByVal arg As Object)
        ' An unobserved update completes silently.
        If (Not (Me.UpdateVirtualSCSSIDCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result travels with the event, only the error, the cancel flag and the user
            ' state.
            RaiseEvent UpdateVirtualSCSSIDCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCSSID", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCSSID(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("ssid", IsNullable:=true)> String
        ' The reply holds one element, ssid, in slot 0.
        Dim results() As Object = Me.Invoke("GetVirtualSCSSID", New Object() {vscName})
        ' The return is marked nillable, so a nil ssid element arrives as Nothing and CType leaves
        ' it Nothing.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCSSID(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only the name; the ssid is collected in EndGetVirtualSCSSID.
        Return Me.BeginInvoke("GetVirtualSCSSID", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCSSID(ByVal asyncResult As System.IAsyncResult) As String
        ' Blocks until done and rethrows a failed call's error.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Converts slot 0 to String; a nil reply gives Nothing.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCSSIDAsync(ByVal vscName As String)
        ' Forwards with no user state.
        Me.GetVirtualSCSSIDAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCSSIDAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is built once and then cached.
        If (Me.GetVirtualSCSSIDOperationCompleted Is Nothing) Then
            Me.GetVirtualSCSSIDOperationCompleted = AddressOf Me.OnGetVirtualSCSSIDOperationCompleted
        End If
        ' Returns at once; the ssid is delivered later inside GetVirtualSCSSIDCompletedEventArgs.
        Me.InvokeAsync("GetVirtualSCSSID", New Object() {vscName}, Me.GetVirtualSCSSIDOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCSSIDOperationCompleted(ByVal arg As Object)
        ' The event is raised only when there is a subscriber.
        If (Not (Me.GetVirtualSCSSIDCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw results, with ssid in slot 0, on to the typed args.
            RaiseEvent GetVirtualSCSSIDCompleted(Me, New GetVirtualSCSSIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCBeacon", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCBeacon(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal dtimCount As Integer, ByVal txPowerAdvertiseState As EnabledDisabled)
        ' Three inputs in this fixed order: name, dtimCount and txPowerAdvertiseState. dtimCount
        ' goes out as given, with no range check here, so any limit is left to the server.
        Me.Invoke("UpdateVirtualSCBeacon", New Object() {vscName, dtimCount, txPowerAdvertiseState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCBeacon(ByVal vscName As String, ByVal dtimCount As Integer, ByVal txPowerAdvertiseState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array order must match UpdateVirtualSCBeacon's parameter order.
        Return Me.BeginInvoke("UpdateVirtualSCBeacon", New Object() {vscName, dtimCount, txPowerAdvertiseState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCBeacon(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the beacon update and rethrows a fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCBeaconAsync(ByVal vscName As String, ByVal dtimCount As Integer, ByVal txPowerAdvertiseState As EnabledDisabled)
        ' Forwards with Nothing as the user state.
        Me.UpdateVirtualSCBeaconAsync(vscName, dtimCount, txPowerAdvertiseState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCBeaconAsync(ByVal vscName As String, ByVal dtimCount As Integer, ByVal txPowerAdvertiseState As EnabledDisabled, ByVal userState As Object)
        ' Lazy creation of the beacon-update delegate.
        If (Me.UpdateVirtualSCBeaconOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCBeaconOperationCompleted = AddressOf Me.OnUpdateVirtualSCBeaconOperationCompleted
        End If
        ' Queues the three-value update; the outcome comes back through
        ' UpdateVirtualSCBeaconCompleted.
        Me.InvokeAsync("UpdateVirtualSCBeacon", New Object() {vscName, dtimCount, txPowerAdvertiseState}, Me.UpdateVirtualSCBeaconOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCBeaconOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when no handler is attached.
        If (Not (Me.UpdateVirtualSCBeaconCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No values come back, only the status.
            RaiseEvent UpdateVirtualSCBeaconCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCBeacon", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCBeacon(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef txPowerAdvertiseState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("dtimCount")> Integer
        ' Only vscName is sent. txPowerAdvertiseState is ByRef because it is an output filled from
        ' the reply, not an input.
        Dim results() As Object = Me.Invoke("GetVirtualSCBeacon", New Object() {vscName})
        ' The reply has two elements: dtimCount in slot 0, as the declared return, and
        ' txPowerAdvertiseState in slot 1. For a reply results {3, state}, this line sets the
        ' ByRef argument from slot 1.
        txPowerAdvertiseState = CType(results(1),EnabledDisabled)
        ' Then slot 0, 3 in that example, is unboxed and returned as dtimCount.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCBeacon(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Takes no out parameter, because the second value exists only after the reply and is read
        ' in EndGetVirtualSCBeacon.
        Return Me.BeginInvoke("GetVirtualSCBeacon", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCBeacon(ByVal asyncResult As System.IAsyncResult, ByRef txPowerAdvertiseState As EnabledDisabled) As Integer
        ' If the call failed, EndInvoke throws here, so the ByRef txPowerAdvertiseState keeps the
        ' caller's value.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same slot layout as GetVirtualSCBeacon: slot 1 holds txPowerAdvertiseState.
        txPowerAdvertiseState = CType(results(1),EnabledDisabled)
        ' Slot 0 holds dtimCount.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCBeaconAsync(ByVal vscName As String)
        ' Forwards with no user state.
        Me.GetVirtualSCBeaconAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCBeaconAsync(ByVal vscName As String, ByVal userState As Object)
        ' Builds the delegate once for each instance.
        If (Me.GetVirtualSCBeaconOperationCompleted Is Nothing) Then
            Me.GetVirtualSCBeaconOperationCompleted = AddressOf Me.OnGetVirtualSCBeaconOperationCompleted
        End If
        ' Both reply values reach the handler together in one results array.
        Me.InvokeAsync("GetVirtualSCBeacon", New Object() {vscName}, Me.GetVirtualSCBeaconOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCBeaconOperationCompleted(ByVal arg As Object)
        ' The reply is dropped when nothing listens for GetVirtualSCBeaconCompleted.
        If (Not (Me.GetVirtualSCBeaconCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carries both slots, so GetVirtualSCBeaconCompletedEventArgs gets dtimCount
            ' and txPowerAdvertiseState from a single array.
            RaiseEvent GetVirtualSCBeaconCompleted(Me, New GetVirtualSCBeaconCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCDataRate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCDataRate(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal minimumRate As RadioSpeed, ByVal maximumRate As RadioSpeed)
        ' The two rates are passed through as given, minimum first and then maximum, matching the
        ' parameter order. Each is written by its enum name.
        Me.Invoke("UpdateVirtualSCDataRate", New Object() {vscName, minimumRate, maximumRate})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCDataRate(ByVal vscName As String, ByVal minimumRate As RadioSpeed, ByVal maximumRate As RadioSpeed, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The positional order must match UpdateVirtualSCDataRate: name, minimumRate, maximumRate.
        Return Me.BeginInvoke("UpdateVirtualSCDataRate", New Object() {vscName, minimumRate, maximumRate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCDataRate(ByVal asyncResult As System.IAsyncResult)
        ' Completes the rate update and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCDataRateAsync(ByVal vscName As String, ByVal minimumRate As RadioSpeed, ByVal maximumRate As RadioSpeed)
        ' Forwards with Nothing as the user state.
        Me.UpdateVirtualSCDataRateAsync(vscName, minimumRate, maximumRate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCDataRateAsync(ByVal vscName As String, ByVal minimumRate As RadioSpeed, ByVal maximumRate As RadioSpeed, ByVal userState As Object)
        ' Lazy delegate creation for rate updates.
        If (Me.UpdateVirtualSCDataRateOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCDataRateOperationCompleted = AddressOf Me.OnUpdateVirtualSCDataRateOperationCompleted
        End If
        ' Queues the update; its outcome is reported through UpdateVirtualSCDataRateCompleted.
        Me.InvokeAsync("UpdateVirtualSCDataRate", New Object() {vscName, minimumRate, maximumRate}, Me.UpdateVirtualSCDataRateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCDataRateOperationCompleted(ByVal arg As Object)
        ' An unobserved rate update finishes silently.
        If (Not (Me.UpdateVirtualSCDataRateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update has no payload, so only the status is reported.
            RaiseEvent UpdateVirtualSCDataRateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCDataRate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCDataRate(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef maximumRate As RadioSpeed) As <System.Xml.Serialization.XmlElementAttribute("minimumRate")> RadioSpeed
        ' The reply carries minimumRate in slot 0, the declared return, and maximumRate in slot 1.
        Dim results() As Object = Me.Invoke("GetVirtualSCDataRate", New Object() {vscName})
        ' maximumRate comes back through the ByRef parameter. Swapping the indexes here and on the
        ' next line would swap the two rates.
        maximumRate = CType(results(1),RadioSpeed)
        ' Returns minimumRate from slot 0.
        Return CType(results(0),RadioSpeed)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCDataRate(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the name is sent; both rates are read in EndGetVirtualSCDataRate.
        Return Me.BeginInvoke("GetVirtualSCDataRate", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCDataRate(ByVal asyncResult As System.IAsyncResult, ByRef maximumRate As RadioSpeed) As RadioSpeed
        ' Throws here on failure, leaving the caller's maximumRate unchanged.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Slot 1 is maximumRate, the same as in the blocking form.
        maximumRate = CType(results(1),RadioSpeed)
        ' Slot 0 is minimumRate.
        Return CType(results(0),RadioSpeed)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCDataRateAsync(ByVal vscName As String)
        ' Forwards with no user state.
        Me.GetVirtualSCDataRateAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCDataRateAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created on first use and reused afterwards.
        If (Me.GetVirtualSCDataRateOperationCompleted Is Nothing) Then
            Me.GetVirtualSCDataRateOperationCompleted = AddressOf Me.OnGetVirtualSCDataRateOperationCompleted
        End If
        ' Both rates arrive later in one results array.
        Me.InvokeAsync("GetVirtualSCDataRate", New Object() {vscName}, Me.GetVirtualSCDataRateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCDataRateOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the rates and any error are discarded.
        If (Not (Me.GetVirtualSCDataRateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the two-slot results array to GetVirtualSCDataRateCompletedEventArgs.
            RaiseEvent GetVirtualSCDataRateCompleted(Me, New GetVirtualSCDataRateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCBroadcast", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCBroadcast(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Sends the name and a single state. Like the other updates, it blocks and throws on a
        ' fault.
        Me.Invoke("UpdateVirtualSCBroadcast", New Object() {vscName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCBroadcast(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The order is name first, then state.
        Return Me.BeginInvoke("UpdateVirtualSCBroadcast", New Object() {vscName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCBroadcast(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and surfaces any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCBroadcastAsync(ByVal vscName As String, ByVal state As EnabledDisabled)
        ' Forwards with Nothing as the user state.
        Me.UpdateVirtualSCBroadcastAsync(vscName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCBroadcastAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Builds the completion delegate only once.
        If (Me.UpdateVirtualSCBroadcastOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCBroadcastOperationCompleted = AddressOf Me.OnUpdateVirtualSCBroadcastOperationCompleted
        End If
        ' Returns at once; the outcome is reported through UpdateVirtualSCBroadcastCompleted.
        Me.InvokeAsync("UpdateVirtualSCBroadcast", New Object() {vscName, state}, Me.UpdateVirtualSCBroadcastOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCBroadcastOperationCompleted(ByVal arg As Object)
        ' The event is raised only when a handler is attached.
        If (Not (Me.UpdateVirtualSCBroadcastCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Like the other updates, it reports only the error, the cancellation and the user
            ' state.
            RaiseEvent UpdateVirtualSCBroadcastCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
