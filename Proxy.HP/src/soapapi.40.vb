' Wraps a set of remote SOAP operations that read and change authentication and wireless security
' filter settings for a named virtual SC, on top of SoapHttpClientProtocol. Each operation comes
' in three calling styles: a blocking call through Invoke, a Begin/End pair built on IAsyncResult,
' and an event-based Async method that reports back through a Completed event. Arguments go out as
' an Object array in parameter order. Replies come back as an Object array whose slot 0 is the
' return value, followed by the ByRef outputs in declaration order. Begin must be paired with End
' on the same IAsyncResult.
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
    ''' Completion delegate for the event-based HTML authentication read. It starts as Nothing, is
    ''' built on the first Async call, and is then reused, so every later call hands InvokeAsync the
    ''' same delegate instance.
    ''' </summary>
    Private GetVirtualSCHTMLAuthenticationOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Cached completion delegate for the event-based VPN authentication update, created lazily the
    ''' same way.
    ''' </summary>
    Private UpdateVirtualSCVPNAuthenticationOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Cached completion delegate for the event-based VPN authentication read.
    ''' </summary>
    Private GetVirtualSCVPNAuthenticationOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Cached completion delegate for the event-based filter mode update.
    ''' </summary>
    Private UpdateVirtualSCWirelessSecurityFilterModeOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Cached completion delegate for the event-based filter mode read.
    ''' </summary>
    Private GetVirtualSCWirelessSecurityFilterModeOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Cached completion delegate for the event-based filter MAC update.
    ''' </summary>
    Private UpdateVirtualSCWirelessSecurityFilterMACOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Cached completion delegate for the event-based filter MAC read.
    ''' </summary>
    Private GetVirtualSCWirelessSecurityFilterMACOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Cached completion delegate for the event-based custom filter update.
    ''' </summary>
    Private UpdateVirtualSCWirelessSecurityFilterCustomOperationCompleted As System.Threading.SendOrPostCallback

    '''<remarks/>
    Public Function EndGetVirtualSCHTMLAuthentication(ByVal asyncResult As System.IAsyncResult, ByRef localHTMLState As EnabledDisabled, ByRef radiusHTMLState As EnabledDisabled, ByRef authenticationRadiusName As String, ByRef authenticationTimeout As Integer, ByRef radiusAccountingState As EnabledDisabled, ByRef accountingRadiusName As String, ByRef activeDirectoryHTMLState As EnabledDisabled) As EnabledDisabled
        ' EndInvoke blocks until the reply arrives if it has not yet. A SOAP fault or transport
        ' failure is thrown here rather than at Begin time, so callers see errors only when they
        ' call End.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Slots 1 through 7 map to the ByRef outputs in declaration order, and slot 0 is saved for
        ' the return value. With Option Strict Off each CType is checked at run time, and a
        ' mismatched slot throws InvalidCastException.
        localHTMLState = CType(results(1),EnabledDisabled)
        radiusHTMLState = CType(results(2),EnabledDisabled)
        authenticationRadiusName = CType(results(3),String)
        ' The timeout arrives already deserialized as an Integer and is only unboxed here; no
        ' range check is applied.
        authenticationTimeout = CType(results(4),Integer)
        radiusAccountingState = CType(results(5),EnabledDisabled)
        accountingRadiusName = CType(results(6),String)
        activeDirectoryHTMLState = CType(results(7),EnabledDisabled)
        ' The return value is read last, so if an earlier cast throws, the caller receives no
        ' return value even though some ByRef outputs may already be set.
        Return CType(results(0),EnabledDisabled)
    End Function

    '''<remarks/>
    Public Overloads Sub GetVirtualSCHTMLAuthenticationAsync(ByVal vscName As String)
        ' Passes Nothing as userState, so the Completed event's UserState will be Nothing and
        ' handlers cannot tell overlapping calls apart by it.
        Me.GetVirtualSCHTMLAuthenticationAsync(vscName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetVirtualSCHTMLAuthenticationAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is built only once. Repeated Async calls reuse it instead of allocating a
        ' new delegate each time.
        If (Me.GetVirtualSCHTMLAuthenticationOperationCompleted Is Nothing) Then
            Me.GetVirtualSCHTMLAuthenticationOperationCompleted = AddressOf Me.OnGetVirtualSCHTMLAuthenticationOperationCompleted
        End If
        ' InvokeAsync returns at once. The base class later runs the cached callback through the
        ' captured synchronization context, so the Completed event is normally raised on the
        ' thread that started the call.
        Me.InvokeAsync("GetVirtualSCHTMLAuthentication", New Object() {vscName}, Me.GetVirtualSCHTMLAuthenticationOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Receives the InvokeCompletedEventArgs built by the base class and turns it into the typed
    ''' Completed event.
    ''' </summary>
    Private Sub OnGetVirtualSCHTMLAuthenticationOperationCompleted(ByVal arg As Object)
        ' Reads the event's hidden backing field that VB creates for every event. If no handler is
        ' attached, the reply, including any error, is silently dropped.
        If (Not (Me.GetVirtualSCHTMLAuthenticationCompletedEvent) Is Nothing) Then
            ' The cast cannot fail for arguments supplied by InvokeAsync. Calling this routine
            ' directly with anything else would throw InvalidCastException.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands over the whole Results array together with Error, Cancelled and UserState, so
            ' the typed args see the same slot layout the End method unpacks.
            RaiseEvent GetVirtualSCHTMLAuthenticationCompleted(Me, New GetVirtualSCHTMLAuthenticationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCVPNAuthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCVPNAuthentication(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal vpnState As EnabledDisabled, ByVal localVPNState As EnabledDisabled, ByVal radiusVPNState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal authenticationRadiusName As String, ByVal authenticationTimeout As Integer, ByVal radiusAccountingState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal accountingRadiusName As String, ByVal activeDirectoryVPNState As EnabledDisabled)
        ' Blocks until the server answers. The nine values are serialized in this exact order as
        ' wrapped literal child elements. Because the string parameters are marked IsNullable, a
        ' Nothing string is sent as an explicit nil element rather than left out. There is no
        ' reply payload, so success is signalled only by the absence of an exception.
        Me.Invoke("UpdateVirtualSCVPNAuthentication", New Object() {vscName, vpnState, localVPNState, radiusVPNState, authenticationRadiusName, authenticationTimeout, radiusAccountingState, accountingRadiusName, activeDirectoryVPNState})
    End Sub

    '''<remarks/>
    Public Function BeginUpdateVirtualSCVPNAuthentication(ByVal vscName As String, ByVal vpnState As EnabledDisabled, ByVal localVPNState As EnabledDisabled, ByVal radiusVPNState As EnabledDisabled, ByVal authenticationRadiusName As String, ByVal authenticationTimeout As Integer, ByVal radiusAccountingState As EnabledDisabled, ByVal accountingRadiusName As String, ByVal activeDirectoryVPNState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same nine-value payload without blocking. The callback fires when the reply
        ' arrives, and the returned IAsyncResult must later be given to
        ' EndUpdateVirtualSCVPNAuthentication.
        Return Me.BeginInvoke("UpdateVirtualSCVPNAuthentication", New Object() {vscName, vpnState, localVPNState, radiusVPNState, authenticationRadiusName, authenticationTimeout, radiusAccountingState, accountingRadiusName, activeDirectoryVPNState}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndUpdateVirtualSCVPNAuthentication(ByVal asyncResult As System.IAsyncResult)
        ' The reply array is discarded because the update returns nothing. The call is still
        ' needed to finish the request and to surface any fault as an exception.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCVPNAuthenticationAsync(ByVal vscName As String, ByVal vpnState As EnabledDisabled, ByVal localVPNState As EnabledDisabled, ByVal radiusVPNState As EnabledDisabled, ByVal authenticationRadiusName As String, ByVal authenticationTimeout As Integer, ByVal radiusAccountingState As EnabledDisabled, ByVal accountingRadiusName As String, ByVal activeDirectoryVPNState As EnabledDisabled)
        ' Forwards with a Nothing userState, so the completion event cannot identify which call it
        ' belongs to.
        Me.UpdateVirtualSCVPNAuthenticationAsync(vscName, vpnState, localVPNState, radiusVPNState, authenticationRadiusName, authenticationTimeout, radiusAccountingState, accountingRadiusName, activeDirectoryVPNState, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCVPNAuthenticationAsync(ByVal vscName As String, ByVal vpnState As EnabledDisabled, ByVal localVPNState As EnabledDisabled, ByVal radiusVPNState As EnabledDisabled, ByVal authenticationRadiusName As String, ByVal authenticationTimeout As Integer, ByVal radiusAccountingState As EnabledDisabled, ByVal accountingRadiusName As String, ByVal activeDirectoryVPNState As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate on first use and keeps it in the field for later calls.
        If (Me.UpdateVirtualSCVPNAuthenticationOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCVPNAuthenticationOperationCompleted = AddressOf Me.OnUpdateVirtualSCVPNAuthenticationOperationCompleted
        End If
        ' Argument order must match the blocking and Begin versions exactly, because the server
        ' reads the wrapped elements by this layout.
        Me.InvokeAsync("UpdateVirtualSCVPNAuthentication", New Object() {vscName, vpnState, localVPNState, radiusVPNState, authenticationRadiusName, authenticationTimeout, radiusAccountingState, accountingRadiusName, activeDirectoryVPNState}, Me.UpdateVirtualSCVPNAuthenticationOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Converts the base-class completion into the update's Completed event.
    ''' </summary>
    Private Sub OnUpdateVirtualSCVPNAuthenticationOperationCompleted(ByVal arg As Object)
        ' Without a subscriber, a failed update goes unnoticed on the event-based path.
        If (Not (Me.UpdateVirtualSCVPNAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs is enough here because the update has no results to
            ' carry, only Error, Cancelled and UserState.
            RaiseEvent UpdateVirtualSCVPNAuthenticationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCVPNAuthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCVPNAuthentication(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef localVPNState As EnabledDisabled, ByRef radiusVPNState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef authenticationRadiusName As String, ByRef authenticationTimeout As Integer, ByRef radiusAccountingState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef accountingRadiusName As String, ByRef activeDirectoryVPNState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("vpnState")> EnabledDisabled
        ' Synchronous read that sends only the virtual SC name. For example, a reply of eight
        ' values fills localVPNState from slot 1 through activeDirectoryVPNState from slot 7, and
        ' slot 0 becomes the returned vpnState.
        Dim results() As Object = Me.Invoke("GetVirtualSCVPNAuthentication", New Object() {vscName})
        ' Same slot layout as the HTML authentication End method, but with VPN fields. Slot
        ' indexes must follow the order of the ByRef parameters.
        localVPNState = CType(results(1),EnabledDisabled)
        radiusVPNState = CType(results(2),EnabledDisabled)
        authenticationRadiusName = CType(results(3),String)
        ' The timeout is unboxed from slot 4. A server value of another type would fail here with
        ' InvalidCastException.
        authenticationTimeout = CType(results(4),Integer)
        radiusAccountingState = CType(results(5),EnabledDisabled)
        accountingRadiusName = CType(results(6),String)
        activeDirectoryVPNState = CType(results(7),EnabledDisabled)
        ' Slot 0 is the element the return attribute names vpnState, so the overall VPN state
        ' comes back as the function result rather than as a ByRef value.
        Return CType(results(0),EnabledDisabled)
    End Function

    '''<remarks/>
    Public Function BeginGetVirtualSCVPNAuthentication(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read without blocking. Only vscName is sent, and the outputs are collected
        ' later by EndGetVirtualSCVPNAuthentication.
        Return Me.BeginInvoke("GetVirtualSCVPNAuthentication", New Object() {vscName}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndGetVirtualSCVPNAuthentication(ByVal asyncResult As System.IAsyncResult, ByRef localVPNState As EnabledDisabled, ByRef radiusVPNState As EnabledDisabled, ByRef authenticationRadiusName As String, ByRef authenticationTimeout As Integer, ByRef radiusAccountingState As EnabledDisabled, ByRef accountingRadiusName As String, ByRef activeDirectoryVPNState As EnabledDisabled) As EnabledDisabled
        ' Unpacks the delayed reply with the same eight-slot layout as the blocking read, and
        ' throws here if the request failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        localVPNState = CType(results(1),EnabledDisabled)
        radiusVPNState = CType(results(2),EnabledDisabled)
        authenticationRadiusName = CType(results(3),String)
        authenticationTimeout = CType(results(4),Integer)
        radiusAccountingState = CType(results(5),EnabledDisabled)
        accountingRadiusName = CType(results(6),String)
        activeDirectoryVPNState = CType(results(7),EnabledDisabled)
        ' As in the blocking version, slot 0 is returned last, after all seven outputs have been
        ' assigned.
        Return CType(results(0),EnabledDisabled)
    End Function

    '''<remarks/>
    Public Overloads Sub GetVirtualSCVPNAuthenticationAsync(ByVal vscName As String)
        ' Convenience overload that supplies a Nothing userState.
        Me.GetVirtualSCVPNAuthenticationAsync(vscName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetVirtualSCVPNAuthenticationAsync(ByVal vscName As String, ByVal userState As Object)
        ' Lazily creates the completion delegate so repeated reads share one instance.
        If (Me.GetVirtualSCVPNAuthenticationOperationCompleted Is Nothing) Then
            Me.GetVirtualSCVPNAuthenticationOperationCompleted = AddressOf Me.OnGetVirtualSCVPNAuthenticationOperationCompleted
        End If
        ' The reply is not unpacked here. The Results array travels intact to the completion
        ' routine and then to the typed event args.
        Me.InvokeAsync("GetVirtualSCVPNAuthentication", New Object() {vscName}, Me.GetVirtualSCVPNAuthenticationOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises the typed VPN authentication Completed event from the base-class callback.
    ''' </summary>
    Private Sub OnGetVirtualSCVPNAuthenticationOperationCompleted(ByVal arg As Object)
        ' Skips all work when no handler is attached.
        If (Not (Me.GetVirtualSCVPNAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw eight-slot Results along with error and cancellation status to the
            ' event's args type.
            RaiseEvent GetVirtualSCVPNAuthenticationCompleted(Me, New GetVirtualSCVPNAuthenticationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCWirelessSecurityFilterMod"& _ 
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCWirelessSecurityFilterMode(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled, ByVal mode As SecurityFilterMode)
        ' Blocking update of the filter on/off state and mode. XmlSerializer writes both enum
        ' values as their XML names, so each must be a defined member or serialization throws.
        Me.Invoke("UpdateVirtualSCWirelessSecurityFilterMode", New Object() {vscName, state, mode})
    End Sub

    '''<remarks/>
    Public Function BeginUpdateVirtualSCWirelessSecurityFilterMode(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal mode As SecurityFilterMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking version of the mode update. The IAsyncResult must be finished with
        ' EndUpdateVirtualSCWirelessSecurityFilterMode.
        Return Me.BeginInvoke("UpdateVirtualSCWirelessSecurityFilterMode", New Object() {vscName, state, mode}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndUpdateVirtualSCWirelessSecurityFilterMode(ByVal asyncResult As System.IAsyncResult)
        ' Nothing is returned, but this still rethrows any fault from the request.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCWirelessSecurityFilterModeAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal mode As SecurityFilterMode)
        ' Starts the event-based mode update with no userState.
        Me.UpdateVirtualSCWirelessSecurityFilterModeAsync(vscName, state, mode, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCWirelessSecurityFilterModeAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal mode As SecurityFilterMode, ByVal userState As Object)
        ' Builds the completion delegate only on the first call.
        If (Me.UpdateVirtualSCWirelessSecurityFilterModeOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCWirelessSecurityFilterModeOperationCompleted = AddressOf Me.OnUpdateVirtualSCWirelessSecurityFilterModeOperationCompleted
        End If
        ' Sends vscName, state and mode in the same order the blocking call uses.
        Me.InvokeAsync("UpdateVirtualSCWirelessSecurityFilterMode", New Object() {vscName, state, mode}, Me.UpdateVirtualSCWirelessSecurityFilterModeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Turns the base-class completion into the mode update's event.
    ''' </summary>
    Private Sub OnUpdateVirtualSCWirelessSecurityFilterModeOperationCompleted(ByVal arg As Object)
        ' If nobody subscribed, the outcome is discarded.
        If (Not (Me.UpdateVirtualSCWirelessSecurityFilterModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses plain completion args because the update yields no data.
            RaiseEvent UpdateVirtualSCWirelessSecurityFilterModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCWirelessSecurityFilterMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCWirelessSecurityFilterMode(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef mode As SecurityFilterMode) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Reply has two slots: slot 0 is the state, named by the return attribute, and slot 1 is
        ' the mode.
        Dim results() As Object = Me.Invoke("GetVirtualSCWirelessSecurityFilterMode", New Object() {vscName})
        ' The mode is written to the ByRef parameter before the state is returned. A bad mode slot
        ' therefore throws before any state is delivered.
        mode = CType(results(1),SecurityFilterMode)
        ' For example, a reply of {Enabled, X} sets mode to X and returns Enabled.
        Return CType(results(0),EnabledDisabled)
    End Function

    '''<remarks/>
    Public Function BeginGetVirtualSCWirelessSecurityFilterMode(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the mode read with only the virtual SC name as input.
        Return Me.BeginInvoke("GetVirtualSCWirelessSecurityFilterMode", New Object() {vscName}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndGetVirtualSCWirelessSecurityFilterMode(ByVal asyncResult As System.IAsyncResult, ByRef mode As SecurityFilterMode) As EnabledDisabled
        ' Finishes the read and throws here on failure. It uses the same two-slot layout as the
        ' blocking read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        mode = CType(results(1),SecurityFilterMode)
        Return CType(results(0),EnabledDisabled)
    End Function

    '''<remarks/>
    Public Overloads Sub GetVirtualSCWirelessSecurityFilterModeAsync(ByVal vscName As String)
        ' Overload that passes a Nothing userState.
        Me.GetVirtualSCWirelessSecurityFilterModeAsync(vscName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetVirtualSCWirelessSecurityFilterModeAsync(ByVal vscName As String, ByVal userState As Object)
        ' One-time creation of the completion delegate.
        If (Me.GetVirtualSCWirelessSecurityFilterModeOperationCompleted Is Nothing) Then
            Me.GetVirtualSCWirelessSecurityFilterModeOperationCompleted = AddressOf Me.OnGetVirtualSCWirelessSecurityFilterModeOperationCompleted
        End If
        ' The two-slot Results array is passed along unchanged, first to the completion routine
        ' and then to the event args.
        Me.InvokeAsync("GetVirtualSCWirelessSecurityFilterMode", New Object() {vscName}, Me.GetVirtualSCWirelessSecurityFilterModeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises the typed filter mode Completed event.
    ''' </summary>
    Private Sub OnGetVirtualSCWirelessSecurityFilterModeOperationCompleted(ByVal arg As Object)
        ' Without handlers, the reply is ignored.
        If (Not (Me.GetVirtualSCWirelessSecurityFilterModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event args receive the raw Results, where slot 0 is state and slot 1 is mode.
            RaiseEvent GetVirtualSCWirelessSecurityFilterModeCompleted(Me, New GetVirtualSCWirelessSecurityFilterModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCWirelessSecurityFilterMAC", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCWirelessSecurityFilterMAC(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddr As String)
        ' Blocking MAC filter update. The address string is sent as-is with no format check here,
        ' and Nothing is sent as a nil element because of IsNullable.
        Me.Invoke("UpdateVirtualSCWirelessSecurityFilterMAC", New Object() {vscName, macAddr})
    End Sub

    '''<remarks/>
    Public Function BeginUpdateVirtualSCWirelessSecurityFilterMAC(ByVal vscName As String, ByVal macAddr As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking MAC filter update. It pairs with
        ' EndUpdateVirtualSCWirelessSecurityFilterMAC.
        Return Me.BeginInvoke("UpdateVirtualSCWirelessSecurityFilterMAC", New Object() {vscName, macAddr}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndUpdateVirtualSCWirelessSecurityFilterMAC(ByVal asyncResult As System.IAsyncResult)
        ' Completes the request and surfaces any fault. There is no result to read.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCWirelessSecurityFilterMACAsync(ByVal vscName As String, ByVal macAddr As String)
        ' Starts the event-based MAC update with a Nothing userState.
        Me.UpdateVirtualSCWirelessSecurityFilterMACAsync(vscName, macAddr, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCWirelessSecurityFilterMACAsync(ByVal vscName As String, ByVal macAddr As String, ByVal userState As Object)
        ' Creates the shared completion delegate on first use.
        If (Me.UpdateVirtualSCWirelessSecurityFilterMACOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCWirelessSecurityFilterMACOperationCompleted = AddressOf Me.OnUpdateVirtualSCWirelessSecurityFilterMACOperationCompleted
        End If
        ' Argument order is vscName first and macAddr second, matching the other two calling
        ' styles.
        Me.InvokeAsync("UpdateVirtualSCWirelessSecurityFilterMAC", New Object() {vscName, macAddr}, Me.UpdateVirtualSCWirelessSecurityFilterMACOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Converts the base-class completion into the MAC update event.
    ''' </summary>
    Private Sub OnUpdateVirtualSCWirelessSecurityFilterMACOperationCompleted(ByVal arg As Object)
        ' No subscriber means a failed MAC update is not reported.
        If (Not (Me.UpdateVirtualSCWirelessSecurityFilterMACCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain completion args are used since the update returns no data.
            RaiseEvent UpdateVirtualSCWirelessSecurityFilterMACCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCWirelessSecurityFilterMAC", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCWirelessSecurityFilterMAC(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("macAddr", IsNullable:=true)> String
        ' Only one slot comes back. The return element is marked IsNullable, so callers should
        ' expect Nothing when the server sends a nil address.
        Dim results() As Object = Me.Invoke("GetVirtualSCWirelessSecurityFilterMAC", New Object() {vscName})
        ' CType of a Nothing slot to String yields Nothing rather than throwing.
        Return CType(results(0),String)
    End Function

    '''<remarks/>
    Public Function BeginGetVirtualSCWirelessSecurityFilterMAC(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the MAC read without blocking.
        Return Me.BeginInvoke("GetVirtualSCWirelessSecurityFilterMAC", New Object() {vscName}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndGetVirtualSCWirelessSecurityFilterMAC(ByVal asyncResult As System.IAsyncResult) As String
        ' Finishes the MAC read, throwing any fault, and unpacks the single string slot.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function

    '''<remarks/>
    Public Overloads Sub GetVirtualSCWirelessSecurityFilterMACAsync(ByVal vscName As String)
        ' Overload that supplies a Nothing userState.
        Me.GetVirtualSCWirelessSecurityFilterMACAsync(vscName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetVirtualSCWirelessSecurityFilterMACAsync(ByVal vscName As String, ByVal userState As Object)
        ' Lazily creates the completion delegate for the MAC read.
        If (Me.GetVirtualSCWirelessSecurityFilterMACOperationCompleted Is Nothing) Then
            Me.GetVirtualSCWirelessSecurityFilterMACOperationCompleted = AddressOf Me.OnGetVirtualSCWirelessSecurityFilterMACOperationCompleted
        End If
        ' The reply's one-slot Results array is forwarded untouched to the completion routine.
        Me.InvokeAsync("GetVirtualSCWirelessSecurityFilterMAC", New Object() {vscName}, Me.GetVirtualSCWirelessSecurityFilterMACOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises the typed MAC read Completed event.
    ''' </summary>
    Private Sub OnGetVirtualSCWirelessSecurityFilterMACOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached.
        If (Not (Me.GetVirtualSCWirelessSecurityFilterMACCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the single-slot Results plus status in the event's args type.
            RaiseEvent GetVirtualSCWirelessSecurityFilterMACCompleted(Me, New GetVirtualSCWirelessSecurityFilterMACCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCWirelessSecurityFilterCus"& _ 
        "tom", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCWirelessSecurityFilterCustom(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal outFilter As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal inFilter As String)
        ' Blocking update of the custom filter. The outbound filter is sent before the inbound
        ' one, and swapping the two arguments would apply each filter in the wrong direction.
        Me.Invoke("UpdateVirtualSCWirelessSecurityFilterCustom", New Object() {vscName, outFilter, inFilter})
    End Sub

    '''<remarks/>
    Public Function BeginUpdateVirtualSCWirelessSecurityFilterCustom(ByVal vscName As String, ByVal outFilter As String, ByVal inFilter As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking custom filter update. The IAsyncResult must go to
        ' EndUpdateVirtualSCWirelessSecurityFilterCustom.
        Return Me.BeginInvoke("UpdateVirtualSCWirelessSecurityFilterCustom", New Object() {vscName, outFilter, inFilter}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndUpdateVirtualSCWirelessSecurityFilterCustom(ByVal asyncResult As System.IAsyncResult)
        ' Completes the request and rethrows any fault. No data is returned.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCWirelessSecurityFilterCustomAsync(ByVal vscName As String, ByVal outFilter As String, ByVal inFilter As String)
        ' Starts the event-based custom filter update with no userState.
        Me.UpdateVirtualSCWirelessSecurityFilterCustomAsync(vscName, outFilter, inFilter, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCWirelessSecurityFilterCustomAsync(ByVal vscName As String, ByVal outFilter As String, ByVal inFilter As String, ByVal userState As Object)
        ' Builds the completion delegate once and caches it in the field.
        If (Me.UpdateVirtualSCWirelessSecurityFilterCustomOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCWirelessSecurityFilterCustomOperationCompleted = AddressOf Me.OnUpdateVirtualSCWirelessSecurityFilterCustomOperationCompleted
        End If
        ' Keeps the outFilter-then-inFilter order of the blocking call. Completion is reported
        ' through the cached delegate.
        Me.InvokeAsync("UpdateVirtualSCWirelessSecurityFilterCustom", New Object() {vscName, outFilter, inFilter}, Me.UpdateVirtualSCWirelessSecurityFilterCustomOperationCompleted, userState)
    End Sub

End Class
