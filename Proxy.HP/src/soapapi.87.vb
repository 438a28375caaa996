' Client proxy for a device's SOAP management API covering wireless neighborhood scanning, the
' authorized AP list URL, swapping the LAN and internet jacks, scheduled firmware updates, system
' restart and network trace settings. Each operation is offered three ways: a blocking call
' through Invoke, a Begin/End pair built on IAsyncResult, and event-based Async overloads that
' hand InvokeAsync a cached SendOrPostCallback. That callback wraps the InvokeCompletedEventArgs
' into event args and raises the matching Completed event. Get operations send an empty parameter
' array and unpack a results array in which element 0 is the return value and later elements fill
' the ByRef parameters in declaration order. An End method must receive the IAsyncResult from its
' own Begin call.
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
    ''' Completion delegate for the event-based calls, left Nothing until the first Async call
    ''' creates it and then reused by every later call on this instance; each OperationCompleted
    ''' field in this class follows the same pattern for its own operation.
    ''' </summary>
    Private UpdateWirelessNeighborhoodScanModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWirelessNeighborhoodScanModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWirelessNeighborhoodAuthorizedAPListURLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWirelessNeighborhoodAuthorizedAPListURLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteSwapLanInternetJacksOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateScheduledFirmwareUpdateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetScheduledFirmwareUpdateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteSystemRestartOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateNetworkTraceSettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Runs when InvokeAsync finishes a GetFirewallMode call and turns the raw completion data into
    ''' typed event args carrying Results, so subscribers can read the decoded return value.
    ''' </summary>
    Private Sub OnGetFirewallModeOperationCompleted(ByVal arg As Object)
        ' GetFirewallModeCompletedEvent is the hidden backing field Visual Basic creates for the
        ' event; it is Nothing when no handler is attached, and then no event args are built at
        ' all.
        If (Not (Me.GetFirewallModeCompletedEvent) Is Nothing) Then
            ' InvokeAsync always passes an InvokeCompletedEventArgs here; any other object would
            ' make CType throw InvalidCastException.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetFirewallModeCompleted(Me, New GetFirewallModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWirelessNeighborhoodScanMo"& _ 
        "de", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWirelessNeighborhoodScanMode(ByVal scanState As EnabledDisabled, ByVal scanPeriod As Integer)
        ' Invoke finds the operation's metadata by this method name, so the string must match the
        ' name of the method carrying the SoapDocumentMethodAttribute, and the array order must
        ' match the parameter order; a SOAP fault comes back as a thrown SoapException.
        Me.Invoke("UpdateWirelessNeighborhoodScanMode", New Object() {scanState, scanPeriod})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateWirelessNeighborhoodScanMode(ByVal scanState As EnabledDisabled, ByVal scanPeriod As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns at once; the callback runs when the response arrives, and asyncState is handed
        ' back through IAsyncResult.AsyncState.
        Return Me.BeginInvoke("UpdateWirelessNeighborhoodScanMode", New Object() {scanState, scanPeriod}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateWirelessNeighborhoodScanMode(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the call ends and rethrows any fault; the results array is discarded
        ' because this operation returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWirelessNeighborhoodScanModeAsync(ByVal scanState As EnabledDisabled, ByVal scanPeriod As Integer)
        ' Passes Nothing as the user state; InvokeAsync tracks outstanding calls by user state, so
        ' two simultaneous calls with the same state, including two with Nothing, make the second
        ' throw ArgumentException.
        Me.UpdateWirelessNeighborhoodScanModeAsync(scanState, scanPeriod, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWirelessNeighborhoodScanModeAsync(ByVal scanState As EnabledDisabled, ByVal scanPeriod As Integer, ByVal userState As Object)
        ' Creates the delegate only once per proxy instance, so every later call passes the same
        ' delegate to InvokeAsync.
        If (Me.UpdateWirelessNeighborhoodScanModeOperationCompleted Is Nothing) Then
            Me.UpdateWirelessNeighborhoodScanModeOperationCompleted = AddressOf Me.OnUpdateWirelessNeighborhoodScanModeOperationCompleted
        End If
        ' InvokeAsync posts the callback through the synchronization context captured at call
        ' time, so in a UI application the Completed event is raised on the thread that started
        ' the call.
        Me.InvokeAsync("UpdateWirelessNeighborhoodScanMode", New Object() {scanState, scanPeriod}, Me.UpdateWirelessNeighborhoodScanModeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Update operations have no outputs, so this handler raises the event with plain
    ''' AsyncCompletedEventArgs and ignores Results.
    ''' </summary>
    Private Sub OnUpdateWirelessNeighborhoodScanModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWirelessNeighborhoodScanModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error is set when the call failed and Cancelled when it was cancelled; handlers
            ' should check both before treating the update as applied.
            RaiseEvent UpdateWirelessNeighborhoodScanModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessNeighborhoodScanMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWirelessNeighborhoodScanMode(ByRef scanPeriod As Integer) As <System.Xml.Serialization.XmlElementAttribute("scanState")> EnabledDisabled
        ' New Object(-1) {} is a zero-length array, because an upper bound of -1 means no
        ' elements, so the request carries no parameters.
        Dim results() As Object = Me.Invoke("GetWirelessNeighborhoodScanMode", New Object(-1) {})
        ' results(0) holds the scanState return element and results(1) holds scanPeriod; for a
        ' response reporting a period of 60, results(1) unboxes to 60 and is written back through
        ' the ByRef argument.
        scanPeriod = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetWirelessNeighborhoodScanMode(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The results fetched later by EndGetWirelessNeighborhoodScanMode have the same
        ' two-element layout as in the blocking call.
        Return Me.BeginInvoke("GetWirelessNeighborhoodScanMode", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWirelessNeighborhoodScanMode(ByVal asyncResult As System.IAsyncResult, ByRef scanPeriod As Integer) As EnabledDisabled
        ' Because an End method can return only one value, scanPeriod comes back through ByRef,
        ' just as in the blocking version.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        scanPeriod = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWirelessNeighborhoodScanModeAsync()
        ' Same as the userState overload with Nothing, so only one such call may be outstanding at
        ' a time.
        Me.GetWirelessNeighborhoodScanModeAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWirelessNeighborhoodScanModeAsync(ByVal userState As Object)
        ' The delegate is made once per proxy instance and then reused by every later call.
        If (Me.GetWirelessNeighborhoodScanModeOperationCompleted Is Nothing) Then
            Me.GetWirelessNeighborhoodScanModeOperationCompleted = AddressOf Me.OnGetWirelessNeighborhoodScanModeOperationCompleted
        End If
        ' No parameters are sent; the decoded scanState and scanPeriod arrive later in the Results
        ' of the completion args.
        Me.InvokeAsync("GetWirelessNeighborhoodScanMode", New Object(-1) {}, Me.GetWirelessNeighborhoodScanModeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes invokeArgs.Results into the typed args so subscribers can read scanState and
    ''' scanPeriod without unpacking the object array.
    ''' </summary>
    Private Sub OnGetWirelessNeighborhoodScanModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWirelessNeighborhoodScanModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args are built even when Error is set, so a handler must check Error
            ' before reading result values.
            RaiseEvent GetWirelessNeighborhoodScanModeCompleted(Me, New GetWirelessNeighborhoodScanModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessNeighborhoodAuthorize"& _ 
        "dAPListURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWirelessNeighborhoodAuthorizedAPListURL() As <System.Xml.Serialization.XmlElementAttribute("authorizedAPListURL", IsNullable:=true)> String
        ' The response element is nullable, so an xsi:nil element deserializes to Nothing and
        ' callers must handle a Nothing URL.
        Dim results() As Object = Me.Invoke("GetWirelessNeighborhoodAuthorizedAPListURL", New Object(-1) {})
        ' results has one element here: the authorizedAPListURL value.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetWirelessNeighborhoodAuthorizedAPListURL(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The result obtained through EndGetWirelessNeighborhoodAuthorizedAPListURL may likewise
        ' be Nothing.
        Return Me.BeginInvoke("GetWirelessNeighborhoodAuthorizedAPListURL", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWirelessNeighborhoodAuthorizedAPListURL(ByVal asyncResult As System.IAsyncResult) As String
        ' Unpacks the same single-element array as the blocking call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWirelessNeighborhoodAuthorizedAPListURLAsync()
        ' Uses a Nothing user state, so overlapping calls need the userState overload with
        ' distinct states.
        Me.GetWirelessNeighborhoodAuthorizedAPListURLAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWirelessNeighborhoodAuthorizedAPListURLAsync(ByVal userState As Object)
        ' Delegate cache shared by every GetWirelessNeighborhoodAuthorizedAPListURLAsync call on
        ' this instance.
        If (Me.GetWirelessNeighborhoodAuthorizedAPListURLOperationCompleted Is Nothing) Then
            Me.GetWirelessNeighborhoodAuthorizedAPListURLOperationCompleted = AddressOf Me.OnGetWirelessNeighborhoodAuthorizedAPListURLOperationCompleted
        End If
        ' The URL comes back in Results of the completion args, where it may be Nothing.
        Me.InvokeAsync("GetWirelessNeighborhoodAuthorizedAPListURL", New Object(-1) {}, Me.GetWirelessNeighborhoodAuthorizedAPListURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps Results so handlers get the URL already typed as String.
    ''' </summary>
    Private Sub OnGetWirelessNeighborhoodAuthorizedAPListURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWirelessNeighborhoodAuthorizedAPListURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No handler attached means the completion data is dropped silently, with no error
            ' surfaced.
            RaiseEvent GetWirelessNeighborhoodAuthorizedAPListURLCompleted(Me, New GetWirelessNeighborhoodAuthorizedAPListURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWirelessNeighborhoodAutho"& _ 
        "rizedAPListURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWirelessNeighborhoodAuthorizedAPListURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal authorizedAPListURL As String)
        ' With IsNullable set, passing Nothing sends an element marked xsi:nil instead of leaving
        ' the element out; the string is sent as given, with no format check here.
        Me.Invoke("UpdateWirelessNeighborhoodAuthorizedAPListURL", New Object() {authorizedAPListURL})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateWirelessNeighborhoodAuthorizedAPListURL(ByVal authorizedAPListURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The URL is captured in the parameter array at call time, so changes to the variable
        ' after this returns do not affect the request.
        Return Me.BeginInvoke("UpdateWirelessNeighborhoodAuthorizedAPListURL", New Object() {authorizedAPListURL}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateWirelessNeighborhoodAuthorizedAPListURL(ByVal asyncResult As System.IAsyncResult)
        ' Only rethrows a fault; there is no result to read.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWirelessNeighborhoodAuthorizedAPListURLAsync(ByVal authorizedAPListURL As String)
        ' Same as the userState overload with Nothing.
        Me.UpdateWirelessNeighborhoodAuthorizedAPListURLAsync(authorizedAPListURL, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWirelessNeighborhoodAuthorizedAPListURLAsync(ByVal authorizedAPListURL As String, ByVal userState As Object)
        ' The completion delegate is created lazily, once per proxy instance.
        If (Me.UpdateWirelessNeighborhoodAuthorizedAPListURLOperationCompleted Is Nothing) Then
            Me.UpdateWirelessNeighborhoodAuthorizedAPListURLOperationCompleted = AddressOf Me.OnUpdateWirelessNeighborhoodAuthorizedAPListURLOperationCompleted
        End If
        ' The string goes into a one-element array in the same position as in the blocking call.
        Me.InvokeAsync("UpdateWirelessNeighborhoodAuthorizedAPListURL", New Object() {authorizedAPListURL}, Me.UpdateWirelessNeighborhoodAuthorizedAPListURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the event with only Error, Cancelled and UserState, because the update returns
    ''' nothing.
    ''' </summary>
    Private Sub OnUpdateWirelessNeighborhoodAuthorizedAPListURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWirelessNeighborhoodAuthorizedAPListURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A non-Nothing Error means the URL was not confirmed as applied.
            RaiseEvent UpdateWirelessNeighborhoodAuthorizedAPListURLCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteSwapLanInternetJacks", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteSwapLanInternetJacks()
        ' Sends no parameters and gets no result; a call that returns without throwing is the only
        ' sign of success.
        Me.Invoke("ExecuteSwapLanInternetJacks", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginExecuteSwapLanInternetJacks(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' asyncState is available later through IAsyncResult.AsyncState for matching the callback
        ' to this request.
        Return Me.BeginInvoke("ExecuteSwapLanInternetJacks", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndExecuteSwapLanInternetJacks(ByVal asyncResult As System.IAsyncResult)
        ' Must be called to find out whether the jack swap failed, because a fault is only
        ' rethrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteSwapLanInternetJacksAsync()
        ' Delegates with a Nothing user state.
        Me.ExecuteSwapLanInternetJacksAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteSwapLanInternetJacksAsync(ByVal userState As Object)
        ' Delegate cache shared by all ExecuteSwapLanInternetJacksAsync calls on this instance.
        If (Me.ExecuteSwapLanInternetJacksOperationCompleted Is Nothing) Then
            Me.ExecuteSwapLanInternetJacksOperationCompleted = AddressOf Me.OnExecuteSwapLanInternetJacksOperationCompleted
        End If
        ' The empty array matches the operation's lack of parameters.
        Me.InvokeAsync("ExecuteSwapLanInternetJacks", New Object(-1) {}, Me.ExecuteSwapLanInternetJacksOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the completion event with no results, since the operation returns nothing.
    ''' </summary>
    Private Sub OnExecuteSwapLanInternetJacksOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteSwapLanInternetJacksCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteSwapLanInternetJacksCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateScheduledFirmwareUpdate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateScheduledFirmwareUpdate(ByVal scheduleState As UpdateMode, ByVal day As WeekOfDay, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal time As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal url As String)
        ' The four values are sent as child elements in this order; time and url are nullable
        ' strings that may be sent as nil, and day and scheduleState are serialized by their enum
        ' member names.
        Me.Invoke("UpdateScheduledFirmwareUpdate", New Object() {scheduleState, day, time, url})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateScheduledFirmwareUpdate(ByVal scheduleState As UpdateMode, ByVal day As WeekOfDay, ByVal time As String, ByVal url As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Captures the same four values in the same order as the blocking call.
        Return Me.BeginInvoke("UpdateScheduledFirmwareUpdate", New Object() {scheduleState, day, time, url}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateScheduledFirmwareUpdate(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the schedule update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateScheduledFirmwareUpdateAsync(ByVal scheduleState As UpdateMode, ByVal day As WeekOfDay, ByVal time As String, ByVal url As String)
        ' Passes a Nothing user state to the full overload.
        Me.UpdateScheduledFirmwareUpdateAsync(scheduleState, day, time, url, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateScheduledFirmwareUpdateAsync(ByVal scheduleState As UpdateMode, ByVal day As WeekOfDay, ByVal time As String, ByVal url As String, ByVal userState As Object)
        ' Creates the completion delegate once and reuses it afterwards.
        If (Me.UpdateScheduledFirmwareUpdateOperationCompleted Is Nothing) Then
            Me.UpdateScheduledFirmwareUpdateOperationCompleted = AddressOf Me.OnUpdateScheduledFirmwareUpdateOperationCompleted
        End If
        ' The parameter order matches the blocking call, which keeps both paths serializing the
        ' same request.
        Me.InvokeAsync("UpdateScheduledFirmwareUpdate", New Object() {scheduleState, day, time, url}, Me.UpdateScheduledFirmwareUpdateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Update-only operation, so the event carries no Results.
    ''' </summary>
    Private Sub OnUpdateScheduledFirmwareUpdateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateScheduledFirmwareUpdateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateScheduledFirmwareUpdateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetScheduledFirmwareUpdate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetScheduledFirmwareUpdate(ByRef day As WeekOfDay, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef time As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef url As String) As <System.Xml.Serialization.XmlElementAttribute("scheduleState")> UpdateMode
        ' The response fields arrive in the order scheduleState, day, time, url, so results(0) is
        ' the return value and indexes 1 to 3 fill the ByRef arguments.
        Dim results() As Object = Me.Invoke("GetScheduledFirmwareUpdate", New Object(-1) {})
        day = CType(results(1),WeekOfDay)
        ' time and url are nullable in the response and may come back as Nothing.
        time = CType(results(2),String)
        url = CType(results(3),String)
        ' Read last, after the ByRef outputs are filled, so every output is set before the method
        ' returns.
        Return CType(results(0),UpdateMode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetScheduledFirmwareUpdate(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The later results array has the same four-element layout as the blocking call.
        Return Me.BeginInvoke("GetScheduledFirmwareUpdate", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetScheduledFirmwareUpdate(ByVal asyncResult As System.IAsyncResult, ByRef day As WeekOfDay, ByRef time As String, ByRef url As String) As UpdateMode
        ' Unpacks with the same index mapping as GetScheduledFirmwareUpdate: 1 is day, 2 is time,
        ' 3 is url, and 0 is returned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        day = CType(results(1),WeekOfDay)
        time = CType(results(2),String)
        url = CType(results(3),String)
        Return CType(results(0),UpdateMode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetScheduledFirmwareUpdateAsync()
        ' Uses a Nothing user state.
        Me.GetScheduledFirmwareUpdateAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetScheduledFirmwareUpdateAsync(ByVal userState As Object)
        ' Delegate cache for GetScheduledFirmwareUpdateAsync.
        If (Me.GetScheduledFirmwareUpdateOperationCompleted Is Nothing) Then
            Me.GetScheduledFirmwareUpdateOperationCompleted = AddressOf Me.OnGetScheduledFirmwareUpdateOperationCompleted
        End If
        ' All four response values arrive through Results of the completion args.
        Me.InvokeAsync("GetScheduledFirmwareUpdate", New Object(-1) {}, Me.GetScheduledFirmwareUpdateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes Results to the typed args so handlers read day, time, url and scheduleState already
    ''' typed.
    ''' </summary>
    Private Sub OnGetScheduledFirmwareUpdateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetScheduledFirmwareUpdateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetScheduledFirmwareUpdateCompleted(Me, New GetScheduledFirmwareUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteSystemRestart", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteSystemRestart()
        ' The request carries no parameters; Invoke returns only after the response arrives, and a
        ' fault or lost connection surfaces as an exception.
        Me.Invoke("ExecuteSystemRestart", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginExecuteSystemRestart(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the restart request without blocking the caller.
        Return Me.BeginInvoke("ExecuteSystemRestart", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndExecuteSystemRestart(ByVal asyncResult As System.IAsyncResult)
        ' Call this to learn whether the restart request failed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteSystemRestartAsync()
        ' Delegates with a Nothing user state.
        Me.ExecuteSystemRestartAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteSystemRestartAsync(ByVal userState As Object)
        ' Delegate cache for ExecuteSystemRestartAsync.
        If (Me.ExecuteSystemRestartOperationCompleted Is Nothing) Then
            Me.ExecuteSystemRestartOperationCompleted = AddressOf Me.OnExecuteSystemRestartOperationCompleted
        End If
        ' Completion is reported only through ExecuteSystemRestartCompleted.
        Me.InvokeAsync("ExecuteSystemRestart", New Object(-1) {}, Me.ExecuteSystemRestartOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the event without Results, because the operation returns nothing.
    ''' </summary>
    Private Sub OnExecuteSystemRestartOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteSystemRestartCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteSystemRestartCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateNetworkTraceSettings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateNetworkTraceSettings(ByVal destination As NetworkTraceMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal url As String, ByVal timeout As Integer, ByVal numberOfPackets As Integer, ByVal packetSize As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal filter As String)
        ' Six values are sent in this order; the client does no range check on timeout,
        ' numberOfPackets or packetSize, and url and filter may be sent as nil.
        Me.Invoke("UpdateNetworkTraceSettings", New Object() {destination, url, timeout, numberOfPackets, packetSize, filter})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateNetworkTraceSettings(ByVal destination As NetworkTraceMode, ByVal url As String, ByVal timeout As Integer, ByVal numberOfPackets As Integer, ByVal packetSize As Integer, ByVal filter As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Parameter order matches UpdateNetworkTraceSettings so both paths build the same request.
        Return Me.BeginInvoke("UpdateNetworkTraceSettings", New Object() {destination, url, timeout, numberOfPackets, packetSize, filter}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateNetworkTraceSettings(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the trace settings update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateNetworkTraceSettingsAsync(ByVal destination As NetworkTraceMode, ByVal url As String, ByVal timeout As Integer, ByVal numberOfPackets As Integer, ByVal packetSize As Integer, ByVal filter As String)
        ' Same as the userState overload with Nothing.
        Me.UpdateNetworkTraceSettingsAsync(destination, url, timeout, numberOfPackets, packetSize, filter, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateNetworkTraceSettingsAsync(ByVal destination As NetworkTraceMode, ByVal url As String, ByVal timeout As Integer, ByVal numberOfPackets As Integer, ByVal packetSize As Integer, ByVal filter As String, ByVal userState As Object)
        ' Delegate cache for UpdateNetworkTraceSettingsAsync.
        If (Me.UpdateNetworkTraceSettingsOperationCompleted Is Nothing) Then
            Me.UpdateNetworkTraceSettingsOperationCompleted = AddressOf Me.OnUpdateNetworkTraceSettingsOperationCompleted
        End If
        ' Same six-element array, in the same order, as the blocking call.
        Me.InvokeAsync("UpdateNetworkTraceSettings", New Object() {destination, url, timeout, numberOfPackets, packetSize, filter}, Me.UpdateNetworkTraceSettingsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Update-only operation, so handlers get only Error, Cancelled and UserState.
    ''' </summary>
    Private Sub OnUpdateNetworkTraceSettingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateNetworkTraceSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateNetworkTraceSettingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetNetworkTraceSettings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetNetworkTraceSettings(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef url As String, ByRef timeout As Integer, ByRef numberOfPackets As Integer, ByRef packetSize As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef filter As String) As <System.Xml.Serialization.XmlElementAttribute("destination")> NetworkTraceMode
        ' The response holds six elements: 0 is destination (returned), and 1 to 5 are url,
        ' timeout, numberOfPackets, packetSize and filter.
        Dim results() As Object = Me.Invoke("GetNetworkTraceSettings", New Object(-1) {})
        url = CType(results(1),String)
        ' For a response with timeout 30 and 100 packets, results(2) unboxes to 30 and results(3)
        ' to 100, and each is copied into its ByRef argument.
        timeout = CType(results(2),Integer)
        numberOfPackets = CType(results(3),Integer)
        packetSize = CType(results(4),Integer)
        ' filter is nullable and may come back as Nothing.
        filter = CType(results(5),String)
        Return CType(results(0),NetworkTraceMode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetNetworkTraceSettings(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the request with no parameters; the results array obtained after completion has
        ' the same six-element layout as the blocking call.
        Return Me.BeginInvoke("GetNetworkTraceSettings", New Object(-1) {}, callback, asyncState)
    End Function
    
End Class
