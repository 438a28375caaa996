' Wraps a SOAP web service for reading and changing per-radio settings (RTS threshold, multicast
' transmit rate, antenna selection, antenna gain and distance) as methods on a
' SoapHttpClientProtocol subclass. Each operation can be called in up to three styles: a blocking
' call through Invoke, a Begin/End pair built on IAsyncResult, and event-based Async overloads
' that hand a lazily created completion delegate to InvokeAsync and later raise a Completed event.
' Every operation sends the same four leading arguments (level, entityName, radioId, productType),
' packed into an object array whose order must match the parameter order declared on the
' synchronous method. Option Strict Off lets the file compile implicit narrowing conversions,
' although the result unpacking here uses explicit CType.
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
    ''' Event-based form of the RTS threshold update: it returns at once, and the outcome arrives
    ''' through the ControlledNetworkUpdateRadioRTSThresholdCompleted event. The userState object is
    ''' passed through unchanged to the event arguments and is also the key that CancelAsync takes
    ''' to cancel this particular call.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateRadioRTSThresholdAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled, ByVal bytes As Integer, ByVal userState As Object)
        ' The completion delegate is created on the first Async call only and reused afterwards,
        ' so repeated calls do not allocate a new delegate each time.
        If (Me.ControlledNetworkUpdateRadioRTSThresholdOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioRTSThresholdOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioRTSThresholdOperationCompleted
        End If
        ' The object array must keep the order level, entityName, radioId, productType, state,
        ' bytes, because the protocol maps array positions to the parameters of the synchronous
        ' method of the same name.
        Me.InvokeAsync("ControlledNetworkUpdateRadioRTSThreshold", New Object() {level, entityName, radioId, productType, state, bytes}, Me.ControlledNetworkUpdateRadioRTSThresholdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Callback the protocol runs when an InvokeAsync call finishes; arg is the
    ''' InvokeCompletedEventArgs it built, carrying any exception, the cancel flag and the caller's
    ''' userState.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRadioRTSThresholdOperationCompleted(ByVal arg As Object)
        ' Tests the compiler-generated backing field of the Completed event, so with no
        ' subscribers the outcome, including any error, is silently dropped rather than thrown.
        If (Not (Me.ControlledNetworkUpdateRadioRTSThresholdCompletedEvent) Is Nothing) Then
            ' Ends in the cast because the delegate signature only takes Object; the protocol
            ' always supplies InvokeCompletedEventArgs here.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no values, so the plain AsyncCompletedEventArgs is enough; a
            ' failed call reports its exception through Error instead of throwing on this thread.
            RaiseEvent ControlledNetworkUpdateRadioRTSThresholdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The SOAPAction string is split into two literals joined with &amp;; Literal use with Wrapped
    ''' style serializes the arguments as child elements of a single element named after the
    ''' operation, in the given request namespace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioRTSThre"& _ 
        "shold", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioRTSThreshold(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByRef bytes As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only four values are sent; bytes is ByRef and is not part of the request, it is filled
        ' from the response instead.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioRTSThreshold", New Object() {level, entityName, radioId, productType})
        ' Invoke returns the return value first and then each ByRef parameter in declaration
        ' order, so index 1 holds bytes.
        bytes = CType(results(1),Integer)
        ' Index 0 is the element the return attribute names "state", converted to EnabledDisabled;
        ' a SOAP fault makes Invoke throw before either assignment runs.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Starts the RTS threshold read without blocking; the caller must later pass the returned
    ''' IAsyncResult to EndControlledNetworkGetRadioRTSThreshold to obtain the values or the
    ''' exception.
    ''' </summary>
    Public Function BeginControlledNetworkGetRadioRTSThreshold(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetRadioRTSThreshold", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the Begin call has finished if it has not already; any error from the call is
    ''' rethrown here, not in the callback.
    ''' </summary>
    Public Function EndControlledNetworkGetRadioRTSThreshold(ByVal asyncResult As System.IAsyncResult, ByRef bytes As Integer) As EnabledDisabled
        ' The results array has the same layout as in the synchronous form, so the same indexes
        ' apply.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' bytes is only assigned after EndInvoke succeeds; on failure the caller's variable keeps
        ' whatever it held before.
        bytes = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState, which leaves the call without a
    ''' caller-chosen key for CancelAsync.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetRadioRTSThresholdAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        Me.ControlledNetworkGetRadioRTSThresholdAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    ''' <summary>
    ''' The typed result of this read is delivered through
    ''' ControlledNetworkGetRadioRTSThresholdCompletedEventArgs, built from the raw results array
    ''' when the call finishes.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetRadioRTSThresholdAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' Same lazy single-delegate pattern as the update path, but bound to the read's own
        ' completion handler.
        If (Me.ControlledNetworkGetRadioRTSThresholdOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioRTSThresholdOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioRTSThresholdOperationCompleted
        End If
        ' The request array has four entries, matching the synchronous method's by-value
        ' parameters; the ByRef bytes comes back only in the response.
        Me.InvokeAsync("ControlledNetworkGetRadioRTSThreshold", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioRTSThresholdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous read completes and turns the protocol's generic arguments into
    ''' the typed event arguments.
    ''' </summary>
    Private Sub OnControlledNetworkGetRadioRTSThresholdOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetRadioRTSThresholdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' invokeArgs.Results is the same array Invoke would return, so the typed event
            ' arguments see the state at index 0 and bytes at index 1.
            RaiseEvent ControlledNetworkGetRadioRTSThresholdCompleted(Me, New ControlledNetworkGetRadioRTSThresholdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Declares the SOAP binding for the multicast transmit rate update; the request carries one
    ''' RadioSpeed value after the four common arguments.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioMult"& _ 
        "iCastTxRate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioMultiCastTxRate(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal speed As RadioSpeed)
        ' No value is returned, so the results array from Invoke is discarded; success means only
        ' that no fault or transport error was thrown.
        Me.Invoke("ControlledNetworkUpdateRadioMultiCastTxRate", New Object() {level, entityName, radioId, productType, speed})
    End Sub
    
    ''' <summary>
    ''' The callback and asyncState go to BeginInvoke as given; asyncState comes back on the
    ''' IAsyncResult for the caller's own use.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateRadioMultiCastTxRate(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal speed As RadioSpeed, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioMultiCastTxRate", New Object() {level, entityName, radioId, productType, speed}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must still be called after the Begin call even though nothing is returned, because this is
    ''' where a failed update surfaces as an exception.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateRadioMultiCastTxRate(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState to the full Async overload below.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateRadioMultiCastTxRateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal speed As RadioSpeed)
        Me.ControlledNetworkUpdateRadioMultiCastTxRateAsync(level, entityName, radioId, productType, speed, Nothing)
    End Sub
    
    ''' <summary>
    ''' The Completed event for this update carries no result, only error, cancel state and
    ''' userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateRadioMultiCastTxRateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal speed As RadioSpeed, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateRadioMultiCastTxRateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioMultiCastTxRateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioMultiCastTxRateOperationCompleted
        End If
        ' The array order level, entityName, radioId, productType, speed must match the
        ' synchronous method's parameters.
        Me.InvokeAsync("ControlledNetworkUpdateRadioMultiCastTxRate", New Object() {level, entityName, radioId, productType, speed}, Me.ControlledNetworkUpdateRadioMultiCastTxRateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the plain completion event only when someone has subscribed; otherwise the finished
    ''' call leaves no trace.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRadioMultiCastTxRateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateRadioMultiCastTxRateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateRadioMultiCastTxRateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return element is named "speed" in the response, which is why the return type carries
    ''' its own XmlElement attribute.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioMultiCas"& _ 
        "tTxRate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioMultiCastTxRate(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("speed")> RadioSpeed
        ' Sends the four common arguments and reads a single value back.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioMultiCastTxRate", New Object() {level, entityName, radioId, productType})
        ' With no ByRef parameters the results array holds only the return value, at index 0.
        Return CType(results(0),RadioSpeed)
    End Function
    
    ''' <summary>
    ''' Begin form of the multicast rate read; pair it with
    ''' EndControlledNetworkGetRadioMultiCastTxRate on the returned IAsyncResult.
    ''' </summary>
    Public Function BeginControlledNetworkGetRadioMultiCastTxRate(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetRadioMultiCastTxRate", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Converts index 0 of the finished call's results to RadioSpeed, rethrowing any failure from
    ''' the call.
    ''' </summary>
    Public Function EndControlledNetworkGetRadioMultiCastTxRate(ByVal asyncResult As System.IAsyncResult) As RadioSpeed
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RadioSpeed)
    End Function
    
    ''' <summary>
    ''' Shorthand with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetRadioMultiCastTxRateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        Me.ControlledNetworkGetRadioMultiCastTxRateAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    ''' <summary>
    ''' The rate read completes through ControlledNetworkGetRadioMultiCastTxRateCompleted with typed
    ''' event arguments.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetRadioMultiCastTxRateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        If (Me.ControlledNetworkGetRadioMultiCastTxRateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioMultiCastTxRateOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioMultiCastTxRateOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetRadioMultiCastTxRate", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioMultiCastTxRateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds the typed arguments from the raw results so the subscriber receives the speed along
    ''' with any error.
    ''' </summary>
    Private Sub OnControlledNetworkGetRadioMultiCastTxRateOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetRadioMultiCastTxRateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The results array is passed through whole; when Error is set the call produced no
            ' usable result.
            RaiseEvent ControlledNetworkGetRadioMultiCastTxRateCompleted(Me, New ControlledNetworkGetRadioMultiCastTxRateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Binding for the antenna selection update, which sends one AntennaSelection value after the
    ''' common arguments.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioAnte"& _ 
        "nnaSelection", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioAntennaSelection(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal antenna As AntennaSelection)
        ' Blocking call; it returns normally only if the service answered without a fault.
        Me.Invoke("ControlledNetworkUpdateRadioAntennaSelection", New Object() {level, entityName, radioId, productType, antenna})
    End Sub
    
    ''' <summary>
    ''' Starts the antenna selection update asynchronously with the same five request values as the
    ''' blocking form.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateRadioAntennaSelection(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal antenna As AntennaSelection, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioAntennaSelection", New Object() {level, entityName, radioId, productType, antenna}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the Begin call and rethrows its error if it failed.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateRadioAntennaSelection(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateRadioAntennaSelectionAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal antenna As AntennaSelection)
        Me.ControlledNetworkUpdateRadioAntennaSelectionAsync(level, entityName, radioId, productType, antenna, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based antenna selection update; userState flows through to the completion event and
    ''' identifies the call for CancelAsync.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateRadioAntennaSelectionAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal antenna As AntennaSelection, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateRadioAntennaSelectionOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioAntennaSelectionOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioAntennaSelectionOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateRadioAntennaSelection", New Object() {level, entityName, radioId, productType, antenna}, Me.ControlledNetworkUpdateRadioAntennaSelectionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports the update's outcome through the plain AsyncCompletedEventArgs, as with the other
    ''' update operations.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRadioAntennaSelectionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateRadioAntennaSelectionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateRadioAntennaSelectionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response element holding the result is named "antenna".
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioAntenna"& _ 
        "Selection", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioAntennaSelection(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("antenna")> AntennaSelection
        ' Result is taken from index 0 and converted to AntennaSelection.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioAntennaSelection", New Object() {level, entityName, radioId, productType})
        Return CType(results(0),AntennaSelection)
    End Function
    
    ''' <summary>
    ''' Begin form of the antenna selection read; the four common arguments make up the whole
    ''' request.
    ''' </summary>
    Public Function BeginControlledNetworkGetRadioAntennaSelection(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetRadioAntennaSelection", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any failure, otherwise returns index 0 of the results as AntennaSelection.
    ''' </summary>
    Public Function EndControlledNetworkGetRadioAntennaSelection(ByVal asyncResult As System.IAsyncResult) As AntennaSelection
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),AntennaSelection)
    End Function
    
    Public Overloads Sub ControlledNetworkGetRadioAntennaSelectionAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        Me.ControlledNetworkGetRadioAntennaSelectionAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    ''' <summary>
    ''' Lazily binds the read's completion handler and starts the call; the result comes back in
    ''' ControlledNetworkGetRadioAntennaSelectionCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetRadioAntennaSelectionAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        If (Me.ControlledNetworkGetRadioAntennaSelectionOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioAntennaSelectionOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioAntennaSelectionOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetRadioAntennaSelection", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioAntennaSelectionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the raw results in typed event arguments only when the Completed event has
    ''' subscribers.
    ''' </summary>
    Private Sub OnControlledNetworkGetRadioAntennaSelectionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetRadioAntennaSelectionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetRadioAntennaSelectionCompleted(Me, New ControlledNetworkGetRadioAntennaSelectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Binding for the antenna gain update; unlike the other updates the value is a plain Integer,
    ''' serialized as an element named gain.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioAnte"& _ 
        "nnaGain", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioAntennaGain(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal gain As Integer)
        ' The gain is boxed into the object array as the fifth request value.
        Me.Invoke("ControlledNetworkUpdateRadioAntennaGain", New Object() {level, entityName, radioId, productType, gain})
    End Sub
    
    ''' <summary>
    ''' Asynchronous start of the gain update; the IAsyncResult must be passed to
    ''' EndControlledNetworkUpdateRadioAntennaGain.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateRadioAntennaGain(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal gain As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioAntennaGain", New Object() {level, entityName, radioId, productType, gain}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Nothing is returned; calling this is still needed to observe a failure.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateRadioAntennaGain(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ControlledNetworkUpdateRadioAntennaGainAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal gain As Integer)
        Me.ControlledNetworkUpdateRadioAntennaGainAsync(level, entityName, radioId, productType, gain, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based gain update with the same five request values as the blocking call, in the same
    ''' order.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateRadioAntennaGainAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal gain As Integer, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateRadioAntennaGainOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioAntennaGainOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioAntennaGainOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateRadioAntennaGain", New Object() {level, entityName, radioId, productType, gain}, Me.ControlledNetworkUpdateRadioAntennaGainOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the gain update; only error, cancel state and userState are reported.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRadioAntennaGainOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateRadioAntennaGainCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateRadioAntennaGainCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response element holding the gain is named "gain" and is returned as an Integer.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioAntenna"& _ 
        "Gain", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioAntennaGain(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("gain")> Integer
        ' The four common arguments form the request; a single Integer comes back.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioAntennaGain", New Object() {level, entityName, radioId, productType})
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Begin form of the gain read.
    ''' </summary>
    Public Function BeginControlledNetworkGetRadioAntennaGain(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetRadioAntennaGain", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unboxes index 0 of the results to Integer after EndInvoke has rethrown any failure.
    ''' </summary>
    Public Function EndControlledNetworkGetRadioAntennaGain(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub ControlledNetworkGetRadioAntennaGainAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        Me.ControlledNetworkGetRadioAntennaGainAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    ''' <summary>
    ''' The typed completion event for the gain read carries the same results array as the
    ''' synchronous call.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetRadioAntennaGainAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        If (Me.ControlledNetworkGetRadioAntennaGainOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioAntennaGainOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioAntennaGainOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetRadioAntennaGain", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioAntennaGainOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds ControlledNetworkGetRadioAntennaGainCompletedEventArgs from the raw results when the
    ''' call finishes.
    ''' </summary>
    Private Sub OnControlledNetworkGetRadioAntennaGainOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetRadioAntennaGainCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetRadioAntennaGainCompleted(Me, New ControlledNetworkGetRadioAntennaGainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Binding for the distance update, which sends one APDistance value after the common
    ''' arguments.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioAPDis"& _ 
        "tance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioAPDistance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal distance As APDistance)
        ' Blocking call whose only outcome is success or an exception from Invoke.
        Me.Invoke("ControlledNetworkUpdateRadioAPDistance", New Object() {level, entityName, radioId, productType, distance})
    End Sub
    
    ''' <summary>
    ''' Begin form of the distance update with the same five request values as the blocking form.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateRadioAPDistance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal distance As APDistance, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioAPDistance", New Object() {level, entityName, radioId, productType, distance}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes the asynchronous distance update and rethrows any error it produced.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateRadioAPDistance(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
End Class
