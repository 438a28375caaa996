' Wraps remote SOAP operations as client methods on the soapapi proxy. These cover
' called-station-id content and PHY data rates of a named virtual SC, NOC session login, logout
' and reauthentication, and a global limit on concurrent authenticated stations. Each operation is
' exposed three ways. A blocking form goes through Invoke. A Begin/End pair goes through
' BeginInvoke and EndInvoke. Two event-based Async overloads go through InvokeAsync and end in a
' private On...OperationCompleted handler that raises the matching Completed event. Every form
' hands arguments to the base class as an Object array in declared parameter order, and reads
' replies from the Object array it gets back, with the return value first and ByRef values after
' it.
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
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSC8021XCalledStatio"& _ 
        "nIdContent", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSC8021XCalledStationIdContent(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal calledStationIdContent As RadiusCalledStationIdContent)
        ' Invoke finds this method's SOAP attribute by the name string, so the string must equal
        ' the method name exactly. The reply has no body to read, so nothing is taken from the
        ' result array. A SOAP fault or transport error is thrown here on the calling thread.
        Me.Invoke("UpdateVirtualSC8021XCalledStationIdContent", New Object() {vscName, calledStationIdContent})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSC8021XCalledStationIdContent(ByVal vscName As String, ByVal calledStationIdContent As RadiusCalledStationIdContent, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The returned IAsyncResult must later be passed
        ' to EndUpdateVirtualSC8021XCalledStationIdContent. callback and asyncState pass through
        ' to the base class unchanged.
        Return Me.BeginInvoke("UpdateVirtualSC8021XCalledStationIdContent", New Object() {vscName, calledStationIdContent}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSC8021XCalledStationIdContent(ByVal asyncResult As System.IAsyncResult)
        ' Waits if the request is still running and rethrows any error it raised. Call it even
        ' though no value comes back, or failures of the update go unnoticed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSC8021XCalledStationIdContentAsync(ByVal vscName As String, ByVal calledStationIdContent As RadiusCalledStationIdContent)
        ' Passes Nothing as userState, so the completion handler cannot tell this call apart from
        ' other pending calls by UserState.
        Me.UpdateVirtualSC8021XCalledStationIdContentAsync(vscName, calledStationIdContent, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSC8021XCalledStationIdContentAsync(ByVal vscName As String, ByVal calledStationIdContent As RadiusCalledStationIdContent, ByVal userState As Object)
        ' The callback delegate is created on first use only, then reused for every later Async
        ' call of this operation.
        If (Me.UpdateVirtualSC8021XCalledStationIdContentOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSC8021XCalledStationIdContentOperationCompleted = AddressOf Me.OnUpdateVirtualSC8021XCalledStationIdContentOperationCompleted
        End If
        ' InvokeAsync returns at once. When the reply arrives, the stored callback runs with an
        ' InvokeCompletedEventArgs, posted through the synchronization context current when this
        ' call was made.
        Me.InvokeAsync("UpdateVirtualSC8021XCalledStationIdContent", New Object() {vscName, calledStationIdContent}, Me.UpdateVirtualSC8021XCalledStationIdContentOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class completion data into the public event. For this void operation only
    ''' error, cancellation and user state are forwarded, so a plain AsyncCompletedEventArgs is
    ''' enough.
    ''' </summary>
    Private Sub OnUpdateVirtualSC8021XCalledStationIdContentOperationCompleted(ByVal arg As Object)
        ' CompletedEvent is the hidden backing field Visual Basic creates for the Completed event.
        ' When no handler is attached, no event args are built.
        If (Not (Me.UpdateVirtualSC8021XCalledStationIdContentCompletedEvent) Is Nothing) Then
            ' The cast holds because InvokeAsync gives this callback an InvokeCompletedEventArgs
            ' as its single argument.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVirtualSC8021XCalledStationIdContentCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSC8021XCalledStationI"& _ 
        "dContent", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSC8021XCalledStationIdContent(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlElementAttribute("calledStationIdContent")> RadiusCalledStationIdContent
        ' Only vscName is sent. results(0) is the unwrapped calledStationIdContent element of the
        ' reply, cast to the declared return type.
        Dim results() As Object = Me.Invoke("GetVirtualSC8021XCalledStationIdContent", New Object() {vscName})
        Return CType(results(0),RadiusCalledStationIdContent)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSC8021XCalledStationIdContent(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends just vscName. The content is read later by
        ' EndGetVirtualSC8021XCalledStationIdContent from the same IAsyncResult.
        Return Me.BeginInvoke("GetVirtualSC8021XCalledStationIdContent", New Object() {vscName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSC8021XCalledStationIdContent(ByVal asyncResult As System.IAsyncResult) As RadiusCalledStationIdContent
        ' EndInvoke blocks until the reply is in and rethrows any fault. Its array has the same
        ' layout as the one Invoke returns in the blocking form, so index 0 is again the content.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RadiusCalledStationIdContent)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSC8021XCalledStationIdContentAsync(ByVal vscName As String)
        ' Convenience overload with no user state; everything goes through the overload below.
        Me.GetVirtualSC8021XCalledStationIdContentAsync(vscName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSC8021XCalledStationIdContentAsync(ByVal vscName As String, ByVal userState As Object)
        ' Same lazy setup as the update operation, but with its own callback field, so completions
        ' of the two operations never share a handler.
        If (Me.GetVirtualSC8021XCalledStationIdContentOperationCompleted Is Nothing) Then
            Me.GetVirtualSC8021XCalledStationIdContentOperationCompleted = AddressOf Me.OnGetVirtualSC8021XCalledStationIdContentOperationCompleted
        End If
        Me.InvokeAsync("GetVirtualSC8021XCalledStationIdContent", New Object() {vscName}, Me.GetVirtualSC8021XCalledStationIdContentOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the void operations, the whole Results array is handed on, so handlers can reach the
    ''' returned content through the event args.
    ''' </summary>
    Private Sub OnGetVirtualSC8021XCalledStationIdContentOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSC8021XCalledStationIdContentCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' invokeArgs.Results is passed as given. When Error is set the array may hold no
            ' usable value, so handlers should check Error first.
            RaiseEvent GetVirtualSC8021XCalledStationIdContentCompleted(Me, New GetVirtualSC8021XCalledStationIdContentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteNOCLoginRequest", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ExecuteNOCLoginRequest(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userIPAddr As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("loginRequestResult")> NOCAuthenticationResult
        ' sessionID is output only. It is left out of the request array, so any value the caller
        ' passes in is never sent.
        Dim results() As Object = Me.Invoke("ExecuteNOCLoginRequest", New Object() {userIPAddr, username, password})
        ' The wrapped reply has two parts: results(0) is loginRequestResult and results(1) is the
        ' session ID. For example, a reply array of {result, "s1"} sets the caller's variable to
        ' "s1" and returns result.
        sessionID = CType(results(1),String)
        Return CType(results(0),NOCAuthenticationResult)
    End Function
    
    '''<remarks/>
    Public Function BeginExecuteNOCLoginRequest(ByVal userIPAddr As String, ByVal username As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form has no sessionID parameter. The session ID comes back only through the
        ' ByRef argument of EndExecuteNOCLoginRequest.
        Return Me.BeginInvoke("ExecuteNOCLoginRequest", New Object() {userIPAddr, username, password}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndExecuteNOCLoginRequest(ByVal asyncResult As System.IAsyncResult, ByRef sessionID As String) As NOCAuthenticationResult
        ' Reads the same two-part reply as the blocking login. Index 1 is written to the caller's
        ' sessionID before index 0 is returned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        sessionID = CType(results(1),String)
        Return CType(results(0),NOCAuthenticationResult)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ExecuteNOCLoginRequestAsync(ByVal userIPAddr As String, ByVal username As String, ByVal password As String)
        ' Sends the three credentials with no user state.
        Me.ExecuteNOCLoginRequestAsync(userIPAddr, username, password, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteNOCLoginRequestAsync(ByVal userIPAddr As String, ByVal username As String, ByVal password As String, ByVal userState As Object)
        ' The login callback field is filled once and shared by all later
        ' ExecuteNOCLoginRequestAsync calls.
        If (Me.ExecuteNOCLoginRequestOperationCompleted Is Nothing) Then
            Me.ExecuteNOCLoginRequestOperationCompleted = AddressOf Me.OnExecuteNOCLoginRequestOperationCompleted
        End If
        ' As in the blocking form, only the address, user name and password go out; there is no
        ' session ID input.
        Me.InvokeAsync("ExecuteNOCLoginRequest", New Object() {userIPAddr, username, password}, Me.ExecuteNOCLoginRequestOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' On this event path nothing writes to a caller variable. The session ID reaches handlers only
    ''' at index 1 of the Results array passed on here, next to the result at index 0.
    ''' </summary>
    Private Sub OnExecuteNOCLoginRequestOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteNOCLoginRequestCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteNOCLoginRequestCompleted(Me, New ExecuteNOCLoginRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteNOCLogout", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ExecuteNOCLogout(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("logoutResult")> NOCAuthenticationResult
        ' Sends the session ID and reads back just the logoutResult element at index 0. The
        ' caller's sessionID variable is passed by value and left untouched.
        Dim results() As Object = Me.Invoke("ExecuteNOCLogout", New Object() {sessionID})
        Return CType(results(0),NOCAuthenticationResult)
    End Function
    
    '''<remarks/>
    Public Function BeginExecuteNOCLogout(ByVal sessionID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The session to end is fixed when the request starts. callback and asyncState are
        ' returned through the IAsyncResult.
        Return Me.BeginInvoke("ExecuteNOCLogout", New Object() {sessionID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndExecuteNOCLogout(ByVal asyncResult As System.IAsyncResult) As NOCAuthenticationResult
        ' Blocks until the logout reply arrives. Any fault from the request is rethrown here
        ' rather than in BeginExecuteNOCLogout.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),NOCAuthenticationResult)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ExecuteNOCLogoutAsync(ByVal sessionID As String)
        ' Delegates with a Nothing user state.
        Me.ExecuteNOCLogoutAsync(sessionID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteNOCLogoutAsync(ByVal sessionID As String, ByVal userState As Object)
        ' Lazily creates the logout callback once, then reuses it.
        If (Me.ExecuteNOCLogoutOperationCompleted Is Nothing) Then
            Me.ExecuteNOCLogoutOperationCompleted = AddressOf Me.OnExecuteNOCLogoutOperationCompleted
        End If
        ' The single-element array must stay in step with the one used by the blocking and Begin
        ' forms.
        Me.InvokeAsync("ExecuteNOCLogout", New Object() {sessionID}, Me.ExecuteNOCLogoutOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the reply array so handlers can read logoutResult. The check below skips building
    ''' event args when nobody listens.
    ''' </summary>
    Private Sub OnExecuteNOCLogoutOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteNOCLogoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteNOCLogoutCompleted(Me, New ExecuteNOCLogoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteNOCReauthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ExecuteNOCReauthentication(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("reauthenticationResult")> NOCAuthenticationResult
        ' Here sessionID is both sent and returned. Its current value goes out in the request,
        ' then the caller's variable is overwritten by results(1) from the reply.
        Dim results() As Object = Me.Invoke("ExecuteNOCReauthentication", New Object() {sessionID})
        sessionID = CType(results(1),String)
        ' The reauthenticationResult element is at index 0, ahead of the ByRef value.
        Return CType(results(0),NOCAuthenticationResult)
    End Function
    
    '''<remarks/>
    Public Function BeginExecuteNOCReauthentication(ByVal sessionID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin takes sessionID by value. The value returned by the service is available only from
        ' EndExecuteNOCReauthentication's ByRef argument.
        Return Me.BeginInvoke("ExecuteNOCReauthentication", New Object() {sessionID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndExecuteNOCReauthentication(ByVal asyncResult As System.IAsyncResult, ByRef sessionID As String) As NOCAuthenticationResult
        ' EndInvoke gives the same two-part array as the blocking form. The caller's variable
        ' passed here, not the one given to Begin, receives index 1.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        sessionID = CType(results(1),String)
        Return CType(results(0),NOCAuthenticationResult)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ExecuteNOCReauthenticationAsync(ByVal sessionID As String)
        ' Starts reauthentication with no user state. The returned session ID must be read in the
        ' Completed handler.
        Me.ExecuteNOCReauthenticationAsync(sessionID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteNOCReauthenticationAsync(ByVal sessionID As String, ByVal userState As Object)
        ' One reauthentication callback delegate is kept for all Async calls of this operation.
        If (Me.ExecuteNOCReauthenticationOperationCompleted Is Nothing) Then
            Me.ExecuteNOCReauthenticationOperationCompleted = AddressOf Me.OnExecuteNOCReauthenticationOperationCompleted
        End If
        Me.InvokeAsync("ExecuteNOCReauthentication", New Object() {sessionID}, Me.ExecuteNOCReauthenticationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handlers get the reply array through ExecuteNOCReauthenticationCompletedEventArgs. On this
    ''' path it is the only way to reach the session ID returned at index 1.
    ''' </summary>
    Private Sub OnExecuteNOCReauthenticationOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteNOCReauthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExecuteNOCReauthenticationCompleted(Me, New ExecuteNOCReauthenticationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCPhyDataRate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCPhyDataRate(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal radioPhyType As RadioPhyType, ByVal dataRate As RadioSpeed, ByVal dataRateState As WirelessDataRateState)
        ' The four values are sent in this order as wrapped request elements. Reordering the array
        ' would break the match with the parameter list the serializer reads from this method's
        ' signature.
        Me.Invoke("UpdateVirtualSCPhyDataRate", New Object() {vscName, radioPhyType, dataRate, dataRateState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCPhyDataRate(ByVal vscName As String, ByVal radioPhyType As RadioPhyType, ByVal dataRate As RadioSpeed, ByVal dataRateState As WirelessDataRateState, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same four values as the blocking form, followed by the callback and state for the
        ' IAsyncResult pattern.
        Return Me.BeginInvoke("UpdateVirtualSCPhyDataRate", New Object() {vscName, radioPhyType, dataRate, dataRateState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCPhyDataRate(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the update finishes and rethrows any fault. It is still needed to learn
        ' whether the update failed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCPhyDataRateAsync(ByVal vscName As String, ByVal radioPhyType As RadioPhyType, ByVal dataRate As RadioSpeed, ByVal dataRateState As WirelessDataRateState)
        ' Delegates with Nothing as user state.
        Me.UpdateVirtualSCPhyDataRateAsync(vscName, radioPhyType, dataRate, dataRateState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCPhyDataRateAsync(ByVal vscName As String, ByVal radioPhyType As RadioPhyType, ByVal dataRate As RadioSpeed, ByVal dataRateState As WirelessDataRateState, ByVal userState As Object)
        ' Lazily creates this operation's callback field on the first Async call.
        If (Me.UpdateVirtualSCPhyDataRateOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCPhyDataRateOperationCompleted = AddressOf Me.OnUpdateVirtualSCPhyDataRateOperationCompleted
        End If
        ' The array order matches the blocking form: name, PHY type, rate, state.
        Me.InvokeAsync("UpdateVirtualSCPhyDataRate", New Object() {vscName, radioPhyType, dataRate, dataRateState}, Me.UpdateVirtualSCPhyDataRateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Void operation, so only error, cancellation and user state reach handlers, with no results
    ''' array.
    ''' </summary>
    Private Sub OnUpdateVirtualSCPhyDataRateOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCPhyDataRateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVirtualSCPhyDataRateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetVirtualSCPhyDataRate", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVirtualSCPhyDataRate(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal radioPhyType As RadioPhyType, ByVal dataRate As RadioSpeed) As <System.Xml.Serialization.XmlElementAttribute("dataRateState")> WirelessDataRateState
        ' Asks for the state of one data rate on one PHY type of the named virtual SC. The reply's
        ' dataRateState element comes back at results(0).
        Dim results() As Object = Me.Invoke("GetVirtualSCPhyDataRate", New Object() {vscName, radioPhyType, dataRate})
        Return CType(results(0),WirelessDataRateState)
    End Function
    
    '''<remarks/>
    Public Function BeginGetVirtualSCPhyDataRate(ByVal vscName As String, ByVal radioPhyType As RadioPhyType, ByVal dataRate As RadioSpeed, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends three values, since the state being queried is what the reply returns.
        Return Me.BeginInvoke("GetVirtualSCPhyDataRate", New Object() {vscName, radioPhyType, dataRate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetVirtualSCPhyDataRate(ByVal asyncResult As System.IAsyncResult) As WirelessDataRateState
        ' results(0) is cast to WirelessDataRateState, the same element the blocking form reads.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),WirelessDataRateState)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCPhyDataRateAsync(ByVal vscName As String, ByVal radioPhyType As RadioPhyType, ByVal dataRate As RadioSpeed)
        ' Delegates with no user state.
        Me.GetVirtualSCPhyDataRateAsync(vscName, radioPhyType, dataRate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetVirtualSCPhyDataRateAsync(ByVal vscName As String, ByVal radioPhyType As RadioPhyType, ByVal dataRate As RadioSpeed, ByVal userState As Object)
        ' This callback field is separate from the one used by UpdateVirtualSCPhyDataRate.
        If (Me.GetVirtualSCPhyDataRateOperationCompleted Is Nothing) Then
            Me.GetVirtualSCPhyDataRateOperationCompleted = AddressOf Me.OnGetVirtualSCPhyDataRateOperationCompleted
        End If
        ' Starts the query; the answer arrives only in the Completed event.
        Me.InvokeAsync("GetVirtualSCPhyDataRate", New Object() {vscName, radioPhyType, dataRate}, Me.GetVirtualSCPhyDataRateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The full Results array is passed on so handlers can read the state at index 0 once Error is
    ''' checked.
    ''' </summary>
    Private Sub OnGetVirtualSCPhyDataRateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVirtualSCPhyDataRateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetVirtualSCPhyDataRateCompleted(Me, New GetVirtualSCPhyDataRateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVirtualSCPhyDataRatesToDefa"& _ 
        "ultValues", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVirtualSCPhyDataRatesToDefaultValues(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, ByVal radioPhyType As RadioPhyType)
        ' Sends only the name and PHY type, with no rate or state. No reply value is read.
        Me.Invoke("UpdateVirtualSCPhyDataRatesToDefaultValues", New Object() {vscName, radioPhyType})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVirtualSCPhyDataRatesToDefaultValues(ByVal vscName As String, ByVal radioPhyType As RadioPhyType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The returned IAsyncResult must be given to
        ' EndUpdateVirtualSCPhyDataRatesToDefaultValues.
        Return Me.BeginInvoke("UpdateVirtualSCPhyDataRatesToDefaultValues", New Object() {vscName, radioPhyType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVirtualSCPhyDataRatesToDefaultValues(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the reset and rethrows any fault it raised.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCPhyDataRatesToDefaultValuesAsync(ByVal vscName As String, ByVal radioPhyType As RadioPhyType)
        ' Delegates with no user state.
        Me.UpdateVirtualSCPhyDataRatesToDefaultValuesAsync(vscName, radioPhyType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVirtualSCPhyDataRatesToDefaultValuesAsync(ByVal vscName As String, ByVal radioPhyType As RadioPhyType, ByVal userState As Object)
        ' Lazily created callback, reused for later calls.
        If (Me.UpdateVirtualSCPhyDataRatesToDefaultValuesOperationCompleted Is Nothing) Then
            Me.UpdateVirtualSCPhyDataRatesToDefaultValuesOperationCompleted = AddressOf Me.OnUpdateVirtualSCPhyDataRatesToDefaultValuesOperationCompleted
        End If
        ' Same two-element array as the other forms of this operation.
        Me.InvokeAsync("UpdateVirtualSCPhyDataRatesToDefaultValues", New Object() {vscName, radioPhyType}, Me.UpdateVirtualSCPhyDataRatesToDefaultValuesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Void operation, so no results are passed to handlers.
    ''' </summary>
    Private Sub OnUpdateVirtualSCPhyDataRatesToDefaultValuesOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVirtualSCPhyDataRatesToDefaultValuesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVirtualSCPhyDataRatesToDefaultValuesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateMaxConcurrentAuthenticated"& _ 
        "Stations", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateMaxConcurrentAuthenticatedStations(ByVal maxConcurrentAuthenticatedStations As Integer)
        ' The Integer is placed in the array and serialized as the wrapped
        ' maxConcurrentAuthenticatedStations element. There is no range check on the client, so
        ' zero or negative values are sent as given. Unlike the other updates, no vscName is sent.
        Me.Invoke("UpdateMaxConcurrentAuthenticatedStations", New Object() {maxConcurrentAuthenticatedStations})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateMaxConcurrentAuthenticatedStations(ByVal maxConcurrentAuthenticatedStations As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same single Integer without blocking.
        Return Me.BeginInvoke("UpdateMaxConcurrentAuthenticatedStations", New Object() {maxConcurrentAuthenticatedStations}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateMaxConcurrentAuthenticatedStations(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the update and rethrows any fault. No value is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateMaxConcurrentAuthenticatedStationsAsync(ByVal maxConcurrentAuthenticatedStations As Integer)
        ' Delegates with no user state.
        Me.UpdateMaxConcurrentAuthenticatedStationsAsync(maxConcurrentAuthenticatedStations, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateMaxConcurrentAuthenticatedStationsAsync(ByVal maxConcurrentAuthenticatedStations As Integer, ByVal userState As Object)
        ' Lazily creates this operation's callback on first use.
        If (Me.UpdateMaxConcurrentAuthenticatedStationsOperationCompleted Is Nothing) Then
            Me.UpdateMaxConcurrentAuthenticatedStationsOperationCompleted = AddressOf Me.OnUpdateMaxConcurrentAuthenticatedStationsOperationCompleted
        End If
        ' Starts the update; completion is reported only through
        ' UpdateMaxConcurrentAuthenticatedStationsCompleted.
        Me.InvokeAsync("UpdateMaxConcurrentAuthenticatedStations", New Object() {maxConcurrentAuthenticatedStations}, Me.UpdateMaxConcurrentAuthenticatedStationsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Void operation, so only error, cancellation and user state are forwarded, and only if a
    ''' handler is attached.
    ''' </summary>
    Private Sub OnUpdateMaxConcurrentAuthenticatedStationsOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateMaxConcurrentAuthenticatedStationsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateMaxConcurrentAuthenticatedStationsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
