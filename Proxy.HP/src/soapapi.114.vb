' Provides SOAP client calls that read and update per-radio settings of a controlled network:
' access-point distance, beacon interval, Spectralink view state, station detection state and
' guard interval. Each call addresses one radio by level, entityName, radioId and productType. An
' operation can be offered in up to three styles: a blocking call through Invoke, a Begin/End pair
' through BeginInvoke and EndInvoke, and an event-based ...Async method through InvokeAsync whose
' completion handler raises a ...Completed event. Every style passes the same positional argument
' array under the same operation name. The event-based path keeps one completion delegate per
' operation, created the first time it is used.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioAPDistanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal distance As APDistance)
        ' Forwards Nothing as userState, so the completed event reports a UserState of Nothing and
        ' the call has no token that CancelAsync could target on its own.
        Me.ControlledNetworkUpdateRadioAPDistanceAsync(level, entityName, radioId, productType, distance, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioAPDistanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal distance As APDistance, ByVal userState As Object)
        ' The completion delegate is created only on the first asynchronous call and kept in this
        ' field, so later calls on the same instance reuse that one delegate instead of allocating
        ' a new one.
        If (Me.ControlledNetworkUpdateRadioAPDistanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioAPDistanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioAPDistanceOperationCompleted
        End If
        ' InvokeAsync finds the SOAP operation by this exact name on the class and serializes the
        ' five values by position as child elements of the wrapped request. It returns at once,
        ' and the stored delegate runs when the response or an error arrives, with userState
        ' passed through unchanged.
        Me.InvokeAsync("ControlledNetworkUpdateRadioAPDistance", New Object() {level, entityName, radioId, productType, distance}, Me.ControlledNetworkUpdateRadioAPDistanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the object that InvokeAsync hands back on completion, normally on the
    ''' synchronization context captured when the call started, such as the UI thread of a forms
    ''' application.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRadioAPDistanceOperationCompleted(ByVal arg As Object)
        ' The event's backing field is Nothing while no handler is attached. In that case nothing
        ' is raised, and the outcome of the update, including any error, is not passed on
        ' anywhere.
        If (Not (Me.ControlledNetworkUpdateRadioAPDistanceCompletedEvent) Is Nothing) Then
            ' The cast relies on arg being the InvokeCompletedEventArgs supplied by InvokeAsync;
            ' any other object would make it throw InvalidCastException.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no value, so only Error, Cancelled and UserState are carried into
            ' a plain AsyncCompletedEventArgs. Handlers must check Error to learn whether the
            ' server accepted the change.
            RaiseEvent ControlledNetworkUpdateRadioAPDistanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioAPDistance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioAPDistance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("distance")> APDistance
        ' Invoke sends the request and blocks until the response is parsed. A SOAP fault returned
        ' by the server surfaces here as a thrown SoapException, not as a return value.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioAPDistance", New Object() {level, entityName, radioId, productType})
        ' The single return value sits at index 0 of the results array, read from the response
        ' element named distance. CType only recasts an object that is already an APDistance.
        Return CType(results(0),APDistance)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioAPDistance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The returned IAsyncResult must later be passed
        ' to EndControlledNetworkGetRadioAPDistance on this instance to collect the value, and
        ' callback, if given, runs once the response has arrived.
        Return Me.BeginInvoke("ControlledNetworkGetRadioAPDistance", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRadioAPDistance(ByVal asyncResult As System.IAsyncResult) As APDistance
        ' EndInvoke waits if the call is still running and rethrows any fault or transport error
        ' from the request, so failures of the Begin call appear here.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same index-0 unwrapping as the blocking call, so both paths return the same
        ' APDistance for the same response.
        Return CType(results(0),APDistance)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioAPDistanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' Convenience overload with no userState. Every call made through it reports Nothing as
        ' UserState, so handlers cannot tell these calls apart by token.
        Me.ControlledNetworkGetRadioAPDistanceAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioAPDistanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' The delegate is bound on first use, as in the update operation, and is shared by all
        ' later asynchronous gets of this setting on the instance.
        If (Me.ControlledNetworkGetRadioAPDistanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioAPDistanceOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioAPDistanceOperationCompleted
        End If
        ' Only the four addressing values are sent, because this get takes no new value. Their
        ' order must match the parameter list of the blocking ControlledNetworkGetRadioAPDistance.
        Me.InvokeAsync("ControlledNetworkGetRadioAPDistance", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioAPDistanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the asynchronous get. It converts the generic completion arguments
    ''' into the typed event arguments for this operation.
    ''' </summary>
    Private Sub OnControlledNetworkGetRadioAPDistanceOperationCompleted(ByVal arg As Object)
        ' No event is raised when no handler is attached, and the returned distance is then
        ' discarded.
        If (Not (Me.ControlledNetworkGetRadioAPDistanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this one passes invokeArgs.Results along so that the
            ' typed arguments can expose the returned distance. Handlers should check Error and
            ' Cancelled before using the result.
            RaiseEvent ControlledNetworkGetRadioAPDistanceCompleted(Me, New ControlledNetworkGetRadioAPDistanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioBea"& _ 
        "conInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioBeaconInterval(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal interval As Integer)
        ' The results array is ignored because the operation has no return value; success is shown
        ' only by the absence of an exception. interval is not range-checked, so any Integer,
        ' including zero or a negative value, reaches the server unchanged.
        Me.Invoke("ControlledNetworkUpdateRadioBeaconInterval", New Object() {level, entityName, radioId, productType, interval})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioBeaconInterval(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal interval As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' interval is boxed as the fifth element, the same position it holds in the blocking call,
        ' so the serializer maps it to the same request element.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioBeaconInterval", New Object() {level, entityName, radioId, productType, interval}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRadioBeaconInterval(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke is called only for its side effects: it blocks until the call finishes and
        ' rethrows any error. Without this call, a failed update would go unseen by the caller.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioBeaconIntervalAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal interval As Integer)
        ' Forwards to the userState overload with Nothing, so it still uses the shared completion
        ' delegate and event.
        Me.ControlledNetworkUpdateRadioBeaconIntervalAsync(level, entityName, radioId, productType, interval, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioBeaconIntervalAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal interval As Integer, ByVal userState As Object)
        ' Creates the beacon-interval completion delegate once; every later asynchronous update of
        ' this setting reuses it.
        If (Me.ControlledNetworkUpdateRadioBeaconIntervalOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioBeaconIntervalOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioBeaconIntervalOperationCompleted
        End If
        ' Sends the same five values as the blocking update under the same operation name. The
        ' call returns before the server answers, and the outcome arrives only through
        ' ControlledNetworkUpdateRadioBeaconIntervalCompleted.
        Me.InvokeAsync("ControlledNetworkUpdateRadioBeaconInterval", New Object() {level, entityName, radioId, productType, interval}, Me.ControlledNetworkUpdateRadioBeaconIntervalOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous beacon-interval update completes, whether it succeeded, failed or
    ''' was cancelled.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRadioBeaconIntervalOperationCompleted(ByVal arg As Object)
        ' Without a subscriber, the completion, including any error, is dropped at this point.
        If (Not (Me.ControlledNetworkUpdateRadioBeaconIntervalCompletedEvent) Is Nothing) Then
            ' Casting to InvokeCompletedEventArgs gives access to Error, Cancelled and UserState;
            ' Results is not needed because the update returns nothing.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The plain AsyncCompletedEventArgs is enough here. A non-Nothing Error means the
            ' server or transport rejected the new interval.
            RaiseEvent ControlledNetworkUpdateRadioBeaconIntervalCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioBeaconI"& _ 
        "nterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioBeaconInterval(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("interval")> Integer
        ' Blocks until the server responds. The interval is read from the response element named
        ' interval, as set by the XmlElement attribute on the return type.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioBeaconInterval", New Object() {level, entityName, radioId, productType})
        ' CType converts the boxed Integer at index 0 back to a value type.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioBeaconInterval(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the asynchronous pattern. Only the four addressing values are sent, and
        ' the result is collected later through EndControlledNetworkGetRadioBeaconInterval.
        Return Me.BeginInvoke("ControlledNetworkGetRadioBeaconInterval", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRadioBeaconInterval(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Blocks until the request finishes if it is still running, then returns the parsed
        ' results or rethrows the request's error.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unboxing as the blocking get, so both styles return identical numbers for one
        ' response.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioBeaconIntervalAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' Forwards with a Nothing userState to the overload that holds the real logic.
        Me.ControlledNetworkGetRadioBeaconIntervalAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioBeaconIntervalAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' Binds the completion delegate for this get on first use only.
        If (Me.ControlledNetworkGetRadioBeaconIntervalOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioBeaconIntervalOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioBeaconIntervalOperationCompleted
        End If
        ' The call returns immediately, and the interval is delivered later through the Completed
        ' event's typed arguments rather than as a return value.
        Me.InvokeAsync("ControlledNetworkGetRadioBeaconInterval", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioBeaconIntervalOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler that turns the generic InvokeCompletedEventArgs into the typed arguments
    ''' for the beacon-interval event.
    ''' </summary>
    Private Sub OnControlledNetworkGetRadioBeaconIntervalOperationCompleted(ByVal arg As Object)
        ' No subscriber means the interval read from the server is never delivered anywhere.
        If (Not (Me.ControlledNetworkGetRadioBeaconIntervalCompletedEvent) Is Nothing) Then
            ' arg always comes from InvokeAsync for this operation, which is what makes this cast
            ' valid.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results through so that the typed arguments can expose the interval. On error
            ' or cancellation, handlers should not rely on that value.
            RaiseEvent ControlledNetworkGetRadioBeaconIntervalCompleted(Me, New ControlledNetworkGetRadioBeaconIntervalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioSpe"& _ 
        "ctralinkViewState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioSpectralinkViewState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled)
        ' state is an EnabledDisabled enumeration, which XmlSerializer writes as its member name
        ' or as the XmlEnum name if one is set. Nothing is returned, so only an exception signals
        ' failure.
        Me.Invoke("ControlledNetworkUpdateRadioSpectralinkViewState", New Object() {level, entityName, radioId, productType, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioSpectralinkViewState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same five values in the same order as the blocking update, with state last, followed by
        ' the callback and caller state of the Begin/End pattern.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioSpectralinkViewState", New Object() {level, entityName, radioId, productType, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRadioSpectralinkViewState(ByVal asyncResult As System.IAsyncResult)
        ' Must be called with the IAsyncResult from the matching Begin call. It rethrows any fault
        ' raised while the update was in flight.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioSpectralinkViewStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled)
        ' Forwards with a Nothing userState so that all event-based calls go through one code
        ' path.
        Me.ControlledNetworkUpdateRadioSpectralinkViewStateAsync(level, entityName, radioId, productType, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioSpectralinkViewStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate once and stores it for reuse by later calls of this
        ' operation.
        If (Me.ControlledNetworkUpdateRadioSpectralinkViewStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioSpectralinkViewStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioSpectralinkViewStateOperationCompleted
        End If
        ' Queues the update and returns at once. Because the caller's state is passed through as
        ' userState, the completed event can be matched to the call that started it.
        Me.InvokeAsync("ControlledNetworkUpdateRadioSpectralinkViewState", New Object() {level, entityName, radioId, productType, state}, Me.ControlledNetworkUpdateRadioSpectralinkViewStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs on completion of the asynchronous Spectralink view state update.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRadioSpectralinkViewStateOperationCompleted(ByVal arg As Object)
        ' The event is raised only if a handler is attached; otherwise the result is discarded.
        If (Not (Me.ControlledNetworkUpdateRadioSpectralinkViewStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Carries over only Error, Cancelled and UserState, because this update has no return
            ' value.
            RaiseEvent ControlledNetworkUpdateRadioSpectralinkViewStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioSpectra"& _ 
        "linkViewState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioSpectralinkViewState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Blocks for the response and reads its element named state.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioSpectralinkViewState", New Object() {level, entityName, radioId, productType})
        ' Converts the object at index 0 back to EnabledDisabled. The serializer has already
        ' mapped the element text to an enumeration member.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioSpectralinkViewState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the same get. The IAsyncResult returned here is what
        ' EndControlledNetworkGetRadioSpectralinkViewState needs.
        Return Me.BeginInvoke("ControlledNetworkGetRadioSpectralinkViewState", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRadioSpectralinkViewState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Waits for completion if needed and rethrows any error from the request.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unwraps the result exactly as the blocking call does.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioSpectralinkViewStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkGetRadioSpectralinkViewStateAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioSpectralinkViewStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' Creates the completion delegate lazily, as the other ...Async methods do.
        If (Me.ControlledNetworkGetRadioSpectralinkViewStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioSpectralinkViewStateOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioSpectralinkViewStateOperationCompleted
        End If
        ' Sends the four addressing values, and the result arrives later through
        ' ControlledNetworkGetRadioSpectralinkViewStateCompleted.
        Me.InvokeAsync("ControlledNetworkGetRadioSpectralinkViewState", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioSpectralinkViewStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the generic completion into the typed event for the Spectralink view state get.
    ''' </summary>
    Private Sub OnControlledNetworkGetRadioSpectralinkViewStateOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the state read from the server is dropped.
        If (Not (Me.ControlledNetworkGetRadioSpectralinkViewStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results through so that the typed arguments can expose the returned state.
            RaiseEvent ControlledNetworkGetRadioSpectralinkViewStateCompleted(Me, New ControlledNetworkGetRadioSpectralinkViewStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioSta"& _ 
        "tionDetectionState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioStationDetectionState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled)
        ' Same shape as the Spectralink update, with an EnabledDisabled state fifth. The call
        ' blocks, and only an exception signals failure.
        Me.Invoke("ControlledNetworkUpdateRadioStationDetectionState", New Object() {level, entityName, radioId, productType, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioStationDetectionState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the station detection update without blocking. The caller must pair this with
        ' EndControlledNetworkUpdateRadioStationDetectionState to observe errors.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioStationDetectionState", New Object() {level, entityName, radioId, productType, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRadioStationDetectionState(ByVal asyncResult As System.IAsyncResult)
        ' Called for its rethrow of any request error; the update itself returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioStationDetectionStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled)
        ' Forwards with a Nothing userState to the full overload.
        Me.ControlledNetworkUpdateRadioStationDetectionStateAsync(level, entityName, radioId, productType, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioStationDetectionStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Lazily creates the completion delegate for this update, which is then reused by all
        ' later calls.
        If (Me.ControlledNetworkUpdateRadioStationDetectionStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioStationDetectionStateOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioStationDetectionStateOperationCompleted
        End If
        ' Sends the five values and returns at once. The outcome is reported only through
        ' ControlledNetworkUpdateRadioStationDetectionStateCompleted.
        Me.InvokeAsync("ControlledNetworkUpdateRadioStationDetectionState", New Object() {level, entityName, radioId, productType, state}, Me.ControlledNetworkUpdateRadioStationDetectionStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles completion of the asynchronous station detection update.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRadioStationDetectionStateOperationCompleted(ByVal arg As Object)
        ' If no handler is attached, the completion is not reported.
        If (Not (Me.ControlledNetworkUpdateRadioStationDetectionStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises the plain completion event, because no value comes back from this update.
            RaiseEvent ControlledNetworkUpdateRadioStationDetectionStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioStat"& _ 
        "ionDetectionState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioStationDetectionState(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Blocks until the server returns the station detection state in the response element
        ' named state.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioStationDetectionState", New Object() {level, entityName, radioId, productType})
        ' The value at index 0 is converted to EnabledDisabled.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioStationDetectionState(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half for reading station detection state, sending only the four addressing values.
        Return Me.BeginInvoke("ControlledNetworkGetRadioStationDetectionState", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRadioStationDetectionState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Waits for the response and rethrows any error before the value is unwrapped.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioStationDetectionStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' Forwards with a Nothing userState.
        Me.ControlledNetworkGetRadioStationDetectionStateAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioStationDetectionStateAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' The completion delegate is created once per instance for this operation.
        If (Me.ControlledNetworkGetRadioStationDetectionStateOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioStationDetectionStateOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioStationDetectionStateOperationCompleted
        End If
        ' Queues the get, and the state is delivered later through the typed Completed event.
        Me.InvokeAsync("ControlledNetworkGetRadioStationDetectionState", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioStationDetectionStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the generic completion into the typed station detection event.
    ''' </summary>
    Private Sub OnControlledNetworkGetRadioStationDetectionStateOperationCompleted(ByVal arg As Object)
        ' Without a handler, the returned state is dropped.
        If (Not (Me.ControlledNetworkGetRadioStationDetectionStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Includes Results so that the typed arguments can expose the state. Handlers should
            ' check Error and Cancelled first.
            RaiseEvent ControlledNetworkGetRadioStationDetectionStateCompleted(Me, New ControlledNetworkGetRadioStationDetectionStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioGua"& _ 
        "rdInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioGuardInterval(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal mode As GuardInterval)
        ' mode is a GuardInterval value serialized as the fifth request element. The call blocks,
        ' and only an exception signals failure.
        Me.Invoke("ControlledNetworkUpdateRadioGuardInterval", New Object() {level, entityName, radioId, productType, mode})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioGuardInterval(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal mode As GuardInterval, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the guard interval update without blocking, with the same five values in the same
        ' order as the blocking call.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioGuardInterval", New Object() {level, entityName, radioId, productType, mode}, callback, asyncState)
    End Function
    
End Class
