' Wraps a set of remote operations on controlled-network access points as a SOAP client built on
' the framework's SoapHttpClientProtocol. The operations cover remove and rediscover, AP lists and
' status, system actions, AP log settings and log inheritance. Each operation has a blocking
' method, a Begin/End pair and Async overloads that report through an event, and all of them hand
' the operation name and an argument array to the base Invoke, BeginInvoke or InvokeAsync. The
' attribute on each blocking method fixes the SOAP action, the namespaces and the wrapped literal
' format. The OperationCompleted fields cache the delegates that the On...Completed handlers use
' to turn base-class completion data into public Completed events.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Cached completion callback for the event-based remove-and-rediscover call. It stays Nothing
    ''' until the first Async call, then points at the matching On...Completed handler and is reused
    ''' for every later call, so concurrent calls share one delegate and are told apart only by
    ''' their userState.
    ''' </summary>
    Private ControlledNetworkExecuteRemoveAndRediscoverOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazily filled completion callback cache for the filtered AP list call, kept the same way as
    ''' the remove-and-rediscover one.
    ''' </summary>
    Private ControlledNetworkGetFilteredAPListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazily filled completion callback cache for the configured AP list call.
    ''' </summary>
    Private ControlledNetworkGetConfiguredAPListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazily filled completion callback cache for the discovered AP status call.
    ''' </summary>
    Private ControlledNetworkGetDiscoveredAPStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazily filled completion callback cache for the system action call.
    ''' </summary>
    Private ControlledNetworkExecuteSystemActionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazily filled completion callback cache for the call that updates AP log settings.
    ''' </summary>
    Private ControlledNetworkUpdateAPLogOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazily filled completion callback cache for the call that reads AP log settings.
    ''' </summary>
    Private ControlledNetworkGetAPLogOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Blocking call: Invoke serializes level, entityName and state as children of a wrapper
    ''' element named after the operation, posts them and waits, and a SOAP fault comes back as an
    ''' exception. The name string must equal this method's name, because the base class looks up
    ''' this method's attribute and parameter list by that name. With IsNullable set, a Nothing
    ''' entityName is sent as a nil element instead of being left out. There is no reply data, so
    ''' the returned array is ignored.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkExecuteRemoveAnd"& _ 
        "Rediscover", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkExecuteRemoveAndRediscover(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As ControlledNetworkDeviceState)
        Me.Invoke("ControlledNetworkExecuteRemoveAndRediscover", New Object() {level, entityName, state})
    End Sub
    
    ''' <summary>
    ''' Starts the same request without blocking and returns the handle that must later go to
    ''' EndControlledNetworkExecuteRemoveAndRediscover. The callback and asyncState are passed to
    ''' the base class unchanged.
    ''' </summary>
    Public Function BeginControlledNetworkExecuteRemoveAndRediscover(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As ControlledNetworkDeviceState, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkExecuteRemoveAndRediscover", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes a Begin call. EndInvoke waits if the request is still running and rethrows any
    ''' transport or SOAP fault here, so it should be called for each Begin even though there is no
    ''' result.
    ''' </summary>
    Public Sub EndControlledNetworkExecuteRemoveAndRediscover(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Starts the event-based call with no userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkExecuteRemoveAndRediscoverAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As ControlledNetworkDeviceState)
        Me.ControlledNetworkExecuteRemoveAndRediscoverAsync(level, entityName, state, Nothing)
    End Sub
    
    Public Overloads Sub ControlledNetworkExecuteRemoveAndRediscoverAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As ControlledNetworkDeviceState, ByVal userState As Object)
        ' Creates the completion delegate only on first use, and later calls reuse the cached
        ' instance.
        If (Me.ControlledNetworkExecuteRemoveAndRediscoverOperationCompleted Is Nothing) Then
            Me.ControlledNetworkExecuteRemoveAndRediscoverOperationCompleted = AddressOf Me.OnControlledNetworkExecuteRemoveAndRediscoverOperationCompleted
        End If
        ' InvokeAsync returns at once. When the request finishes, the base class posts the cached
        ' callback through the synchronization context captured here, so the Completed event is
        ' raised on the caller's context, for example a UI thread.
        Me.InvokeAsync("ControlledNetworkExecuteRemoveAndRediscover", New Object() {level, entityName, state}, Me.ControlledNetworkExecuteRemoveAndRediscoverOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the base class's InvokeCompletedEventArgs typed as Object, which is why the cast
    ''' below is needed.
    ''' </summary>
    Private Sub OnControlledNetworkExecuteRemoveAndRediscoverOperationCompleted(ByVal arg As Object)
        ' The hidden event field is Nothing when no handler is attached, and in that case the
        ' outcome, including any error, is dropped.
        If (Not (Me.ControlledNetworkExecuteRemoveAndRediscoverCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A void operation has no results to carry, so only the error, the cancellation flag
            ' and userState go into a plain AsyncCompletedEventArgs.
            RaiseEvent ControlledNetworkExecuteRemoveAndRediscoverCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response's result element holds item children, which the serializer turns into an array
    ''' of ControlledNetworkGetFilteredAPListResponseResult. Invoke returns an Object array whose
    ''' element 0 is that return value, and CType only casts it. Request arguments and nil handling
    ''' of entityName work the same way as for remove-and-rediscover.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetFilteredAPLi"& _ 
        "st", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetFilteredAPList(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As ControlledNetworkDeviceState) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> ControlledNetworkGetFilteredAPListResponseResult()
        Dim results() As Object = Me.Invoke("ControlledNetworkGetFilteredAPList", New Object() {level, entityName, state})
        Return CType(results(0),ControlledNetworkGetFilteredAPListResponseResult())
    End Function
    
    ''' <summary>
    ''' Starts the same request as ControlledNetworkGetFilteredAPList without blocking; pair it with
    ''' EndControlledNetworkGetFilteredAPList.
    ''' </summary>
    Public Function BeginControlledNetworkGetFilteredAPList(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As ControlledNetworkDeviceState, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetFilteredAPList", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Reads the typed array from element 0 of EndInvoke's result, as the blocking form does; any
    ''' fault is rethrown here instead.
    ''' </summary>
    Public Function EndControlledNetworkGetFilteredAPList(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetFilteredAPListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetFilteredAPListResponseResult())
    End Function
    
    ''' <summary>
    ''' Starts the event-based call with no userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetFilteredAPListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As ControlledNetworkDeviceState)
        Me.ControlledNetworkGetFilteredAPListAsync(level, entityName, state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches the completion delegate on first use, then starts the non-blocking call. The
    ''' userState comes back in the Completed event, so a caller can match replies to requests.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetFilteredAPListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As ControlledNetworkDeviceState, ByVal userState As Object)
        If (Me.ControlledNetworkGetFilteredAPListOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetFilteredAPListOperationCompleted = AddressOf Me.OnControlledNetworkGetFilteredAPListOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetFilteredAPList", New Object() {level, entityName, state}, Me.ControlledNetworkGetFilteredAPListOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetFilteredAPListOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is subscribed.
        If (Not (Me.ControlledNetworkGetFilteredAPListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the whole Results array to the custom event args, which is where a handler
            ' reads the typed AP list from.
            RaiseEvent ControlledNetworkGetFilteredAPListCompleted(Me, New ControlledNetworkGetFilteredAPListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no parameters, so the request is an empty wrapper element. New Object(-1) {} has upper
    ''' bound -1, meaning length 0, which matches the empty parameter list. Element 0 of the reply
    ''' holds the configured AP array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetConfiguredAP"& _ 
        "List", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetConfiguredAPList() As <System.Xml.Serialization.XmlArrayItemAttribute("item"), System.Xml.Serialization.XmlArrayAttribute("result")> ControlledNetworkGetConfiguredAPListResponseResult()
        Dim results() As Object = Me.Invoke("ControlledNetworkGetConfiguredAPList", New Object(-1) {})
        Return CType(results(0),ControlledNetworkGetConfiguredAPListResponseResult())
    End Function
    
    ''' <summary>
    ''' The Begin form takes only callback and asyncState because the operation has no request
    ''' arguments.
    ''' </summary>
    Public Function BeginControlledNetworkGetConfiguredAPList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetConfiguredAPList", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Casts element 0 of the completed call's results to the configured AP array, or rethrows the
    ''' call's fault.
    ''' </summary>
    Public Function EndControlledNetworkGetConfiguredAPList(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetConfiguredAPListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetConfiguredAPListResponseResult())
    End Function
    
    ''' <summary>
    ''' Starts the parameterless event-based call without a userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetConfiguredAPListAsync()
        Me.ControlledNetworkGetConfiguredAPListAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches the delegate on first use, then sends the same zero-length argument array as the
    ''' blocking form.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetConfiguredAPListAsync(ByVal userState As Object)
        If (Me.ControlledNetworkGetConfiguredAPListOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetConfiguredAPListOperationCompleted = AddressOf Me.OnControlledNetworkGetConfiguredAPListOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetConfiguredAPList", New Object(-1) {}, Me.ControlledNetworkGetConfiguredAPListOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetConfiguredAPListOperationCompleted(ByVal arg As Object)
        ' Only does work when a handler is attached.
        If (Not (Me.ControlledNetworkGetConfiguredAPListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array on so that the event args can expose the configured AP
            ' list.
            RaiseEvent ControlledNetworkGetConfiguredAPListCompleted(Me, New ControlledNetworkGetConfiguredAPListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the same three filter arguments as the filtered AP list, but the reply items
    ''' deserialize into ControlledNetworkGetDiscoveredAPStatusResponseResult. Element 0 of Invoke's
    ''' result holds that array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetDiscoveredAPSt"& _ 
        "atus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetDiscoveredAPStatus(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As ControlledNetworkDeviceState) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> ControlledNetworkGetDiscoveredAPStatusResponseResult()
        Dim results() As Object = Me.Invoke("ControlledNetworkGetDiscoveredAPStatus", New Object() {level, entityName, state})
        Return CType(results(0),ControlledNetworkGetDiscoveredAPStatusResponseResult())
    End Function
    
    ''' <summary>
    ''' Starts the non-blocking form of the discovered status request; complete it with
    ''' EndControlledNetworkGetDiscoveredAPStatus.
    ''' </summary>
    Public Function BeginControlledNetworkGetDiscoveredAPStatus(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As ControlledNetworkDeviceState, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetDiscoveredAPStatus", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns element 0 cast to the status array, or throws the fault raised by the call.
    ''' </summary>
    Public Function EndControlledNetworkGetDiscoveredAPStatus(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetDiscoveredAPStatusResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetDiscoveredAPStatusResponseResult())
    End Function
    
    ''' <summary>
    ''' Starts the event-based call with no userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetDiscoveredAPStatusAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As ControlledNetworkDeviceState)
        Me.ControlledNetworkGetDiscoveredAPStatusAsync(level, entityName, state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches the completion delegate on first use, then starts the call.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetDiscoveredAPStatusAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As ControlledNetworkDeviceState, ByVal userState As Object)
        If (Me.ControlledNetworkGetDiscoveredAPStatusOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetDiscoveredAPStatusOperationCompleted = AddressOf Me.OnControlledNetworkGetDiscoveredAPStatusOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetDiscoveredAPStatus", New Object() {level, entityName, state}, Me.ControlledNetworkGetDiscoveredAPStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetDiscoveredAPStatusOperationCompleted(ByVal arg As Object)
        ' Skips the work when no one is listening.
        If (Not (Me.ControlledNetworkGetDiscoveredAPStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the Results array to the event args, which carry the typed status array.
            RaiseEvent ControlledNetworkGetDiscoveredAPStatusCompleted(Me, New ControlledNetworkGetDiscoveredAPStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends a MAC address string and an action value, with no reply data. The array order must
    ''' follow the parameter order, because the base class serializes the values by position against
    ''' this method's signature. A Nothing macAddr goes out as a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkExecuteSystemAct"& _ 
        "ion", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkExecuteSystemAction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddr As String, ByVal action As ControlledNetworkSystemAction)
        Me.Invoke("ControlledNetworkExecuteSystemAction", New Object() {macAddr, action})
    End Sub
    
    ''' <summary>
    ''' Starts the system action without blocking; pair it with
    ''' EndControlledNetworkExecuteSystemAction.
    ''' </summary>
    Public Function BeginControlledNetworkExecuteSystemAction(ByVal macAddr As String, ByVal action As ControlledNetworkSystemAction, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkExecuteSystemAction", New Object() {macAddr, action}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the system action to finish and rethrows any fault it produced.
    ''' </summary>
    Public Sub EndControlledNetworkExecuteSystemAction(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Starts the event-based system action with no userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkExecuteSystemActionAsync(ByVal macAddr As String, ByVal action As ControlledNetworkSystemAction)
        Me.ControlledNetworkExecuteSystemActionAsync(macAddr, action, Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches the completion delegate on first use, then sends macAddr and action in signature
    ''' order.
    ''' </summary>
    Public Overloads Sub ControlledNetworkExecuteSystemActionAsync(ByVal macAddr As String, ByVal action As ControlledNetworkSystemAction, ByVal userState As Object)
        If (Me.ControlledNetworkExecuteSystemActionOperationCompleted Is Nothing) Then
            Me.ControlledNetworkExecuteSystemActionOperationCompleted = AddressOf Me.OnControlledNetworkExecuteSystemActionOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkExecuteSystemAction", New Object() {macAddr, action}, Me.ControlledNetworkExecuteSystemActionOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkExecuteSystemActionOperationCompleted(ByVal arg As Object)
        ' Raises the event only when a handler exists.
        If (Not (Me.ControlledNetworkExecuteSystemActionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Without reply data, only the error, the cancellation flag and userState are
            ' reported.
            RaiseEvent ControlledNetworkExecuteSystemActionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends twelve values: level and entityName pick the target, filterOperator is passed as is,
    ''' and message, severity and process each come with two EnabledDisabled flags ahead of their
    ''' value. The array must list them in exactly the signature order, since the base class matches
    ''' them by position. Swapping two EnabledDisabled entries would still compile but would send
    ''' the wrong settings.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateAPLog", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateAPLog(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal process As String)
        Me.Invoke("ControlledNetworkUpdateAPLog", New Object() {level, entityName, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process})
    End Sub
    
    ''' <summary>
    ''' Builds the same twelve-value array as the blocking form, followed by callback and
    ''' asyncState.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateAPLog(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateAPLog", New Object() {level, entityName, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes the update and surfaces any fault.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateAPLog(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Starts the event-based update with no userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateAPLogAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String)
        Me.ControlledNetworkUpdateAPLogAsync(level, entityName, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process, Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches the delegate on first use, then sends the same ordered twelve-value array.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateAPLogAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateAPLogOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateAPLogOperationCompleted = AddressOf Me.OnControlledNetworkUpdateAPLogOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateAPLog", New Object() {level, entityName, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process}, Me.ControlledNetworkUpdateAPLogOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateAPLogOperationCompleted(ByVal arg As Object)
        ' Drops the outcome when nothing is subscribed.
        If (Not (Me.ControlledNetworkUpdateAPLogCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports the update's completion without results, since the operation returns
            ' nothing.
            RaiseEvent ControlledNetworkUpdateAPLogCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Only level and entityName are sent, so the ByRef parameters work as outputs only: whatever
    ''' the caller puts in them is ignored and then overwritten. Invoke returns the return value
    ''' first and then the out values in signature order. Index 0 is filterOperator, and 1 through 9
    ''' map to messageFilterState through process; for example, results(3) becomes message and
    ''' results(6) becomes severity.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetAPLog", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetAPLog(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef messageFilterState As EnabledDisabled, ByRef notMessageState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef message As String, ByRef severityFilterState As EnabledDisabled, ByRef notSeverityState As EnabledDisabled, ByRef severity As MessageSeverity, ByRef processFilterState As EnabledDisabled, ByRef notProcessState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef process As String) As <System.Xml.Serialization.XmlElementAttribute("filterOperator")> BooleanOperator
        Dim results() As Object = Me.Invoke("ControlledNetworkGetAPLog", New Object() {level, entityName})
        ' Each assignment from here on overwrites the caller's variable with the deserialized
        ' reply value.
        messageFilterState = CType(results(1),EnabledDisabled)
        notMessageState = CType(results(2),EnabledDisabled)
        message = CType(results(3),String)
        severityFilterState = CType(results(4),EnabledDisabled)
        notSeverityState = CType(results(5),EnabledDisabled)
        severity = CType(results(6),MessageSeverity)
        processFilterState = CType(results(7),EnabledDisabled)
        notProcessState = CType(results(8),EnabledDisabled)
        process = CType(results(9),String)
        ' The filterOperator return value sits in element 0 and is read after the outputs are
        ' filled.
        Return CType(results(0),BooleanOperator)
    End Function
    
    ''' <summary>
    ''' Sends only the two inputs; the nine output values are delivered later by
    ''' EndControlledNetworkGetAPLog.
    ''' </summary>
    Public Function BeginControlledNetworkGetAPLog(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetAPLog", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Uses the same index mapping as the blocking form. The caller must supply variables for all
    ''' nine ByRef outputs, which are filled from indices 1 to 9, while index 0 becomes the return
    ''' value.
    ''' </summary>
    Public Function EndControlledNetworkGetAPLog(ByVal asyncResult As System.IAsyncResult, ByRef messageFilterState As EnabledDisabled, ByRef notMessageState As EnabledDisabled, ByRef message As String, ByRef severityFilterState As EnabledDisabled, ByRef notSeverityState As EnabledDisabled, ByRef severity As MessageSeverity, ByRef processFilterState As EnabledDisabled, ByRef notProcessState As EnabledDisabled, ByRef process As String) As BooleanOperator
        Dim results() As Object = Me.EndInvoke(asyncResult)
        messageFilterState = CType(results(1),EnabledDisabled)
        notMessageState = CType(results(2),EnabledDisabled)
        message = CType(results(3),String)
        severityFilterState = CType(results(4),EnabledDisabled)
        notSeverityState = CType(results(5),EnabledDisabled)
        severity = CType(results(6),MessageSeverity)
        processFilterState = CType(results(7),EnabledDisabled)
        notProcessState = CType(results(8),EnabledDisabled)
        process = CType(results(9),String)
        Return CType(results(0),BooleanOperator)
    End Function
    
    ''' <summary>
    ''' Starts the event-based read with no userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetAPLogAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetAPLogAsync(level, entityName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches the delegate on first use, then sends level and entityName only.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetAPLogAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetAPLogOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetAPLogOperationCompleted = AddressOf Me.OnControlledNetworkGetAPLogOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetAPLog", New Object() {level, entityName}, Me.ControlledNetworkGetAPLogOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetAPLogOperationCompleted(ByVal arg As Object)
        ' Does nothing without subscribers.
        If (Not (Me.ControlledNetworkGetAPLogCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event args receive the full Results array, so the operator and all nine log
            ' settings are available to the handler there.
            RaiseEvent ControlledNetworkGetAPLogCompleted(Me, New ControlledNetworkGetAPLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends level, entityName and an EnabledDisabled state, with no reply data. A Nothing
    ''' entityName is sent as a nil element, as in the other calls.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateAPLogInh"& _
        "eritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkUpdateAPLogInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        Me.Invoke("ControlledNetworkUpdateAPLogInheritance", New Object() {level, entityName, state})
    End Sub
    
    ''' <summary>
    ''' Starts the inheritance update without blocking; complete it with
    ''' EndControlledNetworkUpdateAPLogInheritance.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateAPLogInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateAPLogInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the inheritance update and rethrows any fault.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateAPLogInheritance(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Starts the event-based inheritance update, passing Nothing as userState to the overload that
    ''' also takes a userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateAPLogInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        Me.ControlledNetworkUpdateAPLogInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
End Class
