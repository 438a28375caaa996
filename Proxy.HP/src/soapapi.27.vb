' Client-side SOAP proxy that sends radio client limits, Ethernet link speed and duplex, per-port
' data-rate limits and per-port data-rate level tables to a remote service, and reads them back.
' Each operation comes in three forms that share one wire call: a blocking method, a Begin/End
' pair built on IAsyncResult, and an event-based Async method whose completion callback raises a
' Completed event. Every form passes the same operation name string to the inherited Invoke,
' BeginInvoke or InvokeAsync, which uses that name to find the blocking method and read its SOAP
' attribute. Replies come back as an object array: the return element first, then the ByRef
' outputs in declared order.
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
    ''' Cached completion callback for the event-based UpdateRadioMaximumClients call, created on
    ''' first use. Each field from here down holds the callback for one operation.
    ''' </summary>
    Private UpdateRadioMaximumClientsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioMaximumClientsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLinkSettingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLinkSettingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdatePortDataRateLimitOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPortDataRateLimitOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdatePortDataRateLevelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPortDataRateLevelOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioMaximumClients", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioMaximumClients(ByVal deviceId As DeviceId, ByVal clients As Integer)
        ' The name string must equal this method's own name, because the base class finds the SOAP
        ' attribute by looking up the method with that name; the array order must match the
        ' parameter order. A SOAP fault or transport failure comes back as an exception from
        ' Invoke.
        Me.Invoke("UpdateRadioMaximumClients", New Object() {deviceId, clients})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioMaximumClients(ByVal deviceId As DeviceId, ByVal clients As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the blocking method's name, so renaming UpdateRadioMaximumClients without changing
        ' this string breaks this call too. The returned IAsyncResult must be passed to
        ' EndUpdateRadioMaximumClients.
        Return Me.BeginInvoke("UpdateRadioMaximumClients", New Object() {deviceId, clients}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioMaximumClients(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits for the call if it has not finished and rethrows any fault, so callers
        ' must call this even though there is no result to read.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioMaximumClientsAsync(ByVal deviceId As DeviceId, ByVal clients As Integer)
        ' Passes Nothing as userState, so the Completed event cannot tell this call apart from
        ' other userState-less calls.
        Me.UpdateRadioMaximumClientsAsync(deviceId, clients, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioMaximumClientsAsync(ByVal deviceId As DeviceId, ByVal clients As Integer, ByVal userState As Object)
        ' The callback is built once per proxy instance and then reused by every later call of
        ' this operation.
        If (Me.UpdateRadioMaximumClientsOperationCompleted Is Nothing) Then
            Me.UpdateRadioMaximumClientsOperationCompleted = AddressOf Me.OnUpdateRadioMaximumClientsOperationCompleted
        End If
        ' InvokeAsync returns at once; the cached callback runs when the reply or error arrives,
        ' with an InvokeCompletedEventArgs as its argument.
        Me.InvokeAsync("UpdateRadioMaximumClients", New Object() {deviceId, clients}, Me.UpdateRadioMaximumClientsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for the event-based update; it turns the base class's
    ''' InvokeCompletedEventArgs into the public event's argument type.
    ''' </summary>
    Private Sub OnUpdateRadioMaximumClientsOperationCompleted(ByVal arg As Object)
        ' The Event-suffixed field is the delegate that Visual Basic declares for the event; it is
        ' Nothing when no handler is attached, and then the argument object is not built.
        If (Not (Me.UpdateRadioMaximumClientsCompletedEvent) Is Nothing) Then
            ' Visual Basic CType throws if arg is not an InvokeCompletedEventArgs; InvokeAsync
            ' always hands this type to its callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no values, so only the error, the cancel flag and the caller's
            ' userState are passed on, in a plain AsyncCompletedEventArgs.
            RaiseEvent UpdateRadioMaximumClientsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioMaximumClients", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioMaximumClients(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("clients")> Integer
        ' Only the device id is sent; the reply's single element, named "clients" by the return
        ' attribute, is results(0).
        Dim results() As Object = Me.Invoke("GetRadioMaximumClients", New Object() {deviceId})
        ' CType unboxes the deserialized value; if the reply did not carry an integer here, the
        ' cast throws.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioMaximumClients(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same call as GetRadioMaximumClients; the count is read later through
        ' EndGetRadioMaximumClients.
        Return Me.BeginInvoke("GetRadioMaximumClients", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioMaximumClients(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Rethrows any fault from the call before the result array is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same index as the blocking form: results(0) is the client count.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioMaximumClientsAsync(ByVal deviceId As DeviceId)
        ' Forwards with Nothing as userState.
        Me.GetRadioMaximumClientsAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioMaximumClientsAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Lazy creation of the reused callback, as for the update operation.
        If (Me.GetRadioMaximumClientsOperationCompleted Is Nothing) Then
            Me.GetRadioMaximumClientsOperationCompleted = AddressOf Me.OnGetRadioMaximumClientsOperationCompleted
        End If
        ' The result reaches the caller through GetRadioMaximumClientsCompleted, not through this
        ' method.
        Me.InvokeAsync("GetRadioMaximumClients", New Object() {deviceId}, Me.GetRadioMaximumClientsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for the event-based read; unlike the update callbacks it hands on the
    ''' reply values.
    ''' </summary>
    Private Sub OnGetRadioMaximumClientsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioMaximumClientsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' invokeArgs.Results, the same array the blocking form indexes, goes into the typed
            ' argument object, where the handler reads the count.
            RaiseEvent GetRadioMaximumClientsCompleted(Me, New GetRadioMaximumClientsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLinkSetting", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLinkSetting(ByVal deviceId As DeviceId, ByVal speed As EthernetSpeed, ByVal duplex As EthernetDuplex)
        ' Speed and duplex are sent after the device id, in the order of the wrapped request's
        ' child elements.
        Me.Invoke("UpdateLinkSetting", New Object() {deviceId, speed, duplex})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLinkSetting(ByVal deviceId As DeviceId, ByVal speed As EthernetSpeed, ByVal duplex As EthernetDuplex, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The three values are placed in the array now; changing the enum variables after this
        ' call does not change the request.
        Return Me.BeginInvoke("UpdateLinkSetting", New Object() {deviceId, speed, duplex}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLinkSetting(ByVal asyncResult As System.IAsyncResult)
        ' Must receive the IAsyncResult from BeginUpdateLinkSetting; faults are rethrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLinkSettingAsync(ByVal deviceId As DeviceId, ByVal speed As EthernetSpeed, ByVal duplex As EthernetDuplex)
        ' Forwards with Nothing as userState.
        Me.UpdateLinkSettingAsync(deviceId, speed, duplex, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLinkSettingAsync(ByVal deviceId As DeviceId, ByVal speed As EthernetSpeed, ByVal duplex As EthernetDuplex, ByVal userState As Object)
        ' Creates the cached callback only on the first event-based call.
        If (Me.UpdateLinkSettingOperationCompleted Is Nothing) Then
            Me.UpdateLinkSettingOperationCompleted = AddressOf Me.OnUpdateLinkSettingOperationCompleted
        End If
        ' The userState passed here comes back unchanged in the Completed event arguments.
        Me.InvokeAsync("UpdateLinkSetting", New Object() {deviceId, speed, duplex}, Me.UpdateLinkSettingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for UpdateLinkSettingAsync.
    ''' </summary>
    Private Sub OnUpdateLinkSettingOperationCompleted(ByVal arg As Object)
        ' Skips building the argument object when no handler is attached.
        If (Not (Me.UpdateLinkSettingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No reply values exist, so only the status fields are passed on.
            RaiseEvent UpdateLinkSettingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLinkSetting", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLinkSetting(ByVal deviceId As DeviceId, ByRef duplex As EthernetDuplex) As <System.Xml.Serialization.XmlElementAttribute("speed")> EthernetSpeed
        ' The reply has two elements: speed, marked by the return attribute, at index 0 and duplex
        ' at index 1.
        Dim results() As Object = Me.Invoke("GetLinkSetting", New Object() {deviceId})
        ' duplex is assigned only after Invoke succeeds; if the call throws, the caller's variable
        ' keeps its earlier value.
        duplex = CType(results(1),EthernetDuplex)
        ' Speed is the function result, for example results = {speed, duplex} gives speed here and
        ' duplex in the ByRef argument.
        Return CType(results(0),EthernetSpeed)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLinkSetting(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the device id is sent; duplex is an output and is collected in EndGetLinkSetting.
        Return Me.BeginInvoke("GetLinkSetting", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLinkSetting(ByVal asyncResult As System.IAsyncResult, ByRef duplex As EthernetDuplex) As EthernetSpeed
        ' Faults from the call surface here, before either output is set.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same index mapping as the blocking form: index 1 is duplex.
        duplex = CType(results(1),EthernetDuplex)
        ' Index 0 is the speed, returned as the function result.
        Return CType(results(0),EthernetSpeed)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLinkSettingAsync(ByVal deviceId As DeviceId)
        ' Forwards with Nothing as userState.
        Me.GetLinkSettingAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLinkSettingAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' Lazy one-time creation of the callback delegate.
        If (Me.GetLinkSettingOperationCompleted Is Nothing) Then
            Me.GetLinkSettingOperationCompleted = AddressOf Me.OnGetLinkSettingOperationCompleted
        End If
        ' Both speed and duplex reach the caller through the GetLinkSettingCompleted event
        ' arguments.
        Me.InvokeAsync("GetLinkSetting", New Object() {deviceId}, Me.GetLinkSettingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for GetLinkSettingAsync.
    ''' </summary>
    Private Sub OnGetLinkSettingOperationCompleted(ByVal arg As Object)
        ' No argument object is built when nothing is subscribed.
        If (Not (Me.GetLinkSettingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole two-element result array is handed on, so the handler sees both speed and
            ' duplex.
            RaiseEvent GetLinkSettingCompleted(Me, New GetLinkSettingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdatePortDataRateLimit", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePortDataRateLimit(ByVal portId As PortId, ByVal state As EnabledDisabled, ByVal rxRate As Integer, ByVal txRate As Integer)
        ' Four values are sent in this order: port id, enabled state, receive rate, transmit rate;
        ' swapping rxRate and txRate in the array would set the opposite directions.
        Me.Invoke("UpdatePortDataRateLimit", New Object() {portId, state, rxRate, txRate})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdatePortDataRateLimit(ByVal portId As PortId, ByVal state As EnabledDisabled, ByVal rxRate As Integer, ByVal txRate As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same array order as the blocking method; the request is sent under the
        ' UpdatePortDataRateLimit name.
        Return Me.BeginInvoke("UpdatePortDataRateLimit", New Object() {portId, state, rxRate, txRate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdatePortDataRateLimit(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the update; there is no result.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePortDataRateLimitAsync(ByVal portId As PortId, ByVal state As EnabledDisabled, ByVal rxRate As Integer, ByVal txRate As Integer)
        ' Forwards with Nothing as userState.
        Me.UpdatePortDataRateLimitAsync(portId, state, rxRate, txRate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePortDataRateLimitAsync(ByVal portId As PortId, ByVal state As EnabledDisabled, ByVal rxRate As Integer, ByVal txRate As Integer, ByVal userState As Object)
        ' The callback is created once and reused by later calls.
        If (Me.UpdatePortDataRateLimitOperationCompleted Is Nothing) Then
            Me.UpdatePortDataRateLimitOperationCompleted = AddressOf Me.OnUpdatePortDataRateLimitOperationCompleted
        End If
        ' Returns at once; completion is signalled through UpdatePortDataRateLimitCompleted.
        Me.InvokeAsync("UpdatePortDataRateLimit", New Object() {portId, state, rxRate, txRate}, Me.UpdatePortDataRateLimitOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for the event-based rate-limit update.
    ''' </summary>
    Private Sub OnUpdatePortDataRateLimitOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when no handler is attached.
        If (Not (Me.UpdatePortDataRateLimitCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only status is passed on, because the update returns no values.
            RaiseEvent UpdatePortDataRateLimitCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPortDataRateLimit", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPortDataRateLimit(ByVal portId As PortId, ByRef rxRate As Integer, ByRef txRate As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The reply carries three elements: state at index 0, receive rate at index 1 and transmit
        ' rate at index 2.
        Dim results() As Object = Me.Invoke("GetPortDataRateLimit", New Object() {portId})
        ' ByRef outputs are set only after a successful Invoke, so a failed call leaves rxRate and
        ' txRate unchanged.
        rxRate = CType(results(1),Integer)
        ' Index 2 is the transmit rate; it matches the position of txRate after rxRate in the
        ' ByRef list.
        txRate = CType(results(2),Integer)
        ' The enabled state is the function result, for example results = {state, 1000, 500} sets
        ' rxRate to 1000, txRate to 500 and returns state.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetPortDataRateLimit(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the port id is sent; the three reply values are read in EndGetPortDataRateLimit.
        Return Me.BeginInvoke("GetPortDataRateLimit", New Object() {portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetPortDataRateLimit(ByVal asyncResult As System.IAsyncResult, ByRef rxRate As Integer, ByRef txRate As Integer) As EnabledDisabled
        ' Faults surface here, before any output is assigned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same index mapping as the blocking method: index 1 is the receive rate.
        rxRate = CType(results(1),Integer)
        ' Index 2 is the transmit rate.
        txRate = CType(results(2),Integer)
        ' Index 0 is the state, returned as the result.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetPortDataRateLimitAsync(ByVal portId As PortId)
        ' Forwards with Nothing as userState.
        Me.GetPortDataRateLimitAsync(portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetPortDataRateLimitAsync(ByVal portId As PortId, ByVal userState As Object)
        ' Lazy one-time creation of the callback delegate.
        If (Me.GetPortDataRateLimitOperationCompleted Is Nothing) Then
            Me.GetPortDataRateLimitOperationCompleted = AddressOf Me.OnGetPortDataRateLimitOperationCompleted
        End If
        ' State and both rates reach the caller through the GetPortDataRateLimitCompleted event
        ' arguments.
        Me.InvokeAsync("GetPortDataRateLimit", New Object() {portId}, Me.GetPortDataRateLimitOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for GetPortDataRateLimitAsync.
    ''' </summary>
    Private Sub OnGetPortDataRateLimitOperationCompleted(ByVal arg As Object)
        ' Skips the work when no handler is attached.
        If (Not (Me.GetPortDataRateLimitCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full three-element result array is handed on for the handler to read.
            RaiseEvent GetPortDataRateLimitCompleted(Me, New GetPortDataRateLimitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdatePortDataRateLevel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePortDataRateLevel(ByVal portId As PortId, ByVal veryHighMinTx As Integer, ByVal veryHighMinRx As Integer, ByVal veryHighMaxTx As Integer, ByVal veryHighMaxRx As Integer, ByVal highMinTx As Integer, ByVal highMinRx As Integer, ByVal highMaxTx As Integer, ByVal highMaxRx As Integer, ByVal normalMinTx As Integer, ByVal normalMinRx As Integer, ByVal normalMaxTx As Integer, ByVal normalMaxRx As Integer, ByVal lowMinTx As Integer, ByVal lowMinRx As Integer, ByVal lowMaxTx As Integer, ByVal lowMaxRx As Integer)
        ' Sends seventeen values: the port id, then four groups (veryHigh, high, normal, low),
        ' each ordered MinTx, MinRx, MaxTx, MaxRx. The array must keep this exact order, because
        ' each position becomes the request element with the matching parameter name.
        Me.Invoke("UpdatePortDataRateLevel", New Object() {portId, veryHighMinTx, veryHighMinRx, veryHighMaxTx, veryHighMaxRx, highMinTx, highMinRx, highMaxTx, highMaxRx, normalMinTx, normalMinRx, normalMaxTx, normalMaxRx, lowMinTx, lowMinRx, lowMaxTx, lowMaxRx})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdatePortDataRateLevel(ByVal portId As PortId, ByVal veryHighMinTx As Integer, ByVal veryHighMinRx As Integer, ByVal veryHighMaxTx As Integer, ByVal veryHighMaxRx As Integer, ByVal highMinTx As Integer, ByVal highMinRx As Integer, ByVal highMaxTx As Integer, ByVal highMaxRx As Integer, ByVal normalMinTx As Integer, ByVal normalMinRx As Integer, ByVal normalMaxTx As Integer, ByVal normalMaxRx As Integer, ByVal lowMinTx As Integer, ByVal lowMinRx As Integer, ByVal lowMaxTx As Integer, ByVal lowMaxRx As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same seventeen-value order as the blocking form, followed by the callback and asyncState
        ' for the Begin pattern.
        Return Me.BeginInvoke("UpdatePortDataRateLevel", New Object() {portId, veryHighMinTx, veryHighMinRx, veryHighMaxTx, veryHighMaxRx, highMinTx, highMinRx, highMaxTx, highMaxRx, normalMinTx, normalMinRx, normalMaxTx, normalMaxRx, lowMinTx, lowMinRx, lowMaxTx, lowMaxRx}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdatePortDataRateLevel(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the update; there is no result to read.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePortDataRateLevelAsync(ByVal portId As PortId, ByVal veryHighMinTx As Integer, ByVal veryHighMinRx As Integer, ByVal veryHighMaxTx As Integer, ByVal veryHighMaxRx As Integer, ByVal highMinTx As Integer, ByVal highMinRx As Integer, ByVal highMaxTx As Integer, ByVal highMaxRx As Integer, ByVal normalMinTx As Integer, ByVal normalMinRx As Integer, ByVal normalMaxTx As Integer, ByVal normalMaxRx As Integer, ByVal lowMinTx As Integer, ByVal lowMinRx As Integer, ByVal lowMaxTx As Integer, ByVal lowMaxRx As Integer)
        ' Passes all sixteen level values through unchanged and adds Nothing as userState.
        Me.UpdatePortDataRateLevelAsync(portId, veryHighMinTx, veryHighMinRx, veryHighMaxTx, veryHighMaxRx, highMinTx, highMinRx, highMaxTx, highMaxRx, normalMinTx, normalMinRx, normalMaxTx, normalMaxRx, lowMinTx, lowMinRx, lowMaxTx, lowMaxRx, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePortDataRateLevelAsync(ByVal portId As PortId, ByVal veryHighMinTx As Integer, ByVal veryHighMinRx As Integer, ByVal veryHighMaxTx As Integer, ByVal veryHighMaxRx As Integer, ByVal highMinTx As Integer, ByVal highMinRx As Integer, ByVal highMaxTx As Integer, ByVal highMaxRx As Integer, ByVal normalMinTx As Integer, ByVal normalMinRx As Integer, ByVal normalMaxTx As Integer, ByVal normalMaxRx As Integer, ByVal lowMinTx As Integer, ByVal lowMinRx As Integer, ByVal lowMaxTx As Integer, ByVal lowMaxRx As Integer, ByVal userState As Object)
        ' The callback delegate is created on first use and reused after that.
        If (Me.UpdatePortDataRateLevelOperationCompleted Is Nothing) Then
            Me.UpdatePortDataRateLevelOperationCompleted = AddressOf Me.OnUpdatePortDataRateLevelOperationCompleted
        End If
        ' Sends the same ordered array as the blocking form; completion is reported through
        ' UpdatePortDataRateLevelCompleted.
        Me.InvokeAsync("UpdatePortDataRateLevel", New Object() {portId, veryHighMinTx, veryHighMinRx, veryHighMaxTx, veryHighMaxRx, highMinTx, highMinRx, highMaxTx, highMaxRx, normalMinTx, normalMinRx, normalMaxTx, normalMaxRx, lowMinTx, lowMinRx, lowMaxTx, lowMaxRx}, Me.UpdatePortDataRateLevelOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for UpdatePortDataRateLevelAsync.
    ''' </summary>
    Private Sub OnUpdatePortDataRateLevelOperationCompleted(ByVal arg As Object)
        ' No arguments are built when nothing is subscribed.
        If (Not (Me.UpdatePortDataRateLevelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only status is passed on, since the update returns no values.
            RaiseEvent UpdatePortDataRateLevelCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPortDataRateLevel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPortDataRateLevel(ByVal portId As PortId, ByRef veryHighMinRx As Integer, ByRef veryHighMaxTx As Integer, ByRef veryHighMaxRx As Integer, ByRef highMinTx As Integer, ByRef highMinRx As Integer, ByRef highMaxTx As Integer, ByRef highMaxRx As Integer, ByRef normalMinTx As Integer, ByRef normalMinRx As Integer, ByRef normalMaxTx As Integer, ByRef normalMaxRx As Integer, ByRef lowMinTx As Integer, ByRef lowMinRx As Integer, ByRef lowMaxTx As Integer, ByRef lowMaxRx As Integer) As <System.Xml.Serialization.XmlElementAttribute("veryHighMinTx")> Integer
        ' The reply has sixteen elements. The first, veryHighMinTx, is the function result at
        ' index 0, so the ByRef list starts at veryHighMinRx and index 1, and each later index is
        ' one past the one before.
        Dim results() As Object = Me.Invoke("GetPortDataRateLevel", New Object() {portId})
        ' Indexes 1 to 3 finish the veryHigh group: MinRx, MaxTx, MaxRx.
        veryHighMinRx = CType(results(1),Integer)
        veryHighMaxTx = CType(results(2),Integer)
        veryHighMaxRx = CType(results(3),Integer)
        ' Indexes 4 to 7 are the high group, in the same MinTx, MinRx, MaxTx, MaxRx order as the
        ' update request.
        highMinTx = CType(results(4),Integer)
        highMinRx = CType(results(5),Integer)
        highMaxTx = CType(results(6),Integer)
        highMaxRx = CType(results(7),Integer)
        ' Indexes 8 to 11 are the normal group.
        normalMinTx = CType(results(8),Integer)
        normalMinRx = CType(results(9),Integer)
        normalMaxTx = CType(results(10),Integer)
        normalMaxRx = CType(results(11),Integer)
        ' Indexes 12 to 15 are the low group; index 15 is the last element of the reply.
        lowMinTx = CType(results(12),Integer)
        lowMinRx = CType(results(13),Integer)
        lowMaxTx = CType(results(14),Integer)
        lowMaxRx = CType(results(15),Integer)
        ' Returned last, after all outputs are set; for example results(0) = 100 and results(15) =
        ' 10 give a result of 100 and lowMaxRx = 10.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetPortDataRateLevel(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the port id is sent; all sixteen values are read in EndGetPortDataRateLevel.
        Return Me.BeginInvoke("GetPortDataRateLevel", New Object() {portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetPortDataRateLevel(ByVal asyncResult As System.IAsyncResult, ByRef veryHighMinRx As Integer, ByRef veryHighMaxTx As Integer, ByRef veryHighMaxRx As Integer, ByRef highMinTx As Integer, ByRef highMinRx As Integer, ByRef highMaxTx As Integer, ByRef highMaxRx As Integer, ByRef normalMinTx As Integer, ByRef normalMinRx As Integer, ByRef normalMaxTx As Integer, ByRef normalMaxRx As Integer, ByRef lowMinTx As Integer, ByRef lowMinRx As Integer, ByRef lowMaxTx As Integer, ByRef lowMaxRx As Integer) As Integer
        ' Faults surface here, before any of the fifteen outputs is assigned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same index mapping as the blocking form: veryHigh group at indexes 0 to 3, with index 0
        ' returned rather than assigned.
        veryHighMinRx = CType(results(1),Integer)
        veryHighMaxTx = CType(results(2),Integer)
        veryHighMaxRx = CType(results(3),Integer)
        ' High group at indexes 4 to 7.
        highMinTx = CType(results(4),Integer)
        highMinRx = CType(results(5),Integer)
        highMaxTx = CType(results(6),Integer)
        highMaxRx = CType(results(7),Integer)
        ' Normal group at indexes 8 to 11.
        normalMinTx = CType(results(8),Integer)
        normalMinRx = CType(results(9),Integer)
        normalMaxTx = CType(results(10),Integer)
        normalMaxRx = CType(results(11),Integer)
        ' Low group at indexes 12 to 15.
        lowMinTx = CType(results(12),Integer)
        lowMinRx = CType(results(13),Integer)
        lowMaxTx = CType(results(14),Integer)
        lowMaxRx = CType(results(15),Integer)
        ' Index 0, the very-high minimum transmit value, is the function result.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetPortDataRateLevelAsync(ByVal portId As PortId)
        ' Forwards with Nothing as userState.
        Me.GetPortDataRateLevelAsync(portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetPortDataRateLevelAsync(ByVal portId As PortId, ByVal userState As Object)
        ' Creates the cached callback on first use, pointing it at
        ' OnGetPortDataRateLevelOperationCompleted.
        If (Me.GetPortDataRateLevelOperationCompleted Is Nothing) Then
            Me.GetPortDataRateLevelOperationCompleted = AddressOf Me.OnGetPortDataRateLevelOperationCompleted
        End If
        ' Returns at once; the reply values go to the completion callback in the
        ' InvokeCompletedEventArgs results array.
        Me.InvokeAsync("GetPortDataRateLevel", New Object() {portId}, Me.GetPortDataRateLevelOperationCompleted, userState)
    End Sub
    
End Class
