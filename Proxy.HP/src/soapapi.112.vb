' Exposes a set of remote SOAP operations, named for radio settings such as disabled channels,
' acknowledgement distance, power control and RTS threshold, as methods on a
' SoapHttpClientProtocol-based client class. Each operation comes in three calling styles that all
' reach the base class: a blocking method over Invoke, a Begin/End pair over BeginInvoke and
' EndInvoke, and an event-based Async method over InvokeAsync that later raises a completion
' event. The operation name string and the order of the object array are what tie every call to
' the method carrying SoapDocumentMethodAttribute, so both must match that declaration exactly.
' Every operation sends the same four leading arguments (level, entityName, radioId, productType),
' followed by any operation-specific values. Each event-based operation owns one lazily created
' SendOrPostCallback field, shared by all its calls, which routes the base class's completion into
' a private handler.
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
    ''' Delegate handed to InvokeAsync for the single-channel delete; it stays Nothing until the
    ''' first Async call creates it, and that one instance is reused for every later call.
    ''' </summary>
    Private ControlledNetworkDeleteRadioDisabledChannelOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for deleting all disabled channels, created on first use by its Async
    ''' overload and then kept for the lifetime of the client.
    ''' </summary>
    Private ControlledNetworkDeleteAllRadioDisabledChannelsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for fetching the disabled-channel list; lazily set, then reused.
    ''' </summary>
    Private ControlledNetworkGetRadioDisabledChannelListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for updating the acknowledgement distance; lazily set, then reused.
    ''' </summary>
    Private ControlledNetworkUpdateRadioAckDistanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for reading the acknowledgement distance; lazily set, then reused.
    ''' </summary>
    Private ControlledNetworkGetRadioAckDistanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for updating power control; lazily set, then reused.
    ''' </summary>
    Private ControlledNetworkUpdateRadioPowerControlOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for reading power control; lazily set, then reused.
    ''' </summary>
    Private ControlledNetworkGetRadioPowerControlOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Document/literal, wrapped: the request body is one element named after the operation in the
    ''' request namespace, with one child per parameter in declaration order, and the first argument
    ''' is sent as the SOAPAction. IsNullable on entityName makes a Nothing value go out as an
    ''' explicit nil element instead of being left out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteRadioDis"& _ 
        "abledChannel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteRadioDisabledChannel(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal channel As Integer)
        ' Invoke finds this method by the name string, serializes the array against its parameters
        ' in order and blocks until the reply arrives; a SOAP fault surfaces as a thrown
        ' exception. The operation has no output, so the returned array is ignored.
        Me.Invoke("ControlledNetworkDeleteRadioDisabledChannel", New Object() {level, entityName, radioId, productType, channel})
    End Sub
    
    ''' <summary>
    ''' Starts the same request without blocking; callback runs when the reply is ready, and the
    ''' returned IAsyncResult must later be passed to the matching End method.
    ''' </summary>
    Public Function BeginControlledNetworkDeleteRadioDisabledChannel(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal channel As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkDeleteRadioDisabledChannel", New Object() {level, entityName, radioId, productType, channel}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the Begin call completes and rethrows any error it met; nothing is returned
    ''' because the operation has no output.
    ''' </summary>
    Public Sub EndControlledNetworkDeleteRadioDisabledChannel(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Starts the event-based call with no user state, so the completion event reports Nothing as
    ''' UserState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkDeleteRadioDisabledChannelAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal channel As Integer)
        Me.ControlledNetworkDeleteRadioDisabledChannelAsync(level, entityName, radioId, productType, channel, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in the completion event's UserState and is what CancelAsync
    ''' takes to cancel this particular call.
    ''' </summary>
    Public Overloads Sub ControlledNetworkDeleteRadioDisabledChannelAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal channel As Integer, ByVal userState As Object)
        ' Creating the delegate once instead of per call means every outstanding call of this
        ' operation shares one callback instance.
        If (Me.ControlledNetworkDeleteRadioDisabledChannelOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteRadioDisabledChannelOperationCompleted = AddressOf Me.OnControlledNetworkDeleteRadioDisabledChannelOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkDeleteRadioDisabledChannel", New Object() {level, entityName, radioId, productType, channel}, Me.ControlledNetworkDeleteRadioDisabledChannelOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when InvokeAsync finishes and converts the base class's result into this operation's
    ''' completion event.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteRadioDisabledChannelOperationCompleted(ByVal arg As Object)
        ' Visual Basic stores an event's handlers in a hidden field named after the event plus
        ' "Event"; with no subscribers the completion is dropped without any work.
        If (Not (Me.ControlledNetworkDeleteRadioDisabledChannelCompletedEvent) Is Nothing) Then
            ' InvokeAsync passes its callback an InvokeCompletedEventArgs boxed as Object, so the
            ' cast recovers Error, Cancelled and UserState.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs are enough because this operation returns nothing; a
            ' failed call appears in Error instead of being thrown.
            RaiseEvent ControlledNetworkDeleteRadioDisabledChannelCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same wrapped document/literal binding as the single-channel delete, minus the channel
    ''' argument, so the request carries only the four common values.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteAllRadioD"& _ 
        "isabledChannels", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteAllRadioDisabledChannels(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' Blocking call with four arguments whose order must follow the parameter list above; the
        ' empty reply is discarded.
        Me.Invoke("ControlledNetworkDeleteAllRadioDisabledChannels", New Object() {level, entityName, radioId, productType})
    End Sub
    
    ''' <summary>
    ''' Non-blocking start of the delete-all request; pair it with the End method below using the
    ''' returned IAsyncResult.
    ''' </summary>
    Public Function BeginControlledNetworkDeleteAllRadioDisabledChannels(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkDeleteAllRadioDisabledChannels", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the delete-all request and rethrows its error, if any.
    ''' </summary>
    Public Sub EndControlledNetworkDeleteAllRadioDisabledChannels(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards to the overload below with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkDeleteAllRadioDisabledChannelsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        Me.ControlledNetworkDeleteAllRadioDisabledChannelsAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    ''' <summary>
    ''' Lazily creates the shared callback, then queues the request; the outcome arrives only
    ''' through the completion event.
    ''' </summary>
    Public Overloads Sub ControlledNetworkDeleteAllRadioDisabledChannelsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        If (Me.ControlledNetworkDeleteAllRadioDisabledChannelsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteAllRadioDisabledChannelsOperationCompleted = AddressOf Me.OnControlledNetworkDeleteAllRadioDisabledChannelsOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkDeleteAllRadioDisabledChannels", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkDeleteAllRadioDisabledChannelsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the delete-all completion event, if anyone is subscribed, with the error, cancel flag
    ''' and user state of the finished call.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteAllRadioDisabledChannelsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkDeleteAllRadioDisabledChannelsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkDeleteAllRadioDisabledChannelsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return attributes make the reply's array element "result" and each entry "item", so the
    ''' deserializer reads a list of item elements into the returned array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioDisable"& _ 
        "dChannelList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioDisabledChannelList(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlArrayItemAttribute("item")> <System.Xml.Serialization.XmlArrayAttribute("result")> ControlledNetworkGetRadioDisabledChannelListResponseResult()
        ' Invoke returns every output of the reply in order; this operation has only one, at index
        ' 0.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioDisabledChannelList", New Object() {level, entityName, radioId, productType})
        ' results(0) already holds the deserialized array, so the cast only fixes its static type.
        Return CType(results(0),ControlledNetworkGetRadioDisabledChannelListResponseResult())
    End Function
    
    ''' <summary>
    ''' Non-blocking start of the list request; the list itself comes from the End method.
    ''' </summary>
    Public Function BeginControlledNetworkGetRadioDisabledChannelList(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetRadioDisabledChannelList", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks on the Begin call, rethrows any error, then unpacks the list from results(0) the same
    ''' way as the blocking method.
    ''' </summary>
    Public Function EndControlledNetworkGetRadioDisabledChannelList(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetRadioDisabledChannelListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetRadioDisabledChannelListResponseResult())
    End Function
    
    ''' <summary>
    ''' Forwards to the overload below with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetRadioDisabledChannelListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        Me.ControlledNetworkGetRadioDisabledChannelListAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    ''' <summary>
    ''' Lazily creates the shared callback, then queues the list request under the given userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetRadioDisabledChannelListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        If (Me.ControlledNetworkGetRadioDisabledChannelListOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioDisabledChannelListOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioDisabledChannelListOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetRadioDisabledChannelList", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioDisabledChannelListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the list request; only this handler and the other value-returning
    ''' ones pass the reply data on.
    ''' </summary>
    Private Sub OnControlledNetworkGetRadioDisabledChannelListOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetRadioDisabledChannelListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, the raw Results array is handed to typed event args, so
            ' subscribers can reach the returned list alongside Error and Cancelled.
            RaiseEvent ControlledNetworkGetRadioDisabledChannelListCompleted(Me, New ControlledNetworkGetRadioDisabledChannelListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Update operation whose fifth argument, distance, is serialized as its own child element
    ''' after the four common values.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioAck"& _ 
        "Distance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioAckDistance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal distance As AckDistance)
        ' Five-element array in declaration order; swapping elements would serialize values under
        ' the wrong element names.
        Me.Invoke("ControlledNetworkUpdateRadioAckDistance", New Object() {level, entityName, radioId, productType, distance})
    End Sub
    
    ''' <summary>
    ''' Non-blocking start of the distance update.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateRadioAckDistance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal distance As AckDistance, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioAckDistance", New Object() {level, entityName, radioId, productType, distance}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the distance update and rethrows its error, if any.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateRadioAckDistance(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards to the overload below with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateRadioAckDistanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal distance As AckDistance)
        Me.ControlledNetworkUpdateRadioAckDistanceAsync(level, entityName, radioId, productType, distance, Nothing)
    End Sub
    
    ''' <summary>
    ''' Lazily creates the shared callback, then queues the five-argument update.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateRadioAckDistanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal distance As AckDistance, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateRadioAckDistanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioAckDistanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioAckDistanceOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateRadioAckDistance", New Object() {level, entityName, radioId, productType, distance}, Me.ControlledNetworkUpdateRadioAckDistanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the distance-update completion event with plain AsyncCompletedEventArgs, as the
    ''' operation returns nothing.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRadioAckDistanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateRadioAckDistanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateRadioAckDistanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' XmlElementAttribute("distance") on the return value makes the deserializer look for a
    ''' "distance" element in the reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioAckD"& _ 
        "istance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioAckDistance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("distance")> AckDistance
        ' The single output, the distance, arrives at index 0.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioAckDistance", New Object() {level, entityName, radioId, productType})
        ' Casts the deserialized value back to AckDistance.
        Return CType(results(0),AckDistance)
    End Function
    
    ''' <summary>
    ''' Non-blocking start of the distance read.
    ''' </summary>
    Public Function BeginControlledNetworkGetRadioAckDistance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetRadioAckDistance", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks on the Begin call, rethrows any error, then returns the distance from results(0).
    ''' </summary>
    Public Function EndControlledNetworkGetRadioAckDistance(ByVal asyncResult As System.IAsyncResult) As AckDistance
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),AckDistance)
    End Function
    
    ''' <summary>
    ''' Forwards to the overload below with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetRadioAckDistanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        Me.ControlledNetworkGetRadioAckDistanceAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    ''' <summary>
    ''' Lazily creates the shared callback, then queues the distance read.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetRadioAckDistanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        If (Me.ControlledNetworkGetRadioAckDistanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioAckDistanceOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioAckDistanceOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetRadioAckDistance", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioAckDistanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the distance read.
    ''' </summary>
    Private Sub OnControlledNetworkGetRadioAckDistanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetRadioAckDistanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the Results array to the typed args so subscribers can reach the distance.
            RaiseEvent ControlledNetworkGetRadioAckDistanceCompleted(Me, New ControlledNetworkGetRadioAckDistanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Seven parameters go out in this order; powerdBm is a String with IsNullable, so Nothing is
    ''' sent as a nil element rather than omitted.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioPow"& _ 
        "erControl", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioPowerControl(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal powerControlMode As PowerControlMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal powerdBm As String, ByVal interval As RadioInterval)
        ' Array order must match the seven declared parameters, including powerdBm before
        ' interval.
        Me.Invoke("ControlledNetworkUpdateRadioPowerControl", New Object() {level, entityName, radioId, productType, powerControlMode, powerdBm, interval})
    End Sub
    
    ''' <summary>
    ''' Non-blocking start of the power-control update with the same seven values.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateRadioPowerControl(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal powerControlMode As PowerControlMode, ByVal powerdBm As String, ByVal interval As RadioInterval, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioPowerControl", New Object() {level, entityName, radioId, productType, powerControlMode, powerdBm, interval}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the power-control update and rethrows its error, if any.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateRadioPowerControl(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards to the overload below with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateRadioPowerControlAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal powerControlMode As PowerControlMode, ByVal powerdBm As String, ByVal interval As RadioInterval)
        Me.ControlledNetworkUpdateRadioPowerControlAsync(level, entityName, radioId, productType, powerControlMode, powerdBm, interval, Nothing)
    End Sub
    
    ''' <summary>
    ''' Lazily creates the shared callback, then queues the seven-argument update.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateRadioPowerControlAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal powerControlMode As PowerControlMode, ByVal powerdBm As String, ByVal interval As RadioInterval, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateRadioPowerControlOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioPowerControlOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioPowerControlOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateRadioPowerControl", New Object() {level, entityName, radioId, productType, powerControlMode, powerdBm, interval}, Me.ControlledNetworkUpdateRadioPowerControlOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the power-control update completion event; no reply data is forwarded.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRadioPowerControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateRadioPowerControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateRadioPowerControlCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns one value and two ByRef values: the reply's powerControlMode element is the return
    ''' value, and powerdBm and interval are written back to the caller.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioPower"& _ 
        "Control", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioPowerControl(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef powerdBm As String, ByRef interval As RadioInterval) As <System.Xml.Serialization.XmlElementAttribute("powerControlMode")> PowerControlMode
        ' Only the four common values are sent; the incoming values of powerdBm and interval are
        ' never read here, they are only overwritten from the reply.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioPowerControl", New Object() {level, entityName, radioId, productType})
        ' The reply's outputs arrive in order: results(0) is the mode, results(1) powerdBm,
        ' results(2) interval. For a reply of {mode, "17", interval}, powerdBm becomes "17".
        powerdBm = CType(results(1),String)
        interval = CType(results(2),RadioInterval)
        ' The mode is returned last, after both ByRef outputs have been assigned.
        Return CType(results(0),PowerControlMode)
    End Function
    
    ''' <summary>
    ''' Non-blocking start; like the blocking call it sends only the four common values.
    ''' </summary>
    Public Function BeginControlledNetworkGetRadioPowerControl(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetRadioPowerControl", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' The caller supplies variables for powerdBm and interval, and they are overwritten from
    ''' results(1) and results(2) with the same mapping as the blocking method.
    ''' </summary>
    Public Function EndControlledNetworkGetRadioPowerControl(ByVal asyncResult As System.IAsyncResult, ByRef powerdBm As String, ByRef interval As RadioInterval) As PowerControlMode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        powerdBm = CType(results(1),String)
        interval = CType(results(2),RadioInterval)
        Return CType(results(0),PowerControlMode)
    End Function
    
    ''' <summary>
    ''' Forwards to the overload below with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetRadioPowerControlAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        Me.ControlledNetworkGetRadioPowerControlAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    ''' <summary>
    ''' Lazily creates the shared callback, then queues the four-argument read.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetRadioPowerControlAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        If (Me.ControlledNetworkGetRadioPowerControlOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioPowerControlOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioPowerControlOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetRadioPowerControl", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioPowerControlOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the power-control read.
    ''' </summary>
    Private Sub OnControlledNetworkGetRadioPowerControlOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetRadioPowerControlCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' All three outputs travel in the Results array handed to the typed args, since an
            ' event cannot fill ByRef parameters.
            RaiseEvent ControlledNetworkGetRadioPowerControlCompleted(Me, New ControlledNetworkGetRadioPowerControlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Update operation with two extra values after the common four: an enabled/disabled state and
    ''' an integer byte count.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioRTS"& _ 
        "Threshold", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioRTSThreshold(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled, ByVal bytes As Integer)
        ' Six-element array in declaration order, state before bytes.
        Me.Invoke("ControlledNetworkUpdateRadioRTSThreshold", New Object() {level, entityName, radioId, productType, state, bytes})
    End Sub
    
    ''' <summary>
    ''' Non-blocking start of the RTS threshold update.
    ''' </summary>
    Public Function BeginControlledNetworkUpdateRadioRTSThreshold(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled, ByVal bytes As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioRTSThreshold", New Object() {level, entityName, radioId, productType, state, bytes}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the RTS threshold update and rethrows its error, if any.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateRadioRTSThreshold(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Starts the event-based RTS threshold update with no user state.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateRadioRTSThresholdAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled, ByVal bytes As Integer)
        ' Passes Nothing as userState to the overload that also takes a user state, which issues
        ' the call.
        Me.ControlledNetworkUpdateRadioRTSThresholdAsync(level, entityName, radioId, productType, state, bytes, Nothing)
    End Sub
    
End Class
