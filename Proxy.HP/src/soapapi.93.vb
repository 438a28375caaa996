' Wraps remote SOAP operations for IP QoS profiles, virtual SC lists, the placeholder URL encoding
' mode and client-station security settings as calls on the soapapi client proxy. Most operations
' come in four shapes: a blocking call through Invoke, a Begin/End pair through BeginInvoke and
' EndInvoke, and two event-based Async overloads through InvokeAsync. Each event-based operation
' keeps its own completion delegate in an instance field, created on first use, and that
' delegate's handler turns the raw InvokeCompletedEventArgs into the operation's Completed event.
' Results arrive as an object array holding the return value first and then any ByRef outputs in
' declaration order. An End call needs the IAsyncResult returned by its matching Begin call.
' Option Strict Off allows implicit narrowing, but every result conversion shown here uses an
' explicit CType.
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
    Public Function EndGetIPQosProfile(ByVal asyncResult As System.IAsyncResult, ByRef startPort As Integer, ByRef endPort As Integer, ByRef priority As IpQosPriority) As Integer
        ' EndInvoke waits if the matching Begin call is still running and rethrows any fault from
        ' it; the array holds the return value at index 0 and then the three outputs in parameter
        ' order.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Indexes 1 to 3 map to startPort, endPort and priority, so for a results array {r, a, b,
        ' c} the caller gets startPort = a, endPort = b and priority = c, and the function returns
        ' r; reordering these lines would silently swap values.
        startPort = CType(results(1),Integer)
        endPort = CType(results(2),Integer)
        priority = CType(results(3),IpQosPriority)
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetIPQosProfileAsync(ByVal ipQosProfileName As String)
        ' Passes Nothing as userState, so handlers of the Completed event get Nothing in UserState
        ' and cannot tell overlapping calls apart by it.
        Me.GetIPQosProfileAsync(ipQosProfileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetIPQosProfileAsync(ByVal ipQosProfileName As String, ByVal userState As Object)
        ' The completion delegate is created once, on the first async call, and reused by every
        ' later call on this instance.
        If (Me.GetIPQosProfileOperationCompleted Is Nothing) Then
            Me.GetIPQosProfileOperationCompleted = AddressOf Me.OnGetIPQosProfileOperationCompleted
        End If
        ' InvokeAsync serialises the single name argument, sends the request without blocking, and
        ' later calls the stored delegate with an InvokeCompletedEventArgs through the
        ' synchronization context captured when the call started.
        Me.InvokeAsync("GetIPQosProfile", New Object() {ipQosProfileName}, Me.GetIPQosProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIPQosProfileOperationCompleted(ByVal arg As Object)
        ' GetIPQosProfileCompletedEvent is the backing field Visual Basic creates for the
        ' GetIPQosProfileCompleted event; testing it first skips building event arguments when no
        ' handler is attached.
        If (Not (Me.GetIPQosProfileCompletedEvent) Is Nothing) Then
            ' InvokeAsync hands the callback a plain Object, so it is cast back to reach Results,
            ' Error, Cancelled and UserState.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is passed on together with Error, Cancelled and UserState,
            ' so a handler learns of failure and cancellation through the same event as success.
            RaiseEvent GetIPQosProfileCompleted(Me, New GetIPQosProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIPQosProfileUniqueId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetIPQosProfileUniqueId(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String) As <System.Xml.Serialization.XmlElementAttribute("uniqueId", IsNullable:=true)> String
        ' Invoke sends the request and blocks until the response is parsed; a SOAP fault surfaces
        ' here as an exception, not as a return value.
        Dim results() As Object = Me.Invoke("GetIPQosProfileUniqueId", New Object() {profileName})
        ' The response has one uniqueId element at index 0; because it is marked nullable, a nil
        ' element comes back as Nothing.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetIPQosProfileUniqueId(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking; the returned IAsyncResult must be passed to
        ' EndGetIPQosProfileUniqueId, which yields the result or rethrows the fault.
        Return Me.BeginInvoke("GetIPQosProfileUniqueId", New Object() {profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetIPQosProfileUniqueId(ByVal asyncResult As System.IAsyncResult) As String
        ' Waits for completion if needed, then reads uniqueId from index 0 just as the blocking
        ' version does.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetIPQosProfileUniqueIdAsync(ByVal profileName As String)
        ' Forwards with Nothing as userState; the two-argument overload does the work.
        Me.GetIPQosProfileUniqueIdAsync(profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetIPQosProfileUniqueIdAsync(ByVal profileName As String, ByVal userState As Object)
        ' Each operation has its own delegate field, so this handler raises only the
        ' GetIPQosProfileUniqueIdCompleted event.
        If (Me.GetIPQosProfileUniqueIdOperationCompleted Is Nothing) Then
            Me.GetIPQosProfileUniqueIdOperationCompleted = AddressOf Me.OnGetIPQosProfileUniqueIdOperationCompleted
        End If
        ' Arguments are matched to the method's parameters by position, so profileName must stay
        ' the first and only element.
        Me.InvokeAsync("GetIPQosProfileUniqueId", New Object() {profileName}, Me.GetIPQosProfileUniqueIdOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIPQosProfileUniqueIdOperationCompleted(ByVal arg As Object)
        ' Same guard as the other handlers: no handler attached means no event arguments are
        ' built.
        If (Not (Me.GetIPQosProfileUniqueIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed event arguments receive the raw Results array, so a handler reads uniqueId
            ' from them instead of indexing the array itself.
            RaiseEvent GetIPQosProfileUniqueIdCompleted(Me, New GetIPQosProfileUniqueIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteIPQosProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub DeleteIPQosProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipQosProfileName As String)
        ' The operation returns nothing, so the results of Invoke are discarded; success is shown
        ' only by the absence of an exception.
        Me.Invoke("DeleteIPQosProfile", New Object() {ipQosProfileName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteIPQosProfile(ByVal ipQosProfileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The returned IAsyncResult must later go to EndDeleteIPQosProfile, which is the only
        ' place a fault from this call can be observed.
        Return Me.BeginInvoke("DeleteIPQosProfile", New Object() {ipQosProfileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteIPQosProfile(ByVal asyncResult As System.IAsyncResult)
        ' Called only for its side effect of waiting and rethrowing any fault; skipping it hides
        ' errors from the delete.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteIPQosProfileAsync(ByVal ipQosProfileName As String)
        ' Forwards with Nothing as userState.
        Me.DeleteIPQosProfileAsync(ipQosProfileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteIPQosProfileAsync(ByVal ipQosProfileName As String, ByVal userState As Object)
        ' Created on first use and then shared by every later DeleteIPQosProfileAsync call on this
        ' instance.
        If (Me.DeleteIPQosProfileOperationCompleted Is Nothing) Then
            Me.DeleteIPQosProfileOperationCompleted = AddressOf Me.OnDeleteIPQosProfileOperationCompleted
        End If
        ' Starts the delete without blocking; the outcome arrives only through
        ' DeleteIPQosProfileCompleted.
        Me.InvokeAsync("DeleteIPQosProfile", New Object() {ipQosProfileName}, Me.DeleteIPQosProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteIPQosProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteIPQosProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' With no return value there is nothing to wrap, so the plain AsyncCompletedEventArgs
            ' carries just Error, Cancelled and UserState and invokeArgs.Results is dropped.
            RaiseEvent DeleteIPQosProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllIPQosProfiles", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub DeleteAllIPQosProfiles()
        ' New Object(-1) {} is a zero-length array in Visual Basic, an upper bound of -1, matching
        ' an operation with no parameters, so the request element has no children.
        Me.Invoke("DeleteAllIPQosProfiles", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllIPQosProfiles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same empty argument array as the blocking call; only callback and asyncState differ.
        Return Me.BeginInvoke("DeleteAllIPQosProfiles", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllIPQosProfiles(ByVal asyncResult As System.IAsyncResult)
        ' Waits and rethrows any fault; there is no result to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllIPQosProfilesAsync()
        ' Passes Nothing, which here is the userState, since the operation itself takes no
        ' arguments.
        Me.DeleteAllIPQosProfilesAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllIPQosProfilesAsync(ByVal userState As Object)
        ' Lazily creates the delegate, following the same pattern as every other operation.
        If (Me.DeleteAllIPQosProfilesOperationCompleted Is Nothing) Then
            Me.DeleteAllIPQosProfilesOperationCompleted = AddressOf Me.OnDeleteAllIPQosProfilesOperationCompleted
        End If
        ' Starts the call with no arguments; completion is reported only through
        ' DeleteAllIPQosProfilesCompleted.
        Me.InvokeAsync("DeleteAllIPQosProfiles", New Object(-1) {}, Me.DeleteAllIPQosProfilesOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllIPQosProfilesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllIPQosProfilesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises the plain completion event, since there are no results to carry.
            RaiseEvent DeleteAllIPQosProfilesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetIPQosProfileList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetIPQosProfileList() As <System.Xml.Serialization.XmlArrayItemAttribute("item"), System.Xml.Serialization.XmlArrayAttribute("result")> GetIPQosProfileListResponseResult()
        ' The response array sits inside a result element with item children, per the return-value
        ' attributes, and Invoke deserialises it into a GetIPQosProfileListResponseResult array at
        ' index 0.
        Dim results() As Object = Me.Invoke("GetIPQosProfileList", New Object(-1) {})
        ' CType only converts the reference; the deserialised object already has the array type.
        Return CType(results(0),GetIPQosProfileListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetIPQosProfileList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same empty-argument request without blocking.
        Return Me.BeginInvoke("GetIPQosProfileList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetIPQosProfileList(ByVal asyncResult As System.IAsyncResult) As GetIPQosProfileListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 0 holds the deserialised list, exactly as in the blocking call.
        Return CType(results(0),GetIPQosProfileListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetIPQosProfileListAsync()
        ' Forwards with Nothing as userState.
        Me.GetIPQosProfileListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetIPQosProfileListAsync(ByVal userState As Object)
        ' First use creates the delegate; later calls reuse it.
        If (Me.GetIPQosProfileListOperationCompleted Is Nothing) Then
            Me.GetIPQosProfileListOperationCompleted = AddressOf Me.OnGetIPQosProfileListOperationCompleted
        End If
        ' Starts the list request; the array reaches handlers inside
        ' GetIPQosProfileListCompletedEventArgs.
        Me.InvokeAsync("GetIPQosProfileList", New Object(-1) {}, Me.GetIPQosProfileListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIPQosProfileListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIPQosProfileListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results whole so the typed arguments can expose the array to handlers.
            RaiseEvent GetIPQosProfileListCompleted(Me, New GetIPQosProfileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetVirtualSCList() As <System.Xml.Serialization.XmlArrayItemAttribute("item"), System.Xml.Serialization.XmlArrayAttribute("result")> GetVirtualSCListResponseResult()
        ' Follows the same result/item array layout as the profile list, but deserialises into
        ' GetVirtualSCListResponseResult elements.
        Dim results() As Object = Me.Invoke("GetVirtualSCList", New Object(-1) {})
        Return CType(results(0),GetVirtualSCListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The IAsyncResult must go to EndGetVirtualSCList to obtain the array.
        Return Me.BeginInvoke("GetVirtualSCList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCList(ByVal asyncResult As System.IAsyncResult) As GetVirtualSCListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Converts index 0 to the array type, mirroring the blocking call.
        Return CType(results(0),GetVirtualSCListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCListAsync()
        ' Forwards with Nothing as userState.
        Me.GetVirtualSCListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCListAsync(ByVal userState As Object)
        ' Created on first use and shared across later GetVirtualSCListAsync calls on this
        ' instance.
        If (Me.GetVirtualSCListOperationCompleted Is Nothing) Then
            Me.GetVirtualSCListOperationCompleted = AddressOf Me.OnGetVirtualSCListOperationCompleted
        End If
        ' No arguments are sent; the list comes back through GetVirtualSCListCompleted.
        Me.InvokeAsync("GetVirtualSCList", New Object(-1) {}, Me.GetVirtualSCListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVirtualSCListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps Results so handlers read the typed array from the event arguments.
            RaiseEvent GetVirtualSCListCompleted(Me, New GetVirtualSCListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPlaceHolderURLEncodingMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetPlaceHolderURLEncodingMode() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The single state element is read into the EnabledDisabled enum by its XML name, so a
        ' value the enum does not define makes deserialisation fail instead of returning a value.
        Dim results() As Object = Me.Invoke("GetPlaceHolderURLEncodingMode", New Object(-1) {})
        ' Unboxes the enum stored at index 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetPlaceHolderURLEncodingMode(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Takes no request arguments, only callback and asyncState.
        Return Me.BeginInvoke("GetPlaceHolderURLEncodingMode", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetPlaceHolderURLEncodingMode(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Returns the enum from index 0 once the call completes.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetPlaceHolderURLEncodingModeAsync()
        ' Forwards with Nothing as userState.
        Me.GetPlaceHolderURLEncodingModeAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetPlaceHolderURLEncodingModeAsync(ByVal userState As Object)
        ' Lazily creates the delegate for this operation only.
        If (Me.GetPlaceHolderURLEncodingModeOperationCompleted Is Nothing) Then
            Me.GetPlaceHolderURLEncodingModeOperationCompleted = AddressOf Me.OnGetPlaceHolderURLEncodingModeOperationCompleted
        End If
        ' Completion is delivered through GetPlaceHolderURLEncodingModeCompleted with the raw
        ' results.
        Me.InvokeAsync("GetPlaceHolderURLEncodingMode", New Object(-1) {}, Me.GetPlaceHolderURLEncodingModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetPlaceHolderURLEncodingModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPlaceHolderURLEncodingModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Typed arguments receive Results so handlers can read the state.
            RaiseEvent GetPlaceHolderURLEncodingModeCompleted(Me, New GetPlaceHolderURLEncodingModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdatePlaceHolderURLEncodingMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdatePlaceHolderURLEncodingMode(ByVal state As EnabledDisabled)
        ' state is boxed into the argument array and written as its enum name in the request;
        ' nothing is returned.
        Me.Invoke("UpdatePlaceHolderURLEncodingMode", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdatePlaceHolderURLEncodingMode(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same single argument as the blocking call, sent without blocking.
        Return Me.BeginInvoke("UpdatePlaceHolderURLEncodingMode", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdatePlaceHolderURLEncodingMode(ByVal asyncResult As System.IAsyncResult)
        ' Waits and rethrows any fault from the update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePlaceHolderURLEncodingModeAsync(ByVal state As EnabledDisabled)
        ' Forwards with Nothing as userState.
        Me.UpdatePlaceHolderURLEncodingModeAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePlaceHolderURLEncodingModeAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' First use creates the delegate; later calls reuse it.
        If (Me.UpdatePlaceHolderURLEncodingModeOperationCompleted Is Nothing) Then
            Me.UpdatePlaceHolderURLEncodingModeOperationCompleted = AddressOf Me.OnUpdatePlaceHolderURLEncodingModeOperationCompleted
        End If
        ' Sends state without blocking; the result is reported by
        ' UpdatePlaceHolderURLEncodingModeCompleted.
        Me.InvokeAsync("UpdatePlaceHolderURLEncodingMode", New Object() {state}, Me.UpdatePlaceHolderURLEncodingModeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdatePlaceHolderURLEncodingModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdatePlaceHolderURLEncodingModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update has no results, so only Error, Cancelled and UserState reach the handler.
            RaiseEvent UpdatePlaceHolderURLEncodingModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateClientStationSecurityAllowAn"& _ 
        "yIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateClientStationSecurityAllowAnyIP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal allowAnyIPState As EnabledDisabled, ByVal useDynamicIPState As EnabledDisabled)
        ' The order vscName, allowAnyIPState, useDynamicIPState must match the parameter list;
        ' both states are sent on every call, so changing one means passing the current value of
        ' the other, for example one read first with GetClientStationSecurityAllowAnyIP.
        Me.Invoke("UpdateClientStationSecurityAllowAnyIP", New Object() {vscName, allowAnyIPState, useDynamicIPState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateClientStationSecurityAllowAnyIP(ByVal vscName As String, ByVal allowAnyIPState As EnabledDisabled, ByVal useDynamicIPState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same three arguments in the same order, started without blocking.
        Return Me.BeginInvoke("UpdateClientStationSecurityAllowAnyIP", New Object() {vscName, allowAnyIPState, useDynamicIPState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateClientStationSecurityAllowAnyIP(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any fault from the update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateClientStationSecurityAllowAnyIPAsync(ByVal vscName As String, ByVal allowAnyIPState As EnabledDisabled, ByVal useDynamicIPState As EnabledDisabled)
        ' Forwards all three values with Nothing as userState.
        Me.UpdateClientStationSecurityAllowAnyIPAsync(vscName, allowAnyIPState, useDynamicIPState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateClientStationSecurityAllowAnyIPAsync(ByVal vscName As String, ByVal allowAnyIPState As EnabledDisabled, ByVal useDynamicIPState As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created once and reused across calls.
        If (Me.UpdateClientStationSecurityAllowAnyIPOperationCompleted Is Nothing) Then
            Me.UpdateClientStationSecurityAllowAnyIPOperationCompleted = AddressOf Me.OnUpdateClientStationSecurityAllowAnyIPOperationCompleted
        End If
        ' Argument order again follows the parameter list; the outcome arrives through
        ' UpdateClientStationSecurityAllowAnyIPCompleted.
        Me.InvokeAsync("UpdateClientStationSecurityAllowAnyIP", New Object() {vscName, allowAnyIPState, useDynamicIPState}, Me.UpdateClientStationSecurityAllowAnyIPOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateClientStationSecurityAllowAnyIPOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateClientStationSecurityAllowAnyIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results to carry, so the plain AsyncCompletedEventArgs is used.
            RaiseEvent UpdateClientStationSecurityAllowAnyIPCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetClientStationSecurityAllowAnyIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetClientStationSecurityAllowAnyIP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByRef useDynamicIPState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("allowAnyIPState")> EnabledDisabled
        ' Only vscName is sent; the response carries allowAnyIPState as the return element and
        ' useDynamicIPState as an extra output.
        Dim results() As Object = Me.Invoke("GetClientStationSecurityAllowAnyIP", New Object() {vscName})
        ' Index 1 fills the ByRef output, so one round trip gives both values: for results {x, y}
        ' the function returns x and sets useDynamicIPState to y.
        useDynamicIPState = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetClientStationSecurityAllowAnyIP(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only vscName goes out; the output parameter appears only on the End call.
        Return Me.BeginInvoke("GetClientStationSecurityAllowAnyIP", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetClientStationSecurityAllowAnyIP(ByVal asyncResult As System.IAsyncResult, ByRef useDynamicIPState As EnabledDisabled) As EnabledDisabled
        ' Waits for completion and rethrows any fault before reading the two values.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same index mapping as the blocking call: index 1 is the output, index 0 the return.
        useDynamicIPState = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetClientStationSecurityAllowAnyIPAsync(ByVal vscName As String)
        ' Forwards with Nothing as userState.
        Me.GetClientStationSecurityAllowAnyIPAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetClientStationSecurityAllowAnyIPAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created once and then shared by every later call on this instance.
        If (Me.GetClientStationSecurityAllowAnyIPOperationCompleted Is Nothing) Then
            Me.GetClientStationSecurityAllowAnyIPOperationCompleted = AddressOf Me.OnGetClientStationSecurityAllowAnyIPOperationCompleted
        End If
        ' Sends vscName; both states reach handlers through the typed event arguments.
        Me.InvokeAsync("GetClientStationSecurityAllowAnyIP", New Object() {vscName}, Me.GetClientStationSecurityAllowAnyIPOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetClientStationSecurityAllowAnyIPOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetClientStationSecurityAllowAnyIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the full Results array so the typed arguments can expose both the return
            ' value and the output.
            RaiseEvent GetClientStationSecurityAllowAnyIPCompleted(Me, New GetClientStationSecurityAllowAnyIPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateClientStationSecurityHttpProxy", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub UpdateClientStationSecurityHttpProxy(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal httpProxyState As EnabledDisabled, ByVal httpProxyForHTMLOnlyState As EnabledDisabled)
        ' Like the allow-any-IP update, both states are sent on every call in parameter order, and
        ' nothing is returned.
        Me.Invoke("UpdateClientStationSecurityHttpProxy", New Object() {vscName, httpProxyState, httpProxyForHTMLOnlyState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateClientStationSecurityHttpProxy(ByVal vscName As String, ByVal httpProxyState As EnabledDisabled, ByVal httpProxyForHTMLOnlyState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same three arguments, started without blocking.
        Return Me.BeginInvoke("UpdateClientStationSecurityHttpProxy", New Object() {vscName, httpProxyState, httpProxyForHTMLOnlyState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateClientStationSecurityHttpProxy(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any fault from the update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateClientStationSecurityHttpProxyAsync(ByVal vscName As String, ByVal httpProxyState As EnabledDisabled, ByVal httpProxyForHTMLOnlyState As EnabledDisabled)
        ' Forwards all three values with Nothing as userState.
        Me.UpdateClientStationSecurityHttpProxyAsync(vscName, httpProxyState, httpProxyForHTMLOnlyState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateClientStationSecurityHttpProxyAsync(ByVal vscName As String, ByVal httpProxyState As EnabledDisabled, ByVal httpProxyForHTMLOnlyState As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created once, on first use.
        If (Me.UpdateClientStationSecurityHttpProxyOperationCompleted Is Nothing) Then
            Me.UpdateClientStationSecurityHttpProxyOperationCompleted = AddressOf Me.OnUpdateClientStationSecurityHttpProxyOperationCompleted
        End If
        ' Starts the update without blocking, passing the stored delegate as the completion
        ' callback.
        Me.InvokeAsync("UpdateClientStationSecurityHttpProxy", New Object() {vscName, httpProxyState, httpProxyForHTMLOnlyState}, Me.UpdateClientStationSecurityHttpProxyOperationCompleted, userState)
    End Sub
    
End Class
