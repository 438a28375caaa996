' Sends SOAP requests from a client proxy to a remote management service to read IP gateway and
' route lists, to add and remove persistent PPTP and GRE routes, and to read and update security
' authentication settings. Most operations come in three forms built on the SoapHttpClientProtocol
' base: a blocking call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and an
' event-based Async call through InvokeAsync. The Async form ends in a private On...Completed
' handler that raises a public Completed event. Each call names its operation with a string that
' must match a method carrying the SoapDocumentMethod attribute. Arguments travel as an object
' array in parameter order, and replies come back as an object array with the return value in slot
' 0 and any ByRef outputs after it.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Starts GetIPRouteList without blocking. The completion delegate is built on first use and
    ''' kept in the field, so later calls reuse the same callback. InvokeAsync tracks outstanding
    ''' calls by userState, and CancelAsync takes that same value to cancel one call, so overlapping
    ''' calls should each pass their own object.
    ''' </summary>
    Public Overloads Sub GetIPRouteListAsync(ByVal userState As Object)
        If (Me.GetIPRouteListOperationCompleted Is Nothing) Then
            Me.GetIPRouteListOperationCompleted = AddressOf Me.OnGetIPRouteListOperationCompleted
        End If
        ' New Object(-1) {} is a zero-length array because the operation takes no parameters. The
        ' base class captures the caller's synchronization context, so the completion callback
        ' runs there, for example on the UI thread of a forms application.
        Me.InvokeAsync("GetIPRouteList", New Object(-1) {}, Me.GetIPRouteListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs once InvokeAsync finishes, whether by success, fault or cancellation. It tests the
    ''' event's backing delegate, which is Nothing while no handler is attached. With no handler,
    ''' nothing is raised and any error from the call goes unreported.
    ''' </summary>
    Private Sub OnGetIPRouteListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIPRouteListCompletedEvent) Is Nothing) Then
            ' The base class delivers its completion data as InvokeCompletedEventArgs. Results
            ' holds the deserialized reply values and is only meaningful when Error is Nothing.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error, Cancelled and UserState are forwarded unchanged, so a handler can match this
            ' reply to the call that started it.
            RaiseEvent GetIPRouteListCompleted(Me, New GetIPRouteListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The SOAP action and both namespaces must match what the service publishes. Literal use with
    ''' Wrapped style sends one request element named after the operation. The reply array is read
    ''' from a result element whose children are item elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIPGatewayList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIPGatewayList() As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> GetIPGatewayListResponseResult()
        ' Blocks until the reply arrives. A SOAP fault surfaces as a SoapException and a transport
        ' failure as a WebException, both thrown out of Invoke.
        Dim results() As Object = Me.Invoke("GetIPGatewayList", New Object(-1) {})
        ' The cast only fixes the static type, because the XML serializer has already built the
        ' array from the item elements.
        Return CType(results(0),GetIPGatewayListResponseResult())
    End Function
    
    ''' <summary>
    ''' Starts the same operation without waiting. The callback is invoked when the reply is ready,
    ''' and asyncState comes back as the AsyncState of the returned IAsyncResult.
    ''' </summary>
    Public Function BeginGetIPGatewayList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIPGatewayList", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must be given the IAsyncResult returned by BeginGetIPGatewayList. It waits if the call is
    ''' still running and rethrows any error the call produced.
    ''' </summary>
    Public Function EndGetIPGatewayList(ByVal asyncResult As System.IAsyncResult) As GetIPGatewayListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetIPGatewayListResponseResult())
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so a handler cannot tell overlapping calls apart by their
    ''' state.
    ''' </summary>
    Public Overloads Sub GetIPGatewayListAsync()
        Me.GetIPGatewayListAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Fills the callback field on first use, then reuses it for every later call on this instance.
    ''' </summary>
    Public Overloads Sub GetIPGatewayListAsync(ByVal userState As Object)
        If (Me.GetIPGatewayListOperationCompleted Is Nothing) Then
            Me.GetIPGatewayListOperationCompleted = AddressOf Me.OnGetIPGatewayListOperationCompleted
        End If
        Me.InvokeAsync("GetIPGatewayList", New Object(-1) {}, Me.GetIPGatewayListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetIPGatewayListCompleted only if a handler is attached. The whole Results array is
    ''' handed on, and the gateway list sits in its slot 0.
    ''' </summary>
    Private Sub OnGetIPGatewayListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIPGatewayListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetIPGatewayListCompleted(Me, New GetIPGatewayListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Uses the same wrapped literal layout as the gateway list: a result element containing item
    ''' elements that are read into an array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPersistentPPTPIPRouteList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPersistentPPTPIPRouteList() As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> GetPersistentPPTPIPRouteListResponseResult()
        ' Sends an empty parameter array and waits for the persistent PPTP route entries.
        Dim results() As Object = Me.Invoke("GetPersistentPPTPIPRouteList", New Object(-1) {})
        Return CType(results(0),GetPersistentPPTPIPRouteListResponseResult())
    End Function
    
    ''' <summary>
    ''' The Begin form of the PPTP route list call. Pair it with EndGetPersistentPPTPIPRouteList to
    ''' get the array back or to see the call's error.
    ''' </summary>
    Public Function BeginGetPersistentPPTPIPRouteList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetPersistentPPTPIPRouteList", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetPersistentPPTPIPRouteList(ByVal asyncResult As System.IAsyncResult) As GetPersistentPPTPIPRouteListResponseResult()
        ' EndInvoke returns the same reply layout as Invoke, so slot 0 holds the array here as
        ' well.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetPersistentPPTPIPRouteListResponseResult())
    End Function
    
    Public Overloads Sub GetPersistentPPTPIPRouteListAsync()
        Me.GetPersistentPPTPIPRouteListAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy delegate caching as the other Async methods, then a parameterless InvokeAsync.
    ''' </summary>
    Public Overloads Sub GetPersistentPPTPIPRouteListAsync(ByVal userState As Object)
        If (Me.GetPersistentPPTPIPRouteListOperationCompleted Is Nothing) Then
            Me.GetPersistentPPTPIPRouteListOperationCompleted = AddressOf Me.OnGetPersistentPPTPIPRouteListOperationCompleted
        End If
        Me.InvokeAsync("GetPersistentPPTPIPRouteList", New Object(-1) {}, Me.GetPersistentPPTPIPRouteListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the void operations, the event args built here carry the Results array, so a handler
    ''' can reach the route list.
    ''' </summary>
    Private Sub OnGetPersistentPPTPIPRouteListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPersistentPPTPIPRouteListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetPersistentPPTPIPRouteListCompleted(Me, New GetPersistentPPTPIPRouteListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' IsNullable:=true on each string means a Nothing argument is sent as an element marked
    ''' xsi:nil instead of being left out, so the service always receives both elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddPersistentPPTPIPRoute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddPersistentPPTPIPRoute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipMask As String)
        ' Arguments are placed by position, ipAddress first and then ipMask. Swapping them in the
        ' array would send each value under the other element's name. The operation returns
        ' nothing, so the result array from Invoke is dropped.
        Me.Invoke("AddPersistentPPTPIPRoute", New Object() {ipAddress, ipMask})
    End Sub
    
    ''' <summary>
    ''' Packs the same two values in the same order as the blocking call, followed by the standard
    ''' callback and state arguments.
    ''' </summary>
    Public Function BeginAddPersistentPPTPIPRoute(ByVal ipAddress As String, ByVal ipMask As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddPersistentPPTPIPRoute", New Object() {ipAddress, ipMask}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns nothing, but it still has to be called. EndInvoke is the only place where a fault
    ''' from the Begin call gets rethrown.
    ''' </summary>
    Public Sub EndAddPersistentPPTPIPRoute(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Convenience overload that adds a Nothing userState.
    ''' </summary>
    Public Overloads Sub AddPersistentPPTPIPRouteAsync(ByVal ipAddress As String, ByVal ipMask As String)
        Me.AddPersistentPPTPIPRouteAsync(ipAddress, ipMask, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same three steps as the list calls: cache the callback, pack the two arguments, and start
    ''' the call.
    ''' </summary>
    Public Overloads Sub AddPersistentPPTPIPRouteAsync(ByVal ipAddress As String, ByVal ipMask As String, ByVal userState As Object)
        If (Me.AddPersistentPPTPIPRouteOperationCompleted Is Nothing) Then
            Me.AddPersistentPPTPIPRouteOperationCompleted = AddressOf Me.OnAddPersistentPPTPIPRouteOperationCompleted
        End If
        Me.InvokeAsync("AddPersistentPPTPIPRoute", New Object() {ipAddress, ipMask}, Me.AddPersistentPPTPIPRouteOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' A void operation has no Results worth passing on. The plain AsyncCompletedEventArgs is used,
    ''' so a handler learns only whether the call succeeded, failed or was cancelled.
    ''' </summary>
    Private Sub OnAddPersistentPPTPIPRouteOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddPersistentPPTPIPRouteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddPersistentPPTPIPRouteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same address and mask pair as AddPersistentPPTPIPRoute, with the same nil handling
    ''' for Nothing strings.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeletePersistentPPTPIPRoute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeletePersistentPPTPIPRoute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipMask As String)
        ' The argument order in this array has to stay ipAddress then ipMask to match the
        ' parameter element names.
        Me.Invoke("DeletePersistentPPTPIPRoute", New Object() {ipAddress, ipMask})
    End Sub
    
    Public Function BeginDeletePersistentPPTPIPRoute(ByVal ipAddress As String, ByVal ipMask As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeletePersistentPPTPIPRoute", New Object() {ipAddress, ipMask}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Call this to observe failures of the delete started by BeginDeletePersistentPPTPIPRoute,
    ''' because EndInvoke rethrows them.
    ''' </summary>
    Public Sub EndDeletePersistentPPTPIPRoute(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeletePersistentPPTPIPRouteAsync(ByVal ipAddress As String, ByVal ipMask As String)
        Me.DeletePersistentPPTPIPRouteAsync(ipAddress, ipMask, Nothing)
    End Sub
    
    ''' <summary>
    ''' The callback is bound once to OnDeletePersistentPPTPIPRouteOperationCompleted and then
    ''' reused for every later delete on this proxy instance.
    ''' </summary>
    Public Overloads Sub DeletePersistentPPTPIPRouteAsync(ByVal ipAddress As String, ByVal ipMask As String, ByVal userState As Object)
        If (Me.DeletePersistentPPTPIPRouteOperationCompleted Is Nothing) Then
            Me.DeletePersistentPPTPIPRouteOperationCompleted = AddressOf Me.OnDeletePersistentPPTPIPRouteOperationCompleted
        End If
        Me.InvokeAsync("DeletePersistentPPTPIPRoute", New Object() {ipAddress, ipMask}, Me.DeletePersistentPPTPIPRouteOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Like the add handler, it reports only error, cancellation and state, since the delete
    ''' returns no value.
    ''' </summary>
    Private Sub OnDeletePersistentPPTPIPRouteOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeletePersistentPPTPIPRouteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeletePersistentPPTPIPRouteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The GRE counterpart of the PPTP route list, read from the same result and item element
    ''' layout.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPersistentGREIPRouteList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPersistentGREIPRouteList() As <System.Xml.Serialization.XmlArrayAttribute("result"),  _
        System.Xml.Serialization.XmlArrayItemAttribute("item")> GetPersistentGREIPRouteListResponseResult()
        ' Sends no parameters. Slot 0 of the reply holds the GRE route entries.
        Dim results() As Object = Me.Invoke("GetPersistentGREIPRouteList", New Object(-1) {})
        Return CType(results(0),GetPersistentGREIPRouteListResponseResult())
    End Function
    
    Public Function BeginGetPersistentGREIPRouteList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetPersistentGREIPRouteList", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Pairs with BeginGetPersistentGREIPRouteList and rethrows any error that call produced.
    ''' </summary>
    Public Function EndGetPersistentGREIPRouteList(ByVal asyncResult As System.IAsyncResult) As GetPersistentGREIPRouteListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetPersistentGREIPRouteListResponseResult())
    End Function
    
    Public Overloads Sub GetPersistentGREIPRouteListAsync()
        Me.GetPersistentGREIPRouteListAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches the callback and starts the GRE route list call with an empty argument array.
    ''' </summary>
    Public Overloads Sub GetPersistentGREIPRouteListAsync(ByVal userState As Object)
        If (Me.GetPersistentGREIPRouteListOperationCompleted Is Nothing) Then
            Me.GetPersistentGREIPRouteListOperationCompleted = AddressOf Me.OnGetPersistentGREIPRouteListOperationCompleted
        End If
        Me.InvokeAsync("GetPersistentGREIPRouteList", New Object(-1) {}, Me.GetPersistentGREIPRouteListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Hands the full Results array to the event args, so a handler reads the GRE list from slot 0.
    ''' </summary>
    Private Sub OnGetPersistentGREIPRouteListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPersistentGREIPRouteListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetPersistentGREIPRouteListCompleted(Me, New GetPersistentGREIPRouteListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the PPTP routes, a GRE route also carries ipGateway. All three strings are nillable,
    ''' so Nothing is sent as an explicit nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddPersistentGREIPRoute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddPersistentGREIPRoute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipGateway As String)
        ' The order is ipAddress, ipMask, ipGateway. The serializer matches these array positions
        ' to the parameter names above.
        Me.Invoke("AddPersistentGREIPRoute", New Object() {ipAddress, ipMask, ipGateway})
    End Sub
    
    ''' <summary>
    ''' The same three-value array as the blocking call, followed by the callback and state.
    ''' </summary>
    Public Function BeginAddPersistentGREIPRoute(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddPersistentGREIPRoute", New Object() {ipAddress, ipMask, ipGateway}, callback, asyncState)
    End Function
    
    Public Sub EndAddPersistentGREIPRoute(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Supplies Nothing as userState and forwards the three route values unchanged.
    ''' </summary>
    Public Overloads Sub AddPersistentGREIPRouteAsync(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String)
        Me.AddPersistentGREIPRouteAsync(ipAddress, ipMask, ipGateway, Nothing)
    End Sub
    
    ''' <summary>
    ''' The three route values are packed into a fresh array for every call, so the caller's strings
    ''' are only read when the request is serialized.
    ''' </summary>
    Public Overloads Sub AddPersistentGREIPRouteAsync(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal userState As Object)
        If (Me.AddPersistentGREIPRouteOperationCompleted Is Nothing) Then
            Me.AddPersistentGREIPRouteOperationCompleted = AddressOf Me.OnAddPersistentGREIPRouteOperationCompleted
        End If
        Me.InvokeAsync("AddPersistentGREIPRoute", New Object() {ipAddress, ipMask, ipGateway}, Me.AddPersistentGREIPRouteOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises a plain completion event with no result payload, because adding a GRE route returns
    ''' nothing.
    ''' </summary>
    Private Sub OnAddPersistentGREIPRouteOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddPersistentGREIPRouteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddPersistentGREIPRouteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The delete takes the gateway as well as the address and mask, so all three values go to the
    ''' service.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeletePersistentGREIPRoute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeletePersistentGREIPRoute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipMask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipGateway As String)
        ' Same positional order as the add call. Keeping both arrays aligned means the same triple
        ' addresses the same route.
        Me.Invoke("DeletePersistentGREIPRoute", New Object() {ipAddress, ipMask, ipGateway})
    End Sub
    
    Public Function BeginDeletePersistentGREIPRoute(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeletePersistentGREIPRoute", New Object() {ipAddress, ipMask, ipGateway}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any fault from BeginDeletePersistentGREIPRoute once the call completes.
    ''' </summary>
    Public Sub EndDeletePersistentGREIPRoute(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeletePersistentGREIPRouteAsync(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String)
        Me.DeletePersistentGREIPRouteAsync(ipAddress, ipMask, ipGateway, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy caching and InvokeAsync flow, with the three route values as arguments.
    ''' </summary>
    Public Overloads Sub DeletePersistentGREIPRouteAsync(ByVal ipAddress As String, ByVal ipMask As String, ByVal ipGateway As String, ByVal userState As Object)
        If (Me.DeletePersistentGREIPRouteOperationCompleted Is Nothing) Then
            Me.DeletePersistentGREIPRouteOperationCompleted = AddressOf Me.OnDeletePersistentGREIPRouteOperationCompleted
        End If
        Me.InvokeAsync("DeletePersistentGREIPRoute", New Object() {ipAddress, ipMask, ipGateway}, Me.DeletePersistentGREIPRouteOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeletePersistentGREIPRouteOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeletePersistentGREIPRouteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeletePersistentGREIPRouteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Removes every persistent GRE route in one call that takes no parameters and returns nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllPersistentGREIPRoutes", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllPersistentGREIPRoutes()
        ' Nothing is returned, so Invoke is called only for its effect and for any exception it
        ' throws.
        Me.Invoke("DeleteAllPersistentGREIPRoutes", New Object(-1) {})
    End Sub
    
    Public Function BeginDeleteAllPersistentGREIPRoutes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteAllPersistentGREIPRoutes", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must be called to learn whether the delete-all started by
    ''' BeginDeleteAllPersistentGREIPRoutes failed.
    ''' </summary>
    Public Sub EndDeleteAllPersistentGREIPRoutes(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteAllPersistentGREIPRoutesAsync()
        Me.DeleteAllPersistentGREIPRoutesAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the delete-all without blocking. The only outcome reported is success, error or
    ''' cancellation.
    ''' </summary>
    Public Overloads Sub DeleteAllPersistentGREIPRoutesAsync(ByVal userState As Object)
        If (Me.DeleteAllPersistentGREIPRoutesOperationCompleted Is Nothing) Then
            Me.DeleteAllPersistentGREIPRoutesOperationCompleted = AddressOf Me.OnDeleteAllPersistentGREIPRoutesOperationCompleted
        End If
        Me.InvokeAsync("DeleteAllPersistentGREIPRoutes", New Object(-1) {}, Me.DeleteAllPersistentGREIPRoutesOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllPersistentGREIPRoutesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllPersistentGREIPRoutesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllPersistentGREIPRoutesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The two EnabledDisabled values and the Integer interval are value types, so they are always
    ''' written to the request. The three strings are nillable, so Nothing goes out as an explicit
    ''' nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSecurityAuth", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSecurityAuth(ByVal authenticationModeState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal radiusName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal authenticationInterval As Integer, ByVal accountingState As EnabledDisabled)
        ' Six values in declared order. The wrapped request lists them as child elements in that
        ' same order.
        Me.Invoke("UpdateSecurityAuth", New Object() {authenticationModeState, radiusName, username, password, authenticationInterval, accountingState})
    End Sub
    
    ''' <summary>
    ''' Mirrors the blocking call's six arguments, then adds the callback and state.
    ''' </summary>
    Public Function BeginUpdateSecurityAuth(ByVal authenticationModeState As EnabledDisabled, ByVal radiusName As String, ByVal username As String, ByVal password As String, ByVal authenticationInterval As Integer, ByVal accountingState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSecurityAuth", New Object() {authenticationModeState, radiusName, username, password, authenticationInterval, accountingState}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns nothing but rethrows any error from the update.
    ''' </summary>
    Public Sub EndUpdateSecurityAuth(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSecurityAuthAsync(ByVal authenticationModeState As EnabledDisabled, ByVal radiusName As String, ByVal username As String, ByVal password As String, ByVal authenticationInterval As Integer, ByVal accountingState As EnabledDisabled)
        Me.UpdateSecurityAuthAsync(authenticationModeState, radiusName, username, password, authenticationInterval, accountingState, Nothing)
    End Sub
    
    ''' <summary>
    ''' The six settings are copied into the argument array when the call starts, so changing the
    ''' caller's variables afterwards does not affect the request.
    ''' </summary>
    Public Overloads Sub UpdateSecurityAuthAsync(ByVal authenticationModeState As EnabledDisabled, ByVal radiusName As String, ByVal username As String, ByVal password As String, ByVal authenticationInterval As Integer, ByVal accountingState As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateSecurityAuthOperationCompleted Is Nothing) Then
            Me.UpdateSecurityAuthOperationCompleted = AddressOf Me.OnUpdateSecurityAuthOperationCompleted
        End If
        Me.InvokeAsync("UpdateSecurityAuth", New Object() {authenticationModeState, radiusName, username, password, authenticationInterval, accountingState}, Me.UpdateSecurityAuthOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The settings update reports only error, cancellation and state to its handler.
    ''' </summary>
    Private Sub OnUpdateSecurityAuthOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSecurityAuthCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSecurityAuthCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The request has no parameters. The reply carries authenticationModeState as the return
    ''' element plus four more elements, which are copied into the ByRef arguments; no password is
    ''' among them.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSecurityAuth", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSecurityAuth(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef radiusName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef username As String, ByRef authenticationInterval As Integer, ByRef accountingState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("authenticationModeState")> EnabledDisabled
        ' Reply slots follow the declaration order. Example: a reply with mode Enabled, a radius
        ' name, a username, interval 300 and accounting Disabled gives results(0)=Enabled,
        ' results(1) and results(2) the two strings, results(3)=300 and results(4)=Disabled.
        Dim results() As Object = Me.Invoke("GetSecurityAuth", New Object(-1) {})
        radiusName = CType(results(1),String)
        username = CType(results(2),String)
        ' CType unboxes the interval from its boxed Integer slot.
        authenticationInterval = CType(results(3),Integer)
        accountingState = CType(results(4),EnabledDisabled)
        ' Slot 0 is the element named authenticationModeState by the return-value attribute.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' The Begin form of the settings read. The values only become available through
    ''' EndGetSecurityAuth.
    ''' </summary>
    Public Function BeginGetSecurityAuth(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSecurityAuth", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Uses the same slot layout as the blocking call. The four ByRef variables are overwritten,
    ''' not read, so what they held before the call does not matter.
    ''' </summary>
    Public Function EndGetSecurityAuth(ByVal asyncResult As System.IAsyncResult, ByRef radiusName As String, ByRef username As String, ByRef authenticationInterval As Integer, ByRef accountingState As EnabledDisabled) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        radiusName = CType(results(1),String)
        username = CType(results(2),String)
        authenticationInterval = CType(results(3),Integer)
        accountingState = CType(results(4),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Starts the settings read with Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetSecurityAuthAsync()
        Me.GetSecurityAuthAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Binds the cached callback to OnGetSecurityAuthOperationCompleted, which receives all five
    ''' reply values through InvokeCompletedEventArgs.Results.
    ''' </summary>
    Public Overloads Sub GetSecurityAuthAsync(ByVal userState As Object)
        If (Me.GetSecurityAuthOperationCompleted Is Nothing) Then
            Me.GetSecurityAuthOperationCompleted = AddressOf Me.OnGetSecurityAuthOperationCompleted
        End If
        ' Sends no arguments. The mode and the four other settings arrive together in the
        ' completion callback, not through ByRef parameters.
        Me.InvokeAsync("GetSecurityAuth", New Object(-1) {}, Me.GetSecurityAuthOperationCompleted, userState)
    End Sub
    
End Class
