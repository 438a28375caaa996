' Client-side calls that expose a SOAP web service's provisioning operations as .NET methods,
' built on SoapHttpClientProtocol. Each operation comes in up to three calling styles: a blocking
' method that calls Invoke, a Begin/End pair built on BeginInvoke and EndInvoke, and an
' event-based Async overload that calls InvokeAsync and later raises a Completed event. Every
' style passes the operation name as a string, along with an Object array of arguments in
' parameter order. The base class finds the attributed blocking method of that name and uses it to
' write and read the XML messages. The event-based path shares completion delegate fields that are
' filled on first use and then reused, and the getters return element 0 of the result array cast
' to the declared type.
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
    ''' Sends eight values for the DWDS update. The base class matches the array to the parameters
    ''' of the method named in the call by position, so the order here must follow that signature
    ''' exactly. userState comes back unchanged in the Completed event args, which lets a caller
    ''' tell overlapping calls apart.
    ''' </summary>
    Public Overloads Sub UpdateProvisioningDWDSAsync(ByVal radioId As DeviceId, ByVal radioPhyType As RadioPhyType, ByVal antennaArraySelection As AntennaArraySelection, ByVal groupId As UInteger, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, ByVal key As String, ByVal autoFindGroupIdState As EnabledDisabled, ByVal userState As Object)
        ' The completion delegate is created only on the first call on this proxy instance and
        ' reused after that, so repeated calls do not allocate a new delegate. A Nothing check is
        ' enough because nothing here ever clears the field.
        If (Me.UpdateProvisioningDWDSOperationCompleted Is Nothing) Then
            Me.UpdateProvisioningDWDSOperationCompleted = AddressOf Me.OnUpdateProvisioningDWDSOperationCompleted
        End If
        ' InvokeAsync returns at once. When the response arrives or the call fails, the cached
        ' delegate is called through the AsyncOperation captured for this call, so in a UI
        ' application it runs on the thread that started the request.
        Me.InvokeAsync("UpdateProvisioningDWDS", New Object() {radioId, radioPhyType, antennaArraySelection, groupId, securityState, securityMode, key, autoFindGroupIdState}, Me.UpdateProvisioningDWDSOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class callback into the public event: it narrows the generic argument and
    ''' raises the event on this proxy with an args object of the event's own type.
    ''' </summary>
    Private Sub OnUpdateProvisioningDWDSOperationCompleted(ByVal arg As Object)
        ' The field ending in Event is the compiler-generated delegate behind the
        ' UpdateProvisioningDWDSCompleted event. When no handler is attached it is Nothing, and
        ' the outcome is dropped without building any args.
        If (Not (Me.UpdateProvisioningDWDSCompletedEvent) Is Nothing) Then
            ' InvokeAsync passes its callback an InvokeCompletedEventArgs, so this cast matches
            ' what the base class supplies to this method.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no value, so only Error, Cancelled and UserState are forwarded. A
            ' handler must check Error, because a SOAP fault or network failure is reported there
            ' instead of being thrown.
            RaiseEvent UpdateProvisioningDWDSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The attribute fixes the SOAP action header, the namespace of the request and response
    ''' wrappers, and literal wrapped style. In that style the argument is written as a child
    ''' element inside an element named after the operation, and changing any of these settings
    ''' breaks agreement with the service contract.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateProvisioningCountryCode",  _
     RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateProvisioningCountryCode(ByVal countryCode As CountryCode)
        ' Invoke looks up this method by the string name to read its attributes and parameter
        ' types, so the string must stay identical to the method name. The call blocks until the
        ' response arrives and throws if the service returns a fault.
        Me.Invoke("UpdateProvisioningCountryCode", New Object() {countryCode})
    End Sub
    
    ''' <summary>
    ''' Starts the same request without blocking. callback runs when the request finishes, and
    ''' asyncState is available as the returned IAsyncResult's AsyncState.
    ''' </summary>
    Public Function BeginUpdateProvisioningCountryCode(ByVal countryCode As CountryCode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateProvisioningCountryCode", New Object() {countryCode}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult returned by BeginUpdateProvisioningCountryCode. It waits if
    ''' the call is still running and rethrows any fault or transport error that occurred.
    ''' </summary>
    Public Sub EndUpdateProvisioningCountryCode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState, so this call's Completed event carries no state to tell it
    ''' apart from other pending calls.
    ''' </summary>
    Public Overloads Sub UpdateProvisioningCountryCodeAsync(ByVal countryCode As CountryCode)
        Me.UpdateProvisioningCountryCodeAsync(countryCode, Nothing)
    End Sub
    
    Public Overloads Sub UpdateProvisioningCountryCodeAsync(ByVal countryCode As CountryCode, ByVal userState As Object)
        If (Me.UpdateProvisioningCountryCodeOperationCompleted Is Nothing) Then
            Me.UpdateProvisioningCountryCodeOperationCompleted = AddressOf Me.OnUpdateProvisioningCountryCodeOperationCompleted
        End If
        ' A one-element array because the operation takes one parameter, countryCode.
        Me.InvokeAsync("UpdateProvisioningCountryCode", New Object() {countryCode}, Me.UpdateProvisioningCountryCodeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateProvisioningCountryCodeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateProvisioningCountryCodeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers receive this proxy as sender, so one handler can serve several proxy
            ' instances and still know which one finished.
            RaiseEvent UpdateProvisioningCountryCodeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' IsNullable on the parameter means a Nothing domain is sent as an element marked xsi:nil
    ''' rather than being left out of the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateProvisioningDNSDomain",  _
     RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateProvisioningDNSDomain(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal domain As String)
        ' For example, UpdateProvisioningDNSDomain(Nothing) still writes a domain element, marked
        ' nil, inside the UpdateProvisioningDNSDomain wrapper.
        Me.Invoke("UpdateProvisioningDNSDomain", New Object() {domain})
    End Sub
    
    Public Function BeginUpdateProvisioningDNSDomain(ByVal domain As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin variant builds the same argument array, so the nullable rule from the blocking
        ' method's parameter also applies here.
        Return Me.BeginInvoke("UpdateProvisioningDNSDomain", New Object() {domain}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateProvisioningDNSDomain(ByVal asyncResult As System.IAsyncResult)
        ' Returns nothing for an update; its job is to finish the call and to surface any failure
        ' from the request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateProvisioningDNSDomainAsync(ByVal domain As String)
        ' Forwards to the two-argument overload with no userState.
        Me.UpdateProvisioningDNSDomainAsync(domain, Nothing)
    End Sub
    
    Public Overloads Sub UpdateProvisioningDNSDomainAsync(ByVal domain As String, ByVal userState As Object)
        If (Me.UpdateProvisioningDNSDomainOperationCompleted Is Nothing) Then
            Me.UpdateProvisioningDNSDomainOperationCompleted = AddressOf Me.OnUpdateProvisioningDNSDomainOperationCompleted
        End If
        ' Uses the same operation name string as the blocking method, because InvokeAsync also
        ' looks up the attributed method to serialize the argument.
        Me.InvokeAsync("UpdateProvisioningDNSDomain", New Object() {domain}, Me.UpdateProvisioningDNSDomainOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateProvisioningDNSDomainOperationCompleted(ByVal arg As Object)
        ' Skips all work when no handler is subscribed to UpdateProvisioningDNSDomainCompleted.
        If (Not (Me.UpdateProvisioningDNSDomainCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateProvisioningDNSDomainCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return attribute names the response element domain and allows it to be nil, in which
    ''' case the method returns Nothing rather than an empty string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetProvisioningDNSDomain",  _
     RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProvisioningDNSDomain() As <System.Xml.Serialization.XmlElementAttribute("domain", IsNullable:=true)> String
        ' New Object(-1) {} is an empty array, because VB takes the upper bound here and -1 means
        ' zero elements, matching an operation with no parameters.
        Dim results() As Object = Me.Invoke("GetProvisioningDNSDomain", New Object(-1) {})
        ' Invoke returns the deserialized response parts in order, with the return value at index
        ' 0. CType converts it to String, and a nil element comes back as Nothing.
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetProvisioningDNSDomain(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' A parameterless request still needs the empty array, not Nothing, because the base class
        ' reads the arguments from it.
        Return Me.BeginInvoke("GetProvisioningDNSDomain", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetProvisioningDNSDomain(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke waits for completion if needed and returns the same kind of array Invoke does,
        ' so the value is again taken from index 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetProvisioningDNSDomainAsync()
        ' The no-argument overload calls the userState overload with Nothing.
        Me.GetProvisioningDNSDomainAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetProvisioningDNSDomainAsync(ByVal userState As Object)
        If (Me.GetProvisioningDNSDomainOperationCompleted Is Nothing) Then
            Me.GetProvisioningDNSDomainOperationCompleted = AddressOf Me.OnGetProvisioningDNSDomainOperationCompleted
        End If
        ' The empty array and the cached callback follow the same pattern as the other getters,
        ' and only the event raised later differs.
        Me.InvokeAsync("GetProvisioningDNSDomain", New Object(-1) {}, Me.GetProvisioningDNSDomainOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetProvisioningDNSDomainOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetProvisioningDNSDomainCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update events, this one passes invokeArgs.Results to a dedicated args
            ' type, so handlers can reach the returned domain along with Error and Cancelled.
            RaiseEvent GetProvisioningDNSDomainCompleted(Me, New GetProvisioningDNSDomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A Nothing server is sent as a nil server element, the same as with the domain update.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddProvisioningDNSServer",  _
     RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddProvisioningDNSServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal server As String)
        ' Each request carries exactly one server string, so adding several servers takes one call
        ' each.
        Me.Invoke("AddProvisioningDNSServer", New Object() {server})
    End Sub
    
    Public Function BeginAddProvisioningDNSServer(ByVal server As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The server string is the only element in the array, just as in the blocking call.
        Return Me.BeginInvoke("AddProvisioningDNSServer", New Object() {server}, callback, asyncState)
    End Function
    
    Public Sub EndAddProvisioningDNSServer(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub AddProvisioningDNSServerAsync(ByVal server As String)
        ' userState defaults to Nothing in this overload.
        Me.AddProvisioningDNSServerAsync(server, Nothing)
    End Sub
    
    Public Overloads Sub AddProvisioningDNSServerAsync(ByVal server As String, ByVal userState As Object)
        If (Me.AddProvisioningDNSServerOperationCompleted Is Nothing) Then
            Me.AddProvisioningDNSServerOperationCompleted = AddressOf Me.OnAddProvisioningDNSServerOperationCompleted
        End If
        ' Completion is reported only through AddProvisioningDNSServerCompleted, and this call
        ' itself throws nothing for a failed request.
        Me.InvokeAsync("AddProvisioningDNSServer", New Object() {server}, Me.AddProvisioningDNSServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddProvisioningDNSServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddProvisioningDNSServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Failures reach the handler only through Error on the event args.
            RaiseEvent AddProvisioningDNSServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The operation has no parameters, so the request body is just an empty wrapper element named
    ''' after the operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllProvisioningDNSServers",  _
     RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllProvisioningDNSServers()
        ' Blocks until the service acknowledges the request; the response carries no data, so the
        ' result array is ignored.
        Me.Invoke("DeleteAllProvisioningDNSServers", New Object(-1) {})
    End Sub
    
    Public Function BeginDeleteAllProvisioningDNSServers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteAllProvisioningDNSServers", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteAllProvisioningDNSServers(ByVal asyncResult As System.IAsyncResult)
        ' Returns nothing; it completes the request and rethrows any failure from it.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteAllProvisioningDNSServersAsync()
        Me.DeleteAllProvisioningDNSServersAsync(Nothing)
    End Sub
    
    Public Overloads Sub DeleteAllProvisioningDNSServersAsync(ByVal userState As Object)
        If (Me.DeleteAllProvisioningDNSServersOperationCompleted Is Nothing) Then
            Me.DeleteAllProvisioningDNSServersOperationCompleted = AddressOf Me.OnDeleteAllProvisioningDNSServersOperationCompleted
        End If
        ' Shares the lazily created completion delegate with later calls on the same proxy.
        Me.InvokeAsync("DeleteAllProvisioningDNSServers", New Object(-1) {}, Me.DeleteAllProvisioningDNSServersOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllProvisioningDNSServersOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllProvisioningDNSServersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only the completion status, because a delete returns no data.
            RaiseEvent DeleteAllProvisioningDNSServersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The single EnabledDisabled value is the whole request payload.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateProvisioningServiceIPState",  _
     RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateProvisioningServiceIPState(ByVal state As EnabledDisabled)
        ' The argument array holds the boxed state value.
        Me.Invoke("UpdateProvisioningServiceIPState", New Object() {state})
    End Sub
    
    Public Function BeginUpdateProvisioningServiceIPState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateProvisioningServiceIPState", New Object() {state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateProvisioningServiceIPState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateProvisioningServiceIPStateAsync(ByVal state As EnabledDisabled)
        ' Forwards with userState set to Nothing.
        Me.UpdateProvisioningServiceIPStateAsync(state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateProvisioningServiceIPStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateProvisioningServiceIPStateOperationCompleted Is Nothing) Then
            Me.UpdateProvisioningServiceIPStateOperationCompleted = AddressOf Me.OnUpdateProvisioningServiceIPStateOperationCompleted
        End If
        ' The callback runs through the AsyncOperation captured for this call and then raises
        ' UpdateProvisioningServiceIPStateCompleted.
        Me.InvokeAsync("UpdateProvisioningServiceIPState", New Object() {state}, Me.UpdateProvisioningServiceIPStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateProvisioningServiceIPStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateProvisioningServiceIPStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateProvisioningServiceIPStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return element is named state and is not marked nullable, so the result is typed as a
    ''' plain EnabledDisabled value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetProvisioningServiceIPState",  _
     RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProvisioningServiceIPState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetProvisioningServiceIPState", New Object(-1) {})
        ' CType unboxes the result. Under VB conversion rules, a Nothing at index 0 would become
        ' the zero value of EnabledDisabled rather than throwing.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetProvisioningServiceIPState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetProvisioningServiceIPState", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetProvisioningServiceIPState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same conversion as the blocking getter on the array EndInvoke returns.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetProvisioningServiceIPStateAsync()
        Me.GetProvisioningServiceIPStateAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetProvisioningServiceIPStateAsync(ByVal userState As Object)
        If (Me.GetProvisioningServiceIPStateOperationCompleted Is Nothing) Then
            Me.GetProvisioningServiceIPStateOperationCompleted = AddressOf Me.OnGetProvisioningServiceIPStateOperationCompleted
        End If
        ' Starts the state query. The result reaches the handler only through
        ' GetProvisioningServiceIPStateCompleted.
        Me.InvokeAsync("GetProvisioningServiceIPState", New Object(-1) {}, Me.GetProvisioningServiceIPStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetProvisioningServiceIPStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetProvisioningServiceIPStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are passed to a dedicated args type so the handler can read the state the
            ' service returned.
            RaiseEvent GetProvisioningServiceIPStateCompleted(Me, New GetProvisioningServiceIPStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The value is written in an element named server, taken from the parameter name, so renaming
    ''' this parameter changes the XML that is sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddProvisioningServiceIPAddress",  _
     RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddProvisioningServiceIPAddress(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal server As String)
        ' Sends one address per request, and a Nothing value goes out as a nil element.
        Me.Invoke("AddProvisioningServiceIPAddress", New Object() {server})
    End Sub
    
    Public Function BeginAddProvisioningServiceIPAddress(ByVal server As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddProvisioningServiceIPAddress", New Object() {server}, callback, asyncState)
    End Function
    
    Public Sub EndAddProvisioningServiceIPAddress(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub AddProvisioningServiceIPAddressAsync(ByVal server As String)
        Me.AddProvisioningServiceIPAddressAsync(server, Nothing)
    End Sub
    
    Public Overloads Sub AddProvisioningServiceIPAddressAsync(ByVal server As String, ByVal userState As Object)
        If (Me.AddProvisioningServiceIPAddressOperationCompleted Is Nothing) Then
            Me.AddProvisioningServiceIPAddressOperationCompleted = AddressOf Me.OnAddProvisioningServiceIPAddressOperationCompleted
        End If
        ' Passes the same single-element array as the blocking form, so the server element name
        ' applies here too.
        Me.InvokeAsync("AddProvisioningServiceIPAddress", New Object() {server}, Me.AddProvisioningServiceIPAddressOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddProvisioningServiceIPAddressOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddProvisioningServiceIPAddressCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the completion status is forwarded, because the add operation returns no data.
            RaiseEvent AddProvisioningServiceIPAddressCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A parameterless delete: the request is just the empty operation wrapper.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllProvisioningServiceIPAddresses",  _
     RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllProvisioningServiceIPAddresses()
        ' The result array is discarded because the response carries no values.
        Me.Invoke("DeleteAllProvisioningServiceIPAddresses", New Object(-1) {})
    End Sub
    
    Public Function BeginDeleteAllProvisioningServiceIPAddresses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteAllProvisioningServiceIPAddresses", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteAllProvisioningServiceIPAddresses(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteAllProvisioningServiceIPAddressesAsync()
        Me.DeleteAllProvisioningServiceIPAddressesAsync(Nothing)
    End Sub
    
    Public Overloads Sub DeleteAllProvisioningServiceIPAddressesAsync(ByVal userState As Object)
        If (Me.DeleteAllProvisioningServiceIPAddressesOperationCompleted Is Nothing) Then
            Me.DeleteAllProvisioningServiceIPAddressesOperationCompleted = AddressOf Me.OnDeleteAllProvisioningServiceIPAddressesOperationCompleted
        End If
        ' The callback stored in the field is the one that raises
        ' DeleteAllProvisioningServiceIPAddressesCompleted.
        Me.InvokeAsync("DeleteAllProvisioningServiceIPAddresses", New Object(-1) {}, Me.DeleteAllProvisioningServiceIPAddressesOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllProvisioningServiceIPAddressesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllProvisioningServiceIPAddressesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllProvisioningServiceIPAddressesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A single EnabledDisabled value is the whole request, as in the service IP state update.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateProvisioningServiceDNSNameState",  _
     RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateProvisioningServiceDNSNameState(ByVal state As EnabledDisabled)
        ' The operation name string must match this method's name for Invoke to find the attribute
        ' above.
        Me.Invoke("UpdateProvisioningServiceDNSNameState", New Object() {state})
    End Sub
    
    Public Function BeginUpdateProvisioningServiceDNSNameState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateProvisioningServiceDNSNameState", New Object() {state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateProvisioningServiceDNSNameState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateProvisioningServiceDNSNameStateAsync(ByVal state As EnabledDisabled)
        Me.UpdateProvisioningServiceDNSNameStateAsync(state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateProvisioningServiceDNSNameStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateProvisioningServiceDNSNameStateOperationCompleted Is Nothing) Then
            Me.UpdateProvisioningServiceDNSNameStateOperationCompleted = AddressOf Me.OnUpdateProvisioningServiceDNSNameStateOperationCompleted
        End If
        ' userState is kept with the pending call and handed back in the Completed event.
        Me.InvokeAsync("UpdateProvisioningServiceDNSNameState", New Object() {state}, Me.UpdateProvisioningServiceDNSNameStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateProvisioningServiceDNSNameStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateProvisioningServiceDNSNameStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error and Cancelled come straight from the base class args without any change.
            RaiseEvent UpdateProvisioningServiceDNSNameStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response element is named state and is read as a non-nullable EnabledDisabled.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetProvisioningServiceDNSNameState",  _
     RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProvisioningServiceDNSNameState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetProvisioningServiceDNSNameState", New Object(-1) {})
        ' The value at index 0 is unboxed to EnabledDisabled.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetProvisioningServiceDNSNameState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetProvisioningServiceDNSNameState", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetProvisioningServiceDNSNameState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Throws here, rather than returning a value, if the request failed.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetProvisioningServiceDNSNameStateAsync()
        ' Forwards with userState set to Nothing.
        Me.GetProvisioningServiceDNSNameStateAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetProvisioningServiceDNSNameStateAsync(ByVal userState As Object)
        If (Me.GetProvisioningServiceDNSNameStateOperationCompleted Is Nothing) Then
            Me.GetProvisioningServiceDNSNameStateOperationCompleted = AddressOf Me.OnGetProvisioningServiceDNSNameStateOperationCompleted
        End If
        ' Sends an empty argument array and the cached completion delegate, so the result arrives
        ' later through the callback rather than as a return value.
        Me.InvokeAsync("GetProvisioningServiceDNSNameState", New Object(-1) {}, Me.GetProvisioningServiceDNSNameStateOperationCompleted, userState)
    End Sub
    
End Class
