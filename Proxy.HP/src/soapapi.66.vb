' Wraps a set of SOAP operations that read and update local configuration values, keyed by
' vscName, on a remote service, and offers each operation in three calling styles on top of
' SoapHttpClientProtocol. The blocking method packs its arguments into an object array for Invoke
' and unpacks the results array by position. The Begin/End pair sends the same array through
' BeginInvoke and unpacks the results in End. The Async overload stores a SendOrPostCallback in a
' private field the first time it runs and passes it to InvokeAsync; when the call finishes, the
' matching On...OperationCompleted method raises the Completed event, but only if a handler is
' attached.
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
    ''' Completion callback for UpdateLocalConfigDefaultUserUseAccessListAsync. It stays Nothing
    ''' until the first async call and is then reused, so later calls pass the same delegate to
    ''' InvokeAsync instead of creating a new one each time.
    ''' </summary>
    Private UpdateLocalConfigDefaultUserUseAccessListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for GetLocalConfigDefaultUserUseAccessListAsync, set up on first
    ''' use in the same way as the field above.
    ''' </summary>
    Private GetLocalConfigDefaultUserUseAccessListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for UpdateLocalConfigDefaultUserURLsAsync, created on the first
    ''' async call.
    ''' </summary>
    Private UpdateLocalConfigDefaultUserURLsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for GetLocalConfigDefaultUserURLsAsync, created on the first
    ''' async call.
    ''' </summary>
    Private GetLocalConfigDefaultUserURLsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for UpdateLocalConfigWebServerStatusURLsAsync, created on the
    ''' first async call.
    ''' </summary>
    Private UpdateLocalConfigWebServerStatusURLsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for GetLocalConfigWebServerStatusURLsAsync, created on the first
    ''' async call.
    ''' </summary>
    Private GetLocalConfigWebServerStatusURLsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for UpdateLocalConfigDnatServerStatusURLsAsync, created on the
    ''' first async call.
    ''' </summary>
    Private UpdateLocalConfigDnatServerStatusURLsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for GetLocalConfigDnatServerStatusURLsAsync, created on the first
    ''' async call.
    ''' </summary>
    Private GetLocalConfigDnatServerStatusURLsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' This is a document/literal, wrapped binding. The SOAP action and both namespaces must match
    ''' the service contract exactly, and the three parameters are serialized as child elements in
    ''' declaration order. IsNullable:=true makes a Nothing argument go out as an explicit nil
    ''' element rather than being left out.
    ''' </summary>
    <SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigDefaultUserUseAcces"& _ 
        "sList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigDefaultUserUseAccessList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal useListName As String)
        ' The name given to Invoke must be this method's name, because the base class finds the
        ' SOAP metadata through it. The array order must also match the parameter order. A SOAP
        ' fault is thrown here as an exception, and the results array is discarded because the
        ' operation returns nothing.
        Me.Invoke("UpdateLocalConfigDefaultUserUseAccessList", New Object() {vscName, userProfile, useListName})
    End Sub
    
    ''' <summary>
    ''' Starts the request without blocking. The returned IAsyncResult must later be passed to
    ''' EndUpdateLocalConfigDefaultUserUseAccessList to finish the call and see any failure.
    ''' </summary>
    Public Function BeginUpdateLocalConfigDefaultUserUseAccessList(ByVal vscName As String, ByVal userProfile As String, ByVal useListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLocalConfigDefaultUserUseAccessList", New Object() {vscName, userProfile, useListName}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalConfigDefaultUserUseAccessList(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the response arrives if it has not arrived yet, and rethrows any exception
        ' raised by the call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState, so completion handlers cannot use state to tell apart
    ''' overlapping calls of this operation.
    ''' </summary>
    Public Overloads Sub UpdateLocalConfigDefaultUserUseAccessListAsync(ByVal vscName As String, ByVal userProfile As String, ByVal useListName As String)
        Me.UpdateLocalConfigDefaultUserUseAccessListAsync(vscName, userProfile, useListName, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserUseAccessListAsync(ByVal vscName As String, ByVal userProfile As String, ByVal useListName As String, ByVal userState As Object)
        ' Lazy setup: the delegate is bound once to the private completion method, and later calls
        ' reuse it.
        If (Me.UpdateLocalConfigDefaultUserUseAccessListOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigDefaultUserUseAccessListOperationCompleted = AddressOf Me.OnUpdateLocalConfigDefaultUserUseAccessListOperationCompleted
        End If
        ' userState comes back unchanged in the completed event. That is how a handler tells which
        ' of several outstanding calls has finished.
        Me.InvokeAsync("UpdateLocalConfigDefaultUserUseAccessList", New Object() {vscName, userProfile, useListName}, Me.UpdateLocalConfigDefaultUserUseAccessListOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalConfigDefaultUserUseAccessListOperationCompleted(ByVal arg As Object)
        ' The ...CompletedEvent name is the backing delegate field that VB creates for the
        ' ...Completed event. When no handler is attached, nothing is raised and the result of the
        ' call, including any error, is not passed on.
        If (Not (Me.UpdateLocalConfigDefaultUserUseAccessListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no data, so only Error, Cancelled and UserState are forwarded, in
            ' a plain AsyncCompletedEventArgs.
            RaiseEvent UpdateLocalConfigDefaultUserUseAccessListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The single return value is read from a response element named useListName, as the attribute
    ''' on the return type states. The request carries vscName and userProfile.
    ''' </summary>
    <SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigDefaultUserUseAccessL"& _ 
        "ist", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigDefaultUserUseAccessList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String) As <System.Xml.Serialization.XmlElementAttribute("useListName", IsNullable:=true)> String
        ' results has one entry per response element, in order. Index 0 is the useListName value.
        Dim results() As Object = Me.Invoke("GetLocalConfigDefaultUserUseAccessList", New Object() {vscName, userProfile})
        ' If the service sends a nil useListName element, the conversion gives Nothing rather than
        ' throwing.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' The request array here must match the one used by the blocking
    ''' GetLocalConfigDefaultUserUseAccessList, or the service would receive different elements.
    ''' </summary>
    Public Function BeginGetLocalConfigDefaultUserUseAccessList(ByVal vscName As String, ByVal userProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalConfigDefaultUserUseAccessList", New Object() {vscName, userProfile}, callback, asyncState)
    End Function
    
    Public Function EndGetLocalConfigDefaultUserUseAccessList(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke returns the same positional results array as Invoke, so the unpacking matches
        ' the blocking form.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Forwards to the userState overload with Nothing.
    ''' </summary>
    Public Overloads Sub GetLocalConfigDefaultUserUseAccessListAsync(ByVal vscName As String, ByVal userProfile As String)
        Me.GetLocalConfigDefaultUserUseAccessListAsync(vscName, userProfile, Nothing)
    End Sub
    
    Public Overloads Sub GetLocalConfigDefaultUserUseAccessListAsync(ByVal vscName As String, ByVal userProfile As String, ByVal userState As Object)
        ' Binds the completion delegate only on the first call.
        If (Me.GetLocalConfigDefaultUserUseAccessListOperationCompleted Is Nothing) Then
            Me.GetLocalConfigDefaultUserUseAccessListOperationCompleted = AddressOf Me.OnGetLocalConfigDefaultUserUseAccessListOperationCompleted
        End If
        ' The result is not returned here. It reaches the caller only through the
        ' GetLocalConfigDefaultUserUseAccessListCompleted event.
        Me.InvokeAsync("GetLocalConfigDefaultUserUseAccessList", New Object() {vscName, userProfile}, Me.GetLocalConfigDefaultUserUseAccessListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigDefaultUserUseAccessListOperationCompleted(ByVal arg As Object)
        ' Skips building event args when no handler is subscribed.
        If (Not (Me.GetLocalConfigDefaultUserUseAccessListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update callbacks, this one forwards invokeArgs.Results, so the handler's
            ' args object can expose the returned useListName.
            RaiseEvent GetLocalConfigDefaultUserUseAccessListCompleted(Me, New GetLocalConfigDefaultUserUseAccessListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The request carries four nullable elements in this order: vscName, userProfile, welcomeURL
    ''' and goodbyeURL.
    ''' </summary>
    <SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigDefaultUserURLs", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigDefaultUserURLs(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal welcomeURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal goodbyeURL As String)
        ' The array order must follow the parameter order; swapping welcomeURL and goodbyeURL
        ' would send each value under the other's element.
        Me.Invoke("UpdateLocalConfigDefaultUserURLs", New Object() {vscName, userProfile, welcomeURL, goodbyeURL})
    End Sub
    
    ''' <summary>
    ''' Same four values as the blocking call, followed by the standard callback and state
    ''' arguments.
    ''' </summary>
    Public Function BeginUpdateLocalConfigDefaultUserURLs(ByVal vscName As String, ByVal userProfile As String, ByVal welcomeURL As String, ByVal goodbyeURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLocalConfigDefaultUserURLs", New Object() {vscName, userProfile, welcomeURL, goodbyeURL}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalConfigDefaultUserURLs(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call. Any fault from the service is rethrown here rather than in
        ' BeginUpdateLocalConfigDefaultUserURLs.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserURLsAsync(ByVal vscName As String, ByVal userProfile As String, ByVal welcomeURL As String, ByVal goodbyeURL As String)
        ' Forwards with userState Nothing.
        Me.UpdateLocalConfigDefaultUserURLsAsync(vscName, userProfile, welcomeURL, goodbyeURL, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserURLsAsync(ByVal vscName As String, ByVal userProfile As String, ByVal welcomeURL As String, ByVal goodbyeURL As String, ByVal userState As Object)
        ' Creates the cached completion delegate on first use.
        If (Me.UpdateLocalConfigDefaultUserURLsOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigDefaultUserURLsOperationCompleted = AddressOf Me.OnUpdateLocalConfigDefaultUserURLsOperationCompleted
        End If
        ' Completion is reported through the UpdateLocalConfigDefaultUserURLsCompleted event. This
        ' method returns as soon as the request is started.
        Me.InvokeAsync("UpdateLocalConfigDefaultUserURLs", New Object() {vscName, userProfile, welcomeURL, goodbyeURL}, Me.UpdateLocalConfigDefaultUserURLsOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalConfigDefaultUserURLsOperationCompleted(ByVal arg As Object)
        ' Raises the event only when at least one handler is attached.
        If (Not (Me.UpdateLocalConfigDefaultUserURLsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result data exists for an update, so the generic AsyncCompletedEventArgs is used.
            RaiseEvent UpdateLocalConfigDefaultUserURLsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Only vscName and userProfile are sent. goodbyeURL is ByRef and works purely as an output, so
    ''' any value the caller puts in it is ignored and overwritten.
    ''' </summary>
    <SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigDefaultUserURLs", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigDefaultUserURLs(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef goodbyeURL As String) As <System.Xml.Serialization.XmlElementAttribute("welcomeURL", IsNullable:=true)> String
        ' The response holds two elements in order: welcomeURL at index 0 and goodbyeURL at index
        ' 1.
        Dim results() As Object = Me.Invoke("GetLocalConfigDefaultUserURLs", New Object() {vscName, userProfile})
        ' The output parameter is filled before the return. For example, a reply of welcomeURL "A"
        ' and goodbyeURL "B" returns "A" and leaves goodbyeURL = "B".
        goodbyeURL = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' No goodbyeURL parameter is taken here. The second value can only be collected in
    ''' EndGetLocalConfigDefaultUserURLs.
    ''' </summary>
    Public Function BeginGetLocalConfigDefaultUserURLs(ByVal vscName As String, ByVal userProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalConfigDefaultUserURLs", New Object() {vscName, userProfile}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Mirrors the blocking call: the first response value is returned, and the second is written
    ''' to goodbyeURL.
    ''' </summary>
    Public Function EndGetLocalConfigDefaultUserURLs(ByVal asyncResult As System.IAsyncResult, ByRef goodbyeURL As String) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 1 is the goodbyeURL element, and index 0 below is welcomeURL.
        goodbyeURL = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetLocalConfigDefaultUserURLsAsync(ByVal vscName As String, ByVal userProfile As String)
        ' Forwards with userState Nothing.
        Me.GetLocalConfigDefaultUserURLsAsync(vscName, userProfile, Nothing)
    End Sub
    
    Public Overloads Sub GetLocalConfigDefaultUserURLsAsync(ByVal vscName As String, ByVal userProfile As String, ByVal userState As Object)
        ' Binds the completion delegate once.
        If (Me.GetLocalConfigDefaultUserURLsOperationCompleted Is Nothing) Then
            Me.GetLocalConfigDefaultUserURLsOperationCompleted = AddressOf Me.OnGetLocalConfigDefaultUserURLsOperationCompleted
        End If
        ' Both URLs are delivered later through the GetLocalConfigDefaultUserURLsCompleted event,
        ' not through ByRef parameters.
        Me.InvokeAsync("GetLocalConfigDefaultUserURLs", New Object() {vscName, userProfile}, Me.GetLocalConfigDefaultUserURLsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigDefaultUserURLsOperationCompleted(ByVal arg As Object)
        ' Skips building event args when nobody listens.
        If (Not (Me.GetLocalConfigDefaultUserURLsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the full results array, so the event args can expose both welcomeURL and
            ' goodbyeURL.
            RaiseEvent GetLocalConfigDefaultUserURLsCompleted(Me, New GetLocalConfigDefaultUserURLsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The request has three nullable elements: vscName, primaryURL and secondaryURL.
    ''' </summary>
    <SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigWebServerStatusURL"& _ 
        "s", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigWebServerStatusURLs(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal primaryURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal secondaryURL As String)
        ' The array order must follow the parameter order for the wrapped request to line up.
        Me.Invoke("UpdateLocalConfigWebServerStatusURLs", New Object() {vscName, primaryURL, secondaryURL})
    End Sub
    
    ''' <summary>
    ''' Non-blocking start of the same request, to be finished with
    ''' EndUpdateLocalConfigWebServerStatusURLs.
    ''' </summary>
    Public Function BeginUpdateLocalConfigWebServerStatusURLs(ByVal vscName As String, ByVal primaryURL As String, ByVal secondaryURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLocalConfigWebServerStatusURLs", New Object() {vscName, primaryURL, secondaryURL}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalConfigWebServerStatusURLs(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigWebServerStatusURLsAsync(ByVal vscName As String, ByVal primaryURL As String, ByVal secondaryURL As String)
        ' Forwards with userState Nothing.
        Me.UpdateLocalConfigWebServerStatusURLsAsync(vscName, primaryURL, secondaryURL, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigWebServerStatusURLsAsync(ByVal vscName As String, ByVal primaryURL As String, ByVal secondaryURL As String, ByVal userState As Object)
        ' Creates the cached completion delegate on the first call.
        If (Me.UpdateLocalConfigWebServerStatusURLsOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigWebServerStatusURLsOperationCompleted = AddressOf Me.OnUpdateLocalConfigWebServerStatusURLsOperationCompleted
        End If
        ' The outcome is reported through the UpdateLocalConfigWebServerStatusURLsCompleted event.
        Me.InvokeAsync("UpdateLocalConfigWebServerStatusURLs", New Object() {vscName, primaryURL, secondaryURL}, Me.UpdateLocalConfigWebServerStatusURLsOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalConfigWebServerStatusURLsOperationCompleted(ByVal arg As Object)
        ' Raises only if a handler is attached.
        If (Not (Me.UpdateLocalConfigWebServerStatusURLsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update has no result, so only error, cancellation and state are forwarded.
            RaiseEvent UpdateLocalConfigWebServerStatusURLsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Only vscName is sent. primaryURL comes back as the return value and secondaryURL through the
    ''' ByRef parameter.
    ''' </summary>
    <SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigWebServerStatusURLs",  _
        RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigWebServerStatusURLs(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef secondaryURL As String) As <System.Xml.Serialization.XmlElementAttribute("primaryURL", IsNullable:=true)> String
        ' The request array holds only vscName, since secondaryURL is an output.
        Dim results() As Object = Me.Invoke("GetLocalConfigWebServerStatusURLs", New Object() {vscName})
        ' Index 1 is secondaryURL. For example, a reply of primary "P" and secondary "S" returns
        ' "P" and leaves secondaryURL = "S".
        secondaryURL = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Takes only vscName. The secondary URL is read at End time.
    ''' </summary>
    Public Function BeginGetLocalConfigWebServerStatusURLs(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalConfigWebServerStatusURLs", New Object() {vscName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same unpacking as the blocking call: the return is index 0 and secondaryURL is index 1.
    ''' </summary>
    Public Function EndGetLocalConfigWebServerStatusURLs(ByVal asyncResult As System.IAsyncResult, ByRef secondaryURL As String) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        secondaryURL = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetLocalConfigWebServerStatusURLsAsync(ByVal vscName As String)
        ' Forwards with userState Nothing.
        Me.GetLocalConfigWebServerStatusURLsAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub GetLocalConfigWebServerStatusURLsAsync(ByVal vscName As String, ByVal userState As Object)
        ' Binds the completion delegate only once.
        If (Me.GetLocalConfigWebServerStatusURLsOperationCompleted Is Nothing) Then
            Me.GetLocalConfigWebServerStatusURLsOperationCompleted = AddressOf Me.OnGetLocalConfigWebServerStatusURLsOperationCompleted
        End If
        ' Both URLs reach the caller through the GetLocalConfigWebServerStatusURLsCompleted event.
        Me.InvokeAsync("GetLocalConfigWebServerStatusURLs", New Object() {vscName}, Me.GetLocalConfigWebServerStatusURLsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigWebServerStatusURLsOperationCompleted(ByVal arg As Object)
        ' Skips the event when no handler is attached.
        If (Not (Me.GetLocalConfigWebServerStatusURLsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the results array so the handler can read primaryURL and secondaryURL.
            RaiseEvent GetLocalConfigWebServerStatusURLsCompleted(Me, New GetLocalConfigWebServerStatusURLsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same request shape as UpdateLocalConfigWebServerStatusURLs (vscName, primaryURL,
    ''' secondaryURL), but under its own SOAP action.
    ''' </summary>
    <SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigDnatServerStatusUR"& _ 
        "Ls", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigDnatServerStatusURLs(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal primaryURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal secondaryURL As String)
        ' The array order must match the parameter order.
        Me.Invoke("UpdateLocalConfigDnatServerStatusURLs", New Object() {vscName, primaryURL, secondaryURL})
    End Sub
    
    Public Function BeginUpdateLocalConfigDnatServerStatusURLs(ByVal vscName As String, ByVal primaryURL As String, ByVal secondaryURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start, to be finished with EndUpdateLocalConfigDnatServerStatusURLs.
        Return Me.BeginInvoke("UpdateLocalConfigDnatServerStatusURLs", New Object() {vscName, primaryURL, secondaryURL}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalConfigDnatServerStatusURLs(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDnatServerStatusURLsAsync(ByVal vscName As String, ByVal primaryURL As String, ByVal secondaryURL As String)
        ' Forwards with userState Nothing.
        Me.UpdateLocalConfigDnatServerStatusURLsAsync(vscName, primaryURL, secondaryURL, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDnatServerStatusURLsAsync(ByVal vscName As String, ByVal primaryURL As String, ByVal secondaryURL As String, ByVal userState As Object)
        ' Creates the cached completion delegate once.
        If (Me.UpdateLocalConfigDnatServerStatusURLsOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigDnatServerStatusURLsOperationCompleted = AddressOf Me.OnUpdateLocalConfigDnatServerStatusURLsOperationCompleted
        End If
        ' Completion is reported through the UpdateLocalConfigDnatServerStatusURLsCompleted event.
        Me.InvokeAsync("UpdateLocalConfigDnatServerStatusURLs", New Object() {vscName, primaryURL, secondaryURL}, Me.UpdateLocalConfigDnatServerStatusURLsOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalConfigDnatServerStatusURLsOperationCompleted(ByVal arg As Object)
        ' Raises only when a handler is attached.
        If (Not (Me.UpdateLocalConfigDnatServerStatusURLsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result data is passed; only error, cancellation and state.
            RaiseEvent UpdateLocalConfigDnatServerStatusURLsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Only vscName is sent. primaryURL is returned and secondaryURL is written to the ByRef
    ''' output.
    ''' </summary>
    <SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigDnatServerStatusURLs"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigDnatServerStatusURLs(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef secondaryURL As String) As <System.Xml.Serialization.XmlElementAttribute("primaryURL", IsNullable:=true)> String
        ' A single-element request; the caller's secondaryURL value is not sent.
        Dim results() As Object = Me.Invoke("GetLocalConfigDnatServerStatusURLs", New Object() {vscName})
        ' Index 1 is secondaryURL and index 0, returned below, is primaryURL.
        secondaryURL = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Takes only vscName. Both URLs are obtained at End time.
    ''' </summary>
    Public Function BeginGetLocalConfigDnatServerStatusURLs(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalConfigDnatServerStatusURLs", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Function EndGetLocalConfigDnatServerStatusURLs(ByVal asyncResult As System.IAsyncResult, ByRef secondaryURL As String) As String
        ' Unpacks the results in the same positions as the blocking call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        secondaryURL = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetLocalConfigDnatServerStatusURLsAsync(ByVal vscName As String)
        ' Forwards with userState Nothing.
        Me.GetLocalConfigDnatServerStatusURLsAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub GetLocalConfigDnatServerStatusURLsAsync(ByVal vscName As String, ByVal userState As Object)
        ' Binds the completion delegate once.
        If (Me.GetLocalConfigDnatServerStatusURLsOperationCompleted Is Nothing) Then
            Me.GetLocalConfigDnatServerStatusURLsOperationCompleted = AddressOf Me.OnGetLocalConfigDnatServerStatusURLsOperationCompleted
        End If
        ' Results are delivered through the GetLocalConfigDnatServerStatusURLsCompleted event.
        Me.InvokeAsync("GetLocalConfigDnatServerStatusURLs", New Object() {vscName}, Me.GetLocalConfigDnatServerStatusURLsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigDnatServerStatusURLsOperationCompleted(ByVal arg As Object)
        ' Skips building event args when nobody listens.
        If (Not (Me.GetLocalConfigDnatServerStatusURLsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the results array so the handler can read both URLs.
            RaiseEvent GetLocalConfigDnatServerStatusURLsCompleted(Me, New GetLocalConfigDnatServerStatusURLsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The request carries two nullable elements, vscName and accessProcedure, in that order.
    ''' </summary>
    <SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigWispRoamingAccessP"& _ 
        "rocedure", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigWispRoamingAccessProcedure(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal accessProcedure As String)
        ' A fault is thrown as an exception, and the empty results are discarded.
        Me.Invoke("UpdateLocalConfigWispRoamingAccessProcedure", New Object() {vscName, accessProcedure})
    End Sub
    
    Public Function BeginUpdateLocalConfigWispRoamingAccessProcedure(ByVal vscName As String, ByVal accessProcedure As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start, to be finished with EndUpdateLocalConfigWispRoamingAccessProcedure.
        Return Me.BeginInvoke("UpdateLocalConfigWispRoamingAccessProcedure", New Object() {vscName, accessProcedure}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalConfigWispRoamingAccessProcedure(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the response and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigWispRoamingAccessProcedureAsync(ByVal vscName As String, ByVal accessProcedure As String)
        ' Passes Nothing as userState, so completion handlers cannot tell overlapping calls apart
        ' by state.
        Me.UpdateLocalConfigWispRoamingAccessProcedureAsync(vscName, accessProcedure, Nothing)
    End Sub
    
End Class
