' Sends provisioning operations for a controlled network entity, picked by a level and an entity
' name, to a remote SOAP service and decodes the replies. The operations cover interface
' connectivity modes, the country code, local mesh settings and a static IP lookup. Most
' operations come in three calling styles that send the same positional argument array to the
' SoapHttpClientProtocol base: a blocking call through Invoke, a Begin/End pair through
' BeginInvoke and EndInvoke, and an event-based ...Async form through InvokeAsync. The event-based
' form keeps one SendOrPostCallback field per operation, created on first use, which routes
' completion into a private handler that rewraps the InvokeCompletedEventArgs and raises that
' operation's Completed event. Replies arrive as an object array: index 0 holds the return value
' and later indexes hold the ByRef outputs in declaration order, so every cast must follow that
' layout.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Delegate that InvokeAsync calls when a static IP lookup finishes; it stays Nothing until the
    ''' first ...Async call creates it, and that call and every later call on this instance reuse
    ''' it.
    ''' </summary>
    Private ControlledNetworkGetProvisioningInterfaceStaticIPOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' The fields below play the same role, one per operation, so each completion handler raises
    ''' only its own operation's event and never another's.
    ''' </summary>
    Private ControlledNetworkAddProvisioningInterfaceConnectivityModeOperationCompleted As System.Threading.SendOrPostCallback

    Private ControlledNetworkDeleteProvisioningInterfaceConnectivityModeOperationCompleted As System.Threading.SendOrPostCallback

    Private ControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeOperationCompleted As System.Threading.SendOrPostCallback

    Private ControlledNetworkGetProvisioningInterfaceConnectivityModeListOperationCompleted As System.Threading.SendOrPostCallback

    Private ControlledNetworkUpdateProvisioningCountryCodeOperationCompleted As System.Threading.SendOrPostCallback

    Private ControlledNetworkUpdateProvisioningLocalMeshSettingsOperationCompleted As System.Threading.SendOrPostCallback

    Private ControlledNetworkGetProvisioningLocalMeshSettingsOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Starts the static IP lookup without blocking the caller; the userState object comes back
    ''' unchanged as UserState in the event args, so it can tie a completion back to the request
    ''' that started it.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetProvisioningInterfaceStaticIPAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Builds the completion delegate once and keeps it in the field, so repeated calls do not
        ' create a new delegate each time.
        If (Me.ControlledNetworkGetProvisioningInterfaceStaticIPOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetProvisioningInterfaceStaticIPOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningInterfaceStaticIPOperationCompleted
        End If
        ' The string must match a method name on this class that carries the SOAP attributes,
        ' because the base class reads the message layout from that method's metadata; the array
        ' must list arguments in that method's parameter order.
        Me.InvokeAsync("ControlledNetworkGetProvisioningInterfaceStaticIP", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningInterfaceStaticIPOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Called by the base class when the asynchronous call ends, with an InvokeCompletedEventArgs
    ''' boxed as Object, which is why arg is cast back before use.
    ''' </summary>
    Private Sub OnControlledNetworkGetProvisioningInterfaceStaticIPOperationCompleted(ByVal arg As Object)
        ' If no handler is attached, the reply and any error are discarded without notice, so
        ' callers of the ...Async form must subscribe before they start the call to see results or
        ' failures.
        If (Not (Me.ControlledNetworkGetProvisioningInterfaceStaticIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array goes to the typed event args so they can expose the decoded
            ' reply; Error and Cancelled pass through unchanged, so a subscriber should check them
            ' before it reads a result.
            RaiseEvent ControlledNetworkGetProvisioningInterfaceStaticIPCompleted(Me, New ControlledNetworkGetProvisioningInterfaceStaticIPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Blocking add: with Wrapped style, level, entityName and connectivityMode become child
    ''' elements of one request element named after the operation in the request namespace, and
    ''' Literal use writes them by schema without SOAP encoding. IsNullable on entityName sends
    ''' Nothing as an element marked xsi:nil instead of leaving it out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkAddProvisioningInterfaceConnectivityMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkAddProvisioningInterfaceConnectivityMode(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByVal connectivityMode As ConnectivityMode)
        ' Nothing is read from the reply; a server fault comes back as an exception from Invoke,
        ' so returning normally is the only sign that the call succeeded.
        Me.Invoke("ControlledNetworkAddProvisioningInterfaceConnectivityMode", New Object() {level, entityName, connectivityMode})
    End Sub

    ''' <summary>
    ''' Begin half of the IAsyncResult pattern: the argument order matches the blocking call,
    ''' callback runs when the reply arrives, and asyncState can be read back from the returned
    ''' IAsyncResult.
    ''' </summary>
    Public Function BeginControlledNetworkAddProvisioningInterfaceConnectivityMode(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal connectivityMode As ConnectivityMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkAddProvisioningInterfaceConnectivityMode", New Object() {level, entityName, connectivityMode}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Must receive the IAsyncResult from the matching Begin call; it waits if the request is still
    ''' running and rethrows any failure, so skipping it leaves errors unseen.
    ''' </summary>
    Public Sub EndControlledNetworkAddProvisioningInterfaceConnectivityMode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Convenience overload that forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub ControlledNetworkAddProvisioningInterfaceConnectivityModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal connectivityMode As ConnectivityMode)
        Me.ControlledNetworkAddProvisioningInterfaceConnectivityModeAsync(level, entityName, connectivityMode, Nothing)
    End Sub

    ''' <summary>
    ''' Event-based add: it returns at once and reports through the ...Completed event, using the
    ''' same three-element argument order as the blocking call.
    ''' </summary>
    Public Overloads Sub ControlledNetworkAddProvisioningInterfaceConnectivityModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal connectivityMode As ConnectivityMode, ByVal userState As Object)
        If (Me.ControlledNetworkAddProvisioningInterfaceConnectivityModeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkAddProvisioningInterfaceConnectivityModeOperationCompleted = AddressOf Me.OnControlledNetworkAddProvisioningInterfaceConnectivityModeOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkAddProvisioningInterfaceConnectivityMode", New Object() {level, entityName, connectivityMode}, Me.ControlledNetworkAddProvisioningInterfaceConnectivityModeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' The add operation returns no value, so the plain AsyncCompletedEventArgs is enough; the
    ''' Results array is not passed on, and only Error, Cancelled and UserState reach the
    ''' subscriber.
    ''' </summary>
    Private Sub OnControlledNetworkAddProvisioningInterfaceConnectivityModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkAddProvisioningInterfaceConnectivityModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkAddProvisioningInterfaceConnectivityModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Blocking delete with the same three-part message shape as the add operation; only the
    ''' operation name and the SOAPAction value differ.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteProvision" & _
        "ingInterfaceConnectivityMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkDeleteProvisioningInterfaceConnectivityMode(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByVal connectivityMode As ConnectivityMode)
        ' A fault surfaces as an exception here, just as in the add operation.
        Me.Invoke("ControlledNetworkDeleteProvisioningInterfaceConnectivityMode", New Object() {level, entityName, connectivityMode})
    End Sub

    Public Function BeginControlledNetworkDeleteProvisioningInterfaceConnectivityMode(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal connectivityMode As ConnectivityMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; the returned IAsyncResult must later go to the matching End method.
        Return Me.BeginInvoke("ControlledNetworkDeleteProvisioningInterfaceConnectivityMode", New Object() {level, entityName, connectivityMode}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the delete to finish and rethrows any failure from the call.
    ''' </summary>
    Public Sub EndControlledNetworkDeleteProvisioningInterfaceConnectivityMode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub ControlledNetworkDeleteProvisioningInterfaceConnectivityModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal connectivityMode As ConnectivityMode)
        Me.ControlledNetworkDeleteProvisioningInterfaceConnectivityModeAsync(level, entityName, connectivityMode, Nothing)
    End Sub

    ''' <summary>
    ''' Event-based delete; it sets up its own completion delegate, separate from the add
    ''' operation's.
    ''' </summary>
    Public Overloads Sub ControlledNetworkDeleteProvisioningInterfaceConnectivityModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal connectivityMode As ConnectivityMode, ByVal userState As Object)
        If (Me.ControlledNetworkDeleteProvisioningInterfaceConnectivityModeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteProvisioningInterfaceConnectivityModeOperationCompleted = AddressOf Me.OnControlledNetworkDeleteProvisioningInterfaceConnectivityModeOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkDeleteProvisioningInterfaceConnectivityMode", New Object() {level, entityName, connectivityMode}, Me.ControlledNetworkDeleteProvisioningInterfaceConnectivityModeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises the delete operation's own event with plain completion args, because there is no
    ''' result to carry.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteProvisioningInterfaceConnectivityModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkDeleteProvisioningInterfaceConnectivityModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkDeleteProvisioningInterfaceConnectivityModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Unlike the single delete, this operation takes no connectivityMode, so its argument array
    ''' has two elements, and each of its three calling styles has to send the same two.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteAllProv" & _
        "isioningInterfaceConnectivityMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkDeleteAllProvisioningInterfaceConnectivityMode(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String)
        ' As with the other void operations, success is signalled only by Invoke returning without
        ' an exception.
        Me.Invoke("ControlledNetworkDeleteAllProvisioningInterfaceConnectivityMode", New Object() {level, entityName})
    End Sub

    Public Function BeginControlledNetworkDeleteAllProvisioningInterfaceConnectivityMode(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The two-element array here must match the blocking call's array, or the request would
        ' not fit the operation's parameter list.
        Return Me.BeginInvoke("ControlledNetworkDeleteAllProvisioningInterfaceConnectivityMode", New Object() {level, entityName}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Rethrows any failure from the delete-all request once it has finished.
    ''' </summary>
    Public Sub EndControlledNetworkDeleteAllProvisioningInterfaceConnectivityMode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub ControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeAsync(level, entityName, Nothing)
    End Sub

    ''' <summary>
    ''' Event-based delete-all; completion goes through the delegate created on first use, then to
    ''' the handler below.
    ''' </summary>
    Public Overloads Sub ControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeOperationCompleted = AddressOf Me.OnControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkDeleteAllProvisioningInterfaceConnectivityMode", New Object() {level, entityName}, Me.ControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises the delete-all event without a Results array, because the operation returns nothing.
    ''' </summary>
    Private Sub OnControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Returns an array: XmlArray("result") names the element that wraps the reply and
    ''' XmlArrayItem("item") names each entry, so a result element holding two item elements decodes
    ''' to a two-element array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetPro" & _
        "visioningInterfaceConnectivityModeList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ControlledNetworkGetProvisioningInterfaceConnectivityModeList(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String) As <System.Xml.Serialization.XmlArrayItemAttribute("item"), _
        System.Xml.Serialization.XmlArrayAttribute("result")> ControlledNetworkGetProvisioningInterfaceConnectivityModeListResponseResult()
        ' The operation has no ByRef outputs, so results(0) is the only value in the reply that is
        ' read.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningInterfaceConnectivityModeList", New Object() {level, entityName})
        ' CType changes only the reference type of the decoded array; if results(0) is Nothing,
        ' Nothing is returned, so callers should check before they loop over it.
        Return CType(results(0), ControlledNetworkGetProvisioningInterfaceConnectivityModeListResponseResult())
    End Function

    Public Function BeginControlledNetworkGetProvisioningInterfaceConnectivityModeList(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the list query; the decoded array is only available from the End method.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningInterfaceConnectivityModeList", New Object() {level, entityName}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Decodes the reply the same way as the blocking call, so both styles give the caller the same
    ''' array.
    ''' </summary>
    Public Function EndControlledNetworkGetProvisioningInterfaceConnectivityModeList(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetProvisioningInterfaceConnectivityModeListResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), ControlledNetworkGetProvisioningInterfaceConnectivityModeListResponseResult())
    End Function

    Public Overloads Sub ControlledNetworkGetProvisioningInterfaceConnectivityModeListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetProvisioningInterfaceConnectivityModeListAsync(level, entityName, Nothing)
    End Sub

    ''' <summary>
    ''' Event-based list query; the array reaches subscribers through the typed event args.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetProvisioningInterfaceConnectivityModeListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetProvisioningInterfaceConnectivityModeListOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetProvisioningInterfaceConnectivityModeListOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningInterfaceConnectivityModeListOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetProvisioningInterfaceConnectivityModeList", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningInterfaceConnectivityModeListOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Unlike the void handlers, this one passes the whole Results array on, because the list is
    ''' the reply.
    ''' </summary>
    Private Sub OnControlledNetworkGetProvisioningInterfaceConnectivityModeListOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetProvisioningInterfaceConnectivityModeListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetProvisioningInterfaceConnectivityModeListCompleted(Me, New ControlledNetworkGetProvisioningInterfaceConnectivityModeListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Blocking country code update; countryCode is serialized as the third child element, after
    ''' level and entityName.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdatePro" & _
        "visioningCountryCode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkUpdateProvisioningCountryCode(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByVal countryCode As CountryCode)
        ' No reply data is read; only an exception from Invoke reports failure.
        Me.Invoke("ControlledNetworkUpdateProvisioningCountryCode", New Object() {level, entityName, countryCode})
    End Sub

    Public Function BeginControlledNetworkUpdateProvisioningCountryCode(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal countryCode As CountryCode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form with the same three arguments in the same order.
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningCountryCode", New Object() {level, entityName, countryCode}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the update to finish and rethrows any failure.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateProvisioningCountryCode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub ControlledNetworkUpdateProvisioningCountryCodeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal countryCode As CountryCode)
        Me.ControlledNetworkUpdateProvisioningCountryCodeAsync(level, entityName, countryCode, Nothing)
    End Sub

    ''' <summary>
    ''' Event-based update; userState comes back as UserState in the completion args.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateProvisioningCountryCodeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal countryCode As CountryCode, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateProvisioningCountryCodeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateProvisioningCountryCodeOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningCountryCodeOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningCountryCode", New Object() {level, entityName, countryCode}, Me.ControlledNetworkUpdateProvisioningCountryCodeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises the country code event with plain completion args, since the update returns nothing.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateProvisioningCountryCodeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateProvisioningCountryCodeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateProvisioningCountryCodeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Blocking mesh update with seven arguments. Their order in the array (level, entityName,
    ''' autoFindGroupIdState, groupId, securityState, securityMode, key) must match this parameter
    ''' list, and the Get operation below returns the same five settings. Like entityName, key is
    ''' nullable, so Nothing is sent as a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdatePro" & _
        "visioningLocalMeshSettings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ControlledNetworkUpdateProvisioningLocalMeshSettings(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByVal autoFindGroupIdState As EnabledDisabled, ByVal groupId As Integer, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal key As String)
        ' groupId is an Integer value and is boxed into the array, so the array holds a copy of
        ' the caller's number, not a reference to the variable.
        Me.Invoke("ControlledNetworkUpdateProvisioningLocalMeshSettings", New Object() {level, entityName, autoFindGroupIdState, groupId, securityState, securityMode, key})
    End Sub

    Public Function BeginControlledNetworkUpdateProvisioningLocalMeshSettings(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal autoFindGroupIdState As EnabledDisabled, ByVal groupId As Integer, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, ByVal key As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form has to repeat the exact seven-element order used by the blocking call.
        Return Me.BeginInvoke("ControlledNetworkUpdateProvisioningLocalMeshSettings", New Object() {level, entityName, autoFindGroupIdState, groupId, securityState, securityMode, key}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Rethrows any fault from the mesh update when it is collected.
    ''' </summary>
    Public Sub EndControlledNetworkUpdateProvisioningLocalMeshSettings(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub ControlledNetworkUpdateProvisioningLocalMeshSettingsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal autoFindGroupIdState As EnabledDisabled, ByVal groupId As Integer, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, ByVal key As String)
        Me.ControlledNetworkUpdateProvisioningLocalMeshSettingsAsync(level, entityName, autoFindGroupIdState, groupId, securityState, securityMode, key, Nothing)
    End Sub

    ''' <summary>
    ''' Event-based mesh update; all seven values are captured in the array when the call starts, so
    ''' changes the caller makes afterwards do not affect the request.
    ''' </summary>
    Public Overloads Sub ControlledNetworkUpdateProvisioningLocalMeshSettingsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal autoFindGroupIdState As EnabledDisabled, ByVal groupId As Integer, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, ByVal key As String, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateProvisioningLocalMeshSettingsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateProvisioningLocalMeshSettingsOperationCompleted = AddressOf Me.OnControlledNetworkUpdateProvisioningLocalMeshSettingsOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkUpdateProvisioningLocalMeshSettings", New Object() {level, entityName, autoFindGroupIdState, groupId, securityState, securityMode, key}, Me.ControlledNetworkUpdateProvisioningLocalMeshSettingsOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' No settings come back from an update, so only the completion status reaches subscribers.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateProvisioningLocalMeshSettingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateProvisioningLocalMeshSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateProvisioningLocalMeshSettingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Only level and entityName are sent; the four ByRef arguments are outputs whose incoming
    ''' values are ignored and overwritten. The XmlElement on the return type binds the reply
    ''' element autoFindGroupIdState to the return value, and the ByRef parameters take the
    ''' remaining reply elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetPro" & _
        "visioningLocalMeshSettings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ControlledNetworkGetProvisioningLocalMeshSettings(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByRef groupId As Integer, ByRef securityState As EnabledDisabled, ByRef securityMode As SecurityEncryption, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByRef key As String) As <System.Xml.Serialization.XmlElementAttribute("autoFindGroupIdState")> EnabledDisabled
        ' The reply array has five entries: index 0 is autoFindGroupIdState and indexes 1 to 4 are
        ' groupId, securityState, securityMode and key, in declaration order.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetProvisioningLocalMeshSettings", New Object() {level, entityName})
        ' For example, if results(1) holds a boxed 3, groupId becomes 3; if it is Nothing, CType
        ' gives 0 for the Integer, and the enum outputs fall back to their zero value in the same
        ' way.
        groupId = CType(results(1), Integer)
        securityState = CType(results(2), EnabledDisabled)
        securityMode = CType(results(3), SecurityEncryption)
        ' key stays Nothing if the reply carries a nil or absent element.
        key = CType(results(4), String)
        ' The return value is cast after the outputs are assigned; if any cast throws, outputs set
        ' before that cast keep their new values.
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Function BeginControlledNetworkGetProvisioningLocalMeshSettings(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form sends only the two inputs; the five settings are returned by the End
        ' method.
        Return Me.BeginInvoke("ControlledNetworkGetProvisioningLocalMeshSettings", New Object() {level, entityName}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Takes the output variables at the End stage because they are unknown until the reply
    ''' arrives; it uses the same index mapping as the blocking call.
    ''' </summary>
    Public Function EndControlledNetworkGetProvisioningLocalMeshSettings(ByVal asyncResult As System.IAsyncResult, ByRef groupId As Integer, ByRef securityState As EnabledDisabled, ByRef securityMode As SecurityEncryption, ByRef key As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        groupId = CType(results(1), Integer)
        securityState = CType(results(2), EnabledDisabled)
        securityMode = CType(results(3), SecurityEncryption)
        key = CType(results(4), String)
        ' Returns autoFindGroupIdState from index 0, just as the blocking form does.
        Return CType(results(0), EnabledDisabled)
    End Function

    Public Overloads Sub ControlledNetworkGetProvisioningLocalMeshSettingsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        Me.ControlledNetworkGetProvisioningLocalMeshSettingsAsync(level, entityName, Nothing)
    End Sub

    ''' <summary>
    ''' Event-based query; the five settings reach subscribers only through the typed event args,
    ''' not through ByRef variables.
    ''' </summary>
    Public Overloads Sub ControlledNetworkGetProvisioningLocalMeshSettingsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetProvisioningLocalMeshSettingsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetProvisioningLocalMeshSettingsOperationCompleted = AddressOf Me.OnControlledNetworkGetProvisioningLocalMeshSettingsOperationCompleted
        End If
        Me.InvokeAsync("ControlledNetworkGetProvisioningLocalMeshSettings", New Object() {level, entityName}, Me.ControlledNetworkGetProvisioningLocalMeshSettingsOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Passes the whole five-element Results array on, so the event args can expose every setting
    ''' along with Error and Cancelled.
    ''' </summary>
    Private Sub OnControlledNetworkGetProvisioningLocalMeshSettingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetProvisioningLocalMeshSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkGetProvisioningLocalMeshSettingsCompleted(Me, New ControlledNetworkGetProvisioningLocalMeshSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

End Class
