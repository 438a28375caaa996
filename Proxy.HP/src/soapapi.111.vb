' Client-side proxy calls for a set of radio channel settings on a controlled network entity, sent
' as wrapped document/literal SOAP messages through the inherited SoapHttpClientProtocol
' machinery. Seven operations each get a blocking call through Invoke, a Begin/End pair over the
' IAsyncResult pattern, and two event-based Async overloads. The shorter Async overload forwards
' with a Nothing userState. The longer one lazily stores a completion delegate in a field and
' passes it to InvokeAsync. When the call finishes, the base class runs a private On...Completed
' handler, which raises the public Completed event only if a handler is attached. Every path names
' its operation with a string that must match an attributed method, and the Get operations unpack
' an object array whose slot 0 holds the return element.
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
    Private Sub OnControlledNetworkGetServiceAvailabilityInheritanceOperationCompleted(ByVal arg As Object)
        ' The event's hidden backing field is Nothing when no handler is attached, so the cast and
        ' the args allocation are skipped entirely when nobody listens.
        If (Not (Me.ControlledNetworkGetServiceAvailabilityInheritanceCompletedEvent) Is Nothing) Then
            ' For completions started by InvokeAsync, the base class passes an
            ' InvokeCompletedEventArgs boxed as Object, carrying the result array, any error, the
            ' cancel flag and the caller's userState.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A SOAP fault or transport failure is never thrown here; it arrives in
            ' invokeArgs.Error and is handed on inside the typed args together with the raw
            ' Results array.
            RaiseEvent ControlledNetworkGetServiceAvailabilityInheritanceCompleted(Me, New ControlledNetworkGetServiceAvailabilityInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioChann"& _ 
        "elAndMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioChannelAndMode(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal radioState As EnabledDisabled, ByVal autoChannelState As EnabledDisabled, ByVal channel As Integer, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType)
        ' Invoke looks up the SOAP metadata by this name string, so it must match the attributed
        ' method's name exactly. The array is serialized as child elements in parameter order, so
        ' reordering it would put values under the wrong element names. A fault is thrown as an
        ' exception, and the empty response is discarded.
        Me.Invoke("ControlledNetworkUpdateRadioChannelAndMode", New Object() {level, entityName, radioId, productType, radioState, autoChannelState, channel, radioOperatingMode, radioPhyType})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioChannelAndMode(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal radioState As EnabledDisabled, ByVal autoChannelState As EnabledDisabled, ByVal channel As Integer, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The name and argument order match the synchronous call, so the request body is
        ' identical. The method returns at once, and the returned IAsyncResult must later be
        ' passed to the End method to finish the call and surface any failure.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioChannelAndMode", New Object() {level, entityName, radioId, productType, radioState, autoChannelState, channel, radioOperatingMode, radioPhyType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRadioChannelAndMode(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits for the response if it has not yet arrived and rethrows any fault from
        ' the call. Update operations have no payload, so the result array is ignored.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioChannelAndModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal radioState As EnabledDisabled, ByVal autoChannelState As EnabledDisabled, ByVal channel As Integer, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType)
        ' Forwards with a Nothing userState, so a completed handler cannot tell apart several
        ' pending calls of this operation started through this overload.
        Me.ControlledNetworkUpdateRadioChannelAndModeAsync(level, entityName, radioId, productType, radioState, autoChannelState, channel, radioOperatingMode, radioPhyType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioChannelAndModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal radioState As EnabledDisabled, ByVal autoChannelState As EnabledDisabled, ByVal channel As Integer, ByVal radioOperatingMode As RadioOperatingMode, ByVal radioPhyType As RadioPhyType, ByVal userState As Object)
        ' The completion delegate is created on first use and kept in a field, so later Async
        ' calls on this instance reuse one delegate instead of allocating a new one each time.
        If (Me.ControlledNetworkUpdateRadioChannelAndModeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioChannelAndModeOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioChannelAndModeOperationCompleted
        End If
        ' InvokeAsync returns immediately. On completion, the delegate is posted through the
        ' synchronization context captured at this call, so the Completed event is raised on the
        ' caller's UI thread where one exists. userState is returned unchanged in the event args.
        Me.InvokeAsync("ControlledNetworkUpdateRadioChannelAndMode", New Object() {level, entityName, radioId, productType, radioState, autoChannelState, channel, radioOperatingMode, radioPhyType}, Me.ControlledNetworkUpdateRadioChannelAndModeOperationCompleted, userState)
    End Sub
    
    '''<remarks/>
    Private Sub OnControlledNetworkUpdateRadioChannelAndModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateRadioChannelAndModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Update operations return no values, so only the error, cancel flag and userState are
            ' forwarded, using the plain AsyncCompletedEventArgs instead of a result-carrying
            ' subclass.
            RaiseEvent ControlledNetworkUpdateRadioChannelAndModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioChann"& _ 
        "elAndMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioChannelAndMode(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByRef autoChannelState As EnabledDisabled, ByRef channel As Integer, ByRef radioOperatingMode As RadioOperatingMode, ByRef radioPhyType As RadioPhyType) As <System.Xml.Serialization.XmlElementAttribute("radioState")> EnabledDisabled
        ' Only the four input values are sent. The four ByRef parameters are never read before
        ' being overwritten, so whatever the caller passes in them is ignored. The returned array
        ' holds the radioState return element in slot 0, then the output elements in declaration
        ' order.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioChannelAndMode", New Object() {level, entityName, radioId, productType})
        autoChannelState = CType(results(1),EnabledDisabled)
        ' For example, a response whose channel element is 6 puts a boxed 6 in results(2), which
        ' CType unboxes into the caller's channel variable.
        channel = CType(results(2),Integer)
        radioOperatingMode = CType(results(3),RadioOperatingMode)
        radioPhyType = CType(results(4),RadioPhyType)
        ' The return value is read only after all ByRef parameters are assigned. A failed cast on
        ' an earlier line throws before the return, which can leave the first ByRef parameters
        ' already overwritten.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioChannelAndMode(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the request inputs go to BeginInvoke; the output values are supplied later as ByRef
        ' parameters of the End method.
        Return Me.BeginInvoke("ControlledNetworkGetRadioChannelAndMode", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRadioChannelAndMode(ByVal asyncResult As System.IAsyncResult, ByRef autoChannelState As EnabledDisabled, ByRef channel As Integer, ByRef radioOperatingMode As RadioOperatingMode, ByRef radioPhyType As RadioPhyType) As EnabledDisabled
        ' Unpacks the array with the same slot mapping as the synchronous method. The two must
        ' stay in step if the response elements change.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        autoChannelState = CType(results(1),EnabledDisabled)
        channel = CType(results(2),Integer)
        radioOperatingMode = CType(results(3),RadioOperatingMode)
        radioPhyType = CType(results(4),RadioPhyType)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioChannelAndModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' Convenience overload that starts the call with a Nothing userState.
        Me.ControlledNetworkGetRadioChannelAndModeAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioChannelAndModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' Lazily creates the shared completion delegate for this operation, as the other Async
        ' methods do for theirs.
        If (Me.ControlledNetworkGetRadioChannelAndModeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioChannelAndModeOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioChannelAndModeOperationCompleted
        End If
        ' No ByRef outputs exist on this path. The radio state and the four other values reach the
        ' caller only through the Completed event args, built from the result array.
        Me.InvokeAsync("ControlledNetworkGetRadioChannelAndMode", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioChannelAndModeOperationCompleted, userState)
    End Sub
    
    '''<remarks/>
    Private Sub OnControlledNetworkGetRadioChannelAndModeOperationCompleted(ByVal arg As Object)
        ' Handlers are optional; with none attached, the result array is dropped.
        If (Not (Me.ControlledNetworkGetRadioChannelAndModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole result array is handed to the typed args, so its five slots keep the order
            ' used by the synchronous method: radioState first, then autoChannelState, channel,
            ' radioOperatingMode and radioPhyType.
            RaiseEvent ControlledNetworkGetRadioChannelAndModeCompleted(Me, New ControlledNetworkGetRadioChannelAndModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioAutoC"& _ 
        "hannelInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioAutoChannelInterval(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal interval As RadioInterval)
        ' Update with five request elements and an empty response. interval is serialized under
        ' the element name interval, taken from the parameter name.
        Me.Invoke("ControlledNetworkUpdateRadioAutoChannelInterval", New Object() {level, entityName, radioId, productType, interval})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioAutoChannelInterval(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal interval As RadioInterval, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same five values in the same order as the synchronous call, so both paths send the same
        ' request.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioAutoChannelInterval", New Object() {level, entityName, radioId, productType, interval}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRadioAutoChannelInterval(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure from the call. Until this runs, the caller does not learn whether
        ' the update succeeded.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioAutoChannelIntervalAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal interval As RadioInterval)
        ' Starts the update with a Nothing userState.
        Me.ControlledNetworkUpdateRadioAutoChannelIntervalAsync(level, entityName, radioId, productType, interval, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioAutoChannelIntervalAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal interval As RadioInterval, ByVal userState As Object)
        ' The delegate is created once per instance and then reused by every later call of this
        ' operation.
        If (Me.ControlledNetworkUpdateRadioAutoChannelIntervalOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioAutoChannelIntervalOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioAutoChannelIntervalOperationCompleted
        End If
        ' Any fault is reported through the Completed event's Error property rather than thrown to
        ' this caller.
        Me.InvokeAsync("ControlledNetworkUpdateRadioAutoChannelInterval", New Object() {level, entityName, radioId, productType, interval}, Me.ControlledNetworkUpdateRadioAutoChannelIntervalOperationCompleted, userState)
    End Sub
    
    '''<remarks/>
    Private Sub OnControlledNetworkUpdateRadioAutoChannelIntervalOperationCompleted(ByVal arg As Object)
        ' Skips the work when no handler is subscribed.
        If (Not (Me.ControlledNetworkUpdateRadioAutoChannelIntervalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result payload, so the plain AsyncCompletedEventArgs is enough.
            RaiseEvent ControlledNetworkUpdateRadioAutoChannelIntervalCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioAutoChan"& _ 
        "nelInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioAutoChannelInterval(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("interval")> RadioInterval
        ' The return attribute names the response element interval, and it is the only output, so
        ' the result array has a single slot.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioAutoChannelInterval", New Object() {level, entityName, radioId, productType})
        ' Slot 0 is cast back to RadioInterval. Nothing else is read from the response.
        Return CType(results(0),RadioInterval)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioAutoChannelInterval(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the read with the same four identifying inputs used by the other Get operations.
        Return Me.BeginInvoke("ControlledNetworkGetRadioAutoChannelInterval", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRadioAutoChannelInterval(ByVal asyncResult As System.IAsyncResult) As RadioInterval
        ' Completes the call, rethrowing any fault, and extracts the single returned value from
        ' slot 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RadioInterval)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioAutoChannelIntervalAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' Starts the read with a Nothing userState.
        Me.ControlledNetworkGetRadioAutoChannelIntervalAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioAutoChannelIntervalAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.ControlledNetworkGetRadioAutoChannelIntervalOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioAutoChannelIntervalOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioAutoChannelIntervalOperationCompleted
        End If
        ' The interval arrives later through the Completed event args rather than as a return
        ' value.
        Me.InvokeAsync("ControlledNetworkGetRadioAutoChannelInterval", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioAutoChannelIntervalOperationCompleted, userState)
    End Sub
    
    '''<remarks/>
    Private Sub OnControlledNetworkGetRadioAutoChannelIntervalOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached.
        If (Not (Me.ControlledNetworkGetRadioAutoChannelIntervalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args receive the one-slot result array, where slot 0 is the interval.
            RaiseEvent ControlledNetworkGetRadioAutoChannelIntervalCompleted(Me, New ControlledNetworkGetRadioAutoChannelIntervalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioAutoC"& _ 
        "hannelTimeOfDay", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioAutoChannelTimeOfDay(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal timeOfDay As String)
        ' timeOfDay is also marked IsNullable, so passing Nothing sends an element flagged xsi:nil
        ' instead of leaving it out. The string goes out unparsed, and its format is not checked
        ' on this side.
        Me.Invoke("ControlledNetworkUpdateRadioAutoChannelTimeOfDay", New Object() {level, entityName, radioId, productType, timeOfDay})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioAutoChannelTimeOfDay(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal timeOfDay As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same five elements as the synchronous update.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioAutoChannelTimeOfDay", New Object() {level, entityName, radioId, productType, timeOfDay}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRadioAutoChannelTimeOfDay(ByVal asyncResult As System.IAsyncResult)
        ' Surfaces any fault from the update when the caller completes it.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioAutoChannelTimeOfDayAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal timeOfDay As String)
        ' Starts the update with a Nothing userState.
        Me.ControlledNetworkUpdateRadioAutoChannelTimeOfDayAsync(level, entityName, radioId, productType, timeOfDay, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioAutoChannelTimeOfDayAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal timeOfDay As String, ByVal userState As Object)
        ' Creates the completion delegate once and keeps it for later calls.
        If (Me.ControlledNetworkUpdateRadioAutoChannelTimeOfDayOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioAutoChannelTimeOfDayOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioAutoChannelTimeOfDayOperationCompleted
        End If
        ' Returns immediately; success or failure is reported only through the Completed event.
        Me.InvokeAsync("ControlledNetworkUpdateRadioAutoChannelTimeOfDay", New Object() {level, entityName, radioId, productType, timeOfDay}, Me.ControlledNetworkUpdateRadioAutoChannelTimeOfDayOperationCompleted, userState)
    End Sub
    
    '''<remarks/>
    Private Sub OnControlledNetworkUpdateRadioAutoChannelTimeOfDayOperationCompleted(ByVal arg As Object)
        ' Handlers are optional; with none attached, completion is silently ignored.
        If (Not (Me.ControlledNetworkUpdateRadioAutoChannelTimeOfDayCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only status fields are passed on because the update has no response values.
            RaiseEvent ControlledNetworkUpdateRadioAutoChannelTimeOfDayCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioAutoChan"& _ 
        "nelTimeOfDay", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioAutoChannelTimeOfDay(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("timeOfDay", IsNullable:=true)> String
        ' The response element timeOfDay is declared nullable, so a nil element in the response
        ' yields Nothing in slot 0.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioAutoChannelTimeOfDay", New Object() {level, entityName, radioId, productType})
        ' CType of Nothing to String gives Nothing, so callers must allow for a missing time of
        ' day, not just an empty one.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioAutoChannelTimeOfDay(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the read; the string result is available only from the End method.
        Return Me.BeginInvoke("ControlledNetworkGetRadioAutoChannelTimeOfDay", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRadioAutoChannelTimeOfDay(ByVal asyncResult As System.IAsyncResult) As String
        ' The same single-slot unpacking as the synchronous read, including a possible Nothing
        ' result.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioAutoChannelTimeOfDayAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' Starts the read with a Nothing userState.
        Me.ControlledNetworkGetRadioAutoChannelTimeOfDayAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioAutoChannelTimeOfDayAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' Lazily stores the delegate the base class calls on completion.
        If (Me.ControlledNetworkGetRadioAutoChannelTimeOfDayOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioAutoChannelTimeOfDayOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioAutoChannelTimeOfDayOperationCompleted
        End If
        ' The time-of-day string reaches the caller only through the Completed event args.
        Me.InvokeAsync("ControlledNetworkGetRadioAutoChannelTimeOfDay", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioAutoChannelTimeOfDayOperationCompleted, userState)
    End Sub
    
    '''<remarks/>
    Private Sub OnControlledNetworkGetRadioAutoChannelTimeOfDayOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when no handler is subscribed.
        If (Not (Me.ControlledNetworkGetRadioAutoChannelTimeOfDayCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args receive the result array, whose slot 0 may hold Nothing for a nil
            ' response element.
            RaiseEvent ControlledNetworkGetRadioAutoChannelTimeOfDayCompleted(Me, New ControlledNetworkGetRadioAutoChannelTimeOfDayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkAddRadioDisabled"& _ 
        "Channel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkAddRadioDisabledChannel(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal channel As Integer)
        ' Adds one channel per call. The integer is sent exactly as given, with no range check or
        ' duplicate check on this side.
        Me.Invoke("ControlledNetworkAddRadioDisabledChannel", New Object() {level, entityName, radioId, productType, channel})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkAddRadioDisabledChannel(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal channel As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same five elements as the synchronous add.
        Return Me.BeginInvoke("ControlledNetworkAddRadioDisabledChannel", New Object() {level, entityName, radioId, productType, channel}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkAddRadioDisabledChannel(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows a fault if the service rejected the channel.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddRadioDisabledChannelAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal channel As Integer)
        ' Starts the add with a Nothing userState.
        Me.ControlledNetworkAddRadioDisabledChannelAsync(level, entityName, radioId, productType, channel, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddRadioDisabledChannelAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal channel As Integer, ByVal userState As Object)
        ' The completion delegate is created once per instance and reused by every later add.
        If (Me.ControlledNetworkAddRadioDisabledChannelOperationCompleted Is Nothing) Then
            Me.ControlledNetworkAddRadioDisabledChannelOperationCompleted = AddressOf Me.OnControlledNetworkAddRadioDisabledChannelOperationCompleted
        End If
        ' Several adds can be in flight at once; a distinct userState on each lets the Completed
        ' handler match each result to its channel.
        Me.InvokeAsync("ControlledNetworkAddRadioDisabledChannel", New Object() {level, entityName, radioId, productType, channel}, Me.ControlledNetworkAddRadioDisabledChannelOperationCompleted, userState)
    End Sub
    
    '''<remarks/>
    Private Sub OnControlledNetworkAddRadioDisabledChannelOperationCompleted(ByVal arg As Object)
        ' Skips raising the event when no handler is attached.
        If (Not (Me.ControlledNetworkAddRadioDisabledChannelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the error, cancel flag and userState are forwarded, since adding a channel
            ' returns no data.
            RaiseEvent ControlledNetworkAddRadioDisabledChannelCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
