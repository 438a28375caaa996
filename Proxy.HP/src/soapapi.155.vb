' Client-side proxy that sends SOAP document/literal requests for web-server MIME types, network
' profiles, network assignations and team state. Every operation follows the same path: its
' arguments are packed into an Object array in request order, the inherited SoapHttpClientProtocol
' serializes them using this method's attributes, and the reply comes back as an Object array with
' the return value first. Operations offer up to three calling styles: blocking (Invoke),
' Begin/End pairs (BeginInvoke/EndInvoke), and an Async method whose completion runs an
' On...Completed handler that raises a Completed event. Each SendOrPostCallback field is created
' on first use and reused by later calls.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion delegate for GetWebServerMIMETypeListAsync. It stays Nothing until the first
    ''' async call assigns it, and later calls reuse the same delegate.
    ''' </summary>
    Private GetWebServerMIMETypeListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, used by AddNetworkProfileAsync. The fields below
    ''' follow the same pattern, one for each operation.
    ''' </summary>
    Private AddNetworkProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateNetworkProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteNetworkProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllNetworkProfilesOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Set on the first GetNetworkProfileListAsync call. That delegate is what routes the
    ''' completion to OnGetNetworkProfileListOperationCompleted.
    ''' </summary>
    Private GetNetworkProfileListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetNetworkProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddNetworkAssignationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteNetworkAssignationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateTeamStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Last completion delegate, used by GetTeamStateAsync.
    ''' </summary>
    Private GetTeamStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' InvokeAsync hands this handler its result when an asynchronous DeleteAllWebServerMIMETypes
    ''' call finishes. The operation has no return value, so only the error, cancellation flag and
    ''' user state are passed on.
    ''' </summary>
    Private Sub OnDeleteAllWebServerMIMETypesOperationCompleted(ByVal arg As Object)
        ' DeleteAllWebServerMIMETypesCompletedEvent is the event's hidden backing field in VB.
        ' When no handler is attached it is Nothing, so the event args are never built and the
        ' completion is silently dropped.
        If (Not (Me.DeleteAllWebServerMIMETypesCompletedEvent) Is Nothing) Then
            ' InvokeAsync always passes an InvokeCompletedEventArgs as the Object argument, so
            ' this cast recovers the error, results and user state.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A plain AsyncCompletedEventArgs is used because a void operation has no Results to
            ' expose. If the call failed, subscribers find the exception in Error rather than
            ' having it thrown.
            RaiseEvent DeleteAllWebServerMIMETypesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Document/literal and Wrapped mean the request is one element named after the operation, in
    ''' the given namespace, with parameters as child elements. The action string becomes the
    ''' SOAPAction header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWebServerMIMETypeList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWebServerMIMETypeList() As <System.Xml.Serialization.XmlArrayItemAttribute("item"),  _
            System.Xml.Serialization.XmlArrayAttribute("result")> GetWebServerMIMETypeListResponseResult()
        ' Invoke looks up this method's metadata by the name string, so the string must match the
        ' method name exactly. New Object(-1) {} has upper bound -1, which makes an empty array:
        ' this operation sends no parameters.
        Dim results() As Object = Me.Invoke("GetWebServerMIMETypeList", New Object(-1) {})
        ' The response element "result" holds zero or more "item" children, deserialized into the
        ' array that arrives at index 0. A SOAP fault surfaces as an exception from Invoke, before
        ' this line runs.
        Return CType(results(0),GetWebServerMIMETypeListResponseResult())
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking. The caller must later pass the returned
    ''' IAsyncResult to EndGetWebServerMIMETypeList to get the array or see any exception.
    ''' </summary>
    Public Function BeginGetWebServerMIMETypeList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWebServerMIMETypeList", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes a call begun by BeginGetWebServerMIMETypeList. This blocks until the response
    ''' arrives if it hasn't already.
    ''' </summary>
    Public Function EndGetWebServerMIMETypeList(ByVal asyncResult As System.IAsyncResult) As GetWebServerMIMETypeListResponseResult()
        ' EndInvoke rethrows any transport or SOAP fault that happened during the asynchronous
        ' request.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetWebServerMIMETypeListResponseResult())
    End Function
    
    ''' <summary>
    ''' Convenience overload with no userState. Because of that, Completed handlers cannot tell
    ''' concurrent calls apart by UserState.
    ''' </summary>
    Public Overloads Sub GetWebServerMIMETypeListAsync()
        Me.GetWebServerMIMETypeListAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based async entry point. The userState is carried unchanged to the Completed event, so
    ''' callers can match results to requests.
    ''' </summary>
    Public Overloads Sub GetWebServerMIMETypeListAsync(ByVal userState As Object)
        ' The delegate is built only once and cached in the field. All later calls share one
        ' callback target.
        If (Me.GetWebServerMIMETypeListOperationCompleted Is Nothing) Then
            Me.GetWebServerMIMETypeListOperationCompleted = AddressOf Me.OnGetWebServerMIMETypeListOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context. That lets the completion
        ' callback run on that context, such as a UI thread, rather than on a pool thread.
        Me.InvokeAsync("GetWebServerMIMETypeList", New Object(-1) {}, Me.GetWebServerMIMETypeListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the raw completion into the typed GetWebServerMIMETypeListCompleted event. The handler
    ''' is skipped entirely when nobody is subscribed.
    ''' </summary>
    Private Sub OnGetWebServerMIMETypeListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWebServerMIMETypeListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is passed to the typed args, which reads the list from it.
            ' On an error, Results may not hold a usable value.
            RaiseEvent GetWebServerMIMETypeListCompleted(Me, New GetWebServerMIMETypeListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same document/literal wrapped binding. The three parameters are serialized as child elements
    ''' in the order they are declared.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddNetworkProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddNetworkProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal vlanIDState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vlanID As String)
        ' The array order name, vlanIDState, vlanID must match the method's parameter order. The
        ' serializer maps elements by position, so reordering either side mislabels the values.
        ' With IsNullable true, a Nothing string is sent as an element marked xsi:nil instead of
        ' being left out.
        Me.Invoke("AddNetworkProfile", New Object() {name, vlanIDState, vlanID})
    End Sub
    
    ''' <summary>
    ''' Begin variant. The argument array is built the same way as in the blocking call, so both
    ''' send an identical request.
    ''' </summary>
    Public Function BeginAddNetworkProfile(ByVal name As String, ByVal vlanIDState As EnabledDisabled, ByVal vlanID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddNetworkProfile", New Object() {name, vlanIDState, vlanID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' No result is returned, but this call is still needed: it is the only place a fault from
    ''' BeginAddNetworkProfile gets rethrown.
    ''' </summary>
    Public Sub EndAddNetworkProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with userState Nothing to the full overload.
    ''' </summary>
    Public Overloads Sub AddNetworkProfileAsync(ByVal name As String, ByVal vlanIDState As EnabledDisabled, ByVal vlanID As String)
        Me.AddNetworkProfileAsync(name, vlanIDState, vlanID, Nothing)
    End Sub
    
    ''' <summary>
    ''' The first call wires AddNetworkProfileOperationCompleted to its handler, and later calls
    ''' reuse it. userState travels through to the Completed event.
    ''' </summary>
    Public Overloads Sub AddNetworkProfileAsync(ByVal name As String, ByVal vlanIDState As EnabledDisabled, ByVal vlanID As String, ByVal userState As Object)
        If (Me.AddNetworkProfileOperationCompleted Is Nothing) Then
            Me.AddNetworkProfileOperationCompleted = AddressOf Me.OnAddNetworkProfileOperationCompleted
        End If
        ' The parameters are packed exactly as in the blocking AddNetworkProfile. Only the
        ' completion path is different.
        Me.InvokeAsync("AddNetworkProfile", New Object() {name, vlanIDState, vlanID}, Me.AddNetworkProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The operation returns nothing, so subscribers get only Error, Cancelled and UserState.
    ''' </summary>
    Private Sub OnAddNetworkProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddNetworkProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A failed add shows up here as a non-Nothing Error, not as an exception on the
            ' calling thread.
            RaiseEvent AddNetworkProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' oldName picks out the existing profile and newName is its new name. Both are sent as
    ''' nullable elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateNetworkProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateNetworkProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newName As String, ByVal vlanIDState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vlanID As String)
        ' The four-item array follows the declared order: oldName, newName, vlanIDState, vlanID.
        ' For example, ("A","B",Enabled,"10") sends oldName A and newName B.
        Me.Invoke("UpdateNetworkProfile", New Object() {oldName, newName, vlanIDState, vlanID})
    End Sub
    
    ''' <summary>
    ''' Begin variant of UpdateNetworkProfile, using the same four-item argument order.
    ''' </summary>
    Public Function BeginUpdateNetworkProfile(ByVal oldName As String, ByVal newName As String, ByVal vlanIDState As EnabledDisabled, ByVal vlanID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateNetworkProfile", New Object() {oldName, newName, vlanIDState, vlanID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any fault from the matching BeginUpdateNetworkProfile call.
    ''' </summary>
    Public Sub EndUpdateNetworkProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Calls the five-argument overload with a Nothing userState.
    ''' </summary>
    Public Overloads Sub UpdateNetworkProfileAsync(ByVal oldName As String, ByVal newName As String, ByVal vlanIDState As EnabledDisabled, ByVal vlanID As String)
        Me.UpdateNetworkProfileAsync(oldName, newName, vlanIDState, vlanID, Nothing)
    End Sub
    
    ''' <summary>
    ''' The completion delegate is created lazily, then the same argument array goes to InvokeAsync.
    ''' </summary>
    Public Overloads Sub UpdateNetworkProfileAsync(ByVal oldName As String, ByVal newName As String, ByVal vlanIDState As EnabledDisabled, ByVal vlanID As String, ByVal userState As Object)
        If (Me.UpdateNetworkProfileOperationCompleted Is Nothing) Then
            Me.UpdateNetworkProfileOperationCompleted = AddressOf Me.OnUpdateNetworkProfileOperationCompleted
        End If
        Me.InvokeAsync("UpdateNetworkProfile", New Object() {oldName, newName, vlanIDState, vlanID}, Me.UpdateNetworkProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateNetworkProfileCompleted only when at least one handler is attached.
    ''' </summary>
    Private Sub OnUpdateNetworkProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateNetworkProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateNetworkProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Removes one profile, chosen by name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteNetworkProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteNetworkProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String)
        ' A one-element array carrying the name. If the name is Nothing, it is still sent, as a
        ' nil element.
        Me.Invoke("DeleteNetworkProfile", New Object() {name})
    End Sub
    
    ''' <summary>
    ''' Begin variant. Pair it with EndDeleteNetworkProfile to observe failures.
    ''' </summary>
    Public Function BeginDeleteNetworkProfile(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteNetworkProfile", New Object() {name}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteNetworkProfile(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards to the overload that takes userState, passing Nothing.
    ''' </summary>
    Public Overloads Sub DeleteNetworkProfileAsync(ByVal name As String)
        Me.DeleteNetworkProfileAsync(name, Nothing)
    End Sub
    
    Public Overloads Sub DeleteNetworkProfileAsync(ByVal name As String, ByVal userState As Object)
        If (Me.DeleteNetworkProfileOperationCompleted Is Nothing) Then
            Me.DeleteNetworkProfileOperationCompleted = AddressOf Me.OnDeleteNetworkProfileOperationCompleted
        End If
        Me.InvokeAsync("DeleteNetworkProfile", New Object() {name}, Me.DeleteNetworkProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Void-operation completion handler. It passes on the error, cancellation flag and user state.
    ''' </summary>
    Private Sub OnDeleteNetworkProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteNetworkProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteNetworkProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no parameters, so the request is just the empty wrapper element for the operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllNetworkProfiles", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllNetworkProfiles()
        ' The empty Object(-1) array means no child elements are serialized.
        Me.Invoke("DeleteAllNetworkProfiles", New Object(-1) {})
    End Sub
    
    ''' <summary>
    ''' Begin variant with no operation arguments, only the callback and state.
    ''' </summary>
    Public Function BeginDeleteAllNetworkProfiles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteAllNetworkProfiles", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteAllNetworkProfiles(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub DeleteAllNetworkProfilesAsync()
        Me.DeleteAllNetworkProfilesAsync(Nothing)
    End Sub
    
    Public Overloads Sub DeleteAllNetworkProfilesAsync(ByVal userState As Object)
        If (Me.DeleteAllNetworkProfilesOperationCompleted Is Nothing) Then
            Me.DeleteAllNetworkProfilesOperationCompleted = AddressOf Me.OnDeleteAllNetworkProfilesOperationCompleted
        End If
        Me.InvokeAsync("DeleteAllNetworkProfiles", New Object(-1) {}, Me.DeleteAllNetworkProfilesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' A plain AsyncCompletedEventArgs is enough because there is no result to carry.
    ''' </summary>
    Private Sub OnDeleteAllNetworkProfilesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllNetworkProfilesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllNetworkProfilesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Like GetWebServerMIMETypeList, the reply is a "result" element of "item" entries, read into
    ''' GetNetworkProfileListResponseResult().
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetNetworkProfileList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetNetworkProfileList() As <System.Xml.Serialization.XmlArrayItemAttribute("item"),  _
            System.Xml.Serialization.XmlArrayAttribute("result")> GetNetworkProfileListResponseResult()
        ' No arguments are sent. Results(0) holds the deserialized array.
        Dim results() As Object = Me.Invoke("GetNetworkProfileList", New Object(-1) {})
        Return CType(results(0),GetNetworkProfileListResponseResult())
    End Function
    
    Public Function BeginGetNetworkProfileList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetNetworkProfileList", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the call from BeginGetNetworkProfileList finishes. It then casts the first
    ''' result the same way as the blocking method.
    ''' </summary>
    Public Function EndGetNetworkProfileList(ByVal asyncResult As System.IAsyncResult) As GetNetworkProfileListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetNetworkProfileListResponseResult())
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub GetNetworkProfileListAsync()
        Me.GetNetworkProfileListAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches the completion delegate on first use, then starts the request with no arguments.
    ''' </summary>
    Public Overloads Sub GetNetworkProfileListAsync(ByVal userState As Object)
        If (Me.GetNetworkProfileListOperationCompleted Is Nothing) Then
            Me.GetNetworkProfileListOperationCompleted = AddressOf Me.OnGetNetworkProfileListOperationCompleted
        End If
        Me.InvokeAsync("GetNetworkProfileList", New Object(-1) {}, Me.GetNetworkProfileListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The typed event args receive Results so that subscribers can read the returned list.
    ''' </summary>
    Private Sub OnGetNetworkProfileListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetNetworkProfileListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' GetNetworkProfileListCompletedEventArgs takes the raw Results array plus the
            ' standard async fields.
            RaiseEvent GetNetworkProfileListCompleted(Me, New GetNetworkProfileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the profile's VLAN state as the "vlanIDState" element and fills both ByRef strings
    ''' from the response. Only name is sent in the request; whatever the caller puts in vlanID is
    ''' ignored and overwritten.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetNetworkProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetNetworkProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef name As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef vlanID As String) As <System.Xml.Serialization.XmlElementAttribute("vlanIDState")> EnabledDisabled
        ' Only name goes into the request array. vlanID is purely an output of the response.
        Dim results() As Object = Me.Invoke("GetNetworkProfile", New Object() {name})
        ' The response array puts the return value at index 0 and the output parameters after it
        ' in declared order. So index 1 is the returned name, which replaces the caller's value.
        name = CType(results(1),String)
        ' Index 2 is vlanID. For example, a reply of (Enabled, "Guest", "20") sets name to
        ' "Guest", vlanID to "20" and returns Enabled.
        vlanID = CType(results(2),String)
        ' Unboxes the first element to the EnabledDisabled enum, which is the method's result.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' The Begin variant takes name ByVal, since outputs are available only from
    ''' EndGetNetworkProfile.
    ''' </summary>
    Public Function BeginGetNetworkProfile(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetNetworkProfile", New Object() {name}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the call and delivers the outputs through ByRef arguments, using the same index
    ''' layout as the blocking method.
    ''' </summary>
    Public Function EndGetNetworkProfile(ByVal asyncResult As System.IAsyncResult, ByRef name As String, ByRef vlanID As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same mapping as the synchronous path: index 1 is name and index 2 is vlanID. Changing
        ' the order of the response would break both methods.
        name = CType(results(1),String)
        vlanID = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub GetNetworkProfileAsync(ByVal name As String)
        Me.GetNetworkProfileAsync(name, Nothing)
    End Sub
    
    ''' <summary>
    ''' The event-based variant returns nothing directly. The name, VLAN ID and state all arrive
    ''' through GetNetworkProfileCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub GetNetworkProfileAsync(ByVal name As String, ByVal userState As Object)
        If (Me.GetNetworkProfileOperationCompleted Is Nothing) Then
            Me.GetNetworkProfileOperationCompleted = AddressOf Me.OnGetNetworkProfileOperationCompleted
        End If
        ' As in the blocking call, only name is sent.
        Me.InvokeAsync("GetNetworkProfile", New Object() {name}, Me.GetNetworkProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the raw completion for GetNetworkProfileCompleted subscribers, and only when some are
    ''' attached.
    ''' </summary>
    Private Sub OnGetNetworkProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetNetworkProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full Results array is handed over, so the event args can use the same index 0, 1
            ' and 2 layout as EndGetNetworkProfile.
            RaiseEvent GetNetworkProfileCompleted(Me, New GetNetworkProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends a single networkDef string. The service decides how to interpret its contents.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddNetworkAssignation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddNetworkAssignation(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal networkDef As String)
        ' A one-element argument array. A Nothing networkDef is sent as a nil element.
        Me.Invoke("AddNetworkAssignation", New Object() {networkDef})
    End Sub
    
    ''' <summary>
    ''' Begin variant. Complete it with EndAddNetworkAssignation.
    ''' </summary>
    Public Function BeginAddNetworkAssignation(ByVal networkDef As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddNetworkAssignation", New Object() {networkDef}, callback, asyncState)
    End Function
    
    Public Sub EndAddNetworkAssignation(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub AddNetworkAssignationAsync(ByVal networkDef As String)
        Me.AddNetworkAssignationAsync(networkDef, Nothing)
    End Sub
    
    Public Overloads Sub AddNetworkAssignationAsync(ByVal networkDef As String, ByVal userState As Object)
        If (Me.AddNetworkAssignationOperationCompleted Is Nothing) Then
            Me.AddNetworkAssignationOperationCompleted = AddressOf Me.OnAddNetworkAssignationOperationCompleted
        End If
        Me.InvokeAsync("AddNetworkAssignation", New Object() {networkDef}, Me.AddNetworkAssignationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Void-operation completion. Any error is passed to subscribers in Error.
    ''' </summary>
    Private Sub OnAddNetworkAssignationOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddNetworkAssignationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddNetworkAssignationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The mirror of AddNetworkAssignation, using the same single networkDef argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteNetworkAssignation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteNetworkAssignation(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal networkDef As String)
        ' Sends networkDef as the only element of the request wrapper.
        Me.Invoke("DeleteNetworkAssignation", New Object() {networkDef})
    End Sub
    
    Public Function BeginDeleteNetworkAssignation(ByVal networkDef As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteNetworkAssignation", New Object() {networkDef}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any fault raised during the asynchronous delete.
    ''' </summary>
    Public Sub EndDeleteNetworkAssignation(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteNetworkAssignationAsync(ByVal networkDef As String)
        Me.DeleteNetworkAssignationAsync(networkDef, Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches the completion delegate, then starts the request with networkDef and the caller's
    ''' userState.
    ''' </summary>
    Public Overloads Sub DeleteNetworkAssignationAsync(ByVal networkDef As String, ByVal userState As Object)
        If (Me.DeleteNetworkAssignationOperationCompleted Is Nothing) Then
            Me.DeleteNetworkAssignationOperationCompleted = AddressOf Me.OnDeleteNetworkAssignationOperationCompleted
        End If
        Me.InvokeAsync("DeleteNetworkAssignation", New Object() {networkDef}, Me.DeleteNetworkAssignationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises DeleteNetworkAssignationCompleted only when a handler is attached.
    ''' </summary>
    Private Sub OnDeleteNetworkAssignationOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteNetworkAssignationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteNetworkAssignationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends a single EnabledDisabled value. The enum is serialized by name as the "state" element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateTeamState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateTeamState(ByVal state As EnabledDisabled)
        ' The enum value is boxed into the argument array, and the serializer writes its XML name.
        Me.Invoke("UpdateTeamState", New Object() {state})
    End Sub
    
    ''' <summary>
    ''' Begin variant that carries the state value.
    ''' </summary>
    Public Function BeginUpdateTeamState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateTeamState", New Object() {state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateTeamState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub UpdateTeamStateAsync(ByVal state As EnabledDisabled)
        Me.UpdateTeamStateAsync(state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateTeamStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateTeamStateOperationCompleted Is Nothing) Then
            Me.UpdateTeamStateOperationCompleted = AddressOf Me.OnUpdateTeamStateOperationCompleted
        End If
        Me.InvokeAsync("UpdateTeamState", New Object() {state}, Me.UpdateTeamStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Void-operation completion for UpdateTeamState, forwarding only error, cancellation and user
    ''' state.
    ''' </summary>
    Private Sub OnUpdateTeamStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateTeamStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateTeamStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no input. The reply's "state" element is read back as EnabledDisabled.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetTeamState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTeamState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Sends an empty parameter array. Results(0) holds the deserialized enum.
        Dim results() As Object = Me.Invoke("GetTeamState", New Object(-1) {})
        ' Unboxing fails if the response held a different type at index 0. A matching reply yields
        ' either enum member.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetTeamState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTeamState", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes BeginGetTeamState and unboxes the same first result.
    ''' </summary>
    Public Function EndGetTeamState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetTeamStateAsync()
        Me.GetTeamStateAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Creates the completion delegate on the first call, then starts the parameterless request.
    ''' </summary>
    Public Overloads Sub GetTeamStateAsync(ByVal userState As Object)
        If (Me.GetTeamStateOperationCompleted Is Nothing) Then
            Me.GetTeamStateOperationCompleted = AddressOf Me.OnGetTeamStateOperationCompleted
        End If
        Me.InvokeAsync("GetTeamState", New Object(-1) {}, Me.GetTeamStateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Last completion handler. It returns the team state through typed event args.
    ''' </summary>
    Private Sub OnGetTeamStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetTeamStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' GetTeamStateCompletedEventArgs receives the raw Results, and the state is read from
            ' index 0.
            RaiseEvent GetTeamStateCompleted(Me, New GetTeamStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
