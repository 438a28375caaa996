' Client-side SOAP calls that read and set per-radio settings on a controlled network: guard
' interval, channel width, channel extension, multicast modulation coding scheme and MIMO antenna
' mode. Each radio is addressed by level, entity name, radio id and product type. Each operation
' offers a blocking call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and
' Async overloads through InvokeAsync that report back by a Completed event. Every variant passes
' the attributed blocking method's name as a string, and the base protocol reads that method's
' action, namespaces and parameter layout, so names and argument order must match its signature.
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
    Public Sub EndControlledNetworkUpdateRadioGuardInterval(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits for the call started by BeginControlledNetworkUpdateRadioGuardInterval
        ' on this same instance and rethrows any SOAP fault or transport error from it. Its
        ' returned array is ignored because an update response carries no values.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioGuardIntervalAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal mode As GuardInterval)
        ' Passing Nothing as userState means the Completed event cannot tell this call apart from
        ' other guard interval updates still in flight, and there is no token to give CancelAsync
        ' for it.
        Me.ControlledNetworkUpdateRadioGuardIntervalAsync(level, entityName, radioId, productType, mode, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioGuardIntervalAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal mode As GuardInterval, ByVal userState As Object)
        ' The callback delegate is created once per client instance, on the first async call of
        ' this operation, and is reused by every later call.
        If (Me.ControlledNetworkUpdateRadioGuardIntervalOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioGuardIntervalOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioGuardIntervalOperationCompleted
        End If
        ' The argument array is positional and must follow the parameter order of the attributed
        ' ControlledNetworkUpdateRadioGuardInterval method, which the base class finds by this
        ' string. userState travels with the request and comes back unchanged in the event
        ' arguments.
        Me.InvokeAsync("ControlledNetworkUpdateRadioGuardInterval", New Object() {level, entityName, radioId, productType, mode}, Me.ControlledNetworkUpdateRadioGuardIntervalOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The base class runs this completion callback when the request ends. It is posted to the
    ''' synchronization context that was current when InvokeAsync was called, so handlers run there.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRadioGuardIntervalOperationCompleted(ByVal arg As Object)
        ' ControlledNetworkUpdateRadioGuardIntervalCompletedEvent is the implicit backing field of
        ' the event. When no handler is attached, the cast and allocation are skipped, and the
        ' call's outcome, including any error, is dropped.
        If (Not (Me.ControlledNetworkUpdateRadioGuardIntervalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update has no result, so only Error, Cancelled and UserState go into a plain
            ' AsyncCompletedEventArgs. Nothing is thrown here, so handlers must check Error
            ' themselves.
            RaiseEvent ControlledNetworkUpdateRadioGuardIntervalCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioGuardInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioGuardInterval(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("mode")> GuardInterval
        ' Invoke writes the four values as children of a wrapper element named after the method in
        ' the request namespace, sends it with the attribute's SOAP action and blocks. Because
        ' entityName is marked IsNullable, passing Nothing still sends that element, marked nil,
        ' instead of leaving it out.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioGuardInterval", New Object() {level, entityName, radioId, productType})
        ' The wrapped response holds one value, the element named mode by the return attribute, so
        ' results has exactly one entry, converted back to GuardInterval here. A SOAP fault is
        ' thrown by Invoke before this line is reached.
        Return CType(results(0),GuardInterval)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioGuardInterval(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same four-argument request without blocking. callback runs when it finishes,
        ' and asyncState is exposed on the returned IAsyncResult for the caller.
        Return Me.BeginInvoke("ControlledNetworkGetRadioGuardInterval", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRadioGuardInterval(ByVal asyncResult As System.IAsyncResult) As GuardInterval
        ' The asyncResult must come from BeginControlledNetworkGetRadioGuardInterval. EndInvoke
        ' blocks until the response arrives and throws the call's error if it failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unpacked the same way as the blocking Get: the mode element is the only entry in
        ' results.
        Return CType(results(0),GuardInterval)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioGuardIntervalAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' Same as the update overload: no userState, so the call cannot be singled out in the
        ' event or cancelled on its own.
        Me.ControlledNetworkGetRadioGuardIntervalAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioGuardIntervalAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' This operation has its own callback field, separate from the update's, so each
        ' completion raises only its own event.
        If (Me.ControlledNetworkGetRadioGuardIntervalOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioGuardIntervalOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioGuardIntervalOperationCompleted
        End If
        ' There are four arguments and no value to set. The guard interval arrives later through
        ' the Completed event instead of a return value.
        Me.InvokeAsync("ControlledNetworkGetRadioGuardInterval", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioGuardIntervalOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetRadioGuardIntervalOperationCompleted(ByVal arg As Object)
        ' As with the update handler, no subscriber means the result and any error are discarded.
        If (Not (Me.ControlledNetworkGetRadioGuardIntervalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handler, this passes invokeArgs.Results into the typed event
            ' arguments so handlers can read the returned guard interval. Handlers should check
            ' Error and Cancelled before reading it.
            RaiseEvent ControlledNetworkGetRadioGuardIntervalCompleted(Me, New ControlledNetworkGetRadioGuardIntervalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioChanne"& _ 
        "lWidth", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioChannelWidth(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal width As ChannelWidth)
        ' The SOAP action in the attribute above is two string literals joined with &, forming one
        ' action that ends in ControlledNetworkUpdateRadioChannelWidth. Invoke's returned array is
        ' ignored because nothing comes back, but a fault still throws.
        Me.Invoke("ControlledNetworkUpdateRadioChannelWidth", New Object() {level, entityName, radioId, productType, width})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioChannelWidth(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal width As ChannelWidth, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Five arguments in signature order with width last, matching the attributed method's
        ' parameter list. The base class relies on that order.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioChannelWidth", New Object() {level, entityName, radioId, productType, width}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRadioChannelWidth(ByVal asyncResult As System.IAsyncResult)
        ' Must receive the IAsyncResult from BeginControlledNetworkUpdateRadioChannelWidth. Errors
        ' from the call surface here, not in Begin.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioChannelWidthAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal width As ChannelWidth)
        ' Forwards with Nothing as userState to the full overload below.
        Me.ControlledNetworkUpdateRadioChannelWidthAsync(level, entityName, radioId, productType, width, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioChannelWidthAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal width As ChannelWidth, ByVal userState As Object)
        ' The delegate is created once per instance on first use and shared by every later channel
        ' width update.
        If (Me.ControlledNetworkUpdateRadioChannelWidthOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioChannelWidthOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioChannelWidthOperationCompleted
        End If
        ' Same positional array as the blocking call. The base class pairs it with the callback
        ' and userState to track the pending request.
        Me.InvokeAsync("ControlledNetworkUpdateRadioChannelWidth", New Object() {level, entityName, radioId, productType, width}, Me.ControlledNetworkUpdateRadioChannelWidthOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateRadioChannelWidthOperationCompleted(ByVal arg As Object)
        ' The event's backing field is checked first, so completions with no subscriber are
        ' ignored along with any error they carry.
        If (Not (Me.ControlledNetworkUpdateRadioChannelWidthCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update has no result, so the plain AsyncCompletedEventArgs carries only error,
            ' cancellation and userState.
            RaiseEvent ControlledNetworkUpdateRadioChannelWidthCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioChanne"& _ 
        "lWidth", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioChannelWidth(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("width")> ChannelWidth
        ' The wrapper element and the nil-for-Nothing handling of entityName work as in the guard
        ' interval Get. Only the action, the operation name and the response element, width,
        ' differ.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioChannelWidth", New Object() {level, entityName, radioId, productType})
        ' The single response element, width, is the only entry in results and is converted to
        ' ChannelWidth.
        Return CType(results(0),ChannelWidth)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioChannelWidth(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the channel width read. The caller must later pass the returned
        ' IAsyncResult to EndControlledNetworkGetRadioChannelWidth.
        Return Me.BeginInvoke("ControlledNetworkGetRadioChannelWidth", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRadioChannelWidth(ByVal asyncResult As System.IAsyncResult) As ChannelWidth
        ' Blocks if the call has not finished and throws its error if it failed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The same one-entry unpacking as the blocking Get.
        Return CType(results(0),ChannelWidth)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioChannelWidthAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' No userState, so this call cannot be picked out in the Completed event.
        Me.ControlledNetworkGetRadioChannelWidthAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioChannelWidthAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' This operation keeps its own lazily created callback field, so completions of the
        ' channel width read raise only the matching event.
        If (Me.ControlledNetworkGetRadioChannelWidthOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioChannelWidthOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioChannelWidthOperationCompleted
        End If
        ' Four positional arguments matching the attributed Get method. The width comes back
        ' through the event.
        Me.InvokeAsync("ControlledNetworkGetRadioChannelWidth", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioChannelWidthOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetRadioChannelWidthOperationCompleted(ByVal arg As Object)
        ' Skips the cast and allocation when nobody is listening.
        If (Not (Me.ControlledNetworkGetRadioChannelWidthCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded so the typed event arguments can expose the returned channel
            ' width. Error and Cancelled tell the handler whether that value is usable.
            RaiseEvent ControlledNetworkGetRadioChannelWidthCompleted(Me, New ControlledNetworkGetRadioChannelWidthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioChanne"& _ 
        "lExtension", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioChannelExtension(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal [extension] As ChannelExtension)
        ' The square brackets only escape the identifier, so the parameter is still named
        ' extension, and with the wrapped style that name becomes its element in the request. The
        ' action string in the attribute is again two joined literals.
        Me.Invoke("ControlledNetworkUpdateRadioChannelExtension", New Object() {level, entityName, radioId, productType, [extension]})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioChannelExtension(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal [extension] As ChannelExtension, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Five arguments in signature order, with [extension] last, as the attributed method
        ' declares them.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioChannelExtension", New Object() {level, entityName, radioId, productType, [extension]}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRadioChannelExtension(ByVal asyncResult As System.IAsyncResult)
        ' Must be given the IAsyncResult from BeginControlledNetworkUpdateRadioChannelExtension on
        ' this instance. Any failure is thrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioChannelExtensionAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal [extension] As ChannelExtension)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkUpdateRadioChannelExtensionAsync(level, entityName, radioId, productType, [extension], Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioChannelExtensionAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal [extension] As ChannelExtension, ByVal userState As Object)
        ' The callback delegate is shared by all channel extension updates on this instance once
        ' it has been created.
        If (Me.ControlledNetworkUpdateRadioChannelExtensionOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioChannelExtensionOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioChannelExtensionOperationCompleted
        End If
        ' The array order must follow the attributed method, otherwise values would be written
        ' under the wrong element names.
        Me.InvokeAsync("ControlledNetworkUpdateRadioChannelExtension", New Object() {level, entityName, radioId, productType, [extension]}, Me.ControlledNetworkUpdateRadioChannelExtensionOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateRadioChannelExtensionOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the completion and any error are dropped.
        If (Not (Me.ControlledNetworkUpdateRadioChannelExtensionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update yields no values, so only the status fields are forwarded.
            RaiseEvent ControlledNetworkUpdateRadioChannelExtensionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioChanne"& _ 
        "lExtension", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioChannelExtension(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("extension")> ChannelExtension
        ' Sends the four addressing values, with entityName sent as nil when it is Nothing, and
        ' blocks for the reply.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioChannelExtension", New Object() {level, entityName, radioId, productType})
        ' The response's only element, named extension by the return attribute, becomes results(0)
        ' and is converted to ChannelExtension.
        Return CType(results(0),ChannelExtension)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioChannelExtension(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read without blocking. The paired End method retrieves the value.
        Return Me.BeginInvoke("ControlledNetworkGetRadioChannelExtension", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRadioChannelExtension(ByVal asyncResult As System.IAsyncResult) As ChannelExtension
        ' Blocks until the reply arrives, or throws the call's error.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same one-entry unpacking as the blocking Get.
        Return CType(results(0),ChannelExtension)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioChannelExtensionAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' No userState, so this request cannot be singled out in the event.
        Me.ControlledNetworkGetRadioChannelExtensionAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioChannelExtensionAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' This field is separate from the channel extension update's, so each completion reaches
        ' only its own event.
        If (Me.ControlledNetworkGetRadioChannelExtensionOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioChannelExtensionOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioChannelExtensionOperationCompleted
        End If
        ' Four positional arguments. The channel extension comes back later in the Completed
        ' event.
        Me.InvokeAsync("ControlledNetworkGetRadioChannelExtension", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioChannelExtensionOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetRadioChannelExtensionOperationCompleted(ByVal arg As Object)
        ' Nothing is raised or allocated when there are no subscribers.
        If (Not (Me.ControlledNetworkGetRadioChannelExtensionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' invokeArgs.Results is passed on so handlers can read the returned extension through
            ' the typed event arguments once they have checked Error and Cancelled.
            RaiseEvent ControlledNetworkGetRadioChannelExtensionCompleted(Me, New ControlledNetworkGetRadioChannelExtensionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioMulti"& _ 
        "castModulationCodingScheme", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioMulticastModulationCodingScheme(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal mcs As Rate80211n)
        ' The mcs argument is sent as the fifth element of the wrapped request. The split literals
        ' in the attribute still form a single SOAP action.
        Me.Invoke("ControlledNetworkUpdateRadioMulticastModulationCodingScheme", New Object() {level, entityName, radioId, productType, mcs})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioMulticastModulationCodingScheme(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal mcs As Rate80211n, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same five positional values as the blocking update, plus the callback and state for
        ' completion.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioMulticastModulationCodingScheme", New Object() {level, entityName, radioId, productType, mcs}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRadioMulticastModulationCodingScheme(ByVal asyncResult As System.IAsyncResult)
        ' Pairs with BeginControlledNetworkUpdateRadioMulticastModulationCodingScheme. A fault
        ' from the server is thrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioMulticastModulationCodingSchemeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal mcs As Rate80211n)
        ' Delegates to the full overload with no userState.
        Me.ControlledNetworkUpdateRadioMulticastModulationCodingSchemeAsync(level, entityName, radioId, productType, mcs, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioMulticastModulationCodingSchemeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal mcs As Rate80211n, ByVal userState As Object)
        ' The callback is created on the first async multicast coding scheme update and reused
        ' afterwards.
        If (Me.ControlledNetworkUpdateRadioMulticastModulationCodingSchemeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioMulticastModulationCodingSchemeOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioMulticastModulationCodingSchemeOperationCompleted
        End If
        ' The positional array must keep the attributed method's parameter order for the base
        ' class to serialize it correctly.
        Me.InvokeAsync("ControlledNetworkUpdateRadioMulticastModulationCodingScheme", New Object() {level, entityName, radioId, productType, mcs}, Me.ControlledNetworkUpdateRadioMulticastModulationCodingSchemeOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateRadioMulticastModulationCodingSchemeOperationCompleted(ByVal arg As Object)
        ' No subscriber means the completion, error included, is ignored.
        If (Not (Me.ControlledNetworkUpdateRadioMulticastModulationCodingSchemeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Update operations report only status, so there is no Results here.
            RaiseEvent ControlledNetworkUpdateRadioMulticastModulationCodingSchemeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioMultica"& _ 
        "stModulationCodingScheme", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioMulticastModulationCodingScheme(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("mcs")> Rate80211n
        ' Blocking read. The wrapper, namespace and nil handling of entityName match the other Get
        ' operations in this class.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioMulticastModulationCodingScheme", New Object() {level, entityName, radioId, productType})
        ' The only response element, named mcs, is converted to Rate80211n and returned.
        Return CType(results(0),Rate80211n)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioMulticastModulationCodingScheme(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the read. The returned IAsyncResult must be passed to the matching
        ' End method.
        Return Me.BeginInvoke("ControlledNetworkGetRadioMulticastModulationCodingScheme", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRadioMulticastModulationCodingScheme(ByVal asyncResult As System.IAsyncResult) As Rate80211n
        ' Waits for the reply and rethrows any error from the call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same single-entry unpacking as the blocking Get.
        Return CType(results(0),Rate80211n)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioMulticastModulationCodingSchemeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkGetRadioMulticastModulationCodingSchemeAsync(level, entityName, radioId, productType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioMulticastModulationCodingSchemeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        ' This callback field belongs only to the multicast coding scheme read, so its completions
        ' raise only its own event.
        If (Me.ControlledNetworkGetRadioMulticastModulationCodingSchemeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioMulticastModulationCodingSchemeOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioMulticastModulationCodingSchemeOperationCompleted
        End If
        ' Four positional arguments. The scheme arrives through the Completed event.
        Me.InvokeAsync("ControlledNetworkGetRadioMulticastModulationCodingScheme", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioMulticastModulationCodingSchemeOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetRadioMulticastModulationCodingSchemeOperationCompleted(ByVal arg As Object)
        ' Skips raising when no handler is attached.
        If (Not (Me.ControlledNetworkGetRadioMulticastModulationCodingSchemeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded so the handler can read the returned Rate80211n from the typed
            ' arguments after checking Error and Cancelled.
            RaiseEvent ControlledNetworkGetRadioMulticastModulationCodingSchemeCompleted(Me, New ControlledNetworkGetRadioMulticastModulationCodingSchemeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioMIMOA"& _ 
        "ntennaMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioMIMOAntennaMode(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal mode As MIMOAntennaMode)
        ' Only the blocking form of the MIMO antenna mode update appears here. Like the other
        ' updates, it sends five positional values, ignores the empty response and throws on a
        ' fault.
        Me.Invoke("ControlledNetworkUpdateRadioMIMOAntennaMode", New Object() {level, entityName, radioId, productType, mode})
    End Sub
    
End Class
