' A SOAP client proxy class with calls for one group of virtual SC operations: the custom wireless
' security filter, ingress and egress interface mappings, and realm authentication and accounting
' state. Each operation can be called in three ways: blocking through Invoke, Begin/End pairs
' through BeginInvoke and EndInvoke, and event-based calls through InvokeAsync, which end in a
' private On...OperationCompleted handler that raises the matching Completed event. Every route
' sends arguments in a fixed order under the SOAP action and namespaces in the method's attribute.
' Responses come back as an object array. Element 0 is the return value and later elements fill
' ByRef outputs in declaration order. Delegate fields per operation are created on first
' event-based call and then shared by all later ones.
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
    ''' Completion handler for the event-based filter update. InvokeAsync calls it with an
    ''' InvokeCompletedEventArgs boxed as Object.
    ''' </summary>
    Private Sub OnUpdateVirtualSCWirelessSecurityFilterCustomOperationCompleted(ByVal arg As Object)
        ' The hidden event backing field is Nothing when no handler is attached, so the cast and
        ' the argument object are skipped in that case.
        If (Not (Me.UpdateVirtualSCWirelessSecurityFilterCustomCompletedEvent) Is Nothing) Then
            ' The cast cannot fail here, because InvokeAsync hands this callback an
            ' InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update returns no data, so the plain AsyncCompletedEventArgs passes on only the
            ' error, the cancel flag and the caller's state. A server fault shows up in Error
            ' rather than being thrown.
            RaiseEvent UpdateVirtualSCWirelessSecurityFilterCustomCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCWirelessSecurityFil"& _ 
        "terCustom", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCWirelessSecurityFilterCustom(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef inFilter As String) As <System.Xml.Serialization.XmlElementAttribute("outFilter", IsNullable:=true)> String
        ' Only vscName goes into the request. Whatever the caller put in inFilter is not sent;
        ' that argument is overwritten from the response below.
        Dim results() As Object = Me.Invoke("GetVirtualSCWirelessSecurityFilterCustom", New Object() {vscName})
        ' The second response element fills inFilter. With a response of outFilter then inFilter,
        ' results holds two entries, and index 1 lands here.
        inFilter = CType(results(1),String)
        ' Index 0 is the element named outFilter by the return-value attribute, and it becomes the
        ' function result. A nil element yields Nothing.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCWirelessSecurityFilterCustom(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. Keep the returned IAsyncResult for
        ' EndGetVirtualSCWirelessSecurityFilterCustom, which is where the outputs are read.
        Return Me.BeginInvoke("GetVirtualSCWirelessSecurityFilterCustom", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCWirelessSecurityFilterCustom(ByVal asyncResult As System.IAsyncResult, ByRef inFilter As String) As String
        ' EndInvoke waits for the call started by the matching Begin method and rethrows any
        ' failure here. The array it returns has the same layout as the synchronous Invoke result.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same index mapping as the synchronous version: index 1 fills inFilter and index 0 is
        ' returned.
        inFilter = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCWirelessSecurityFilterCustomAsync(ByVal vscName As String)
        ' Convenience overload: a Nothing userState means the caller cannot tell concurrent calls
        ' apart in the Completed event or cancel one of them by state.
        Me.GetVirtualSCWirelessSecurityFilterCustomAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCWirelessSecurityFilterCustomAsync(ByVal vscName As String, ByVal userState As Object)
        ' The callback delegate is built once and kept in the field, so repeated async calls reuse
        ' one delegate instead of allocating a new one each time.
        If (Me.GetVirtualSCWirelessSecurityFilterCustomOperationCompleted Is Nothing) Then
            Me.GetVirtualSCWirelessSecurityFilterCustomOperationCompleted = AddressOf Me.OnGetVirtualSCWirelessSecurityFilterCustomOperationCompleted
        End If
        ' InvokeAsync returns at once, and the completion handler below runs when the response or
        ' an error arrives. userState comes back unchanged in the event arguments and is the key
        ' CancelAsync accepts.
        Me.InvokeAsync("GetVirtualSCWirelessSecurityFilterCustom", New Object() {vscName}, Me.GetVirtualSCWirelessSecurityFilterCustomOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the update handler above, this one passes invokeArgs.Results to a dedicated EventArgs
    ''' type, so subscribers can read both returned filter strings.
    ''' </summary>
    Private Sub OnGetVirtualSCWirelessSecurityFilterCustomOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCWirelessSecurityFilterCustomCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results keeps the response order, with outFilter at 0 and inFilter at 1, so the
            ' EventArgs type must index it the same way as the synchronous method.
            RaiseEvent GetVirtualSCWirelessSecurityFilterCustomCompleted(Me, New GetVirtualSCWirelessSecurityFilterCustomCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddVirtualSCIngressMapping", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddVirtualSCIngressMapping(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal interfaceName As String)
        ' Sends vscName then interfaceName as child elements of the wrapped request. Nothing is
        ' sent as a nil element because both are marked nullable. The operation returns no value,
        ' so the Invoke result is discarded.
        Me.Invoke("AddVirtualSCIngressMapping", New Object() {vscName, interfaceName})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddVirtualSCIngressMapping(ByVal vscName As String, ByVal interfaceName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the ingress mapping add. EndAddVirtualSCIngressMapping must be
        ' called with this result to observe completion or failure.
        Return Me.BeginInvoke("AddVirtualSCIngressMapping", New Object() {vscName, interfaceName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddVirtualSCIngressMapping(ByVal asyncResult As System.IAsyncResult)
        ' There is no return value to read, but calling EndInvoke is still how a server fault or
        ' transport error reaches the caller on this route.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddVirtualSCIngressMappingAsync(ByVal vscName As String, ByVal interfaceName As String)
        ' Delegates with a Nothing userState, so completion is reported without a caller-supplied
        ' tag.
        Me.AddVirtualSCIngressMappingAsync(vscName, interfaceName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddVirtualSCIngressMappingAsync(ByVal vscName As String, ByVal interfaceName As String, ByVal userState As Object)
        ' The delegate is created on first use and cached for later calls.
        If (Me.AddVirtualSCIngressMappingOperationCompleted Is Nothing) Then
            Me.AddVirtualSCIngressMappingOperationCompleted = AddressOf Me.OnAddVirtualSCIngressMappingOperationCompleted
        End If
        ' Arguments are passed in the same order as in the synchronous call. A different order
        ' would put values under the wrong element names.
        Me.InvokeAsync("AddVirtualSCIngressMapping", New Object() {vscName, interfaceName}, Me.AddVirtualSCIngressMappingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises AddVirtualSCIngressMappingCompleted with error, cancel and state only, since the
    ''' operation has no output.
    ''' </summary>
    Private Sub OnAddVirtualSCIngressMappingOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddVirtualSCIngressMappingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Subscribers must check Error themselves, because nothing is thrown on this path.
            RaiseEvent AddVirtualSCIngressMappingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteVirtualSCIngressMapping", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteVirtualSCIngressMapping(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal interfaceName As String)
        ' Same request shape as the add operation: the virtual SC name, then the interface whose
        ' ingress mapping is removed.
        Me.Invoke("DeleteVirtualSCIngressMapping", New Object() {vscName, interfaceName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteVirtualSCIngressMapping(ByVal vscName As String, ByVal interfaceName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start. Pair it with EndDeleteVirtualSCIngressMapping.
        Return Me.BeginInvoke("DeleteVirtualSCIngressMapping", New Object() {vscName, interfaceName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteVirtualSCIngressMapping(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the delete finishes and surfaces any error it produced.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteVirtualSCIngressMappingAsync(ByVal vscName As String, ByVal interfaceName As String)
        ' Forwards with no userState.
        Me.DeleteVirtualSCIngressMappingAsync(vscName, interfaceName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteVirtualSCIngressMappingAsync(ByVal vscName As String, ByVal interfaceName As String, ByVal userState As Object)
        ' The delegate is created once and reused.
        If (Me.DeleteVirtualSCIngressMappingOperationCompleted Is Nothing) Then
            Me.DeleteVirtualSCIngressMappingOperationCompleted = AddressOf Me.OnDeleteVirtualSCIngressMappingOperationCompleted
        End If
        ' Queues the delete, and the handler below reports the outcome.
        Me.InvokeAsync("DeleteVirtualSCIngressMapping", New Object() {vscName, interfaceName}, Me.DeleteVirtualSCIngressMappingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the delete completion with no result data.
    ''' </summary>
    Private Sub OnDeleteVirtualSCIngressMappingOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteVirtualSCIngressMappingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error is non-null if the server rejected the delete.
            RaiseEvent DeleteVirtualSCIngressMappingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllVirtualSCIngressMapping"& _ 
        "s", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllVirtualSCIngressMappings(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' Only the virtual SC name is sent, and the server side is asked to drop every ingress
        ' mapping for it.
        Me.Invoke("DeleteAllVirtualSCIngressMappings", New Object() {vscName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllVirtualSCIngressMappings(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous form of the bulk delete, completed by EndDeleteAllVirtualSCIngressMappings.
        Return Me.BeginInvoke("DeleteAllVirtualSCIngressMappings", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllVirtualSCIngressMappings(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows failures, and returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllVirtualSCIngressMappingsAsync(ByVal vscName As String)
        ' Forwards with no userState.
        Me.DeleteAllVirtualSCIngressMappingsAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllVirtualSCIngressMappingsAsync(ByVal vscName As String, ByVal userState As Object)
        ' The callback delegate is created on demand and reused.
        If (Me.DeleteAllVirtualSCIngressMappingsOperationCompleted Is Nothing) Then
            Me.DeleteAllVirtualSCIngressMappingsOperationCompleted = AddressOf Me.OnDeleteAllVirtualSCIngressMappingsOperationCompleted
        End If
        ' Starts the bulk delete, and OnDeleteAllVirtualSCIngressMappingsOperationCompleted
        ' reports the result.
        Me.InvokeAsync("DeleteAllVirtualSCIngressMappings", New Object() {vscName}, Me.DeleteAllVirtualSCIngressMappingsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports bulk delete completion through the shared AsyncCompletedEventArgs type.
    ''' </summary>
    Private Sub OnDeleteAllVirtualSCIngressMappingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllVirtualSCIngressMappingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllVirtualSCIngressMappingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCIngressMapping", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCIngressMapping(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetVirtualSCIngressMappingResponseResult()
        ' The response's result element holds repeated item children. The array and item
        ' attributes on the return type tell the serializer to build the typed array from them.
        Dim results() As Object = Me.Invoke("GetVirtualSCIngressMapping", New Object() {vscName})
        ' The single return value sits at index 0, and the cast only changes its static type from
        ' Object to the array type.
        Return CType(results(0),GetVirtualSCIngressMappingResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCIngressMapping(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking fetch of the ingress mappings, read later with
        ' EndGetVirtualSCIngressMapping.
        Return Me.BeginInvoke("GetVirtualSCIngressMapping", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCIngressMapping(ByVal asyncResult As System.IAsyncResult) As GetVirtualSCIngressMappingResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same cast as the synchronous method. Results taken from EndInvoke have the same layout.
        Return CType(results(0),GetVirtualSCIngressMappingResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCIngressMappingAsync(ByVal vscName As String)
        ' Forwards with a Nothing userState.
        Me.GetVirtualSCIngressMappingAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCIngressMappingAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created on first call and kept.
        If (Me.GetVirtualSCIngressMappingOperationCompleted Is Nothing) Then
            Me.GetVirtualSCIngressMappingOperationCompleted = AddressOf Me.OnGetVirtualSCIngressMappingOperationCompleted
        End If
        ' Starts the fetch, and the mappings arrive through GetVirtualSCIngressMappingCompleted.
        Me.InvokeAsync("GetVirtualSCIngressMapping", New Object() {vscName}, Me.GetVirtualSCIngressMappingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Hands the whole Results array to the dedicated EventArgs type, which holds the mapping array
    ''' at index 0.
    ''' </summary>
    Private Sub OnGetVirtualSCIngressMappingOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCIngressMappingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array is passed even when Error is set, so subscribers should check
            ' Error before using the result.
            RaiseEvent GetVirtualSCIngressMappingCompleted(Me, New GetVirtualSCIngressMappingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCEgressMapping", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCEgressMapping(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal defaultInterface As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal interceptedInterface As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal authenticatedInterface As String)
        ' Sends four strings in a fixed order: name, default, intercepted and authenticated
        ' interface. Swapping two arguments would silently map traffic to the wrong interface,
        ' because all are plain strings.
        Me.Invoke("UpdateVirtualSCEgressMapping", New Object() {vscName, defaultInterface, interceptedInterface, authenticatedInterface})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCEgressMapping(ByVal vscName As String, ByVal defaultInterface As String, ByVal interceptedInterface As String, ByVal authenticatedInterface As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous form with the same four-argument order, completed by
        ' EndUpdateVirtualSCEgressMapping.
        Return Me.BeginInvoke("UpdateVirtualSCEgressMapping", New Object() {vscName, defaultInterface, interceptedInterface, authenticatedInterface}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCEgressMapping(ByVal asyncResult As System.IAsyncResult)
        ' Waits and rethrows any failure. There is no output.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCEgressMappingAsync(ByVal vscName As String, ByVal defaultInterface As String, ByVal interceptedInterface As String, ByVal authenticatedInterface As String)
        ' Forwards all four interface arguments with no userState.
        Me.UpdateVirtualSCEgressMappingAsync(vscName, defaultInterface, interceptedInterface, authenticatedInterface, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCEgressMappingAsync(ByVal vscName As String, ByVal defaultInterface As String, ByVal interceptedInterface As String, ByVal authenticatedInterface As String, ByVal userState As Object)
        ' The delegate is created once and reused.
        If (Me.UpdateVirtualSCEgressMappingOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCEgressMappingOperationCompleted = AddressOf Me.OnUpdateVirtualSCEgressMappingOperationCompleted
        End If
        ' Starts the update, and completion is reported by the handler below.
        Me.InvokeAsync("UpdateVirtualSCEgressMapping", New Object() {vscName, defaultInterface, interceptedInterface, authenticatedInterface}, Me.UpdateVirtualSCEgressMappingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the egress update completion without result data.
    ''' </summary>
    Private Sub OnUpdateVirtualSCEgressMappingOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCEgressMappingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVirtualSCEgressMappingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCEgressMapping", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCEgressMapping(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef interceptedInterface As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef authenticatedInterface As String) As <System.Xml.Serialization.XmlElementAttribute("defaultInterface", IsNullable:=true)> String
        ' One request element goes out, and three values come back.
        Dim results() As Object = Me.Invoke("GetVirtualSCEgressMapping", New Object() {vscName})
        ' The response order is defaultInterface, interceptedInterface, authenticatedInterface. A
        ' three-entry results array therefore puts the intercepted interface at index 1.
        interceptedInterface = CType(results(1),String)
        ' Index 2 is the authenticated interface.
        authenticatedInterface = CType(results(2),String)
        ' Index 0 is the element named defaultInterface in the return attribute.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCEgressMapping(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the egress fetch. The three interface names are read by passing this result to
        ' EndGetVirtualSCEgressMapping.
        Return Me.BeginInvoke("GetVirtualSCEgressMapping", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCEgressMapping(ByVal asyncResult As System.IAsyncResult, ByRef interceptedInterface As String, ByRef authenticatedInterface As String) As String
        ' EndInvoke blocks until the response is in, then yields the same three-entry array as
        ' Invoke.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        interceptedInterface = CType(results(1),String)
        authenticatedInterface = CType(results(2),String)
        ' Mirrors the synchronous mapping: index 0 is returned, and indexes 1 and 2 go to the
        ' ByRef arguments.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCEgressMappingAsync(ByVal vscName As String)
        ' Forwards with no userState.
        Me.GetVirtualSCEgressMappingAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCEgressMappingAsync(ByVal vscName As String, ByVal userState As Object)
        ' The callback delegate is created lazily and cached.
        If (Me.GetVirtualSCEgressMappingOperationCompleted Is Nothing) Then
            Me.GetVirtualSCEgressMappingOperationCompleted = AddressOf Me.OnGetVirtualSCEgressMappingOperationCompleted
        End If
        ' Starts the fetch, and the three values reach subscribers through
        ' GetVirtualSCEgressMappingCompletedEventArgs.
        Me.InvokeAsync("GetVirtualSCEgressMapping", New Object() {vscName}, Me.GetVirtualSCEgressMappingOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCEgressMappingOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCEgressMappingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results keeps the order default, intercepted, authenticated, which the EventArgs
            ' type relies on when reading by index.
            RaiseEvent GetVirtualSCEgressMappingCompleted(Me, New GetVirtualSCEgressMappingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCRealmState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCRealmState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal realmAuthenticationState As EnabledDisabled, ByVal realmAccountingState As EnabledDisabled)
        ' The two EnabledDisabled values carry no nullable attribute, unlike vscName, so the
        ' serializer always writes them as elements. Authentication is sent before accounting.
        Me.Invoke("UpdateVirtualSCRealmState", New Object() {vscName, realmAuthenticationState, realmAccountingState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCRealmState(ByVal vscName As String, ByVal realmAuthenticationState As EnabledDisabled, ByVal realmAccountingState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous form of the realm state update, using the same argument order.
        Return Me.BeginInvoke("UpdateVirtualSCRealmState", New Object() {vscName, realmAuthenticationState, realmAccountingState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCRealmState(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the update and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCRealmStateAsync(ByVal vscName As String, ByVal realmAuthenticationState As EnabledDisabled, ByVal realmAccountingState As EnabledDisabled)
        ' Forwards both states with no userState.
        Me.UpdateVirtualSCRealmStateAsync(vscName, realmAuthenticationState, realmAccountingState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCRealmStateAsync(ByVal vscName As String, ByVal realmAuthenticationState As EnabledDisabled, ByVal realmAccountingState As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created on first use and reused.
        If (Me.UpdateVirtualSCRealmStateOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCRealmStateOperationCompleted = AddressOf Me.OnUpdateVirtualSCRealmStateOperationCompleted
        End If
        ' Queues the update, and the outcome arrives in UpdateVirtualSCRealmStateCompleted.
        Me.InvokeAsync("UpdateVirtualSCRealmState", New Object() {vscName, realmAuthenticationState, realmAccountingState}, Me.UpdateVirtualSCRealmStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reports the realm update with error, cancel flag and state only.
    ''' </summary>
    Private Sub OnUpdateVirtualSCRealmStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCRealmStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVirtualSCRealmStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCRealmState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCRealmState(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef realmAccountingState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("realmAuthenticationState")> EnabledDisabled
        ' Only the name is sent. The response holds realmAuthenticationState first and
        ' realmAccountingState second.
        Dim results() As Object = Me.Invoke("GetVirtualSCRealmState", New Object() {vscName})
        ' Index 1 is the accounting state, delivered through the ByRef argument.
        realmAccountingState = CType(results(1),EnabledDisabled)
        ' Index 0 is the authentication state and becomes the return value. With both enabled,
        ' results holds two entries and each is cast back from Object.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCRealmState(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking fetch. Both states are read in EndGetVirtualSCRealmState.
        Return Me.BeginInvoke("GetVirtualSCRealmState", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCRealmState(ByVal asyncResult As System.IAsyncResult, ByRef realmAccountingState As EnabledDisabled) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        realmAccountingState = CType(results(1),EnabledDisabled)
        ' Same split as the synchronous call: accounting from index 1, authentication returned
        ' from index 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCRealmStateAsync(ByVal vscName As String)
        ' Forwards with no userState.
        Me.GetVirtualSCRealmStateAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCRealmStateAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created once and kept for later calls.
        If (Me.GetVirtualSCRealmStateOperationCompleted Is Nothing) Then
            Me.GetVirtualSCRealmStateOperationCompleted = AddressOf Me.OnGetVirtualSCRealmStateOperationCompleted
        End If
        ' Starts the fetch, and results reach subscribers through
        ' GetVirtualSCRealmStateCompletedEventArgs.
        Me.InvokeAsync("GetVirtualSCRealmState", New Object() {vscName}, Me.GetVirtualSCRealmStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCRealmStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCRealmStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the two-entry Results array, authentication at 0 and accounting at 1, so the
            ' EventArgs type must read the same indexes.
            RaiseEvent GetVirtualSCRealmStateCompleted(Me, New GetVirtualSCRealmStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
