' Provides a SOAP client proxy for a remote management API. It covers a wireless port's static
' addressing, certificates, 802.1X certificates and CRL updates, all posted as document/literal
' wrapped messages in one shared request namespace. Each operation has three calling styles that
' feed the base SoapHttpClientProtocol: a blocking call through Invoke, a Begin/End pair through
' BeginInvoke and EndInvoke, and event-based Async overloads through InvokeAsync. The operation
' name string in every base call must match the attributed synchronous method, because the base
' class finds the SOAP action and message shape by that name. Responses come back as an object
' array with the return value at index 0, followed by any ByRef parameters in declaration order.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWirelessStaticAddr", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWirelessStaticAddr(ByVal portId As PortId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef addressMask As String) As <System.Xml.Serialization.XmlElementAttribute("host", IsNullable:=true)> String
        ' Only portId goes into the request. ipAddress and addressMask are ByRef outputs, so their
        ' incoming values are never sent. Invoke blocks until the response arrives and throws if
        ' the service answers with a SOAP fault.
        Dim results() As Object = Me.Invoke("GetWirelessStaticAddr", New Object() {portId})
        ' Indexes 1 and 2 hold the ByRef values in declaration order, after the return value at
        ' index 0. Reordering the parameters would shift these indexes. A nil element comes back
        ' as Nothing, which CType passes through unchanged.
        ipAddress = CType(results(1),String)
        addressMask = CType(results(2),String)
        ' Index 0 is the return value, read from the response element named host.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetWirelessStaticAddr(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The IAsyncResult must later go to
        ' EndGetWirelessStaticAddr to collect the values, and the callback, if given, runs once
        ' the response is ready.
        Return Me.BeginInvoke("GetWirelessStaticAddr", New Object() {portId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetWirelessStaticAddr(ByVal asyncResult As System.IAsyncResult, ByRef ipAddress As String, ByRef addressMask As String) As String
        ' EndInvoke waits if the call is still running and rethrows any fault or transport error
        ' from the request, so errors surface here rather than in the Begin method.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same index layout as the blocking call: 1 is ipAddress, 2 is addressMask and 0
        ' is the returned host.
        ipAddress = CType(results(1),String)
        addressMask = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWirelessStaticAddrAsync(ByVal portId As PortId)
        ' Passes a Nothing user state, so completions from overlapping calls made through this
        ' overload cannot be told apart by their state.
        Me.GetWirelessStaticAddrAsync(portId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWirelessStaticAddrAsync(ByVal portId As PortId, ByVal userState As Object)
        ' The callback field is filled once per instance and reused by every later call, so
        ' repeated Async calls don't create a new delegate each time.
        If (Me.GetWirelessStaticAddrOperationCompleted Is Nothing) Then
            Me.GetWirelessStaticAddrOperationCompleted = AddressOf Me.OnGetWirelessStaticAddrOperationCompleted
        End If
        ' InvokeAsync returns at once. When the response or an error arrives, the base class calls
        ' the cached callback with an InvokeCompletedEventArgs, posted to the synchronization
        ' context captured at the start of the call. userState travels along unchanged so a caller
        ' can match the completion to its request.
        Me.InvokeAsync("GetWirelessStaticAddr", New Object() {portId}, Me.GetWirelessStaticAddrOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Bridges the base class's untyped completion callback to the public
    ''' GetWirelessStaticAddrCompleted event.
    ''' </summary>
    Private Sub OnGetWirelessStaticAddrOperationCompleted(ByVal arg As Object)
        ' The hidden event backing field is Nothing while no handler is attached. In that case the
        ' completion, including any error it carries, is dropped and no event is raised.
        If (Not (Me.GetWirelessStaticAddrCompletedEvent) Is Nothing) Then
            ' The parameter is typed Object, but the base class passes InvokeCompletedEventArgs
            ' here, so the cast matches what InvokeAsync supplies.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the raw Results array to the typed event args together with Error, Cancelled
            ' and UserState. The caller's state therefore reaches the handler along with the host,
            ' address and mask values.
            RaiseEvent GetWirelessStaticAddrCompleted(Me, New GetWirelessStaticAddrCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAPCertificate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub GetAPCertificate()
        ' New Object(-1) {} is an empty array, because -1 is its upper bound. The request carries
        ' no parameters and the operation returns nothing, so the results from Invoke are ignored.
        Me.Invoke("GetAPCertificate", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginGetAPCertificate(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same empty parameter array as the blocking call. Complete it with
        ' EndGetAPCertificate.
        Return Me.BeginInvoke("GetAPCertificate", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndGetAPCertificate(ByVal asyncResult As System.IAsyncResult)
        ' There is no value to read, but EndInvoke is still needed to observe any fault the
        ' request raised.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAPCertificateAsync()
        ' Passes a Nothing user state, as the other single-argument Async overloads do.
        Me.GetAPCertificateAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAPCertificateAsync(ByVal userState As Object)
        ' Lazily caches the completion callback, the same way as every other Async method here.
        If (Me.GetAPCertificateOperationCompleted Is Nothing) Then
            Me.GetAPCertificateOperationCompleted = AddressOf Me.OnGetAPCertificateOperationCompleted
        End If
        ' Sends an empty parameter array, matching the parameterless blocking call.
        Me.InvokeAsync("GetAPCertificate", New Object(-1) {}, Me.GetAPCertificateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAPCertificateOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, the completion and any error are discarded.
        If (Not (Me.GetAPCertificateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' With no return value, plain AsyncCompletedEventArgs is enough; it carries only
            ' Error, Cancelled and UserState.
            RaiseEvent GetAPCertificateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddCertificate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AddCertificate(ByVal certificateType As CertificateType, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute("certID", IsNullable:=true)> String
        ' certificateType and password are sent in this order, matching the wrapped request
        ' element. password is marked nullable, so Nothing is written as an explicit nil element
        ' rather than left out.
        Dim results() As Object = Me.Invoke("AddCertificate", New Object() {certificateType, password})
        ' Only index 0 is read: the returned string from the element named certID. The same name
        ' is taken as a String by DeleteCertificate and as an Integer by other operations.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginAddCertificate(ByVal certificateType As CertificateType, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Builds the same two-element parameter array as the blocking call. The order must stay
        ' certificateType then password.
        Return Me.BeginInvoke("AddCertificate", New Object() {certificateType, password}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndAddCertificate(ByVal asyncResult As System.IAsyncResult) As String
        ' Any fault from the request is rethrown here.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The returned certID string sits at index 0, as in the blocking call.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub AddCertificateAsync(ByVal certificateType As CertificateType, ByVal password As String)
        ' Forwards with a Nothing user state.
        Me.AddCertificateAsync(certificateType, password, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddCertificateAsync(ByVal certificateType As CertificateType, ByVal password As String, ByVal userState As Object)
        ' Fills the AddCertificate callback only on first use.
        If (Me.AddCertificateOperationCompleted Is Nothing) Then
            Me.AddCertificateOperationCompleted = AddressOf Me.OnAddCertificateOperationCompleted
        End If
        ' The completion reaches OnAddCertificateOperationCompleted through the cached delegate.
        Me.InvokeAsync("AddCertificate", New Object() {certificateType, password}, Me.AddCertificateOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddCertificateOperationCompleted(ByVal arg As Object)
        ' Raises nothing when no handler is attached.
        If (Not (Me.AddCertificateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the Results array so the typed args can carry the returned certID alongside
            ' Error, Cancelled and UserState.
            RaiseEvent AddCertificateCompleted(Me, New AddCertificateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteCertificate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteCertificate(ByVal certificateType As CertificateType, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal certID As String)
        ' Here certID is a nullable String, not the Integer used by GetCertificateUsage and the
        ' CRL operations. Nothing is sent as nil. The operation returns no value, so the results
        ' are not read.
        Me.Invoke("DeleteCertificate", New Object() {certificateType, certID})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteCertificate(ByVal certificateType As CertificateType, ByVal certID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Keeps certificateType before certID, matching the blocking call's array.
        Return Me.BeginInvoke("DeleteCertificate", New Object() {certificateType, certID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteCertificate(ByVal asyncResult As System.IAsyncResult)
        ' Called only to complete the request and surface any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteCertificateAsync(ByVal certificateType As CertificateType, ByVal certID As String)
        ' Forwards with a Nothing user state.
        Me.DeleteCertificateAsync(certificateType, certID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteCertificateAsync(ByVal certificateType As CertificateType, ByVal certID As String, ByVal userState As Object)
        ' Creates the callback on first use and keeps it for later calls.
        If (Me.DeleteCertificateOperationCompleted Is Nothing) Then
            Me.DeleteCertificateOperationCompleted = AddressOf Me.OnDeleteCertificateOperationCompleted
        End If
        ' Sends the same two values as the blocking call, without waiting for the reply.
        Me.InvokeAsync("DeleteCertificate", New Object() {certificateType, certID}, Me.DeleteCertificateOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteCertificateOperationCompleted(ByVal arg As Object)
        ' No handler attached means the result is dropped.
        If (Not (Me.DeleteCertificateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses the untyped AsyncCompletedEventArgs because the operation returns nothing.
            RaiseEvent DeleteCertificateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetCertificatesIDs", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCertificatesIDs(ByVal maxCert As Integer, ByVal certificateType As CertificateType) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetCertificatesIDsResponseResult()
        ' maxCert and certificateType are both value types, so each is always sent. The request
        ' follows the declared order: maxCert, then certificateType.
        Dim results() As Object = Me.Invoke("GetCertificatesIDs", New Object() {maxCert, certificateType})
        ' The response's result element contains a list of item elements, which are deserialized
        ' into an array. The cast only restores the array's static type from Object.
        Return CType(results(0),GetCertificatesIDsResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetCertificatesIDs(ByVal maxCert As Integer, ByVal certificateType As CertificateType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same two-value parameter array as the blocking call.
        Return Me.BeginInvoke("GetCertificatesIDs", New Object() {maxCert, certificateType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetCertificatesIDs(ByVal asyncResult As System.IAsyncResult) As GetCertificatesIDsResponseResult()
        ' Rethrows any request error before the results are read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 0 holds the deserialized array of result items.
        Return CType(results(0),GetCertificatesIDsResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetCertificatesIDsAsync(ByVal maxCert As Integer, ByVal certificateType As CertificateType)
        ' Forwards with a Nothing user state.
        Me.GetCertificatesIDsAsync(maxCert, certificateType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetCertificatesIDsAsync(ByVal maxCert As Integer, ByVal certificateType As CertificateType, ByVal userState As Object)
        ' Fills the GetCertificatesIDs callback once per instance.
        If (Me.GetCertificatesIDsOperationCompleted Is Nothing) Then
            Me.GetCertificatesIDsOperationCompleted = AddressOf Me.OnGetCertificatesIDsOperationCompleted
        End If
        ' The reply is delivered to OnGetCertificatesIDsOperationCompleted via the cached
        ' delegate.
        Me.InvokeAsync("GetCertificatesIDs", New Object() {maxCert, certificateType}, Me.GetCertificatesIDsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetCertificatesIDsOperationCompleted(ByVal arg As Object)
        ' Skips raising when there are no subscribers.
        If (Not (Me.GetCertificatesIDsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array goes to the typed args, which carry the item array for the
            ' handler.
            RaiseEvent GetCertificatesIDsCompleted(Me, New GetCertificatesIDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetCertificateUsage", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCertificateUsage(ByVal certID As Integer, ByVal maxServ As Integer) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetCertificateUsageResponseResult()
        ' Both values here are Integers: certID identifies the certificate numerically, unlike
        ' DeleteCertificate's string. The array order certID, maxServ must match the wrapped
        ' request.
        Dim results() As Object = Me.Invoke("GetCertificateUsage", New Object() {certID, maxServ})
        ' Reads the result/item list from index 0 as an array of usage entries.
        Return CType(results(0),GetCertificateUsageResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetCertificateUsage(ByVal certID As Integer, ByVal maxServ As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the request with the same parameter order as the blocking call.
        Return Me.BeginInvoke("GetCertificateUsage", New Object() {certID, maxServ}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetCertificateUsage(ByVal asyncResult As System.IAsyncResult) As GetCertificateUsageResponseResult()
        ' Surfaces any fault from the asynchronous request.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Casts index 0 back to the usage entry array.
        Return CType(results(0),GetCertificateUsageResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetCertificateUsageAsync(ByVal certID As Integer, ByVal maxServ As Integer)
        ' Forwards with a Nothing user state.
        Me.GetCertificateUsageAsync(certID, maxServ, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetCertificateUsageAsync(ByVal certID As Integer, ByVal maxServ As Integer, ByVal userState As Object)
        ' Lazily creates the GetCertificateUsage callback.
        If (Me.GetCertificateUsageOperationCompleted Is Nothing) Then
            Me.GetCertificateUsageOperationCompleted = AddressOf Me.OnGetCertificateUsageOperationCompleted
        End If
        ' Sends certID and maxServ without blocking.
        Me.InvokeAsync("GetCertificateUsage", New Object() {certID, maxServ}, Me.GetCertificateUsageOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetCertificateUsageOperationCompleted(ByVal arg As Object)
        ' With no handler attached, nothing is raised.
        If (Not (Me.GetCertificateUsageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the Results array in the typed args for GetCertificateUsageCompleted.
            RaiseEvent GetCertificateUsageCompleted(Me, New GetCertificateUsageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateCertificateUsage", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateCertificateUsage(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal todo As String, ByVal certificateType As CertificateType, ByVal certID As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal service As String)
        Me.Invoke("UpdateCertificateUsage", New Object() {todo, certificateType, certID, service})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateCertificateUsage(ByVal todo As String, ByVal certificateType As CertificateType, ByVal certID As Integer, ByVal service As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The four-element array must keep the same order as the blocking call.
        Return Me.BeginInvoke("UpdateCertificateUsage", New Object() {todo, certificateType, certID, service}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateCertificateUsage(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call; any fault is rethrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateCertificateUsageAsync(ByVal todo As String, ByVal certificateType As CertificateType, ByVal certID As Integer, ByVal service As String)
        ' Forwards with a Nothing user state.
        Me.UpdateCertificateUsageAsync(todo, certificateType, certID, service, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateCertificateUsageAsync(ByVal todo As String, ByVal certificateType As CertificateType, ByVal certID As Integer, ByVal service As String, ByVal userState As Object)
        ' Fills the UpdateCertificateUsage callback on first use.
        If (Me.UpdateCertificateUsageOperationCompleted Is Nothing) Then
            Me.UpdateCertificateUsageOperationCompleted = AddressOf Me.OnUpdateCertificateUsageOperationCompleted
        End If
        ' Sends all four values and returns at once.
        Me.InvokeAsync("UpdateCertificateUsage", New Object() {todo, certificateType, certID, service}, Me.UpdateCertificateUsageOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateCertificateUsageOperationCompleted(ByVal arg As Object)
        ' Drops the completion when no handler is attached.
        If (Not (Me.UpdateCertificateUsageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' AsyncCompletedEventArgs suffices because no value is returned.
            RaiseEvent UpdateCertificateUsageCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/Get8021xCertificatesNames", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Get8021xCertificatesNames(ByVal certificateType As CertificateType) As <System.Xml.Serialization.XmlArrayItemAttribute("item"), System.Xml.Serialization.XmlArrayAttribute("result")> Get8021xCertificatesNamesResponseResult()
        ' The attribute order on the return type differs from GetCertificatesIDs, but that has no
        ' effect; the response is still a result element holding item elements. Only
        ' certificateType is sent.
        Dim results() As Object = Me.Invoke("Get8021xCertificatesNames", New Object() {certificateType})
        ' Casts the deserialized item list at index 0 to the names array type.
        Return CType(results(0),Get8021xCertificatesNamesResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGet8021xCertificatesNames(ByVal certificateType As CertificateType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends certificateType alone, as the blocking call does.
        Return Me.BeginInvoke("Get8021xCertificatesNames", New Object() {certificateType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGet8021xCertificatesNames(ByVal asyncResult As System.IAsyncResult) As Get8021xCertificatesNamesResponseResult()
        ' Rethrows any error from the request.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 0 is the names array.
        Return CType(results(0),Get8021xCertificatesNamesResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub Get8021xCertificatesNamesAsync(ByVal certificateType As CertificateType)
        ' Forwards with a Nothing user state.
        Me.Get8021xCertificatesNamesAsync(certificateType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub Get8021xCertificatesNamesAsync(ByVal certificateType As CertificateType, ByVal userState As Object)
        ' Lazily caches the completion callback.
        If (Me.Get8021xCertificatesNamesOperationCompleted Is Nothing) Then
            Me.Get8021xCertificatesNamesOperationCompleted = AddressOf Me.OnGet8021xCertificatesNamesOperationCompleted
        End If
        ' The reply reaches OnGet8021xCertificatesNamesOperationCompleted via the cached delegate.
        Me.InvokeAsync("Get8021xCertificatesNames", New Object() {certificateType}, Me.Get8021xCertificatesNamesOperationCompleted, userState)
    End Sub
    
    Private Sub OnGet8021xCertificatesNamesOperationCompleted(ByVal arg As Object)
        ' Raises nothing without subscribers.
        If (Not (Me.Get8021xCertificatesNamesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the Results array so the handler can reach the names list.
            RaiseEvent Get8021xCertificatesNamesCompleted(Me, New Get8021xCertificatesNamesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/Remove8021xCertificateByName", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub Remove8021xCertificateByName(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal certificateName As String)
        ' The name is the only input and is nullable, so Nothing goes out as nil. Nothing is
        ' returned.
        Me.Invoke("Remove8021xCertificateByName", New Object() {certificateName})
    End Sub
    
    '''<remarks/>
    Public Function BeginRemove8021xCertificateByName(ByVal certificateName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the single name value without blocking.
        Return Me.BeginInvoke("Remove8021xCertificateByName", New Object() {certificateName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndRemove8021xCertificateByName(ByVal asyncResult As System.IAsyncResult)
        ' Needed only to complete the call and surface faults.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub Remove8021xCertificateByNameAsync(ByVal certificateName As String)
        ' Forwards with a Nothing user state.
        Me.Remove8021xCertificateByNameAsync(certificateName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub Remove8021xCertificateByNameAsync(ByVal certificateName As String, ByVal userState As Object)
        ' Fills the callback once per instance.
        If (Me.Remove8021xCertificateByNameOperationCompleted Is Nothing) Then
            Me.Remove8021xCertificateByNameOperationCompleted = AddressOf Me.OnRemove8021xCertificateByNameOperationCompleted
        End If
        ' Sends the name and returns immediately.
        Me.InvokeAsync("Remove8021xCertificateByName", New Object() {certificateName}, Me.Remove8021xCertificateByNameOperationCompleted, userState)
    End Sub
    
    Private Sub OnRemove8021xCertificateByNameOperationCompleted(ByVal arg As Object)
        ' Skips raising when no handler is attached.
        If (Not (Me.Remove8021xCertificateByNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses the untyped args because there is no return value.
            RaiseEvent Remove8021xCertificateByNameCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateCRLInCA", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateCRLInCA(ByVal certID As Integer)
        ' certID is an Integer value, so it is always sent. The operation returns nothing.
        Me.Invoke("UpdateCRLInCA", New Object() {certID})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateCRLInCA(ByVal certID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Wraps certID in a one-element array, as the blocking call does.
        Return Me.BeginInvoke("UpdateCRLInCA", New Object() {certID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateCRLInCA(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateCRLInCAAsync(ByVal certID As Integer)
        ' Forwards with a Nothing user state.
        Me.UpdateCRLInCAAsync(certID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateCRLInCAAsync(ByVal certID As Integer, ByVal userState As Object)
        ' Creates the UpdateCRLInCA callback on first use.
        If (Me.UpdateCRLInCAOperationCompleted Is Nothing) Then
            Me.UpdateCRLInCAOperationCompleted = AddressOf Me.OnUpdateCRLInCAOperationCompleted
        End If
        ' Sends certID without waiting for the reply.
        Me.InvokeAsync("UpdateCRLInCA", New Object() {certID}, Me.UpdateCRLInCAOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateCRLInCAOperationCompleted(ByVal arg As Object)
        ' Drops the completion when there are no subscribers.
        If (Not (Me.UpdateCRLInCACompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' AsyncCompletedEventArgs is enough for an operation with no result.
            RaiseEvent UpdateCRLInCACompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteCRLFromCA", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteCRLFromCA(ByVal certID As Integer)
        ' Takes the same single Integer certID as UpdateCRLInCA and returns nothing.
        Me.Invoke("DeleteCRLFromCA", New Object() {certID})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteCRLFromCA(ByVal certID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Wraps certID in a one-element parameter array.
        Return Me.BeginInvoke("DeleteCRLFromCA", New Object() {certID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteCRLFromCA(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteCRLFromCAAsync(ByVal certID As Integer)
        ' Forwards with a Nothing user state.
        Me.DeleteCRLFromCAAsync(certID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteCRLFromCAAsync(ByVal certID As Integer, ByVal userState As Object)
        ' Fills the DeleteCRLFromCA callback once and reuses it.
        If (Me.DeleteCRLFromCAOperationCompleted Is Nothing) Then
            Me.DeleteCRLFromCAOperationCompleted = AddressOf Me.OnDeleteCRLFromCAOperationCompleted
        End If
        ' Sends certID and returns at once.
        Me.InvokeAsync("DeleteCRLFromCA", New Object() {certID}, Me.DeleteCRLFromCAOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteCRLFromCAOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the completion is discarded.
        If (Not (Me.DeleteCRLFromCACompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Carries only Error, Cancelled and UserState, because the operation returns nothing.
            RaiseEvent DeleteCRLFromCACompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
