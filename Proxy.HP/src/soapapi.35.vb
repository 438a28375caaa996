' Client-side proxy for SOAP operations that manage IP address filters, MAC address filters, the
' MAC filter mode and MAC-based authentication settings, each keyed by a vscName string.
' Operations appear in up to three styles on the SoapHttpClientProtocol base. A blocking method
' calls Invoke. A Begin/End pair wraps BeginInvoke and EndInvoke. An event-based XxxAsync pair
' calls InvokeAsync, and a private OnXxxOperationCompleted handler then raises the matching
' XxxCompleted event. The operation name string passed to the base methods must match the
' attributed method, because the base class reads that method's serialization settings by name.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Description
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Overloads Sub AddVirtualSCIPFilterAsync(ByVal vscName As String, ByVal ipAddress As String, ByVal ipMask As String, ByVal userState As Object)
        ' The completion delegate is created on the first asynchronous call of this operation. It
        ' is kept in this field and reused by every later call, so no new delegate is allocated
        ' per request.
        If (Me.AddVirtualSCIPFilterOperationCompleted Is Nothing) Then
            Me.AddVirtualSCIPFilterOperationCompleted = AddressOf Me.OnAddVirtualSCIPFilterOperationCompleted
        End If
        ' InvokeAsync returns at once and sends the request in the background. The delegate runs
        ' through the synchronization context captured here, so a call from a UI thread completes
        ' on that thread. A non-Nothing userState must differ from every call still pending on
        ' this instance, or the base class throws ArgumentException; CancelAsync also uses it as
        ' the key.
        Me.InvokeAsync("AddVirtualSCIPFilter", New Object() {vscName, ipAddress, ipMask}, Me.AddVirtualSCIPFilterOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's completion notice into the public event. When no handler is attached,
    ''' the outcome, including any error, is dropped without a trace.
    ''' </summary>
    Private Sub OnAddVirtualSCIPFilterOperationCompleted(ByVal arg As Object)
        ' AddVirtualSCIPFilterCompletedEvent is the backing field Visual Basic creates for the
        ' event, so this test skips building arguments that no subscriber would read.
        If (Not (Me.AddVirtualSCIPFilterCompletedEvent) Is Nothing) Then
            ' The parameter is typed Object to fit the callback shape, but InvokeAsync hands back
            ' an InvokeCompletedEventArgs, which is why the cast holds.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns nothing, so only the error, the cancellation flag and the
            ' caller's state are forwarded. A failed call does not throw here, so subscribers must
            ' inspect Error.
            RaiseEvent AddVirtualSCIPFilterCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCIPFilters", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCIPFilters(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetVirtualSCIPFiltersResponseResult()
        ' Invoke blocks until the reply arrives and throws SoapException for a SOAP fault or
        ' WebException for a transport failure. The array it returns holds the return value in
        ' slot 0, followed by any ByRef values.
        Dim results() As Object = Me.Invoke("GetVirtualSCIPFilters", New Object() {vscName})
        ' Slot 0 holds the item elements read from inside the result wrapper, cast to the typed
        ' array.
        Return CType(results(0),GetVirtualSCIPFiltersResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCIPFilters(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns at once. If callback is given, it runs on a thread-pool thread when the reply is
        ' ready, and asyncState comes back as IAsyncResult.AsyncState.
        Return Me.BeginInvoke("GetVirtualSCIPFilters", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCIPFilters(ByVal asyncResult As System.IAsyncResult) As GetVirtualSCIPFiltersResponseResult()
        ' Must receive the IAsyncResult from BeginGetVirtualSCIPFilters on this same instance. It
        ' waits if the call is still running and rethrows any fault or transport error here, not
        ' in Begin.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unpacks slot 0 exactly as the blocking call does.
        Return CType(results(0),GetVirtualSCIPFiltersResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCIPFiltersAsync(ByVal vscName As String)
        ' Shorthand with Nothing as userState. Such calls skip the unique-state check, but their
        ' completions cannot be told apart or cancelled one by one.
        Me.GetVirtualSCIPFiltersAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCIPFiltersAsync(ByVal vscName As String, ByVal userState As Object)
        If (Me.GetVirtualSCIPFiltersOperationCompleted Is Nothing) Then
            Me.GetVirtualSCIPFiltersOperationCompleted = AddressOf Me.OnGetVirtualSCIPFiltersOperationCompleted
        End If
        ' Sends only vscName; the returned list reaches subscribers through the event arguments,
        ' not through this method.
        Me.InvokeAsync("GetVirtualSCIPFilters", New Object() {vscName}, Me.GetVirtualSCIPFiltersOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs once per finished GetVirtualSCIPFilters request started through InvokeAsync.
    ''' </summary>
    Private Sub OnGetVirtualSCIPFiltersOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCIPFiltersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, this passes the Results array on, so
            ' GetVirtualSCIPFiltersCompletedEventArgs can expose the returned filters.
            RaiseEvent GetVirtualSCIPFiltersCompleted(Me, New GetVirtualSCIPFiltersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteVirtualSCIPFilter", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteVirtualSCIPFilter(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipMask As String)
        ' The array Invoke returns is ignored, so success means only that no exception was raised.
        ' The values must stay in the order vscName, ipAddress, ipMask, because Invoke matches
        ' array positions to parameters.
        Me.Invoke("DeleteVirtualSCIPFilter", New Object() {vscName, ipAddress, ipMask})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteVirtualSCIPFilter(ByVal vscName As String, ByVal ipAddress As String, ByVal ipMask As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same positional argument order as the blocking DeleteVirtualSCIPFilter;
        ' swapping ipAddress and ipMask would send each value under the wrong element.
        Return Me.BeginInvoke("DeleteVirtualSCIPFilter", New Object() {vscName, ipAddress, ipMask}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteVirtualSCIPFilter(ByVal asyncResult As System.IAsyncResult)
        ' Called only to finish the call and surface any error, since the operation has no result.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteVirtualSCIPFilterAsync(ByVal vscName As String, ByVal ipAddress As String, ByVal ipMask As String)
        ' Shorthand that supplies Nothing as userState.
        Me.DeleteVirtualSCIPFilterAsync(vscName, ipAddress, ipMask, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteVirtualSCIPFilterAsync(ByVal vscName As String, ByVal ipAddress As String, ByVal ipMask As String, ByVal userState As Object)
        ' The delegate is cached per operation, so the delete and add operations never share a
        ' completion handler.
        If (Me.DeleteVirtualSCIPFilterOperationCompleted Is Nothing) Then
            Me.DeleteVirtualSCIPFilterOperationCompleted = AddressOf Me.OnDeleteVirtualSCIPFilterOperationCompleted
        End If
        ' Completion goes through OnDeleteVirtualSCIPFilterOperationCompleted, and the outcome is
        ' visible only to DeleteVirtualSCIPFilterCompleted subscribers.
        Me.InvokeAsync("DeleteVirtualSCIPFilter", New Object() {vscName, ipAddress, ipMask}, Me.DeleteVirtualSCIPFilterOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteVirtualSCIPFilterOperationCompleted(ByVal arg As Object)
        ' No subscriber means the outcome is discarded.
        If (Not (Me.DeleteVirtualSCIPFilterCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and state are forwarded, because the operation returns
            ' nothing.
            RaiseEvent DeleteVirtualSCIPFilterCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllVirtualSCIPFilters", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllVirtualSCIPFilters(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' vscName is marked IsNullable, so passing Nothing sends an element flagged xsi:nil rather
        ' than leaving the element out.
        Me.Invoke("DeleteAllVirtualSCIPFilters", New Object() {vscName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllVirtualSCIPFilters(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Takes the same single argument as the blocking form, plus the callback and state.
        Return Me.BeginInvoke("DeleteAllVirtualSCIPFilters", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllVirtualSCIPFilters(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows here any failure of the call started by BeginDeleteAllVirtualSCIPFilters.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllVirtualSCIPFiltersAsync(ByVal vscName As String)
        ' Shorthand that supplies Nothing as userState.
        Me.DeleteAllVirtualSCIPFiltersAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllVirtualSCIPFiltersAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created once, then reused by later calls of this operation.
        If (Me.DeleteAllVirtualSCIPFiltersOperationCompleted Is Nothing) Then
            Me.DeleteAllVirtualSCIPFiltersOperationCompleted = AddressOf Me.OnDeleteAllVirtualSCIPFiltersOperationCompleted
        End If
        ' A repeated non-Nothing userState still pending on this instance is rejected by the base
        ' class.
        Me.InvokeAsync("DeleteAllVirtualSCIPFilters", New Object() {vscName}, Me.DeleteAllVirtualSCIPFiltersOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllVirtualSCIPFiltersOperationCompleted(ByVal arg As Object)
        ' Raises DeleteAllVirtualSCIPFiltersCompleted only when a handler is attached.
        If (Not (Me.DeleteAllVirtualSCIPFiltersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Failures arrive in Error rather than as an exception.
            RaiseEvent DeleteAllVirtualSCIPFiltersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCMACFiltersMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCMACFiltersMode(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled, ByVal allow As AllowBlock)
        ' The two enum arguments are value types without IsNullable, so they are serialized as
        ' elements on every call; only vscName can go out as nil. Order must stay vscName, state,
        ' allow.
        Me.Invoke("UpdateVirtualSCMACFiltersMode", New Object() {vscName, state, allow})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCMACFiltersMode(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal allow As AllowBlock, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The enum values are boxed into the argument array in the same order as the blocking
        ' form.
        Return Me.BeginInvoke("UpdateVirtualSCMACFiltersMode", New Object() {vscName, state, allow}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCMACFiltersMode(ByVal asyncResult As System.IAsyncResult)
        ' Ends the call and rethrows any failure; there is no result.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCMACFiltersModeAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal allow As AllowBlock)
        ' Shorthand that supplies Nothing as userState.
        Me.UpdateVirtualSCMACFiltersModeAsync(vscName, state, allow, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCMACFiltersModeAsync(ByVal vscName As String, ByVal state As EnabledDisabled, ByVal allow As AllowBlock, ByVal userState As Object)
        ' The delegate is created on the first call and reused afterwards.
        If (Me.UpdateVirtualSCMACFiltersModeOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCMACFiltersModeOperationCompleted = AddressOf Me.OnUpdateVirtualSCMACFiltersModeOperationCompleted
        End If
        ' The result is reported through UpdateVirtualSCMACFiltersModeCompleted.
        Me.InvokeAsync("UpdateVirtualSCMACFiltersMode", New Object() {vscName, state, allow}, Me.UpdateVirtualSCMACFiltersModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVirtualSCMACFiltersModeOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached.
        If (Not (Me.UpdateVirtualSCMACFiltersModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A void operation, so only error, cancellation and state are passed on.
            RaiseEvent UpdateVirtualSCMACFiltersModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCMACFiltersMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCMACFiltersMode(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef allow As AllowBlock) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The request carries only vscName. The allow parameter is output only and is never sent,
        ' while the reply carries two values.
        Dim results() As Object = Me.Invoke("GetVirtualSCMACFiltersMode", New Object() {vscName})
        ' Slot 1 holds the value for the ByRef allow parameter. Whatever the caller passed in
        ' allow is overwritten.
        allow = CType(results(1),AllowBlock)
        ' Slot 0 is the return value, which the reply carries under the state element name.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCMACFiltersMode(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Takes no allow argument, because that output-only value is returned by
        ' EndGetVirtualSCMACFiltersMode instead.
        Return Me.BeginInvoke("GetVirtualSCMACFiltersMode", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCMACFiltersMode(ByVal asyncResult As System.IAsyncResult, ByRef allow As AllowBlock) As EnabledDisabled
        ' Must receive the IAsyncResult from BeginGetVirtualSCMACFiltersMode, and rethrows any
        ' failure.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Slot 1 is written back through the ByRef parameter, just as in the blocking call.
        allow = CType(results(1),AllowBlock)
        ' Slot 0 is the returned state.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCMACFiltersModeAsync(ByVal vscName As String)
        ' Shorthand that supplies Nothing as userState.
        Me.GetVirtualSCMACFiltersModeAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCMACFiltersModeAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created on the first call and reused afterwards.
        If (Me.GetVirtualSCMACFiltersModeOperationCompleted Is Nothing) Then
            Me.GetVirtualSCMACFiltersModeOperationCompleted = AddressOf Me.OnGetVirtualSCMACFiltersModeOperationCompleted
        End If
        ' Both output values come back to subscribers inside the event arguments.
        Me.InvokeAsync("GetVirtualSCMACFiltersMode", New Object() {vscName}, Me.GetVirtualSCMACFiltersModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCMACFiltersModeOperationCompleted(ByVal arg As Object)
        ' Skips the work when no handler is attached.
        If (Not (Me.GetVirtualSCMACFiltersModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the whole Results array, holding both state and allow, to
            ' GetVirtualSCMACFiltersModeCompletedEventArgs.
            RaiseEvent GetVirtualSCMACFiltersModeCompleted(Me, New GetVirtualSCMACFiltersModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddVirtualSCMACFilter", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddVirtualSCMACFilter(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddr As String)
        ' Values must stay in the order vscName, macAddr. Either string may be Nothing, which is
        ' sent as a nil element.
        Me.Invoke("AddVirtualSCMACFilter", New Object() {vscName, macAddr})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddVirtualSCMACFilter(ByVal vscName As String, ByVal macAddr As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same positional arguments as the blocking form.
        Return Me.BeginInvoke("AddVirtualSCMACFilter", New Object() {vscName, macAddr}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddVirtualSCMACFilter(ByVal asyncResult As System.IAsyncResult)
        ' Ends the call and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddVirtualSCMACFilterAsync(ByVal vscName As String, ByVal macAddr As String)
        ' Shorthand that supplies Nothing as userState.
        Me.AddVirtualSCMACFilterAsync(vscName, macAddr, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddVirtualSCMACFilterAsync(ByVal vscName As String, ByVal macAddr As String, ByVal userState As Object)
        ' The delegate is created on the first call and reused afterwards.
        If (Me.AddVirtualSCMACFilterOperationCompleted Is Nothing) Then
            Me.AddVirtualSCMACFilterOperationCompleted = AddressOf Me.OnAddVirtualSCMACFilterOperationCompleted
        End If
        ' Completion is reported through AddVirtualSCMACFilterCompleted.
        Me.InvokeAsync("AddVirtualSCMACFilter", New Object() {vscName, macAddr}, Me.AddVirtualSCMACFilterOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddVirtualSCMACFilterOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached.
        If (Not (Me.AddVirtualSCMACFilterCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and state are forwarded.
            RaiseEvent AddVirtualSCMACFilterCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCMACFilters", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCMACFilters(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetVirtualSCMACFiltersResponseResult()
        ' Works like GetVirtualSCIPFilters but reads the MAC filter list.
        Dim results() As Object = Me.Invoke("GetVirtualSCMACFilters", New Object() {vscName})
        ' Slot 0 holds the item elements from inside the result wrapper.
        Return CType(results(0),GetVirtualSCMACFiltersResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCMACFilters(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns immediately; the reply is collected with EndGetVirtualSCMACFilters.
        Return Me.BeginInvoke("GetVirtualSCMACFilters", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCMACFilters(ByVal asyncResult As System.IAsyncResult) As GetVirtualSCMACFiltersResponseResult()
        ' Waits if the call is still running and rethrows any error.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same slot 0 cast as the blocking form.
        Return CType(results(0),GetVirtualSCMACFiltersResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCMACFiltersAsync(ByVal vscName As String)
        ' Shorthand that supplies Nothing as userState.
        Me.GetVirtualSCMACFiltersAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCMACFiltersAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created on the first call and reused afterwards.
        If (Me.GetVirtualSCMACFiltersOperationCompleted Is Nothing) Then
            Me.GetVirtualSCMACFiltersOperationCompleted = AddressOf Me.OnGetVirtualSCMACFiltersOperationCompleted
        End If
        ' The filter list reaches subscribers through the event arguments.
        Me.InvokeAsync("GetVirtualSCMACFilters", New Object() {vscName}, Me.GetVirtualSCMACFiltersOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCMACFiltersOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached.
        If (Not (Me.GetVirtualSCMACFiltersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results on, so the typed event arguments can expose the MAC filter array.
            RaiseEvent GetVirtualSCMACFiltersCompleted(Me, New GetVirtualSCMACFiltersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteVirtualSCMACFilter", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteVirtualSCMACFilter(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddr As String)
        ' Values must stay in the order vscName, macAddr. There is no result, so success means no
        ' exception was raised.
        Me.Invoke("DeleteVirtualSCMACFilter", New Object() {vscName, macAddr})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteVirtualSCMACFilter(ByVal vscName As String, ByVal macAddr As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same positional arguments as the blocking form.
        Return Me.BeginInvoke("DeleteVirtualSCMACFilter", New Object() {vscName, macAddr}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteVirtualSCMACFilter(ByVal asyncResult As System.IAsyncResult)
        ' Ends the call and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteVirtualSCMACFilterAsync(ByVal vscName As String, ByVal macAddr As String)
        ' Shorthand that supplies Nothing as userState.
        Me.DeleteVirtualSCMACFilterAsync(vscName, macAddr, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteVirtualSCMACFilterAsync(ByVal vscName As String, ByVal macAddr As String, ByVal userState As Object)
        ' The delegate is created on the first call and reused afterwards.
        If (Me.DeleteVirtualSCMACFilterOperationCompleted Is Nothing) Then
            Me.DeleteVirtualSCMACFilterOperationCompleted = AddressOf Me.OnDeleteVirtualSCMACFilterOperationCompleted
        End If
        ' Completion is reported through DeleteVirtualSCMACFilterCompleted.
        Me.InvokeAsync("DeleteVirtualSCMACFilter", New Object() {vscName, macAddr}, Me.DeleteVirtualSCMACFilterOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteVirtualSCMACFilterOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached.
        If (Not (Me.DeleteVirtualSCMACFilterCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and state are forwarded.
            RaiseEvent DeleteVirtualSCMACFilterCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllVirtualSCMACFilters", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllVirtualSCMACFilters(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String)
        ' Sends only vscName; a Nothing value goes out as a nil element.
        Me.Invoke("DeleteAllVirtualSCMACFilters", New Object() {vscName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllVirtualSCMACFilters(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns immediately; the call is finished with EndDeleteAllVirtualSCMACFilters.
        Return Me.BeginInvoke("DeleteAllVirtualSCMACFilters", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllVirtualSCMACFilters(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllVirtualSCMACFiltersAsync(ByVal vscName As String)
        ' Shorthand that supplies Nothing as userState.
        Me.DeleteAllVirtualSCMACFiltersAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllVirtualSCMACFiltersAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created on the first call and reused afterwards.
        If (Me.DeleteAllVirtualSCMACFiltersOperationCompleted Is Nothing) Then
            Me.DeleteAllVirtualSCMACFiltersOperationCompleted = AddressOf Me.OnDeleteAllVirtualSCMACFiltersOperationCompleted
        End If
        ' Completion is reported through DeleteAllVirtualSCMACFiltersCompleted.
        Me.InvokeAsync("DeleteAllVirtualSCMACFilters", New Object() {vscName}, Me.DeleteAllVirtualSCMACFiltersOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllVirtualSCMACFiltersOperationCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached.
        If (Not (Me.DeleteAllVirtualSCMACFiltersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and state are forwarded.
            RaiseEvent DeleteAllVirtualSCMACFiltersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCMACBasedAuth", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCMACBasedAuth(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal state As EnabledDisabled, ByVal localAuthState As EnabledDisabled, ByVal radiusAuthState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal authenticationRadiusName As String, ByVal radiusAccountingState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal accountingRadiusName As String)
        ' The seven values are serialized by position and must keep this exact order. The four
        ' EnabledDisabled settings are sent on every call, while the three strings, vscName and
        ' the two RADIUS names, may go out as nil elements when Nothing.
        Me.Invoke("UpdateVirtualSCMACBasedAuth", New Object() {vscName, state, localAuthState, radiusAuthState, authenticationRadiusName, radiusAccountingState, accountingRadiusName})
    End Sub
    
End Class
