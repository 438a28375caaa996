' Sends requests to a remote SOAP service, using document/literal wrapped messages. Its operations
' read and update settings, add and delete static mappings, and force an authentication, while the
' SoapHttpClientProtocol base class handles serialization and transport. Each remote operation is
' offered four ways: a blocking method that calls Invoke, a Begin/End pair built on IAsyncResult,
' and Async overloads that call InvokeAsync and report back through a Completed event. Blocking
' and End methods unpack the returned object array: slot 0 holds the declared return value, and
' later slots fill the ByRef parameters in declaration order. Each operation's completion callback
' delegate lives in an instance field. It is created on first Async use and then shared by every
' later asynchronous call of that operation on the same instance.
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
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateClientStationSecurity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateClientStationSecurity(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal allowAccessRADIUSDownState As EnabledDisabled, ByVal interval As Integer, ByVal nbOfRetry As Integer)
        ' Invoke serializes the array in this exact order against this method's parameter list, so
        ' the array order must match the signature. A SOAP fault reply surfaces here as a thrown
        ' exception, and the empty result array is ignored because the operation returns nothing.
        Me.Invoke("UpdateClientStationSecurity", New Object() {vscName, allowAccessRADIUSDownState, interval, nbOfRetry})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateClientStationSecurity(ByVal vscName As String, ByVal allowAccessRADIUSDownState As EnabledDisabled, ByVal interval As Integer, ByVal nbOfRetry As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. Only the operation name is passed, so the SOAP
        ' action, namespaces and the IsNullable setting on vscName come from the blocking method's
        ' attributes, not from this signature.
        Return Me.BeginInvoke("UpdateClientStationSecurity", New Object() {vscName, allowAccessRADIUSDownState, interval, nbOfRetry}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateClientStationSecurity(ByVal asyncResult As System.IAsyncResult)
        ' Waits if the request is still running. It rethrows any transport or SOAP fault, so
        ' callers of BeginUpdateClientStationSecurity must call this to learn whether the update
        ' failed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateClientStationSecurityAsync(ByVal vscName As String, ByVal allowAccessRADIUSDownState As EnabledDisabled, ByVal interval As Integer, ByVal nbOfRetry As Integer)
        ' A userState of Nothing still works, but that call then cannot be told apart from others
        ' in the Completed handler or targeted by CancelAsync.
        Me.UpdateClientStationSecurityAsync(vscName, allowAccessRADIUSDownState, interval, nbOfRetry, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateClientStationSecurityAsync(ByVal vscName As String, ByVal allowAccessRADIUSDownState As EnabledDisabled, ByVal interval As Integer, ByVal nbOfRetry As Integer, ByVal userState As Object)
        ' Lazily builds the callback once per instance, so repeated async calls reuse one delegate
        ' instead of allocating a new one each time.
        If (Me.UpdateClientStationSecurityOperationCompleted Is Nothing) Then
            Me.UpdateClientStationSecurityOperationCompleted = AddressOf Me.OnUpdateClientStationSecurityOperationCompleted
        End If
        ' Returns immediately. The delegate is invoked with an InvokeCompletedEventArgs when the
        ' reply, fault or cancellation arrives, and userState travels through unchanged.
        Me.InvokeAsync("UpdateClientStationSecurity", New Object() {vscName, allowAccessRADIUSDownState, interval, nbOfRetry}, Me.UpdateClientStationSecurityOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateClientStationSecurityOperationCompleted(ByVal arg As Object)
        ' Reads the event's hidden backing field so the event-args object is only built when at
        ' least one handler is attached; with no subscribers the completion is silently dropped.
        If (Not (Me.UpdateClientStationSecurityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs is enough because this operation has no results.
            ' Handlers must check Error and Cancelled themselves, since nothing is thrown on this
            ' path.
            RaiseEvent UpdateClientStationSecurityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetClientStationSecurity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetClientStationSecurity(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef interval As Integer, ByRef nbOfRetry As Integer) As <System.Xml.Serialization.XmlElementAttribute("allowAccessRADIUSDownState")> EnabledDisabled
        ' The single vscName value is the only input; the three outputs all come back in one
        ' array. For example, a reply {Enabled value, 30, 3} gives the return value 30 for
        ' interval and 3 for nbOfRetry.
        Dim results() As Object = Me.Invoke("GetClientStationSecurity", New Object() {vscName})
        ' The ByRef parameters are written only after Invoke returns successfully; if Invoke
        ' throws, interval and nbOfRetry keep the caller's original values.
        interval = CType(results(1),Integer)
        nbOfRetry = CType(results(2),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetClientStationSecurity(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Outputs are not collected here; they are read back by EndGetClientStationSecurity from
        ' the same IAsyncResult.
        Return Me.BeginInvoke("GetClientStationSecurity", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetClientStationSecurity(ByVal asyncResult As System.IAsyncResult, ByRef interval As Integer, ByRef nbOfRetry As Integer) As EnabledDisabled
        ' Uses the same slot layout as the blocking GetClientStationSecurity, so both methods must
        ' change together if the reply shape changes.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        interval = CType(results(1),Integer)
        nbOfRetry = CType(results(2),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetClientStationSecurityAsync(ByVal vscName As String)
        ' Forwards with no userState, so the call cannot be singled out later by CancelAsync.
        Me.GetClientStationSecurityAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetClientStationSecurityAsync(ByVal vscName As String, ByVal userState As Object)
        ' Same lazy, per-instance delegate creation as the other Async operations; the field is
        ' shared by all concurrent GetClientStationSecurityAsync calls.
        If (Me.GetClientStationSecurityOperationCompleted Is Nothing) Then
            Me.GetClientStationSecurityOperationCompleted = AddressOf Me.OnGetClientStationSecurityOperationCompleted
        End If
        ' Only vscName is sent; interval and nbOfRetry are outputs and reach the handler inside
        ' the event args, not through ByRef parameters.
        Me.InvokeAsync("GetClientStationSecurity", New Object() {vscName}, Me.GetClientStationSecurityOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetClientStationSecurityOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetClientStationSecurityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' invokeArgs.Results carries the same three-slot array as the blocking call, and
            ' GetClientStationSecurityCompletedEventArgs exposes it to handlers.
            RaiseEvent GetClientStationSecurityCompleted(Me, New GetClientStationSecurityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteForceSecurityAuth", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteForceSecurityAuth()
        ' An upper bound of -1 creates a zero-length array, which is how a call with no parameters
        ' is expressed to Invoke.
        Me.Invoke("ExecuteForceSecurityAuth", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginExecuteForceSecurityAuth(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Pair with EndExecuteForceSecurityAuth to observe completion and any fault.
        Return Me.BeginInvoke("ExecuteForceSecurityAuth", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndExecuteForceSecurityAuth(ByVal asyncResult As System.IAsyncResult)
        ' There is no result to return, but this still rethrows a failure from the remote call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteForceSecurityAuthAsync()
        ' Passes Nothing as userState to the full overload.
        Me.ExecuteForceSecurityAuthAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteForceSecurityAuthAsync(ByVal userState As Object)
        ' The delegate is created on first use and kept for later ExecuteForceSecurityAuthAsync
        ' calls on this instance.
        If (Me.ExecuteForceSecurityAuthOperationCompleted Is Nothing) Then
            Me.ExecuteForceSecurityAuthOperationCompleted = AddressOf Me.OnExecuteForceSecurityAuthOperationCompleted
        End If
        ' Empty parameter array, as in the blocking call; completion is reported through
        ' OnExecuteForceSecurityAuthOperationCompleted.
        Me.InvokeAsync("ExecuteForceSecurityAuth", New Object(-1) {}, Me.ExecuteForceSecurityAuthOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecuteForceSecurityAuthOperationCompleted(ByVal arg As Object)
        ' Skips event construction when nobody is subscribed.
        If (Not (Me.ExecuteForceSecurityAuthCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the error, cancellation flag and userState are forwarded, because the operation
            ' returns nothing.
            RaiseEvent ExecuteForceSecurityAuthCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLastAuthenticatedTime", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLastAuthenticatedTime() As <System.Xml.Serialization.XmlElementAttribute("authenticatedTime", IsNullable:=true)> String
        ' One result slot is expected. Because the return element is nullable, an xsi:nil reply
        ' arrives as Nothing and is returned as such, so callers must handle a missing time.
        Dim results() As Object = Me.Invoke("GetLastAuthenticatedTime", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLastAuthenticatedTime(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The string result is read later by EndGetLastAuthenticatedTime.
        Return Me.BeginInvoke("GetLastAuthenticatedTime", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLastAuthenticatedTime(ByVal asyncResult As System.IAsyncResult) As String
        ' The same single-slot unpacking as the blocking call; an error stored in asyncResult is
        ' thrown here instead of being returned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLastAuthenticatedTimeAsync()
        ' Forwards with Nothing as userState.
        Me.GetLastAuthenticatedTimeAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLastAuthenticatedTimeAsync(ByVal userState As Object)
        ' The completion delegate is built on first use and reused afterwards.
        If (Me.GetLastAuthenticatedTimeOperationCompleted Is Nothing) Then
            Me.GetLastAuthenticatedTimeOperationCompleted = AddressOf Me.OnGetLastAuthenticatedTimeOperationCompleted
        End If
        ' The result reaches handlers through GetLastAuthenticatedTimeCompletedEventArgs rather
        ' than as a return value.
        Me.InvokeAsync("GetLastAuthenticatedTime", New Object(-1) {}, Me.GetLastAuthenticatedTimeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLastAuthenticatedTimeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLastAuthenticatedTimeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array along, so the string stays in slot 0 for the event-args
            ' wrapper.
            RaiseEvent GetLastAuthenticatedTimeCompleted(Me, New GetLastAuthenticatedTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddNATStaticMapping", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddNATStaticMapping(ByVal portNb As Integer, ByVal protocol As Protocol, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal translatedIPAddress As String, ByVal translatedPortNb As Integer)
        ' Four values are sent in signature order: portNb, protocol, translatedIPAddress,
        ' translatedPortNb. Reordering them here would send values under the wrong element names.
        Me.Invoke("AddNATStaticMapping", New Object() {portNb, protocol, translatedIPAddress, translatedPortNb})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddNATStaticMapping(ByVal portNb As Integer, ByVal protocol As Protocol, ByVal translatedIPAddress As String, ByVal translatedPortNb As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Carries the same four values as the blocking call; completion is observed through
        ' EndAddNATStaticMapping.
        Return Me.BeginInvoke("AddNATStaticMapping", New Object() {portNb, protocol, translatedIPAddress, translatedPortNb}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddNATStaticMapping(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows a server fault, so a rejected mapping only becomes visible here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddNATStaticMappingAsync(ByVal portNb As Integer, ByVal protocol As Protocol, ByVal translatedIPAddress As String, ByVal translatedPortNb As Integer)
        ' Forwards with no userState.
        Me.AddNATStaticMappingAsync(portNb, protocol, translatedIPAddress, translatedPortNb, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddNATStaticMappingAsync(ByVal portNb As Integer, ByVal protocol As Protocol, ByVal translatedIPAddress As String, ByVal translatedPortNb As Integer, ByVal userState As Object)
        ' The delegate is created on first use and shared by every AddNATStaticMappingAsync call
        ' on this instance.
        If (Me.AddNATStaticMappingOperationCompleted Is Nothing) Then
            Me.AddNATStaticMappingOperationCompleted = AddressOf Me.OnAddNATStaticMappingOperationCompleted
        End If
        ' Returns before the server has processed the mapping; success or failure arrives through
        ' AddNATStaticMappingCompleted.
        Me.InvokeAsync("AddNATStaticMapping", New Object() {portNb, protocol, translatedIPAddress, translatedPortNb}, Me.AddNATStaticMappingOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddNATStaticMappingOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddNATStaticMappingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result data, so only Error, Cancelled and UserState reach the handler.
            RaiseEvent AddNATStaticMappingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteNATStaticMapping", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteNATStaticMapping(ByVal portNb As Integer, ByVal protocol As Protocol)
        ' A mapping is identified by the pair portNb and protocol, the same pair used to create
        ' and read one.
        Me.Invoke("DeleteNATStaticMapping", New Object() {portNb, protocol})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteNATStaticMapping(ByVal portNb As Integer, ByVal protocol As Protocol, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Pair with EndDeleteNATStaticMapping to learn whether the deletion succeeded.
        Return Me.BeginInvoke("DeleteNATStaticMapping", New Object() {portNb, protocol}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteNATStaticMapping(ByVal asyncResult As System.IAsyncResult)
        ' Throws if the remote deletion failed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteNATStaticMappingAsync(ByVal portNb As Integer, ByVal protocol As Protocol)
        ' Forwards with Nothing as userState.
        Me.DeleteNATStaticMappingAsync(portNb, protocol, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteNATStaticMappingAsync(ByVal portNb As Integer, ByVal protocol As Protocol, ByVal userState As Object)
        ' Lazy one-time creation of the completion delegate.
        If (Me.DeleteNATStaticMappingOperationCompleted Is Nothing) Then
            Me.DeleteNATStaticMappingOperationCompleted = AddressOf Me.OnDeleteNATStaticMappingOperationCompleted
        End If
        ' Sends the same two-value key as the blocking DeleteNATStaticMapping.
        Me.InvokeAsync("DeleteNATStaticMapping", New Object() {portNb, protocol}, Me.DeleteNATStaticMappingOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteNATStaticMappingOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteNATStaticMappingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only completion status, since deletion returns nothing.
            RaiseEvent DeleteNATStaticMappingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllNATStaticMappings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllNATStaticMappings()
        ' Takes no key, unlike DeleteNATStaticMapping, so the request carries an empty parameter
        ' array.
        Me.Invoke("DeleteAllNATStaticMappings", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllNATStaticMappings(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Completion and any fault are observed through EndDeleteAllNATStaticMappings.
        Return Me.BeginInvoke("DeleteAllNATStaticMappings", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllNATStaticMappings(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows a failure from the remote call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllNATStaticMappingsAsync()
        ' Forwards with Nothing as userState.
        Me.DeleteAllNATStaticMappingsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllNATStaticMappingsAsync(ByVal userState As Object)
        ' Creates the completion delegate only on first use.
        If (Me.DeleteAllNATStaticMappingsOperationCompleted Is Nothing) Then
            Me.DeleteAllNATStaticMappingsOperationCompleted = AddressOf Me.OnDeleteAllNATStaticMappingsOperationCompleted
        End If
        ' Sends no parameters; the outcome arrives through DeleteAllNATStaticMappingsCompleted.
        Me.InvokeAsync("DeleteAllNATStaticMappings", New Object(-1) {}, Me.DeleteAllNATStaticMappingsOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllNATStaticMappingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllNATStaticMappingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only status fields are forwarded, since there are no results.
            RaiseEvent DeleteAllNATStaticMappingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetNATStaticMappingList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetNATStaticMappingList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetNATStaticMappingListResponseResult()
        ' The reply is a wrapped list: a "result" element whose "item" children become the array
        ' elements, all deserialized into slot 0.
        Dim results() As Object = Me.Invoke("GetNATStaticMappingList", New Object(-1) {})
        Return CType(results(0),GetNATStaticMappingListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetNATStaticMappingList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array is read later by EndGetNATStaticMappingList.
        Return Me.BeginInvoke("GetNATStaticMappingList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetNATStaticMappingList(ByVal asyncResult As System.IAsyncResult) As GetNATStaticMappingListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A cast of slot 0 to the element array type; it fails if the reply deserializes to
        ' another type.
        Return CType(results(0),GetNATStaticMappingListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetNATStaticMappingListAsync()
        ' Forwards with no userState.
        Me.GetNATStaticMappingListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetNATStaticMappingListAsync(ByVal userState As Object)
        ' The delegate is created on first use and reused afterwards.
        If (Me.GetNATStaticMappingListOperationCompleted Is Nothing) Then
            Me.GetNATStaticMappingListOperationCompleted = AddressOf Me.OnGetNATStaticMappingListOperationCompleted
        End If
        ' The list reaches handlers through GetNATStaticMappingListCompletedEventArgs.
        Me.InvokeAsync("GetNATStaticMappingList", New Object(-1) {}, Me.GetNATStaticMappingListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetNATStaticMappingListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetNATStaticMappingListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array is handed to the wrapper unchanged, with the list in slot 0.
            RaiseEvent GetNATStaticMappingListCompleted(Me, New GetNATStaticMappingListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetNATStaticMapping", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetNATStaticMapping(ByVal portNb As Integer, ByVal protocol As Protocol, ByRef translatedPortNb As Integer) As <System.Xml.Serialization.XmlElementAttribute("translatedIPAddress", IsNullable:=true)> String
        ' The portNb and protocol key is sent. The reply puts translatedIPAddress in slot 0 and
        ' translatedPortNb in slot 1, matching the return value and then the ByRef parameter.
        Dim results() As Object = Me.Invoke("GetNATStaticMapping", New Object() {portNb, protocol})
        ' translatedPortNb is assigned only after a successful Invoke. A reply such as {address,
        ' 8080} sets it to 8080 and returns the address.
        translatedPortNb = CType(results(1),Integer)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetNATStaticMapping(ByVal portNb As Integer, ByVal protocol As Protocol, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only the key; the outputs are read back by EndGetNATStaticMapping.
        Return Me.BeginInvoke("GetNATStaticMapping", New Object() {portNb, protocol}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetNATStaticMapping(ByVal asyncResult As System.IAsyncResult, ByRef translatedPortNb As Integer) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same slot order as the blocking GetNATStaticMapping: slot 1 to the ByRef port,
        ' slot 0 as the returned address.
        translatedPortNb = CType(results(1),Integer)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetNATStaticMappingAsync(ByVal portNb As Integer, ByVal protocol As Protocol)
        ' Forwards with Nothing as userState.
        Me.GetNATStaticMappingAsync(portNb, protocol, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetNATStaticMappingAsync(ByVal portNb As Integer, ByVal protocol As Protocol, ByVal userState As Object)
        ' The completion delegate is created once per instance.
        If (Me.GetNATStaticMappingOperationCompleted Is Nothing) Then
            Me.GetNATStaticMappingOperationCompleted = AddressOf Me.OnGetNATStaticMappingOperationCompleted
        End If
        ' The two outputs arrive inside GetNATStaticMappingCompletedEventArgs, not through ByRef
        ' parameters.
        Me.InvokeAsync("GetNATStaticMapping", New Object() {portNb, protocol}, Me.GetNATStaticMappingOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetNATStaticMappingOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetNATStaticMappingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results keeps the address in slot 0 and the port in slot 1 for the event-args
            ' wrapper.
            RaiseEvent GetNATStaticMappingCompleted(Me, New GetNATStaticMappingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateFirewallMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateFirewallMode(ByVal firewallMode As FirewallMode, ByVal firewallLevel As FirewallPresetLevel)
        ' The mode and preset level are sent together in one request, in signature order.
        Me.Invoke("UpdateFirewallMode", New Object() {firewallMode, firewallLevel})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateFirewallMode(ByVal firewallMode As FirewallMode, ByVal firewallLevel As FirewallPresetLevel, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Pair with EndUpdateFirewallMode to observe completion and faults.
        Return Me.BeginInvoke("UpdateFirewallMode", New Object() {firewallMode, firewallLevel}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateFirewallMode(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateFirewallModeAsync(ByVal firewallMode As FirewallMode, ByVal firewallLevel As FirewallPresetLevel)
        ' Forwards with no userState.
        Me.UpdateFirewallModeAsync(firewallMode, firewallLevel, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateFirewallModeAsync(ByVal firewallMode As FirewallMode, ByVal firewallLevel As FirewallPresetLevel, ByVal userState As Object)
        ' Lazy one-time delegate creation, shared by all UpdateFirewallModeAsync calls on this
        ' instance.
        If (Me.UpdateFirewallModeOperationCompleted Is Nothing) Then
            Me.UpdateFirewallModeOperationCompleted = AddressOf Me.OnUpdateFirewallModeOperationCompleted
        End If
        ' Returns at once; the result is reported through UpdateFirewallModeCompleted.
        Me.InvokeAsync("UpdateFirewallMode", New Object() {firewallMode, firewallLevel}, Me.UpdateFirewallModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateFirewallModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateFirewallModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only status is forwarded, since the update returns nothing.
            RaiseEvent UpdateFirewallModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetFirewallMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetFirewallMode(ByRef firewallLevel As FirewallPresetLevel) As <System.Xml.Serialization.XmlElementAttribute("firewallMode")> FirewallMode
        ' There are no inputs. The reply holds the mode in slot 0 and the preset level in slot 1.
        Dim results() As Object = Me.Invoke("GetFirewallMode", New Object(-1) {})
        ' The ByRef level is set only when Invoke succeeds; on a fault the caller's value is left
        ' untouched.
        firewallLevel = CType(results(1),FirewallPresetLevel)
        Return CType(results(0),FirewallMode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetFirewallMode(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The mode and level are read back by EndGetFirewallMode.
        Return Me.BeginInvoke("GetFirewallMode", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetFirewallMode(ByVal asyncResult As System.IAsyncResult, ByRef firewallLevel As FirewallPresetLevel) As FirewallMode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Follows the blocking GetFirewallMode slot layout: slot 1 to the level, slot 0 as the
        ' returned mode.
        firewallLevel = CType(results(1),FirewallPresetLevel)
        Return CType(results(0),FirewallMode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetFirewallModeAsync()
        ' Forwards with Nothing as userState.
        Me.GetFirewallModeAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetFirewallModeAsync(ByVal userState As Object)
        ' The completion delegate is built on first use and reused for later GetFirewallModeAsync
        ' calls.
        If (Me.GetFirewallModeOperationCompleted Is Nothing) Then
            Me.GetFirewallModeOperationCompleted = AddressOf Me.OnGetFirewallModeOperationCompleted
        End If
        ' Sends an empty parameter array; the mode and level reach handlers through the callback
        ' held in GetFirewallModeOperationCompleted.
        Me.InvokeAsync("GetFirewallMode", New Object(-1) {}, Me.GetFirewallModeOperationCompleted, userState)
    End Sub
    
End Class
