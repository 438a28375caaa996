' Calls remote SOAP operations over HTTP for multicast coding, device discovery interfaces and
' priority, and mobility controller discovery. Each operation is offered in four forms that build
' the same argument array and use the same operation name: a blocking method built on Invoke, a
' Begin/End pair built on the IAsyncResult pattern, and XxxAsync overloads that report through a
' Completed event. The operation name string and the order of objects in the argument array tie
' each call to its attributed method. Replies come back as an object array with the return value
' in slot 0 and any output parameters after it. The event-based forms share per-operation delegate
' fields that are created on first use.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Overloads Sub GetRadioChannelExtensionAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        ' The SendOrPostCallback is built once and cached in the class field, so every later call
        ' on this instance reuses the same delegate instead of allocating a new one.
        If (Me.GetRadioChannelExtensionOperationCompleted Is Nothing) Then
            Me.GetRadioChannelExtensionOperationCompleted = AddressOf Me.OnGetRadioChannelExtensionOperationCompleted
        End If
        ' The base class sends the request without blocking and later calls the cached handler
        ' with an InvokeCompletedEventArgs on the synchronization context captured here. userState
        ' is handed back in those arguments so the caller can tell overlapping calls apart.
        Me.InvokeAsync("GetRadioChannelExtension", New Object() {deviceId}, Me.GetRadioChannelExtensionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs once for each finished asynchronous GetRadioChannelExtension call and turns the base
    ''' class arguments into this operation's typed event arguments.
    ''' </summary>
    Private Sub OnGetRadioChannelExtensionOperationCompleted(ByVal arg As Object)
        ' Tests the implicit backing delegate of the Completed event. With no subscriber, the
        ' result is dropped without building event arguments, and any Error it carries goes
        ' unseen.
        If (Not (Me.GetRadioChannelExtensionCompletedEvent) Is Nothing) Then
            ' The cast holds because InvokeAsync always passes its callback an
            ' InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded as the raw object array, and the typed arguments class reads
            ' the return value from it. Error and Cancelled report failure or cancellation of the
            ' call.
            RaiseEvent GetRadioChannelExtensionCompleted(Me, New GetRadioChannelExtensionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRadioMulticastModula"& _ 
        "tionCodingScheme", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRadioMulticastModulationCodingScheme(ByVal deviceId As DeviceId, ByVal mcs As Rate80211n)
        ' Blocks until the reply arrives. The base class looks up this call's SOAP metadata by the
        ' name string, so the string must match the method's name. The array order, deviceId and
        ' then mcs, must match the parameter order. A SOAP fault surfaces here as an exception.
        Me.Invoke("UpdateRadioMulticastModulationCodingScheme", New Object() {deviceId, mcs})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRadioMulticastModulationCodingScheme(ByVal deviceId As DeviceId, ByVal mcs As Rate80211n, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request and returns at once. The callback fires when the request ends,
        ' and asyncState is exposed on the returned IAsyncResult.
        Return Me.BeginInvoke("UpdateRadioMulticastModulationCodingScheme", New Object() {deviceId, mcs}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRadioMulticastModulationCodingScheme(ByVal asyncResult As System.IAsyncResult)
        ' Takes the IAsyncResult from the matching Begin call, waits if the request is still
        ' running, and rethrows any failure. It is needed to observe errors even though nothing is
        ' returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioMulticastModulationCodingSchemeAsync(ByVal deviceId As DeviceId, ByVal mcs As Rate80211n)
        ' Passes Nothing as userState, so completions of overlapping calls made through this
        ' overload cannot be told apart by their state.
        Me.UpdateRadioMulticastModulationCodingSchemeAsync(deviceId, mcs, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRadioMulticastModulationCodingSchemeAsync(ByVal deviceId As DeviceId, ByVal mcs As Rate80211n, ByVal userState As Object)
        ' The delegate is created on the first event-based call only; later calls find the field
        ' already set.
        If (Me.UpdateRadioMulticastModulationCodingSchemeOperationCompleted Is Nothing) Then
            Me.UpdateRadioMulticastModulationCodingSchemeOperationCompleted = AddressOf Me.OnUpdateRadioMulticastModulationCodingSchemeOperationCompleted
        End If
        ' Uses the same operation name and argument order as the blocking form, but the outcome is
        ' delivered through the Completed event instead of a return.
        Me.InvokeAsync("UpdateRadioMulticastModulationCodingScheme", New Object() {deviceId, mcs}, Me.UpdateRadioMulticastModulationCodingSchemeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRadioMulticastModulationCodingSchemeOperationCompleted(ByVal arg As Object)
        ' Without a subscriber the completion is discarded, including any Error.
        If (Not (Me.UpdateRadioMulticastModulationCodingSchemeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' This operation returns no value, so only Error, Cancelled and UserState are
            ' forwarded, in the plain AsyncCompletedEventArgs rather than a typed class.
            RaiseEvent UpdateRadioMulticastModulationCodingSchemeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRadioMulticastModulationC"& _ 
        "odingScheme", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRadioMulticastModulationCodingScheme( _
                ByVal deviceId As DeviceId) As <System.Xml.Serialization.XmlElementAttribute("mcs")> Rate80211n
        ' The wrapped response element is deserialized into an object array. Slot 0 holds the
        ' value read from the element named mcs, as declared on the return type.
        Dim results() As Object = Me.Invoke("GetRadioMulticastModulationCodingScheme", New Object() {deviceId})
        ' CType unboxes the enum value. A slot holding something that cannot convert to Rate80211n
        ' throws InvalidCastException.
        Return CType(results(0),Rate80211n)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRadioMulticastModulationCodingScheme(ByVal deviceId As DeviceId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The one-element argument array matches the single request parameter of the blocking
        ' form.
        Return Me.BeginInvoke("GetRadioMulticastModulationCodingScheme", New Object() {deviceId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRadioMulticastModulationCodingScheme(ByVal asyncResult As System.IAsyncResult) As Rate80211n
        ' EndInvoke returns the same array layout as Invoke, so slot 0 is again the coding scheme.
        ' If the call failed, it throws before the cast is reached.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Rate80211n)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRadioMulticastModulationCodingSchemeAsync(ByVal deviceId As DeviceId)
        ' Forwards with a Nothing userState.
        Me.GetRadioMulticastModulationCodingSchemeAsync(deviceId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRadioMulticastModulationCodingSchemeAsync(ByVal deviceId As DeviceId, ByVal userState As Object)
        If (Me.GetRadioMulticastModulationCodingSchemeOperationCompleted Is Nothing) Then
            ' Binds the private completion handler the first time this operation is started
            ' asynchronously.
            Me.GetRadioMulticastModulationCodingSchemeOperationCompleted = AddressOf Me.OnGetRadioMulticastModulationCodingSchemeOperationCompleted
        End If
        Me.InvokeAsync("GetRadioMulticastModulationCodingScheme", New Object() {deviceId}, Me.GetRadioMulticastModulationCodingSchemeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRadioMulticastModulationCodingSchemeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRadioMulticastModulationCodingSchemeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update operation, this one passes Results so that the typed arguments can
            ' expose the returned Rate80211n.
            RaiseEvent GetRadioMulticastModulationCodingSchemeCompleted(Me, New GetRadioMulticastModulationCodingSchemeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddDeviceDiscoveryInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddDeviceDiscoveryInterface(ByVal [interface] As PortId)
        ' The parameter is bracketed because Interface is a reserved word in Visual Basic. The
        ' serialized request element still takes the plain parameter name.
        Me.Invoke("AddDeviceDiscoveryInterface", New Object() {[interface]})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddDeviceDiscoveryInterface(ByVal [interface] As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same single PortId argument as the blocking call, so both forms match the one attributed
        ' method.
        Return Me.BeginInvoke("AddDeviceDiscoveryInterface", New Object() {[interface]}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddDeviceDiscoveryInterface(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows a failed add. Skipping this call hides errors from the Begin form.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddDeviceDiscoveryInterfaceAsync(ByVal [interface] As PortId)
        ' Forwards with a Nothing userState.
        Me.AddDeviceDiscoveryInterfaceAsync([interface], Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddDeviceDiscoveryInterfaceAsync(ByVal [interface] As PortId, ByVal userState As Object)
        If (Me.AddDeviceDiscoveryInterfaceOperationCompleted Is Nothing) Then
            ' Creates the cached completion delegate on first use.
            Me.AddDeviceDiscoveryInterfaceOperationCompleted = AddressOf Me.OnAddDeviceDiscoveryInterfaceOperationCompleted
        End If
        ' The reply carries no data. Success or failure is reported only through the event's Error
        ' property.
        Me.InvokeAsync("AddDeviceDiscoveryInterface", New Object() {[interface]}, Me.AddDeviceDiscoveryInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddDeviceDiscoveryInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddDeviceDiscoveryInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Void operation, so no Results are forwarded.
            RaiseEvent AddDeviceDiscoveryInterfaceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteDeviceDiscoveryInterfac"& _ 
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteDeviceDiscoveryInterface(ByVal [interface] As PortId)
        ' Takes the same single PortId argument as AddDeviceDiscoveryInterface. Only the operation
        ' name string decides which remote operation runs.
        Me.Invoke("DeleteDeviceDiscoveryInterface", New Object() {[interface]})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteDeviceDiscoveryInterface(ByVal [interface] As PortId, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the delete without blocking and returns the IAsyncResult to pass to the End
        ' method.
        Return Me.BeginInvoke("DeleteDeviceDiscoveryInterface", New Object() {[interface]}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteDeviceDiscoveryInterface(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the delete to finish and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteDeviceDiscoveryInterfaceAsync(ByVal [interface] As PortId)
        ' Forwards with a Nothing userState.
        Me.DeleteDeviceDiscoveryInterfaceAsync([interface], Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteDeviceDiscoveryInterfaceAsync(ByVal [interface] As PortId, ByVal userState As Object)
        If (Me.DeleteDeviceDiscoveryInterfaceOperationCompleted Is Nothing) Then
            ' Lazily caches the completion delegate.
            Me.DeleteDeviceDiscoveryInterfaceOperationCompleted = AddressOf Me.OnDeleteDeviceDiscoveryInterfaceOperationCompleted
        End If
        ' Event-based form of the same single-argument delete.
        Me.InvokeAsync("DeleteDeviceDiscoveryInterface", New Object() {[interface]}, Me.DeleteDeviceDiscoveryInterfaceOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteDeviceDiscoveryInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteDeviceDiscoveryInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only status and userState are reported, because the operation returns nothing.
            RaiseEvent DeleteDeviceDiscoveryInterfaceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllDeviceDiscoveryInter"& _ 
        "faces", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllDeviceDiscoveryInterfaces()
        ' New Object(-1) {} is an empty array. Visual Basic sizes an array as upper bound plus
        ' one, so -1 + 1 gives 0 elements, which matches an operation with no parameters.
        Me.Invoke("DeleteAllDeviceDiscoveryInterfaces", (New Object(-1) {}))
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllDeviceDiscoveryInterfaces(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The same empty argument array is sent. Only the callback and state come from the caller.
        Return Me.BeginInvoke("DeleteAllDeviceDiscoveryInterfaces", (New Object(-1) {}), callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllDeviceDiscoveryInterfaces(ByVal asyncResult As System.IAsyncResult)
        ' Surfaces any failure of the clear-all request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllDeviceDiscoveryInterfacesAsync()
        ' Forwards with a Nothing userState.
        Me.DeleteAllDeviceDiscoveryInterfacesAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllDeviceDiscoveryInterfacesAsync(ByVal userState As Object)
        If (Me.DeleteAllDeviceDiscoveryInterfacesOperationCompleted Is Nothing) Then
            ' Created once, then reused by every later DeleteAllDeviceDiscoveryInterfacesAsync
            ' call.
            Me.DeleteAllDeviceDiscoveryInterfacesOperationCompleted = AddressOf Me.OnDeleteAllDeviceDiscoveryInterfacesOperationCompleted
        End If
        ' No arguments are sent. The result arrives only through the Completed event.
        Me.InvokeAsync("DeleteAllDeviceDiscoveryInterfaces", (New Object(-1) {}), Me.DeleteAllDeviceDiscoveryInterfacesOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllDeviceDiscoveryInterfacesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllDeviceDiscoveryInterfacesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs, because there is no value to pass back.
            RaiseEvent DeleteAllDeviceDiscoveryInterfacesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDeviceDiscoveryInterfaceLi"& _ 
        "st", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDeviceDiscoveryInterfaceList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetDeviceDiscoveryInterfaceListResponseResult()
        ' No request arguments are sent. Slot 0 of the reply holds the array read from the result
        ' element, whose children are the item elements.
        Dim results() As Object = Me.Invoke("GetDeviceDiscoveryInterfaceList", (New Object(-1) {}))
        ' The cast converts the whole array object in one step. Elements are not converted one by
        ' one.
        Return CType(results(0),GetDeviceDiscoveryInterfaceListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetDeviceDiscoveryInterfaceList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Empty argument array, as in the blocking form.
        Return Me.BeginInvoke("GetDeviceDiscoveryInterfaceList", (New Object(-1) {}), callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDeviceDiscoveryInterfaceList(ByVal asyncResult As System.IAsyncResult) As GetDeviceDiscoveryInterfaceListResponseResult()
        ' Same reply layout as Invoke, and EndInvoke throws first if the call failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Casts slot 0 to the result array type, as the blocking form does.
        Return CType(results(0),GetDeviceDiscoveryInterfaceListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDeviceDiscoveryInterfaceListAsync()
        ' Forwards with a Nothing userState.
        Me.GetDeviceDiscoveryInterfaceListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDeviceDiscoveryInterfaceListAsync(ByVal userState As Object)
        If (Me.GetDeviceDiscoveryInterfaceListOperationCompleted Is Nothing) Then
            ' Caches the completion delegate on first use.
            Me.GetDeviceDiscoveryInterfaceListOperationCompleted = AddressOf Me.OnGetDeviceDiscoveryInterfaceListOperationCompleted
        End If
        ' The list comes back in the Results array passed to the handler below.
        Me.InvokeAsync("GetDeviceDiscoveryInterfaceList", (New Object(-1) {}), Me.GetDeviceDiscoveryInterfaceListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDeviceDiscoveryInterfaceListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDeviceDiscoveryInterfaceListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded so that the typed arguments can offer the list of interfaces.
            RaiseEvent GetDeviceDiscoveryInterfaceListCompleted(Me, New GetDeviceDiscoveryInterfaceListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateDeviceDiscoveryPriorit"& _ 
        "y", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateDeviceDiscoveryPriority(ByVal priority As Integer)
        ' The Integer is boxed into the argument array. No range is checked here, so any limits
        ' are enforced by the remote side.
        Me.Invoke("UpdateDeviceDiscoveryPriority", New Object() {priority})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateDeviceDiscoveryPriority(ByVal priority As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same boxed priority without waiting for the reply.
        Return Me.BeginInvoke("UpdateDeviceDiscoveryPriority", New Object() {priority}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateDeviceDiscoveryPriority(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDeviceDiscoveryPriorityAsync(ByVal priority As Integer)
        ' Forwards with a Nothing userState.
        Me.UpdateDeviceDiscoveryPriorityAsync(priority, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateDeviceDiscoveryPriorityAsync(ByVal priority As Integer, ByVal userState As Object)
        If (Me.UpdateDeviceDiscoveryPriorityOperationCompleted Is Nothing) Then
            ' Lazily binds the completion handler.
            Me.UpdateDeviceDiscoveryPriorityOperationCompleted = AddressOf Me.OnUpdateDeviceDiscoveryPriorityOperationCompleted
        End If
        ' The priority is boxed here in the same single slot as in the blocking form.
        Me.InvokeAsync("UpdateDeviceDiscoveryPriority", New Object() {priority}, Me.UpdateDeviceDiscoveryPriorityOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateDeviceDiscoveryPriorityOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateDeviceDiscoveryPriorityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No value is returned, so the plain completed arguments are used.
            RaiseEvent UpdateDeviceDiscoveryPriorityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetDeviceDiscoveryPriority",  _
         RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/",  _
         ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/",  _
         Use:=System.Web.Services.Description.SoapBindingUse.Literal,  _
         ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDeviceDiscoveryPriority() As <System.Xml.Serialization.XmlElementAttribute("priority")> Integer
        ' No arguments are sent. The reply's value comes from the element named priority.
        Dim results() As Object = Me.Invoke("GetDeviceDiscoveryPriority", (New Object(-1) {}))
        ' Unboxes slot 0 to Integer, and throws InvalidCastException if the slot cannot convert.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Function BeginGetDeviceDiscoveryPriority(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read without waiting.
        Return Me.BeginInvoke("GetDeviceDiscoveryPriority", (New Object(-1) {}), callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDeviceDiscoveryPriority(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unboxing as the blocking form, applied to the array returned by EndInvoke.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDeviceDiscoveryPriorityAsync()
        ' Forwards with a Nothing userState.
        Me.GetDeviceDiscoveryPriorityAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDeviceDiscoveryPriorityAsync(ByVal userState As Object)
        If (Me.GetDeviceDiscoveryPriorityOperationCompleted Is Nothing) Then
            ' Creates the cached delegate once.
            Me.GetDeviceDiscoveryPriorityOperationCompleted = AddressOf Me.OnGetDeviceDiscoveryPriorityOperationCompleted
        End If
        ' Event-based read. The priority is found in Results inside the handler.
        Me.InvokeAsync("GetDeviceDiscoveryPriority", (New Object(-1) {}), Me.GetDeviceDiscoveryPriorityOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDeviceDiscoveryPriorityOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDeviceDiscoveryPriorityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded so that the typed arguments can expose the Integer.
            RaiseEvent GetDeviceDiscoveryPriorityCompleted(Me, New GetDeviceDiscoveryPriorityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateMobilityControllerDisc"& _ 
        "overy", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateMobilityControllerDiscovery(ByVal state As EnabledDisabled, ByVal primaryControllerState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal primaryControllerAddress As String)
        ' primaryControllerAddress is marked IsNullable, so passing Nothing sends an element
        ' marked nil instead of leaving it out. The values are sent in the order state,
        ' primaryControllerState, primaryControllerAddress.
        Me.Invoke("UpdateMobilityControllerDiscovery", New Object() {state, primaryControllerState, primaryControllerAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateMobilityControllerDiscovery(ByVal state As EnabledDisabled, ByVal primaryControllerState As EnabledDisabled, ByVal primaryControllerAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument order must stay identical to the blocking form, since both are matched
        ' against the same attributed method.
        Return Me.BeginInvoke("UpdateMobilityControllerDiscovery", New Object() {state, primaryControllerState, primaryControllerAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateMobilityControllerDiscovery(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the update and rethrows any failure from the remote call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateMobilityControllerDiscoveryAsync(ByVal state As EnabledDisabled, ByVal primaryControllerState As EnabledDisabled, ByVal primaryControllerAddress As String)
        ' Forwards all three settings with a Nothing userState.
        Me.UpdateMobilityControllerDiscoveryAsync(state, primaryControllerState, primaryControllerAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateMobilityControllerDiscoveryAsync(ByVal state As EnabledDisabled, ByVal primaryControllerState As EnabledDisabled, ByVal primaryControllerAddress As String, ByVal userState As Object)
        If (Me.UpdateMobilityControllerDiscoveryOperationCompleted Is Nothing) Then
            ' Binds the completion handler on first use.
            Me.UpdateMobilityControllerDiscoveryOperationCompleted = AddressOf Me.OnUpdateMobilityControllerDiscoveryOperationCompleted
        End If
        ' Same three-element array as the blocking form, in the same order.
        Me.InvokeAsync("UpdateMobilityControllerDiscovery", New Object() {state, primaryControllerState, primaryControllerAddress}, Me.UpdateMobilityControllerDiscoveryOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateMobilityControllerDiscoveryOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateMobilityControllerDiscoveryCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Void operation, so only status and userState reach subscribers.
            RaiseEvent UpdateMobilityControllerDiscoveryCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetMobilityControllerDiscover"& _ 
        "y", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetMobilityControllerDiscovery(ByRef primaryControllerState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef primaryControllerAddress As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The request carries no arguments, so any values the caller put in the ByRef parameters
        ' are ignored and overwritten. The reply array holds the return value first, then the
        ' ByRef outputs in declaration order.
        Dim results() As Object = Me.Invoke("GetMobilityControllerDiscovery", (New Object(-1) {}))
        ' For example, a three-slot reply gives the returned state from slot 0,
        ' primaryControllerState from slot 1 and the address from slot 2.
        primaryControllerState = CType(results(1),EnabledDisabled)
        ' The address output is declared nullable, so a nil element in the reply can leave it as
        ' Nothing.
        primaryControllerAddress = CType(results(2),String)
        ' The overall discovery state is read last but comes from slot 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetMobilityControllerDiscovery(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form has no ByRef parameters. The outputs are collected later by the End
        ' method.
        Return Me.BeginInvoke("GetMobilityControllerDiscovery", (New Object(-1) {}), callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetMobilityControllerDiscovery(ByVal asyncResult As System.IAsyncResult, ByRef primaryControllerState As EnabledDisabled, ByRef primaryControllerAddress As String) As EnabledDisabled
        ' EndInvoke returns the same three-slot layout as Invoke and throws if the call failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Fills the outputs in the same slot order as the blocking form.
        primaryControllerState = CType(results(1),EnabledDisabled)
        primaryControllerAddress = CType(results(2),String)
        ' Returns slot 0 as the overall state.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetMobilityControllerDiscoveryAsync()
        ' Forwards with a Nothing userState.
        Me.GetMobilityControllerDiscoveryAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetMobilityControllerDiscoveryAsync(ByVal userState As Object)
        ' On the first event-based call, the handler field is filled. That handler receives the
        ' full results array, including both outputs.
        If (Me.GetMobilityControllerDiscoveryOperationCompleted Is Nothing) Then
            Me.GetMobilityControllerDiscoveryOperationCompleted = AddressOf Me.OnGetMobilityControllerDiscoveryOperationCompleted
        End If
        ' No arguments are sent. The return value and both outputs come back through the cached
        ' handler in one Results array.
        Me.InvokeAsync("GetMobilityControllerDiscovery", (New Object(-1) {}), Me.GetMobilityControllerDiscoveryOperationCompleted, userState)
    End Sub
    
End Class
