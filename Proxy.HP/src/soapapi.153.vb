' A client-side SOAP proxy for a network device's management service, covering firmware install,
' hardware numbers, pin status, DHCP client data and station profile QoS settings. Each remote
' operation is offered as a blocking call, a Begin/End pair and an event-based Async call, and all
' of them go through the inherited Invoke, BeginInvoke/EndInvoke or InvokeAsync with the operation
' name and an Object array of arguments in declared order. Replies come back as an Object array:
' index 0 holds the return element and the following slots hold the ByRef outputs in parameter
' order, which the synchronous and End methods cast back by position. The Async path keeps a
' SendOrPostCallback field for each operation, created on first use and pointing at a private
' handler. That handler turns InvokeCompletedEventArgs into the matching Completed event, but only
' when a handler is attached. A Begin call is finished by passing its IAsyncResult to the matching
' End call, while Async calls need no follow-up call.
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
    ''' Cached completion delegate for the event-based firmware install call. It stays Nothing until
    ''' the first InstallFirmwareAsync with a user state, then is reused, so a proxy normally builds
    ''' this delegate once rather than once per call.
    ''' </summary>
    Private InstallFirmwareOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for the hardware numbers call, filled lazily by its Async method
    ''' in the same way.
    ''' </summary>
    Private GetMiltopeNumbersOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for the pin status call.
    ''' </summary>
    Private GetDiscretePinStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for the DHCP client info call.
    ''' </summary>
    Private GetDHCPClientInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegates for the station profile QoS operations, one per operation, each
    ''' created on first use by its Async method.
    ''' </summary>
    Private AddStationProfileIPQosProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetStationProfileIPQosProfilesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteStationProfileIPQosProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateStationProfileWirelessQoSOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetStationProfileWirelessQoSOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Document/literal wrapped binding: the request is one element named after the operation in
    ''' the given request namespace, with parameters as its children, and the attribute's first
    ''' argument is sent as the SOAPAction header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/InstallFirmware", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub InstallFirmware()
        ' New Object(-1) {} is a zero-length array (upper bound -1), matching the empty parameter
        ' list. The reply array is discarded because there are no outputs, and a SOAP fault or
        ' transport failure surfaces as an exception thrown from Invoke.
        Me.Invoke("InstallFirmware", New Object(-1) {})
    End Sub
    
    ''' <summary>
    ''' Starts the call without blocking. The callback may be Nothing if the caller will wait on the
    ''' returned IAsyncResult instead, and asyncState comes back unchanged as its AsyncState.
    ''' </summary>
    Public Function BeginInstallFirmware(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("InstallFirmware", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndInstallFirmware(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits for the call if it has not finished and rethrows any error from it, so
        ' failures are only seen by calling this with the IAsyncResult from BeginInstallFirmware.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub InstallFirmwareAsync()
        ' Forwards Nothing as the user state, so completions of overlapping calls started this way
        ' cannot be told apart by UserState.
        Me.InstallFirmwareAsync(Nothing)
    End Sub
    
    Public Overloads Sub InstallFirmwareAsync(ByVal userState As Object)
        ' Binds the shared field to the private handler only on first use; later calls reuse the
        ' same delegate instead of allocating a new one.
        If (Me.InstallFirmwareOperationCompleted Is Nothing) Then
            Me.InstallFirmwareOperationCompleted = AddressOf Me.OnInstallFirmwareOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so the callback and thus the
        ' Completed event run on that context (the UI thread in a Windows Forms app) rather than
        ' on a worker thread.
        Me.InvokeAsync("InstallFirmware", New Object(-1) {}, Me.InstallFirmwareOperationCompleted, userState)
    End Sub
    
    Private Sub OnInstallFirmwareOperationCompleted(ByVal arg As Object)
        ' InstallFirmwareCompletedEvent is the backing field the compiler creates for the
        ' InstallFirmwareCompleted event. Testing it for Nothing skips building event args when no
        ' one is subscribed, and in that case the outcome, including any error, is dropped.
        If (Not (Me.InstallFirmwareCompletedEvent) Is Nothing) Then
            ' InvokeAsync passes InvokeCompletedEventArgs as the callback argument, carrying
            ' Error, Cancelled and UserState from the finished call.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' With no outputs, plain AsyncCompletedEventArgs is enough. A failed call is reported
            ' through Error here instead of being thrown.
            RaiseEvent InstallFirmwareCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no input but yields four strings: the return element plus three ByRef outputs. All are
    ''' marked nullable, so a nil element in the reply comes back as Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetMiltopeNumbers", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetMiltopeNumbers(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef miltopeHWPartNumber As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef miltopeOperatingSystemSWPartNumber As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef miltopeOPC As String) As <System.Xml.Serialization.XmlElementAttribute("miltopeSerialNumber", IsNullable:=true)> String
        ' The reply array has four entries: index 0 is the element named by the return attribute,
        ' and indexes 1 to 3 are the ByRef parameters in declaration order.
        Dim results() As Object = Me.Invoke("GetMiltopeNumbers", New Object(-1) {})
        ' Outputs are assigned only after Invoke returns, so if it throws, the caller's variables
        ' keep the values they held before the call.
        miltopeHWPartNumber = CType(results(1),String)
        miltopeOperatingSystemSWPartNumber = CType(results(2),String)
        miltopeOPC = CType(results(3),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Only the callback and state are taken here; the three outputs are collected by the End
    ''' method as ByRef parameters.
    ''' </summary>
    Public Function BeginGetMiltopeNumbers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetMiltopeNumbers", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetMiltopeNumbers(ByVal asyncResult As System.IAsyncResult, ByRef miltopeHWPartNumber As String, ByRef miltopeOperatingSystemSWPartNumber As String, ByRef miltopeOPC As String) As String
        ' This uses the same positional unpacking as the synchronous method. Reordering the ByRef
        ' parameters means changing both methods and the completion args built from the same array
        ' below.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        miltopeHWPartNumber = CType(results(1),String)
        miltopeOperatingSystemSWPartNumber = CType(results(2),String)
        miltopeOPC = CType(results(3),String)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetMiltopeNumbersAsync()
        Me.GetMiltopeNumbersAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Each Async overload that takes userState owns the lazy setup of its callback field, so the
    ''' shorter overload never touches the field directly.
    ''' </summary>
    Public Overloads Sub GetMiltopeNumbersAsync(ByVal userState As Object)
        If (Me.GetMiltopeNumbersOperationCompleted Is Nothing) Then
            Me.GetMiltopeNumbersOperationCompleted = AddressOf Me.OnGetMiltopeNumbersOperationCompleted
        End If
        Me.InvokeAsync("GetMiltopeNumbers", New Object(-1) {}, Me.GetMiltopeNumbersOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetMiltopeNumbersOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetMiltopeNumbersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, the raw Results array is passed along so the typed event
            ' args can expose the outputs using the same index layout.
            RaiseEvent GetMiltopeNumbersCompleted(Me, New GetMiltopeNumbersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Single-value reply: the return element name comes from the attribute on the return type, not
    ''' from the method name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDiscretePinStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDiscretePinStatus() As <System.Xml.Serialization.XmlElementAttribute("discretePIN", IsNullable:=true)> String
        ' Only index 0 is read. A nil or missing element deserializes to Nothing, and CType of
        ' Nothing to String stays Nothing.
        Dim results() As Object = Me.Invoke("GetDiscretePinStatus", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetDiscretePinStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetDiscretePinStatus", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any failure from the call before the cast, so the cast only runs on a completed
    ''' reply.
    ''' </summary>
    Public Function EndGetDiscretePinStatus(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetDiscretePinStatusAsync()
        Me.GetDiscretePinStatusAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetDiscretePinStatusAsync(ByVal userState As Object)
        If (Me.GetDiscretePinStatusOperationCompleted Is Nothing) Then
            Me.GetDiscretePinStatusOperationCompleted = AddressOf Me.OnGetDiscretePinStatusOperationCompleted
        End If
        ' With no inputs the argument array is empty, just as in the synchronous call; only the
        ' callback and user state differ.
        Me.InvokeAsync("GetDiscretePinStatus", New Object(-1) {}, Me.GetDiscretePinStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDiscretePinStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDiscretePinStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetDiscretePinStatusCompleted(Me, New GetDiscretePinStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends one port identifier and gets back six strings: the address as the return value and
    ''' five ByRef outputs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDHCPClientInfo", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDHCPClientInfo(ByVal portId As PortId, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef mask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef gateway As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef primaryDNSAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef secondaryDNSAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef leaseTime As String) As <System.Xml.Serialization.XmlElementAttribute("ipAddress", IsNullable:=true)> String
        ' portId is the only request child element, wrapped in a one-element array whose order
        ' must match the parameter list.
        Dim results() As Object = Me.Invoke("GetDHCPClientInfo", New Object() {portId})
        ' Slot mapping: 0 is the address returned below, then 1 mask, 2 gateway, 3 primary DNS, 4
        ' secondary DNS and 5 lease time, so the reply array holds six entries.
        mask = CType(results(1),String)
        gateway = CType(results(2),String)
        primaryDNSAddress = CType(results(3),String)
        secondaryDNSAddress = CType(results(4),String)
        leaseTime = CType(results(5),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' In the Begin signature the input arguments come first, followed by the callback and state;
    ''' the outputs appear only on the End method.
    ''' </summary>
    Public Function BeginGetDHCPClientInfo(ByVal portId As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetDHCPClientInfo", New Object() {portId}, callback, asyncState)
    End Function
    
    Public Function EndGetDHCPClientInfo(ByVal asyncResult As System.IAsyncResult, ByRef mask As String, ByRef gateway As String, ByRef primaryDNSAddress As String, ByRef secondaryDNSAddress As String, ByRef leaseTime As String) As String
        ' Same six-slot layout as the synchronous method. The End call must receive the
        ' IAsyncResult that BeginGetDHCPClientInfo returned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        mask = CType(results(1),String)
        gateway = CType(results(2),String)
        primaryDNSAddress = CType(results(3),String)
        secondaryDNSAddress = CType(results(4),String)
        leaseTime = CType(results(5),String)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetDHCPClientInfoAsync(ByVal portId As PortId)
        Me.GetDHCPClientInfoAsync(portId, Nothing)
    End Sub
    
    ''' <summary>
    ''' The port argument is packed into the array at call time, so a later change to the caller's
    ''' variable does not affect a call already started.
    ''' </summary>
    Public Overloads Sub GetDHCPClientInfoAsync(ByVal portId As PortId, ByVal userState As Object)
        If (Me.GetDHCPClientInfoOperationCompleted Is Nothing) Then
            Me.GetDHCPClientInfoOperationCompleted = AddressOf Me.OnGetDHCPClientInfoOperationCompleted
        End If
        Me.InvokeAsync("GetDHCPClientInfo", New Object() {portId}, Me.GetDHCPClientInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDHCPClientInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDHCPClientInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args get the whole Results array and read the address and the five outputs
            ' by the same positions.
            RaiseEvent GetDHCPClientInfoCompleted(Me, New GetDHCPClientInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Two nullable name strings: marking them nullable means a Nothing argument is sent as an
    ''' explicit nil element rather than left out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddStationProfileIPQosProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddStationProfileIPQosProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal stationProfileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipQosProfileName As String)
        ' The array order must follow the parameter order, because the serializer maps array
        ' positions to the wrapper's child elements in declaration order.
        Me.Invoke("AddStationProfileIPQosProfile", New Object() {stationProfileName, ipQosProfileName})
    End Sub
    
    Public Function BeginAddStationProfileIPQosProfile(ByVal stationProfileName As String, ByVal ipQosProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddStationProfileIPQosProfile", New Object() {stationProfileName, ipQosProfileName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' No result to read, but calling EndInvoke is still how a fault from the add operation reaches
    ''' the caller.
    ''' </summary>
    Public Sub EndAddStationProfileIPQosProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub AddStationProfileIPQosProfileAsync(ByVal stationProfileName As String, ByVal ipQosProfileName As String)
        Me.AddStationProfileIPQosProfileAsync(stationProfileName, ipQosProfileName, Nothing)
    End Sub
    
    Public Overloads Sub AddStationProfileIPQosProfileAsync(ByVal stationProfileName As String, ByVal ipQosProfileName As String, ByVal userState As Object)
        If (Me.AddStationProfileIPQosProfileOperationCompleted Is Nothing) Then
            Me.AddStationProfileIPQosProfileOperationCompleted = AddressOf Me.OnAddStationProfileIPQosProfileOperationCompleted
        End If
        ' This sends the same two-element array as the synchronous call, with the shared callback
        ' and the caller's user state added.
        Me.InvokeAsync("AddStationProfileIPQosProfile", New Object() {stationProfileName, ipQosProfileName}, Me.AddStationProfileIPQosProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddStationProfileIPQosProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddStationProfileIPQosProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A void operation, so only Error, Cancelled and UserState are forwarded.
            RaiseEvent AddStationProfileIPQosProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns an array: the XmlArray and XmlArrayItem attributes expect the entries inside a
    ''' "result" element, each entry written as an "item" element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetStationProfileIPQosProfiles", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetStationProfileIPQosProfiles(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal stationProfileName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetStationProfileIPQosProfilesResponseResult()
        ' The profile name is the single request argument; Nothing is sent as nil because the
        ' parameter is marked nullable.
        Dim results() As Object = Me.Invoke("GetStationProfileIPQosProfiles", New Object() {stationProfileName})
        ' The serializer has already built the typed array, so CType here is a reference cast of
        ' the whole array, not a conversion of each element.
        Return CType(results(0),GetStationProfileIPQosProfilesResponseResult())
    End Function
    
    Public Function BeginGetStationProfileIPQosProfiles(ByVal stationProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetStationProfileIPQosProfiles", New Object() {stationProfileName}, callback, asyncState)
    End Function
    
    Public Function EndGetStationProfileIPQosProfiles(ByVal asyncResult As System.IAsyncResult) As GetStationProfileIPQosProfilesResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same cast as the synchronous method, applied to the array that EndInvoke returns.
        Return CType(results(0),GetStationProfileIPQosProfilesResponseResult())
    End Function
    
    Public Overloads Sub GetStationProfileIPQosProfilesAsync(ByVal stationProfileName As String)
        Me.GetStationProfileIPQosProfilesAsync(stationProfileName, Nothing)
    End Sub
    
    Public Overloads Sub GetStationProfileIPQosProfilesAsync(ByVal stationProfileName As String, ByVal userState As Object)
        If (Me.GetStationProfileIPQosProfilesOperationCompleted Is Nothing) Then
            Me.GetStationProfileIPQosProfilesOperationCompleted = AddressOf Me.OnGetStationProfileIPQosProfilesOperationCompleted
        End If
        Me.InvokeAsync("GetStationProfileIPQosProfiles", New Object() {stationProfileName}, Me.GetStationProfileIPQosProfilesOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetStationProfileIPQosProfilesOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetStationProfileIPQosProfilesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args receive Results, from which index 0 holds the deserialized array.
            RaiseEvent GetStationProfileIPQosProfilesCompleted(Me, New GetStationProfileIPQosProfilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteStationProfileIPQosProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteStationProfileIPQosProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal stationProfileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipQosProfileName As String)
        ' Mirror of the add call: the same two names in the same order, sent under a different
        ' operation name.
        Me.Invoke("DeleteStationProfileIPQosProfile", New Object() {stationProfileName, ipQosProfileName})
    End Sub
    
    Public Function BeginDeleteStationProfileIPQosProfile(ByVal stationProfileName As String, ByVal ipQosProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteStationProfileIPQosProfile", New Object() {stationProfileName, ipQosProfileName}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteStationProfileIPQosProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteStationProfileIPQosProfileAsync(ByVal stationProfileName As String, ByVal ipQosProfileName As String)
        Me.DeleteStationProfileIPQosProfileAsync(stationProfileName, ipQosProfileName, Nothing)
    End Sub
    
    ''' <summary>
    ''' The delete callback field is separate from the add one, so each operation raises only its
    ''' own Completed event.
    ''' </summary>
    Public Overloads Sub DeleteStationProfileIPQosProfileAsync(ByVal stationProfileName As String, ByVal ipQosProfileName As String, ByVal userState As Object)
        If (Me.DeleteStationProfileIPQosProfileOperationCompleted Is Nothing) Then
            Me.DeleteStationProfileIPQosProfileOperationCompleted = AddressOf Me.OnDeleteStationProfileIPQosProfileOperationCompleted
        End If
        Me.InvokeAsync("DeleteStationProfileIPQosProfile", New Object() {stationProfileName, ipQosProfileName}, Me.DeleteStationProfileIPQosProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteStationProfileIPQosProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteStationProfileIPQosProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteStationProfileIPQosProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The priority and diffServ values are enumerations, which the XML serializer writes by member
    ''' name. Only the profile name is nullable, since value-type enums have no nil form here.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateStationProfileWirelessQoS", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateStationProfileWirelessQoS(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal stationProfileName As String, ByVal priority As TrafficPriority, ByVal diffServ As EnabledDisabled)
        ' Argument order is profile name, priority, diffServ, matching the declared parameters one
        ' to one.
        Me.Invoke("UpdateStationProfileWirelessQoS", New Object() {stationProfileName, priority, diffServ})
    End Sub
    
    Public Function BeginUpdateStationProfileWirelessQoS(ByVal stationProfileName As String, ByVal priority As TrafficPriority, ByVal diffServ As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateStationProfileWirelessQoS", New Object() {stationProfileName, priority, diffServ}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateStationProfileWirelessQoS(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateStationProfileWirelessQoSAsync(ByVal stationProfileName As String, ByVal priority As TrafficPriority, ByVal diffServ As EnabledDisabled)
        Me.UpdateStationProfileWirelessQoSAsync(stationProfileName, priority, diffServ, Nothing)
    End Sub
    
    ''' <summary>
    ''' The enum values are boxed into the argument array along with the profile name; the
    ''' completion raises an event carrying no results.
    ''' </summary>
    Public Overloads Sub UpdateStationProfileWirelessQoSAsync(ByVal stationProfileName As String, ByVal priority As TrafficPriority, ByVal diffServ As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateStationProfileWirelessQoSOperationCompleted Is Nothing) Then
            Me.UpdateStationProfileWirelessQoSOperationCompleted = AddressOf Me.OnUpdateStationProfileWirelessQoSOperationCompleted
        End If
        Me.InvokeAsync("UpdateStationProfileWirelessQoS", New Object() {stationProfileName, priority, diffServ}, Me.UpdateStationProfileWirelessQoSOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateStationProfileWirelessQoSOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateStationProfileWirelessQoSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateStationProfileWirelessQoSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return value is the priority enum, named by the return attribute, and diffServ comes
    ''' back as a ByRef output.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetStationProfileWirelessQoS", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetStationProfileWirelessQoS(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal stationProfileName As String, ByRef diffServ As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("priority")> TrafficPriority
        ' Only the profile name is sent; both enum values arrive in the reply array.
        Dim results() As Object = Me.Invoke("GetStationProfileWirelessQoS", New Object() {stationProfileName})
        ' The reply holds two slots: results(0) is the priority and results(1) the diffServ flag,
        ' and each CType unboxes the deserialized value into its enum type.
        diffServ = CType(results(1),EnabledDisabled)
        Return CType(results(0),TrafficPriority)
    End Function
    
    Public Function BeginGetStationProfileWirelessQoS(ByVal stationProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetStationProfileWirelessQoS", New Object() {stationProfileName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same two-slot unpacking as the synchronous version. diffServ is only assigned if EndInvoke
    ''' returns without throwing.
    ''' </summary>
    Public Function EndGetStationProfileWirelessQoS(ByVal asyncResult As System.IAsyncResult, ByRef diffServ As EnabledDisabled) As TrafficPriority
        Dim results() As Object = Me.EndInvoke(asyncResult)
        diffServ = CType(results(1),EnabledDisabled)
        Return CType(results(0),TrafficPriority)
    End Function
    
    Public Overloads Sub GetStationProfileWirelessQoSAsync(ByVal stationProfileName As String)
        Me.GetStationProfileWirelessQoSAsync(stationProfileName, Nothing)
    End Sub
    
    Public Overloads Sub GetStationProfileWirelessQoSAsync(ByVal stationProfileName As String, ByVal userState As Object)
        If (Me.GetStationProfileWirelessQoSOperationCompleted Is Nothing) Then
            Me.GetStationProfileWirelessQoSOperationCompleted = AddressOf Me.OnGetStationProfileWirelessQoSOperationCompleted
        End If
        Me.InvokeAsync("GetStationProfileWirelessQoS", New Object() {stationProfileName}, Me.GetStationProfileWirelessQoSOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetStationProfileWirelessQoSOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetStationProfileWirelessQoSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args receive Results and so see the same priority and diffServ slots as
            ' the End method.
            RaiseEvent GetStationProfileWirelessQoSCompleted(Me, New GetStationProfileWirelessQoSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same array shape as the IP QoS profile list ("result" holding "item" entries), but keyed by
    ''' a device identifier instead of a profile name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetStationProfilesList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetStationProfilesList(ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetStationProfilesListResponseResult()
        ' The device identifier is the single request argument; the reply's first slot holds the
        ' typed array.
        Dim results() As Object = Me.Invoke("GetStationProfilesList", New Object() {deviceId})
        Return CType(results(0),GetStationProfilesListResponseResult())
    End Function
    
    Public Function BeginGetStationProfilesList(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the list request without blocking; the paired End method casts results(0) the
        ' same way as the synchronous call.
        Return Me.BeginInvoke("GetStationProfilesList", New Object() {deviceId}, callback, asyncState)
    End Function
    
    Public Function EndGetStationProfilesList(ByVal asyncResult As System.IAsyncResult) As GetStationProfilesListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetStationProfilesListResponseResult())
    End Function
    
    ''' <summary>
    ''' Forwards the device identifier with Nothing as the user state to the overload that also
    ''' takes a user state.
    ''' </summary>
    Public Overloads Sub GetStationProfilesListAsync(ByVal deviceId As DeviceId)
        Me.GetStationProfilesListAsync(deviceId, Nothing)
    End Sub
    
End Class
