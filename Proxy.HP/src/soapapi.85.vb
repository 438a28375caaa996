' Adds typed client wrappers to a SOAP proxy class for a set of remote configuration operations:
' reading and updating a location's identity, WISP roaming URLs, a security sensor, the access
' controller's address and status, plus the completion step of a public-access website options
' read. Most operations come in three forms: a blocking call through Invoke, a Begin/End pair over
' BeginInvoke and EndInvoke, and an event-based form that calls InvokeAsync and reports through a
' private handler raising a Completed event. Arguments always travel as an object array in
' parameter order, and each read receives an object array whose element 0 is the return value and
' whose later elements fill the ByRef outputs in declaration order. Each event-based form builds
' its completion delegate once, on first use, and reuses it afterwards.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completes a call started by the matching Begin method and unpacks a ten-element result
    ''' array: element 0 is the returned state, and elements 1 through 9 fill the nine ByRef outputs
    ''' in the order they are declared. EndInvoke waits for the response if it has not arrived and
    ''' surfaces a failed call as an exception here, not at Begin time.
    ''' </summary>
    Public Function EndGetPublicAccessWebSiteOptions(ByVal asyncResult As System.IAsyncResult, ByRef userAccountCreation As EnabledDisabled, ByRef maxUserAccountCreation As Integer, ByRef maxUserAccountCreationDelay As Integer, ByRef deleteInvalid As EnabledDisabled, ByRef deleteInvalidDelay As Integer, ByRef deleteNotActivated As EnabledDisabled, ByRef deleteNotActivatedDelay As Integer, ByRef freeAccessAllowed As EnabledDisabled, ByRef freeAccessValidityTimeout As Integer) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Each index must line up with the order of the response elements; shifting one would, for
        ' example, put a delay value into a count, and both are Integer, so no cast error would
        ' reveal it.
        userAccountCreation = CType(results(1),EnabledDisabled)
        ' CType from Object to Integer turns a Nothing element into 0, so a zero here cannot by
        ' itself show whether a value was present.
        maxUserAccountCreation = CType(results(2),Integer)
        maxUserAccountCreationDelay = CType(results(3),Integer)
        deleteInvalid = CType(results(4),EnabledDisabled)
        deleteInvalidDelay = CType(results(5),Integer)
        deleteNotActivated = CType(results(6),EnabledDisabled)
        deleteNotActivatedDelay = CType(results(7),Integer)
        freeAccessAllowed = CType(results(8),EnabledDisabled)
        freeAccessValidityTimeout = CType(results(9),Integer)
        ' Index 0 is read last here, but the order of these reads does not matter because each one
        ' touches a different element.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as user state, so every completion raised for a call made through this
    ''' overload carries Nothing as UserState and cannot be told apart from others that way.
    ''' </summary>
    Public Overloads Sub GetPublicAccessWebSiteOptionsAsync()
        Me.GetPublicAccessWebSiteOptionsAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetPublicAccessWebSiteOptionsAsync(ByVal userState As Object)
        ' The completion delegate is created once per proxy instance, on the first event-based
        ' call, and reused by every later call.
        If (Me.GetPublicAccessWebSiteOptionsOperationCompleted Is Nothing) Then
            Me.GetPublicAccessWebSiteOptionsOperationCompleted = AddressOf Me.OnGetPublicAccessWebSiteOptionsOperationCompleted
        End If
        ' New Object(-1) {} is a zero-length array, so the request carries no parameters.
        ' InvokeAsync returns at once and later hands the outcome to the delegate above, along
        ' with userState.
        Me.InvokeAsync("GetPublicAccessWebSiteOptions", New Object(-1) {}, Me.GetPublicAccessWebSiteOptionsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when InvokeAsync finishes; arg is the InvokeCompletedEventArgs carrying the result
    ''' array, any error, the cancellation flag and the user state.
    ''' </summary>
    Private Sub OnGetPublicAccessWebSiteOptionsOperationCompleted(ByVal arg As Object)
        ' The event's backing delegate is Nothing when no handler is attached; the outcome is then
        ' dropped and nothing is raised.
        If (Not (Me.GetPublicAccessWebSiteOptionsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array goes into a typed event-args object, while Error and Cancelled
            ' are passed through so that subscribers can tell a failed or cancelled call from one
            ' that succeeded.
            RaiseEvent GetPublicAccessWebSiteOptionsCompleted(Me, New GetPublicAccessWebSiteOptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Binds this method to its SOAP action and request and response namespaces; with Literal use
    ''' and Wrapped style, both arguments become child elements of one wrapper element named after
    ''' the operation. IsNullable:=true makes a Nothing string go out as an explicit nil element
    ''' rather than be left out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocationConfiguration", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocationConfiguration(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal locationId As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal locationName As String)
        ' Blocking call whose result array is discarded because the operation returns no data; a
        ' SOAP fault or transport error surfaces as an exception thrown from Invoke.
        Me.Invoke("UpdateLocationConfiguration", New Object() {locationId, locationName})
    End Sub
    
    ''' <summary>
    ''' The method name string must match the attributed synchronous method, because that is where
    ''' the base class finds the SOAP metadata; the argument array must keep that method's parameter
    ''' order. asyncState comes back on the returned IAsyncResult.
    ''' </summary>
    Public Function BeginUpdateLocationConfiguration(ByVal locationId As String, ByVal locationName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLocationConfiguration", New Object() {locationId, locationName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Needs the IAsyncResult from BeginUpdateLocationConfiguration. Calling it still matters with
    ''' no return value, since this is where a failed call is rethrown.
    ''' </summary>
    Public Sub EndUpdateLocationConfiguration(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocationConfigurationAsync(ByVal locationId As String, ByVal locationName As String)
        ' Forwards with Nothing as user state, which then reappears as UserState in the completion
        ' event.
        Me.UpdateLocationConfigurationAsync(locationId, locationName, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLocationConfigurationAsync(ByVal locationId As String, ByVal locationName As String, ByVal userState As Object)
        ' Lazily creates the completion delegate on the first call, as the other event-based forms
        ' do.
        If (Me.UpdateLocationConfigurationOperationCompleted Is Nothing) Then
            Me.UpdateLocationConfigurationOperationCompleted = AddressOf Me.OnUpdateLocationConfigurationOperationCompleted
        End If
        ' Sends the same two-element array as the blocking form, in the same order.
        Me.InvokeAsync("UpdateLocationConfiguration", New Object() {locationId, locationName}, Me.UpdateLocationConfigurationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the InvokeCompletedEventArgs for this update once the async call has finished.
    ''' </summary>
    Private Sub OnUpdateLocationConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocationConfigurationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs is used because the update returns no data; only the
            ' error, the cancellation flag and the user state reach subscribers.
            RaiseEvent UpdateLocationConfigurationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response wrapper holds two elements: the one named locationId, which is the return value
    ''' at index 0, and locationName, which fills the ByRef parameter at index 1. The ByRef
    ''' parameter is output only, since the request array sent is empty.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocationConfiguration", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocationConfiguration(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef locationName As String) As <System.Xml.Serialization.XmlElementAttribute("locationId", IsNullable:=true)> String
        ' Any value the caller had in locationName is not sent; it is overwritten from the
        ' response.
        Dim results() As Object = Me.Invoke("GetLocationConfiguration", New Object(-1) {})
        ' With IsNullable:=true, a nil element in the response arrives here as Nothing, not as an
        ' empty string.
        locationName = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetLocationConfiguration(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the parameterless read; the two values are collected later by
        ' EndGetLocationConfiguration.
        Return Me.BeginInvoke("GetLocationConfiguration", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the same two-element array as the blocking form: index 1 into locationName, index 0
    ''' as the return value.
    ''' </summary>
    Public Function EndGetLocationConfiguration(ByVal asyncResult As System.IAsyncResult, ByRef locationName As String) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        locationName = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetLocationConfigurationAsync()
        Me.GetLocationConfigurationAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy delegate setup and dispatch as the other event-based reads, sending an empty
    ''' argument array.
    ''' </summary>
    Public Overloads Sub GetLocationConfigurationAsync(ByVal userState As Object)
        If (Me.GetLocationConfigurationOperationCompleted Is Nothing) Then
            Me.GetLocationConfigurationOperationCompleted = AddressOf Me.OnGetLocationConfigurationOperationCompleted
        End If
        Me.InvokeAsync("GetLocationConfiguration", New Object(-1) {}, Me.GetLocationConfigurationOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocationConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocationConfigurationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args receive the whole two-element Results array, so they see both values
            ' the blocking form splits into a return value and an output.
            RaiseEvent GetLocationConfigurationCompleted(Me, New GetLocationConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Three URL strings are wrapped as nullable elements; passing Nothing for one sends an
    ''' explicit nil for it rather than omitting it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWISPRoamingConfiguration", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWISPRoamingConfiguration(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal loginURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal logoffURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal abortLoginURL As String)
        ' The argument order loginURL, logoffURL, abortLoginURL must match the parameter order of
        ' this method, because the array is matched by position.
        Me.Invoke("UpdateWISPRoamingConfiguration", New Object() {loginURL, logoffURL, abortLoginURL})
    End Sub
    
    Public Function BeginUpdateWISPRoamingConfiguration(ByVal loginURL As String, ByVal logoffURL As String, ByVal abortLoginURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same three-element array as the blocking call; callback and asyncState go to BeginInvoke
        ' unchanged.
        Return Me.BeginInvoke("UpdateWISPRoamingConfiguration", New Object() {loginURL, logoffURL, abortLoginURL}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateWISPRoamingConfiguration(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the update and rethrows any failure; the IAsyncResult must come from
        ' BeginUpdateWISPRoamingConfiguration.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateWISPRoamingConfigurationAsync(ByVal loginURL As String, ByVal logoffURL As String, ByVal abortLoginURL As String)
        ' Forwards with Nothing as user state.
        Me.UpdateWISPRoamingConfigurationAsync(loginURL, logoffURL, abortLoginURL, Nothing)
    End Sub
    
    Public Overloads Sub UpdateWISPRoamingConfigurationAsync(ByVal loginURL As String, ByVal logoffURL As String, ByVal abortLoginURL As String, ByVal userState As Object)
        If (Me.UpdateWISPRoamingConfigurationOperationCompleted Is Nothing) Then
            ' Created only once; later calls reuse the same delegate.
            Me.UpdateWISPRoamingConfigurationOperationCompleted = AddressOf Me.OnUpdateWISPRoamingConfigurationOperationCompleted
        End If
        Me.InvokeAsync("UpdateWISPRoamingConfiguration", New Object() {loginURL, logoffURL, abortLoginURL}, Me.UpdateWISPRoamingConfigurationOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWISPRoamingConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWISPRoamingConfigurationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results are passed because the update returns none.
            RaiseEvent UpdateWISPRoamingConfigurationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response holds three elements: loginURL is the return value at index 0, then logoffURL
    ''' at 1 and abortLoginURL at 2, matching the ByRef parameters in declaration order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWISPRoamingConfiguration", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWISPRoamingConfiguration(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef logoffURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef abortLoginURL As String) As <System.Xml.Serialization.XmlElementAttribute("loginURL", IsNullable:=true)> String
        Dim results() As Object = Me.Invoke("GetWISPRoamingConfiguration", New Object(-1) {})
        ' Fills the first ByRef output from index 1, since index 0 is reserved for the return
        ' value.
        logoffURL = CType(results(1),String)
        abortLoginURL = CType(results(2),String)
        ' Returns loginURL, named by the XmlElement attribute on the return type.
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetWISPRoamingConfiguration(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWISPRoamingConfiguration", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same three-element unpacking as the blocking form; if the order here and there drifted
    ''' apart, the URLs would be swapped silently, because all three are strings.
    ''' </summary>
    Public Function EndGetWISPRoamingConfiguration(ByVal asyncResult As System.IAsyncResult, ByRef logoffURL As String, ByRef abortLoginURL As String) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        logoffURL = CType(results(1),String)
        abortLoginURL = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetWISPRoamingConfigurationAsync()
        Me.GetWISPRoamingConfigurationAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetWISPRoamingConfigurationAsync(ByVal userState As Object)
        If (Me.GetWISPRoamingConfigurationOperationCompleted Is Nothing) Then
            Me.GetWISPRoamingConfigurationOperationCompleted = AddressOf Me.OnGetWISPRoamingConfigurationOperationCompleted
        End If
        ' Empty request array; the three URLs arrive later through the typed completion args.
        Me.InvokeAsync("GetWISPRoamingConfiguration", New Object(-1) {}, Me.GetWISPRoamingConfigurationOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWISPRoamingConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWISPRoamingConfigurationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full three-element Results array goes to the typed event args.
            RaiseEvent GetWISPRoamingConfigurationCompleted(Me, New GetWISPRoamingConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends five parameters; only ipAddress is marked nullable, while the enum and Integer values
    ''' are always written.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSecuritySensor", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSecuritySensor(ByVal securitySensorState As EnabledDisabled, ByVal sensorMode As SecuritySensorMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, ByVal nbOfRetry As Integer, ByVal timeout As Integer)
        ' Order is state, mode, address, retry count, timeout, matching the parameter list; the
        ' two Integers share a type, so swapping them would not be caught.
        Me.Invoke("UpdateSecuritySensor", New Object() {securitySensorState, sensorMode, ipAddress, nbOfRetry, timeout})
    End Sub
    
    Public Function BeginUpdateSecuritySensor(ByVal securitySensorState As EnabledDisabled, ByVal sensorMode As SecuritySensorMode, ByVal ipAddress As String, ByVal nbOfRetry As Integer, ByVal timeout As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same five-element array as the blocking form.
        Return Me.BeginInvoke("UpdateSecuritySensor", New Object() {securitySensorState, sensorMode, ipAddress, nbOfRetry, timeout}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSecuritySensor(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the update started by BeginUpdateSecuritySensor.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSecuritySensorAsync(ByVal securitySensorState As EnabledDisabled, ByVal sensorMode As SecuritySensorMode, ByVal ipAddress As String, ByVal nbOfRetry As Integer, ByVal timeout As Integer)
        ' Forwards all five values with Nothing as user state.
        Me.UpdateSecuritySensorAsync(securitySensorState, sensorMode, ipAddress, nbOfRetry, timeout, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSecuritySensorAsync(ByVal securitySensorState As EnabledDisabled, ByVal sensorMode As SecuritySensorMode, ByVal ipAddress As String, ByVal nbOfRetry As Integer, ByVal timeout As Integer, ByVal userState As Object)
        If (Me.UpdateSecuritySensorOperationCompleted Is Nothing) Then
            Me.UpdateSecuritySensorOperationCompleted = AddressOf Me.OnUpdateSecuritySensorOperationCompleted
        End If
        ' Sends the same five values as the blocking form, in the same order.
        Me.InvokeAsync("UpdateSecuritySensor", New Object() {securitySensorState, sensorMode, ipAddress, nbOfRetry, timeout}, Me.UpdateSecuritySensorOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSecuritySensorOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSecuritySensorCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the error, cancellation flag and user state are reported.
            RaiseEvent UpdateSecuritySensorCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response carries five elements. For example, if it yields the state, a mode, an address,
    ''' 3 and 30, then the return value comes from index 0, sensorMode from 1, ipAddress from 2,
    ''' nbOfRetry becomes 3 from index 3, and timeout becomes 30 from index 4.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSecuritySensor", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSecuritySensor(ByRef sensorMode As SecuritySensorMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ipAddress As String, ByRef nbOfRetry As Integer, ByRef timeout As Integer) As <System.Xml.Serialization.XmlElementAttribute("securitySensorState")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetSecuritySensor", New Object(-1) {})
        ' CType to SecuritySensorMode unboxes the enum the serializer produced from the response
        ' element.
        sensorMode = CType(results(1),SecuritySensorMode)
        ipAddress = CType(results(2),String)
        nbOfRetry = CType(results(3),Integer)
        timeout = CType(results(4),Integer)
        ' The returned EnabledDisabled is securitySensorState, named by the attribute on the
        ' return type.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetSecuritySensor(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSecuritySensor", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Mirrors the blocking form's index mapping exactly; the two must be kept in step when
    ''' parameters change.
    ''' </summary>
    Public Function EndGetSecuritySensor(ByVal asyncResult As System.IAsyncResult, ByRef sensorMode As SecuritySensorMode, ByRef ipAddress As String, ByRef nbOfRetry As Integer, ByRef timeout As Integer) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        sensorMode = CType(results(1),SecuritySensorMode)
        ipAddress = CType(results(2),String)
        nbOfRetry = CType(results(3),Integer)
        timeout = CType(results(4),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetSecuritySensorAsync()
        Me.GetSecuritySensorAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetSecuritySensorAsync(ByVal userState As Object)
        If (Me.GetSecuritySensorOperationCompleted Is Nothing) Then
            Me.GetSecuritySensorOperationCompleted = AddressOf Me.OnGetSecuritySensorOperationCompleted
        End If
        ' Empty request; all five values come back through the Results array in the typed
        ' completion args.
        Me.InvokeAsync("GetSecuritySensor", New Object(-1) {}, Me.GetSecuritySensorOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSecuritySensorOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSecuritySensorCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Subscribers get the five-element array through GetSecuritySensorCompletedEventArgs,
            ' in the same index order.
            RaiseEvent GetSecuritySensorCompleted(Me, New GetSecuritySensorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Two parameters: an EnabledDisabled state that is always written and a nullable MAC address
    ''' string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccessControllerAddress", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccessControllerAddress(ByVal defaultGatewayState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddr As String)
        ' The state goes first and the address second, matching the parameter order.
        Me.Invoke("UpdateAccessControllerAddress", New Object() {defaultGatewayState, macAddr})
    End Sub
    
    Public Function BeginUpdateAccessControllerAddress(ByVal defaultGatewayState As EnabledDisabled, ByVal macAddr As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element array as the blocking call.
        Return Me.BeginInvoke("UpdateAccessControllerAddress", New Object() {defaultGatewayState, macAddr}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateAccessControllerAddress(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update and rethrows any failure from it.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateAccessControllerAddressAsync(ByVal defaultGatewayState As EnabledDisabled, ByVal macAddr As String)
        ' Forwards with Nothing as user state.
        Me.UpdateAccessControllerAddressAsync(defaultGatewayState, macAddr, Nothing)
    End Sub
    
    Public Overloads Sub UpdateAccessControllerAddressAsync(ByVal defaultGatewayState As EnabledDisabled, ByVal macAddr As String, ByVal userState As Object)
        If (Me.UpdateAccessControllerAddressOperationCompleted Is Nothing) Then
            Me.UpdateAccessControllerAddressOperationCompleted = AddressOf Me.OnUpdateAccessControllerAddressOperationCompleted
        End If
        ' Sends the same two values, in the same order, as the blocking form.
        Me.InvokeAsync("UpdateAccessControllerAddress", New Object() {defaultGatewayState, macAddr}, Me.UpdateAccessControllerAddressOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateAccessControllerAddressOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAccessControllerAddressCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised with no results, because the update returns none.
            RaiseEvent UpdateAccessControllerAddressCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns defaultGatewayState from index 0 and fills macAddr from index 1 of the response.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccessControllerAddress", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccessControllerAddress(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef macAddr As String) As <System.Xml.Serialization.XmlElementAttribute("defaultGatewayState")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetAccessControllerAddress", New Object(-1) {})
        ' A nil macAddr element comes back as Nothing.
        macAddr = CType(results(1),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetAccessControllerAddress(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetAccessControllerAddress", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetAccessControllerAddress(ByVal asyncResult As System.IAsyncResult, ByRef macAddr As String) As EnabledDisabled
        ' Same two-element unpacking as the blocking form.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        macAddr = CType(results(1),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetAccessControllerAddressAsync()
        Me.GetAccessControllerAddressAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetAccessControllerAddressAsync(ByVal userState As Object)
        If (Me.GetAccessControllerAddressOperationCompleted Is Nothing) Then
            Me.GetAccessControllerAddressOperationCompleted = AddressOf Me.OnGetAccessControllerAddressOperationCompleted
        End If
        ' Empty request array, as in the other reads.
        Me.InvokeAsync("GetAccessControllerAddress", New Object(-1) {}, Me.GetAccessControllerAddressOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAccessControllerAddressOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAccessControllerAddressCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The two-element Results array goes to the typed event args.
            RaiseEvent GetAccessControllerAddressCompleted(Me, New GetAccessControllerAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The only read here with no ByRef outputs, so the response array holds just the status at
    ''' index 0.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccessControllerStatus", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccessControllerStatus() As <System.Xml.Serialization.XmlElementAttribute("status")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetAccessControllerStatus", New Object(-1) {})
        ' CType unboxes the enum value deserialized from the status element.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetAccessControllerStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetAccessControllerStatus", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetAccessControllerStatus(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Single-element result; EndInvoke has already rethrown any failure before this read.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetAccessControllerStatusAsync()
        Me.GetAccessControllerStatusAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetAccessControllerStatusAsync(ByVal userState As Object)
        If (Me.GetAccessControllerStatusOperationCompleted Is Nothing) Then
            Me.GetAccessControllerStatusOperationCompleted = AddressOf Me.OnGetAccessControllerStatusOperationCompleted
        End If
        ' Dispatches with no parameters; the status arrives later as element 0 of Results.
        Me.InvokeAsync("GetAccessControllerStatus", New Object(-1) {}, Me.GetAccessControllerStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAccessControllerStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAccessControllerStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the one-element Results array, along with the error, cancellation flag and
            ' user state, in GetAccessControllerStatusCompletedEventArgs.
            RaiseEvent GetAccessControllerStatusCompleted(Me, New GetAccessControllerStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
