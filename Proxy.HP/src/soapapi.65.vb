' Wraps remote SOAP operations that read or update per-vscName local configuration values (a
' redirect URL, NOC authentication certificate URLs, an IPASS login URL, and default user
' bandwidth level and maximum rates) as methods on a SoapHttpClientProtocol client. Each operation
' is offered in up to four styles: a blocking call, a Begin/End pair, and two event-based Async
' overloads. Every style packs its arguments into an object array in the order of the blocking
' method's parameters, because the base class looks up the serialization layout by operation name.
' Async calls share one lazily created completion delegate per operation, which routes the outcome
' through a private On…OperationCompleted handler to the matching Completed event. Response arrays
' put the return element at index 0 and any out element at index 1.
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
    Public Overloads Function BeginGetLocalConfigRedirectURL(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the request without blocking; vscName is the only request element. Pass the
        ' returned IAsyncResult to EndGetLocalConfigRedirectURL to get the URL and to see any SOAP
        ' fault or transport error. If a callback is given, it runs when the response arrives.
        Return Me.BeginInvoke("GetLocalConfigRedirectURL", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Function EndGetLocalConfigRedirectURL(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke waits if the exchange started by BeginGetLocalConfigRedirectURL is still
        ' running. Failures are rethrown here, not in the Begin call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 0 holds the response's return element. A nil element arrives as Nothing, which the
        ' String cast passes through unchanged.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigRedirectURLAsync(ByVal vscName As String)
        ' Passes a Nothing userState, so completion events from this overload cannot be told apart
        ' by state when several calls overlap.
        Me.GetLocalConfigRedirectURLAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigRedirectURLAsync(ByVal vscName As String, ByVal userState As Object)
        ' The completion delegate is built on first use and cached in the field, so later calls
        ' reuse the same SendOrPostCallback instead of allocating a new one.
        If (Me.GetLocalConfigRedirectURLOperationCompleted Is Nothing) Then
            Me.GetLocalConfigRedirectURLOperationCompleted = AddressOf Me.OnGetLocalConfigRedirectURLOperationCompleted
        End If
        ' InvokeAsync returns at once. When the exchange ends, the cached delegate receives an
        ' InvokeCompletedEventArgs with results, error, cancellation flag and userState. Server
        ' and transport errors are delivered through that object rather than thrown from this
        ' method.
        Me.InvokeAsync("GetLocalConfigRedirectURL", New Object() {vscName}, Me.GetLocalConfigRedirectURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for GetLocalConfigRedirectURLAsync. arg comes from InvokeAsync, so the
    ''' direct cast to InvokeCompletedEventArgs matches what is passed in.
    ''' </summary>
    Private Sub OnGetLocalConfigRedirectURLOperationCompleted(ByVal arg As Object)
        ' GetLocalConfigRedirectURLCompletedEvent is the backing delegate of the
        ' GetLocalConfigRedirectURLCompleted event. With no subscribers, the outcome, including
        ' any error, is discarded without notice.
        If (Not (Me.GetLocalConfigRedirectURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole results array goes into the event args, so subscribers see the same layout
            ' the End method reads. Handlers should check Error and Cancelled before using a
            ' result.
            RaiseEvent GetLocalConfigRedirectURLCompleted(Me, New GetLocalConfigRedirectURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigNOCAuthenticat"& _ 
        "ionCertificateURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigNOCAuthenticationCertificateURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal sslCertificateURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal sslCACertificateURL As String)
        ' Sends a wrapped literal request whose child elements follow the array order: vscName,
        ' sslCertificateURL, sslCACertificateURL. Each is marked IsNullable, so a Nothing argument
        ' is written as an explicit nil element rather than omitted. The call blocks until the
        ' response arrives, and a SOAP fault surfaces as a SoapException.
        Me.Invoke("UpdateLocalConfigNOCAuthenticationCertificateURL", New Object() {vscName, sslCertificateURL, sslCACertificateURL})
    End Sub
    
    '''<remarks/>
    Public Overloads Function BeginUpdateLocalConfigNOCAuthenticationCertificateURL(ByVal vscName As String, ByVal sslCertificateURL As String, ByVal sslCACertificateURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' BeginInvoke finds the parameter layout of the method with this operation name. The array
        ' must therefore list values in that method's parameter order, or the URLs would be
        ' serialized under each other's element names.
        Return Me.BeginInvoke("UpdateLocalConfigNOCAuthenticationCertificateURL", New Object() {vscName, sslCertificateURL, sslCACertificateURL}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Sub EndUpdateLocalConfigNOCAuthenticationCertificateURL(ByVal asyncResult As System.IAsyncResult)
        ' An update returns no data, but EndInvoke must still be called to wait for completion and
        ' to rethrow any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigNOCAuthenticationCertificateURLAsync(ByVal vscName As String, ByVal sslCertificateURL As String, ByVal sslCACertificateURL As String)
        ' Convenience overload with no userState.
        Me.UpdateLocalConfigNOCAuthenticationCertificateURLAsync(vscName, sslCertificateURL, sslCACertificateURL, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigNOCAuthenticationCertificateURLAsync(ByVal vscName As String, ByVal sslCertificateURL As String, ByVal sslCACertificateURL As String, ByVal userState As Object)
        ' Same lazy caching as the other Async methods, with this operation's own delegate field,
        ' so completions from different operations never share a handler.
        If (Me.UpdateLocalConfigNOCAuthenticationCertificateURLOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigNOCAuthenticationCertificateURLOperationCompleted = AddressOf Me.OnUpdateLocalConfigNOCAuthenticationCertificateURLOperationCompleted
        End If
        ' Argument order matches the blocking update: vscName, certificate URL, CA certificate
        ' URL.
        Me.InvokeAsync("UpdateLocalConfigNOCAuthenticationCertificateURL", New Object() {vscName, sslCertificateURL, sslCACertificateURL}, Me.UpdateLocalConfigNOCAuthenticationCertificateURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when UpdateLocalConfigNOCAuthenticationCertificateURLAsync finishes.
    ''' </summary>
    Private Sub OnUpdateLocalConfigNOCAuthenticationCertificateURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalConfigNOCAuthenticationCertificateURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Update operations carry no payload, so a plain AsyncCompletedEventArgs is raised
            ' with only error, cancellation and userState; invokeArgs.Results is ignored.
            RaiseEvent UpdateLocalConfigNOCAuthenticationCertificateURLCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigNOCAuthenticationC"& _ 
        "ertificateURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigNOCAuthenticationCertificateURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef sslCACertificateURL As String) As <System.Xml.Serialization.XmlElementAttribute("sslCertificateURL", IsNullable:=true)> String
        ' Only vscName is sent. The value the caller holds in the ByRef sslCACertificateURL is
        ' never read and is only overwritten from the response.
        Dim results() As Object = Me.Invoke("GetLocalConfigNOCAuthenticationCertificateURL", New Object() {vscName})
        ' Response values come return element first, then out elements: results(0) is
        ' sslCertificateURL and results(1) is sslCACertificateURL. For a response holding "a" then
        ' "b", the caller receives "a" and its variable becomes "b".
        sslCACertificateURL = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Function BeginGetLocalConfigNOCAuthenticationCertificateURL(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Takes no CA URL argument, because that value only flows back from the server.
        ' EndGetLocalConfigNOCAuthenticationCertificateURL supplies it.
        Return Me.BeginInvoke("GetLocalConfigNOCAuthenticationCertificateURL", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Function EndGetLocalConfigNOCAuthenticationCertificateURL(ByVal asyncResult As System.IAsyncResult, ByRef sslCACertificateURL As String) As String
        ' If EndInvoke throws, the caller's ByRef variable keeps whatever value it had before.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Fills the out argument from index 1 before returning index 0, mirroring the blocking
        ' method.
        sslCACertificateURL = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigNOCAuthenticationCertificateURLAsync(ByVal vscName As String)
        ' Overload without userState.
        Me.GetLocalConfigNOCAuthenticationCertificateURLAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigNOCAuthenticationCertificateURLAsync(ByVal vscName As String, ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.GetLocalConfigNOCAuthenticationCertificateURLOperationCompleted Is Nothing) Then
            Me.GetLocalConfigNOCAuthenticationCertificateURLOperationCompleted = AddressOf Me.OnGetLocalConfigNOCAuthenticationCertificateURLOperationCompleted
        End If
        ' Only vscName goes into the request; both URLs come back in the results array.
        Me.InvokeAsync("GetLocalConfigNOCAuthenticationCertificateURL", New Object() {vscName}, Me.GetLocalConfigNOCAuthenticationCertificateURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for GetLocalConfigNOCAuthenticationCertificateURLAsync.
    ''' </summary>
    Private Sub OnGetLocalConfigNOCAuthenticationCertificateURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigNOCAuthenticationCertificateURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An event cannot fill a ByRef argument, so both URLs reach subscribers inside the
            ' results array handed to
            ' GetLocalConfigNOCAuthenticationCertificateURLCompletedEventArgs.
            RaiseEvent GetLocalConfigNOCAuthenticationCertificateURLCompleted(Me, New GetLocalConfigNOCAuthenticationCertificateURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigIPASSLoginURL"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigIPASSLoginURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal loginURL As String)
        ' Sends two request elements, vscName then loginURL. Either may be nil because both are
        ' marked IsNullable. The call blocks until the server answers.
        Me.Invoke("UpdateLocalConfigIPASSLoginURL", New Object() {vscName, loginURL})
    End Sub
    
    '''<remarks/>
    Public Overloads Function BeginUpdateLocalConfigIPASSLoginURL(ByVal vscName As String, ByVal loginURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Array order must match UpdateLocalConfigIPASSLoginURL's parameters.
        Return Me.BeginInvoke("UpdateLocalConfigIPASSLoginURL", New Object() {vscName, loginURL}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Sub EndUpdateLocalConfigIPASSLoginURL(ByVal asyncResult As System.IAsyncResult)
        ' Waits for completion and rethrows any fault; there is no return value.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigIPASSLoginURLAsync(ByVal vscName As String, ByVal loginURL As String)
        ' Overload without userState.
        Me.UpdateLocalConfigIPASSLoginURLAsync(vscName, loginURL, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigIPASSLoginURLAsync(ByVal vscName As String, ByVal loginURL As String, ByVal userState As Object)
        ' Delegate created once per client instance and reused.
        If (Me.UpdateLocalConfigIPASSLoginURLOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigIPASSLoginURLOperationCompleted = AddressOf Me.OnUpdateLocalConfigIPASSLoginURLOperationCompleted
        End If
        ' Starts the update and returns immediately; the outcome arrives through
        ' UpdateLocalConfigIPASSLoginURLCompleted.
        Me.InvokeAsync("UpdateLocalConfigIPASSLoginURL", New Object() {vscName, loginURL}, Me.UpdateLocalConfigIPASSLoginURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the IPASS login URL update.
    ''' </summary>
    Private Sub OnUpdateLocalConfigIPASSLoginURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalConfigIPASSLoginURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are not forwarded; only error, cancellation and userState reach subscribers.
            RaiseEvent UpdateLocalConfigIPASSLoginURLCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigIPASSLoginURL", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigIPASSLoginURL(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("loginURL", IsNullable:=true)> String
        ' The response has one element, named loginURL by the return attribute, which lands at
        ' index 0.
        Dim results() As Object = Me.Invoke("GetLocalConfigIPASSLoginURL", New Object() {vscName})
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Function BeginGetLocalConfigIPASSLoginURL(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start; pair it with EndGetLocalConfigIPASSLoginURL.
        Return Me.BeginInvoke("GetLocalConfigIPASSLoginURL", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Function EndGetLocalConfigIPASSLoginURL(ByVal asyncResult As System.IAsyncResult) As String
        ' Blocks if the call is still running and rethrows its error.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigIPASSLoginURLAsync(ByVal vscName As String)
        ' Overload without userState.
        Me.GetLocalConfigIPASSLoginURLAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigIPASSLoginURLAsync(ByVal vscName As String, ByVal userState As Object)
        ' Lazily caches the completion delegate.
        If (Me.GetLocalConfigIPASSLoginURLOperationCompleted Is Nothing) Then
            Me.GetLocalConfigIPASSLoginURLOperationCompleted = AddressOf Me.OnGetLocalConfigIPASSLoginURLOperationCompleted
        End If
        ' vscName is the sole request element.
        Me.InvokeAsync("GetLocalConfigIPASSLoginURL", New Object() {vscName}, Me.GetLocalConfigIPASSLoginURLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for GetLocalConfigIPASSLoginURLAsync.
    ''' </summary>
    Private Sub OnGetLocalConfigIPASSLoginURLOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigIPASSLoginURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the results array so subscribers can read the login URL.
            RaiseEvent GetLocalConfigIPASSLoginURLCompleted(Me, New GetLocalConfigIPASSLoginURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigDefaultUserBand"& _ 
        "widthLevel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigDefaultUserBandwidthLevel(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, ByVal bandwidthLevel As BandwidthLevel)
        ' Unlike the two string parameters, bandwidthLevel has no IsNullable marking, so it is
        ' always written as an element. Its wire form is determined by the BandwidthLevel type.
        Me.Invoke("UpdateLocalConfigDefaultUserBandwidthLevel", New Object() {vscName, userProfile, bandwidthLevel})
    End Sub
    
    '''<remarks/>
    Public Overloads Function BeginUpdateLocalConfigDefaultUserBandwidthLevel(ByVal vscName As String, ByVal userProfile As String, ByVal bandwidthLevel As BandwidthLevel, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Order vscName, userProfile, bandwidthLevel matches the blocking update.
        Return Me.BeginInvoke("UpdateLocalConfigDefaultUserBandwidthLevel", New Object() {vscName, userProfile, bandwidthLevel}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Sub EndUpdateLocalConfigDefaultUserBandwidthLevel(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update and surfaces any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigDefaultUserBandwidthLevelAsync(ByVal vscName As String, ByVal userProfile As String, ByVal bandwidthLevel As BandwidthLevel)
        ' Overload without userState.
        Me.UpdateLocalConfigDefaultUserBandwidthLevelAsync(vscName, userProfile, bandwidthLevel, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigDefaultUserBandwidthLevelAsync(ByVal vscName As String, ByVal userProfile As String, ByVal bandwidthLevel As BandwidthLevel, ByVal userState As Object)
        ' Lazily caches the completion delegate for this operation.
        If (Me.UpdateLocalConfigDefaultUserBandwidthLevelOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigDefaultUserBandwidthLevelOperationCompleted = AddressOf Me.OnUpdateLocalConfigDefaultUserBandwidthLevelOperationCompleted
        End If
        ' Returns immediately; the outcome is raised through
        ' UpdateLocalConfigDefaultUserBandwidthLevelCompleted.
        Me.InvokeAsync("UpdateLocalConfigDefaultUserBandwidthLevel", New Object() {vscName, userProfile, bandwidthLevel}, Me.UpdateLocalConfigDefaultUserBandwidthLevelOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the default bandwidth level update.
    ''' </summary>
    Private Sub OnUpdateLocalConfigDefaultUserBandwidthLevelOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalConfigDefaultUserBandwidthLevelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No payload is forwarded, only error, cancellation and userState.
            RaiseEvent UpdateLocalConfigDefaultUserBandwidthLevelCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigDefaultUserBandwid"& _ 
        "thLevel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigDefaultUserBandwidthLevel(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String) As <System.Xml.Serialization.XmlElementAttribute("bandwidthLevel")> BandwidthLevel
        ' Sends vscName and userProfile; the response element is named bandwidthLevel by the
        ' return attribute.
        Dim results() As Object = Me.Invoke("GetLocalConfigDefaultUserBandwidthLevel", New Object() {vscName, userProfile})
        ' The boxed response value is cast to BandwidthLevel. A value of another type fails here
        ' with an InvalidCastException.
        Return CType(results(0),BandwidthLevel)
    End Function
    
    '''<remarks/>
    Public Overloads Function BeginGetLocalConfigDefaultUserBandwidthLevel(ByVal vscName As String, ByVal userProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Pair with EndGetLocalConfigDefaultUserBandwidthLevel.
        Return Me.BeginInvoke("GetLocalConfigDefaultUserBandwidthLevel", New Object() {vscName, userProfile}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Function EndGetLocalConfigDefaultUserBandwidthLevel(ByVal asyncResult As System.IAsyncResult) As BandwidthLevel
        ' Waits if needed and rethrows any failure before the cast.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),BandwidthLevel)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigDefaultUserBandwidthLevelAsync(ByVal vscName As String, ByVal userProfile As String)
        ' Overload without userState.
        Me.GetLocalConfigDefaultUserBandwidthLevelAsync(vscName, userProfile, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigDefaultUserBandwidthLevelAsync(ByVal vscName As String, ByVal userProfile As String, ByVal userState As Object)
        ' Delegate created once and reused.
        If (Me.GetLocalConfigDefaultUserBandwidthLevelOperationCompleted Is Nothing) Then
            Me.GetLocalConfigDefaultUserBandwidthLevelOperationCompleted = AddressOf Me.OnGetLocalConfigDefaultUserBandwidthLevelOperationCompleted
        End If
        ' Both request values travel in the same order as the blocking call.
        Me.InvokeAsync("GetLocalConfigDefaultUserBandwidthLevel", New Object() {vscName, userProfile}, Me.GetLocalConfigDefaultUserBandwidthLevelOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for GetLocalConfigDefaultUserBandwidthLevelAsync.
    ''' </summary>
    Private Sub OnGetLocalConfigDefaultUserBandwidthLevelOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigDefaultUserBandwidthLevelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards results so subscribers can read the bandwidth level.
            RaiseEvent GetLocalConfigDefaultUserBandwidthLevelCompleted(Me, New GetLocalConfigDefaultUserBandwidthLevelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigDefaultUserMaxRa"& _ 
        "tes", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigDefaultUserMaxRates(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, ByVal inputRate As Integer, ByVal outputRate As Integer)
        ' inputRate and outputRate are Integer, so they are always sent and can never be nil. The
        ' client does no range check, so zero or negative values reach the server unchanged.
        Me.Invoke("UpdateLocalConfigDefaultUserMaxRates", New Object() {vscName, userProfile, inputRate, outputRate})
    End Sub
    
    '''<remarks/>
    Public Overloads Function BeginUpdateLocalConfigDefaultUserMaxRates(ByVal vscName As String, ByVal userProfile As String, ByVal inputRate As Integer, ByVal outputRate As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Four values in the same order as the blocking update.
        Return Me.BeginInvoke("UpdateLocalConfigDefaultUserMaxRates", New Object() {vscName, userProfile, inputRate, outputRate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Sub EndUpdateLocalConfigDefaultUserMaxRates(ByVal asyncResult As System.IAsyncResult)
        ' No data returned; completes the call and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigDefaultUserMaxRatesAsync(ByVal vscName As String, ByVal userProfile As String, ByVal inputRate As Integer, ByVal outputRate As Integer)
        ' Overload without userState.
        Me.UpdateLocalConfigDefaultUserMaxRatesAsync(vscName, userProfile, inputRate, outputRate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLocalConfigDefaultUserMaxRatesAsync(ByVal vscName As String, ByVal userProfile As String, ByVal inputRate As Integer, ByVal outputRate As Integer, ByVal userState As Object)
        ' Lazily caches the completion delegate.
        If (Me.UpdateLocalConfigDefaultUserMaxRatesOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigDefaultUserMaxRatesOperationCompleted = AddressOf Me.OnUpdateLocalConfigDefaultUserMaxRatesOperationCompleted
        End If
        ' Starts the rate update without waiting.
        Me.InvokeAsync("UpdateLocalConfigDefaultUserMaxRates", New Object() {vscName, userProfile, inputRate, outputRate}, Me.UpdateLocalConfigDefaultUserMaxRatesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the default user max rates update.
    ''' </summary>
    Private Sub OnUpdateLocalConfigDefaultUserMaxRatesOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalConfigDefaultUserMaxRatesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised with AsyncCompletedEventArgs, since there are no results to carry.
            RaiseEvent UpdateLocalConfigDefaultUserMaxRatesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigDefaultUserMaxRate"& _ 
        "s", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigDefaultUserMaxRates(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, ByRef outputRate As Integer) As <System.Xml.Serialization.XmlElementAttribute("inputRate")> Integer
        ' Only vscName and userProfile are sent. The caller's outputRate is not read and is only
        ' overwritten.
        Dim results() As Object = Me.Invoke("GetLocalConfigDefaultUserMaxRates", New Object() {vscName, userProfile})
        ' Index 1 is the out element, index 0 the inputRate return element. For a response of 1024
        ' then 512, the method returns 1024 and sets outputRate to 512.
        outputRate = CType(results(1),Integer)
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Function BeginGetLocalConfigDefaultUserMaxRates(ByVal vscName As String, ByVal userProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' No rate arguments are taken; both rates come back through
        ' EndGetLocalConfigDefaultUserMaxRates.
        Return Me.BeginInvoke("GetLocalConfigDefaultUserMaxRates", New Object() {vscName, userProfile}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Overloads Function EndGetLocalConfigDefaultUserMaxRates(ByVal asyncResult As System.IAsyncResult, ByRef outputRate As Integer) As Integer
        ' If EndInvoke throws, outputRate is left as it was.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unpacks in the same order as the blocking method: out element first, then the returned
        ' inputRate.
        outputRate = CType(results(1),Integer)
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigDefaultUserMaxRatesAsync(ByVal vscName As String, ByVal userProfile As String)
        ' Overload without userState.
        Me.GetLocalConfigDefaultUserMaxRatesAsync(vscName, userProfile, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalConfigDefaultUserMaxRatesAsync(ByVal vscName As String, ByVal userProfile As String, ByVal userState As Object)
        ' Delegate created once per client instance.
        If (Me.GetLocalConfigDefaultUserMaxRatesOperationCompleted Is Nothing) Then
            Me.GetLocalConfigDefaultUserMaxRatesOperationCompleted = AddressOf Me.OnGetLocalConfigDefaultUserMaxRatesOperationCompleted
        End If
        ' Sends vscName and userProfile; both rates come back in the results array.
        Me.InvokeAsync("GetLocalConfigDefaultUserMaxRates", New Object() {vscName, userProfile}, Me.GetLocalConfigDefaultUserMaxRatesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for GetLocalConfigDefaultUserMaxRatesAsync.
    ''' </summary>
    Private Sub OnGetLocalConfigDefaultUserMaxRatesOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalConfigDefaultUserMaxRatesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Both rates reach subscribers inside the results array, because an event cannot
            ' assign a ByRef argument.
            RaiseEvent GetLocalConfigDefaultUserMaxRatesCompleted(Me, New GetLocalConfigDefaultUserMaxRatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
