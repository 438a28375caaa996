' Wraps a remote SOAP service as typed .NET methods by inheriting SoapHttpClientProtocol, and
' offers each remote operation in three calling styles. In the blocking style, the method sends
' the request and waits for the reply. In the Begin/End style, Begin starts the request and End
' collects its outcome from the same IAsyncResult. In the Async style, the method starts the
' request and later raises a Completed event through a private callback. Each operation lazily
' creates and then reuses one callback delegate field, and every style routes results through an
' object array whose positions follow the response elements.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion callback for the GetProvisioningServiceDNSNameState Async call. InvokeAsync hands
    ''' it the finished call's state, and it turns that state into the operation's typed event
    ''' arguments so a handler can read the returned values.
    ''' </summary>
    Private Sub OnGetProvisioningServiceDNSNameStateOperationCompleted(ByVal arg As Object)
        ' The hidden backing field of a VB event is Nothing when no handler is attached. In that
        ' case no event arguments are built, and the call's outcome, including any error, is
        ' dropped silently.
        If (Not (Me.GetProvisioningServiceDNSNameStateCompletedEvent) Is Nothing) Then
            ' InvokeAsync always passes an InvokeCompletedEventArgs boxed as Object, so this cast
            ' does not fail for calls started by this class.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array is passed on so the typed arguments can expose the returned
            ' values. Error is set instead when the call failed, and Cancelled is set when it was
            ' cancelled.
            RaiseEvent GetProvisioningServiceDNSNameStateCompleted(Me, New GetProvisioningServiceDNSNameStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action URI and the two namespaces must match what the server expects. With Literal use
    ''' and Wrapped style, the parameters are serialized as child elements of a wrapper element
    ''' named after the operation, so renaming the method or a parameter changes the message on the
    ''' wire.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddProvisioningServiceDNS", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddProvisioningServiceDNS(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String)
        ' Invoke finds the serialization metadata by the method name given here, so this string
        ' must equal the name of the method carrying the SOAP attribute. Because of IsNullable, a
        ' Nothing name is sent as a nil element rather than left out.
        Me.Invoke("AddProvisioningServiceDNS", New Object() {name})
    End Sub
    
    ''' <summary>
    ''' Starts the same request without blocking and returns at once. The callback, if given, runs
    ''' when the reply arrives, and asyncState comes back on the returned IAsyncResult.
    ''' </summary>
    Public Function BeginAddProvisioningServiceDNS(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddProvisioningServiceDNS", New Object() {name}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult returned by the matching Begin call. A SOAP fault or transport
    ''' failure from the request is thrown here rather than in Begin.
    ''' </summary>
    Public Sub EndAddProvisioningServiceDNS(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState, so the Completed handler sees a
    ''' UserState of Nothing.
    ''' </summary>
    Public Overloads Sub AddProvisioningServiceDNSAsync(ByVal name As String)
        Me.AddProvisioningServiceDNSAsync(name, Nothing)
    End Sub
    
    ''' <summary>
    ''' The callback delegate is created on the first Async call and reused on later calls, so
    ''' repeated calls do not allocate a new delegate each time.
    ''' </summary>
    Public Overloads Sub AddProvisioningServiceDNSAsync(ByVal name As String, ByVal userState As Object)
        If (Me.AddProvisioningServiceDNSOperationCompleted Is Nothing) Then
            Me.AddProvisioningServiceDNSOperationCompleted = AddressOf Me.OnAddProvisioningServiceDNSOperationCompleted
        End If
        ' Unlike Begin/End, completion is reported only through the callback above and the
        ' AddProvisioningServiceDNSCompleted event, and a failure arrives as the event's Error
        ' instead of an exception.
        Me.InvokeAsync("AddProvisioningServiceDNS", New Object() {name}, Me.AddProvisioningServiceDNSOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The operation returns nothing, so plain AsyncCompletedEventArgs are enough here, and no
    ''' Results array is forwarded.
    ''' </summary>
    Private Sub OnAddProvisioningServiceDNSOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddProvisioningServiceDNSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' userState from the starting call returns here as UserState, which lets one handler
            ' tell overlapping calls apart.
            RaiseEvent AddProvisioningServiceDNSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The operation takes no parameters, so its request is just the empty wrapper element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllProvisioningServiceDNS", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllProvisioningServiceDNS()
        ' New Object(-1) {} is an empty array, because an upper bound of -1 gives zero elements.
        ' It matches the empty parameter list of this method.
        Me.Invoke("DeleteAllProvisioningServiceDNS", New Object(-1) {})
    End Sub
    
    ''' <summary>
    ''' Begin form of the parameterless delete. The empty argument array must still be passed so the
    ''' base class can serialize the empty wrapper.
    ''' </summary>
    Public Function BeginDeleteAllProvisioningServiceDNS(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteAllProvisioningServiceDNS", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' This is where any failure of the delete surfaces as an exception. Skipping this call leaves
    ''' that failure unobserved.
    ''' </summary>
    Public Sub EndDeleteAllProvisioningServiceDNS(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub DeleteAllProvisioningServiceDNSAsync()
        Me.DeleteAllProvisioningServiceDNSAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' The callback delegate for this operation is built once and cached in its own field, separate
    ''' from every other operation's delegate.
    ''' </summary>
    Public Overloads Sub DeleteAllProvisioningServiceDNSAsync(ByVal userState As Object)
        If (Me.DeleteAllProvisioningServiceDNSOperationCompleted Is Nothing) Then
            Me.DeleteAllProvisioningServiceDNSOperationCompleted = AddressOf Me.OnDeleteAllProvisioningServiceDNSOperationCompleted
        End If
        ' The operation name, the empty argument array and the cached callback together define the
        ' whole asynchronous request.
        Me.InvokeAsync("DeleteAllProvisioningServiceDNS", New Object(-1) {}, Me.DeleteAllProvisioningServiceDNSOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for the Async delete; it raises DeleteAllProvisioningServiceDNSCompleted
    ''' only when a handler is attached.
    ''' </summary>
    Private Sub OnDeleteAllProvisioningServiceDNSOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllProvisioningServiceDNSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllProvisioningServiceDNSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action string is split across three lines with &amp; _ concatenation. The joined value
    ''' must stay exactly as the server expects, so edits must keep the pieces contiguous with no
    ''' added spaces.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteSwitchOperationalModeKeepP"& _ 
        "rovisioning", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.pr"& _ 
        "ocurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteSwitchOperationalModeKeepProvisioning()
        ' Blocking call with no inputs and no outputs. Success is shown only by the absence of an
        ' exception.
        Me.Invoke("ExecuteSwitchOperationalModeKeepProvisioning", New Object(-1) {})
    End Sub
    
    ''' <summary>
    ''' Begin form of the same parameterless operation; pair it with
    ''' EndExecuteSwitchOperationalModeKeepProvisioning.
    ''' </summary>
    Public Function BeginExecuteSwitchOperationalModeKeepProvisioning(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExecuteSwitchOperationalModeKeepProvisioning", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any fault from the call started by the matching Begin.
    ''' </summary>
    Public Sub EndExecuteSwitchOperationalModeKeepProvisioning(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Shorthand for the userState overload with Nothing.
    ''' </summary>
    Public Overloads Sub ExecuteSwitchOperationalModeKeepProvisioningAsync()
        Me.ExecuteSwitchOperationalModeKeepProvisioningAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the operation without blocking, creating the completion delegate the first time only.
    ''' </summary>
    Public Overloads Sub ExecuteSwitchOperationalModeKeepProvisioningAsync(ByVal userState As Object)
        If (Me.ExecuteSwitchOperationalModeKeepProvisioningOperationCompleted Is Nothing) Then
            Me.ExecuteSwitchOperationalModeKeepProvisioningOperationCompleted = AddressOf Me.OnExecuteSwitchOperationalModeKeepProvisioningOperationCompleted
        End If
        ' The string must match the method name that carries the SOAP attribute, or the base class
        ' cannot find its metadata.
        Me.InvokeAsync("ExecuteSwitchOperationalModeKeepProvisioning", New Object(-1) {}, Me.ExecuteSwitchOperationalModeKeepProvisioningOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the base class's completion state into AsyncCompletedEventArgs for the event, since
    ''' there are no results to carry.
    ''' </summary>
    Private Sub OnExecuteSwitchOperationalModeKeepProvisioningOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteSwitchOperationalModeKeepProvisioningCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteSwitchOperationalModeKeepProvisioningCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Five inputs are sent in a fixed order: an enum state, an enum method, and three nullable
    ''' strings.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateProvisioningIEEE8021X", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateProvisioningIEEE8021X(ByVal state As EnabledDisabled, ByVal eapMethod As EAPMethod, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal eapIdentity As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal eapPassword As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal anonymousIdentity As String)
        ' The positions in this array must follow the parameter order of the method, because the
        ' serializer pairs values with parameters by index. For example, swapping eapIdentity and
        ' anonymousIdentity here would send each value under the other's element name.
        Me.Invoke("UpdateProvisioningIEEE8021X", New Object() {state, eapMethod, eapIdentity, eapPassword, anonymousIdentity})
    End Sub
    
    ''' <summary>
    ''' The parameters here carry no XmlElement attributes. Serialization uses the metadata of the
    ''' method named in the call, so Nothing strings are still sent as nil elements.
    ''' </summary>
    Public Function BeginUpdateProvisioningIEEE8021X(ByVal state As EnabledDisabled, ByVal eapMethod As EAPMethod, ByVal eapIdentity As String, ByVal eapPassword As String, ByVal anonymousIdentity As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateProvisioningIEEE8021X", New Object() {state, eapMethod, eapIdentity, eapPassword, anonymousIdentity}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Ends the update started by the matching Begin and raises any fault it produced.
    ''' </summary>
    Public Sub EndUpdateProvisioningIEEE8021X(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards all five values unchanged and adds a Nothing userState.
    ''' </summary>
    Public Overloads Sub UpdateProvisioningIEEE8021XAsync(ByVal state As EnabledDisabled, ByVal eapMethod As EAPMethod, ByVal eapIdentity As String, ByVal eapPassword As String, ByVal anonymousIdentity As String)
        Me.UpdateProvisioningIEEE8021XAsync(state, eapMethod, eapIdentity, eapPassword, anonymousIdentity, Nothing)
    End Sub
    
    ''' <summary>
    ''' The argument array has the same order as in the blocking and Begin forms. All three forms
    ''' must agree, or the Async form would send values under the wrong elements.
    ''' </summary>
    Public Overloads Sub UpdateProvisioningIEEE8021XAsync(ByVal state As EnabledDisabled, ByVal eapMethod As EAPMethod, ByVal eapIdentity As String, ByVal eapPassword As String, ByVal anonymousIdentity As String, ByVal userState As Object)
        If (Me.UpdateProvisioningIEEE8021XOperationCompleted Is Nothing) Then
            Me.UpdateProvisioningIEEE8021XOperationCompleted = AddressOf Me.OnUpdateProvisioningIEEE8021XOperationCompleted
        End If
        Me.InvokeAsync("UpdateProvisioningIEEE8021X", New Object() {state, eapMethod, eapIdentity, eapPassword, anonymousIdentity}, Me.UpdateProvisioningIEEE8021XOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateProvisioningIEEE8021XCompleted with only error, cancellation and userState,
    ''' because the update returns no data.
    ''' </summary>
    Private Sub OnUpdateProvisioningIEEE8021XOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateProvisioningIEEE8021XCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateProvisioningIEEE8021XCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns one value through the function result and three through ByRef parameters.
    ''' XmlElement("state") names the response element that maps to the return value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetProvisioningIEEE8021X", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProvisioningIEEE8021X(ByRef eapMethod As EAPMethod, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef eapIdentity As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef anonymousIdentity As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' No values are sent. The Results array holds the response elements in order, with the
        ' return value first and then the ByRef parameters in declaration order.
        Dim results() As Object = Me.Invoke("GetProvisioningIEEE8021X", New Object(-1) {})
        ' Index 1 is eapMethod. For example, with a response of state, eapMethod, eapIdentity and
        ' anonymousIdentity, results holds four entries, 0 through 3, and this line reads the
        ' second one. Any value the caller put into the ByRef arguments is overwritten.
        eapMethod = CType(results(1),EAPMethod)
        eapIdentity = CType(results(2),String)
        anonymousIdentity = CType(results(3),String)
        ' The return value is read last but sits at index 0. Reordering these lines is harmless,
        ' but changing the indices is not.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' The Begin form takes no data arguments; the three outputs are collected only by the End
    ''' method.
    ''' </summary>
    Public Function BeginGetProvisioningIEEE8021X(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetProvisioningIEEE8021X", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the four results the same way as the blocking method, index 0 to the return value
    ''' and indices 1 to 3 to the ByRef parameters. The two methods must stay in step if the
    ''' response layout changes.
    ''' </summary>
    Public Function EndGetProvisioningIEEE8021X(ByVal asyncResult As System.IAsyncResult, ByRef eapMethod As EAPMethod, ByRef eapIdentity As String, ByRef anonymousIdentity As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        eapMethod = CType(results(1),EAPMethod)
        eapIdentity = CType(results(2),String)
        anonymousIdentity = CType(results(3),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub GetProvisioningIEEE8021XAsync()
        Me.GetProvisioningIEEE8021XAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the read without blocking. The values arrive later only through
    ''' GetProvisioningIEEE8021XCompleted.
    ''' </summary>
    Public Overloads Sub GetProvisioningIEEE8021XAsync(ByVal userState As Object)
        If (Me.GetProvisioningIEEE8021XOperationCompleted Is Nothing) Then
            Me.GetProvisioningIEEE8021XOperationCompleted = AddressOf Me.OnGetProvisioningIEEE8021XOperationCompleted
        End If
        Me.InvokeAsync("GetProvisioningIEEE8021X", New Object(-1) {}, Me.GetProvisioningIEEE8021XOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes the Results array on so the typed event arguments can expose the state and the three
    ''' output values to the handler.
    ''' </summary>
    Private Sub OnGetProvisioningIEEE8021XOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetProvisioningIEEE8021XCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetProvisioningIEEE8021XCompleted(Me, New GetProvisioningIEEE8021XCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Both settings are sent on every call as a pair; there is no way to send only one of them.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateServiceAvailability", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateServiceAvailability(ByVal shutdownVSCServices As EnabledDisabled, ByVal shutdownSwitchPorts As EnabledDisabled)
        ' The first element is shutdownVSCServices and the second is shutdownSwitchPorts, matching
        ' the parameter order.
        Me.Invoke("UpdateServiceAvailability", New Object() {shutdownVSCServices, shutdownSwitchPorts})
    End Sub
    
    ''' <summary>
    ''' Same two values in the same order, plus the callback and the caller's state.
    ''' </summary>
    Public Function BeginUpdateServiceAvailability(ByVal shutdownVSCServices As EnabledDisabled, ByVal shutdownSwitchPorts As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateServiceAvailability", New Object() {shutdownVSCServices, shutdownSwitchPorts}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the update started by the matching Begin and raises any fault it produced.
    ''' </summary>
    Public Sub EndUpdateServiceAvailability(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards both settings with a Nothing userState.
    ''' </summary>
    Public Overloads Sub UpdateServiceAvailabilityAsync(ByVal shutdownVSCServices As EnabledDisabled, ByVal shutdownSwitchPorts As EnabledDisabled)
        Me.UpdateServiceAvailabilityAsync(shutdownVSCServices, shutdownSwitchPorts, Nothing)
    End Sub
    
    ''' <summary>
    ''' The completion delegate for this operation is created once and reused afterwards.
    ''' </summary>
    Public Overloads Sub UpdateServiceAvailabilityAsync(ByVal shutdownVSCServices As EnabledDisabled, ByVal shutdownSwitchPorts As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateServiceAvailabilityOperationCompleted Is Nothing) Then
            Me.UpdateServiceAvailabilityOperationCompleted = AddressOf Me.OnUpdateServiceAvailabilityOperationCompleted
        End If
        Me.InvokeAsync("UpdateServiceAvailability", New Object() {shutdownVSCServices, shutdownSwitchPorts}, Me.UpdateServiceAvailabilityOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateServiceAvailabilityCompleted with no result data, since the update returns
    ''' none.
    ''' </summary>
    Private Sub OnUpdateServiceAvailabilityOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateServiceAvailabilityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateServiceAvailabilityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return value is read from a response element named shutdownVSCServices.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetServiceAvailability", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetServiceAvailability() As <System.Xml.Serialization.XmlElementAttribute("shutdownVSCServices")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetServiceAvailability", New Object(-1) {})
        ' The method declares a single result, so only index 0 is unpacked and converted back to
        ' EnabledDisabled.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Begin form of the read; the value is collected by EndGetServiceAvailability.
    ''' </summary>
    Public Function BeginGetServiceAvailability(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetServiceAvailability", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Reads index 0 just as the blocking method does, after EndInvoke has thrown any fault.
    ''' </summary>
    Public Function EndGetServiceAvailability(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub GetServiceAvailabilityAsync()
        Me.GetServiceAvailabilityAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the read without blocking; the value is delivered later through
    ''' GetServiceAvailabilityCompleted.
    ''' </summary>
    Public Overloads Sub GetServiceAvailabilityAsync(ByVal userState As Object)
        If (Me.GetServiceAvailabilityOperationCompleted Is Nothing) Then
            Me.GetServiceAvailabilityOperationCompleted = AddressOf Me.OnGetServiceAvailabilityOperationCompleted
        End If
        Me.InvokeAsync("GetServiceAvailability", New Object(-1) {}, Me.GetServiceAvailabilityOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps Results in GetServiceAvailabilityCompletedEventArgs so the handler can read the
    ''' returned value.
    ''' </summary>
    Private Sub OnGetServiceAvailabilityOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetServiceAvailabilityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetServiceAvailabilityCompleted(Me, New GetServiceAvailabilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no inputs and returns nothing; a successful call is shown only by the absence of a
    ''' fault.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteStartSSHDebugSession", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteStartSSHDebugSession()
        ' The empty array matches the empty parameter list, so the request carries only the
        ' wrapper element.
        Me.Invoke("ExecuteStartSSHDebugSession", New Object(-1) {})
    End Sub
    
    ''' <summary>
    ''' Pair with EndExecuteStartSSHDebugSession to learn whether the request succeeded.
    ''' </summary>
    Public Function BeginExecuteStartSSHDebugSession(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExecuteStartSSHDebugSession", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Raises any fault from the Begin call that produced this IAsyncResult.
    ''' </summary>
    Public Sub EndExecuteStartSSHDebugSession(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub ExecuteStartSSHDebugSessionAsync()
        Me.ExecuteStartSSHDebugSessionAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Creates the completion delegate on the first call only.
    ''' </summary>
    Public Overloads Sub ExecuteStartSSHDebugSessionAsync(ByVal userState As Object)
        If (Me.ExecuteStartSSHDebugSessionOperationCompleted Is Nothing) Then
            Me.ExecuteStartSSHDebugSessionOperationCompleted = AddressOf Me.OnExecuteStartSSHDebugSessionOperationCompleted
        End If
        Me.InvokeAsync("ExecuteStartSSHDebugSession", New Object(-1) {}, Me.ExecuteStartSSHDebugSessionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises ExecuteStartSSHDebugSessionCompleted with only error, cancellation and userState.
    ''' </summary>
    Private Sub OnExecuteStartSSHDebugSessionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteStartSSHDebugSessionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteStartSSHDebugSessionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends one nullable string; a Nothing value goes out as a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddL3MobilitySubnet", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddL3MobilitySubnet(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal l3MobilitySubnet As String)
        ' The single-element array maps position 0 to l3MobilitySubnet.
        Me.Invoke("AddL3MobilitySubnet", New Object() {l3MobilitySubnet})
    End Sub
    
    ''' <summary>
    ''' The Begin overload carries no attribute, but the metadata of AddL3MobilitySubnet still
    ''' governs how the string is serialized.
    ''' </summary>
    Public Function BeginAddL3MobilitySubnet(ByVal l3MobilitySubnet As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddL3MobilitySubnet", New Object() {l3MobilitySubnet}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Ends the add started by the matching Begin and raises any fault it produced.
    ''' </summary>
    Public Sub EndAddL3MobilitySubnet(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub AddL3MobilitySubnetAsync(ByVal l3MobilitySubnet As String)
        Me.AddL3MobilitySubnetAsync(l3MobilitySubnet, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the add without blocking; the outcome arrives through AddL3MobilitySubnetCompleted.
    ''' </summary>
    Public Overloads Sub AddL3MobilitySubnetAsync(ByVal l3MobilitySubnet As String, ByVal userState As Object)
        If (Me.AddL3MobilitySubnetOperationCompleted Is Nothing) Then
            Me.AddL3MobilitySubnetOperationCompleted = AddressOf Me.OnAddL3MobilitySubnetOperationCompleted
        End If
        Me.InvokeAsync("AddL3MobilitySubnet", New Object() {l3MobilitySubnet}, Me.AddL3MobilitySubnetOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the event with AsyncCompletedEventArgs, since the add returns no data.
    ''' </summary>
    Private Sub OnAddL3MobilitySubnetOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddL3MobilitySubnetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddL3MobilitySubnetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Uses the same request shape as AddL3MobilitySubnet but a different action, so the server
    ''' tells the two apart by action and wrapper name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteL3MobilitySubnet", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteL3MobilitySubnet(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal l3MobilitySubnet As String)
        ' The value given is sent as is; this method does not check that the subnet exists or is
        ' well formed.
        Me.Invoke("DeleteL3MobilitySubnet", New Object() {l3MobilitySubnet})
    End Sub
    
    ''' <summary>
    ''' Begin form of the delete; pair it with EndDeleteL3MobilitySubnet.
    ''' </summary>
    Public Function BeginDeleteL3MobilitySubnet(ByVal l3MobilitySubnet As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteL3MobilitySubnet", New Object() {l3MobilitySubnet}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Raises any fault from the delete started by the matching Begin.
    ''' </summary>
    Public Sub EndDeleteL3MobilitySubnet(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub DeleteL3MobilitySubnetAsync(ByVal l3MobilitySubnet As String)
        Me.DeleteL3MobilitySubnetAsync(l3MobilitySubnet, Nothing)
    End Sub
    
    ''' <summary>
    ''' Creates this operation's completion delegate once and reuses it.
    ''' </summary>
    Public Overloads Sub DeleteL3MobilitySubnetAsync(ByVal l3MobilitySubnet As String, ByVal userState As Object)
        If (Me.DeleteL3MobilitySubnetOperationCompleted Is Nothing) Then
            Me.DeleteL3MobilitySubnetOperationCompleted = AddressOf Me.OnDeleteL3MobilitySubnetOperationCompleted
        End If
        Me.InvokeAsync("DeleteL3MobilitySubnet", New Object() {l3MobilitySubnet}, Me.DeleteL3MobilitySubnetOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises DeleteL3MobilitySubnetCompleted only when a handler is attached; otherwise the
    ''' outcome is dropped.
    ''' </summary>
    Private Sub OnDeleteL3MobilitySubnetOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteL3MobilitySubnetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteL3MobilitySubnetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends one nullable group name; a Nothing name becomes a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkAddGroup", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkAddGroup(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal grpName As String)
        ' Blocks until the server replies and throws on any SOAP fault or transport error.
        Me.Invoke("ControlledNetworkAddGroup", New Object() {grpName})
    End Sub
    
    ''' <summary>
    ''' Starts the same request without blocking; the callback and asyncState are handled as in the
    ''' other Begin methods.
    ''' </summary>
    Public Function BeginControlledNetworkAddGroup(ByVal grpName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkAddGroup", New Object() {grpName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the call started by BeginControlledNetworkAddGroup and raises any failure it
    ''' produced.
    ''' </summary>
    Public Sub EndControlledNetworkAddGroup(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
End Class
