' Reads and updates a station profile's settings on a remote SOAP service: general state, security
' mode, WEP keys, EAP method and pre-shared key. The work goes through the SoapHttpClientProtocol
' base class. Each operation is offered in up to three calling styles: a blocking method built on
' Invoke, a Begin/End pair built on BeginInvoke and EndInvoke, and event-based Async overloads
' built on InvokeAsync. The blocking and End methods unpack the returned object array by position,
' with the SOAP return value at index 0 and the ByRef outputs after it in declaration order. The
' Async overloads each reuse one callback delegate per operation, created on first use and kept in
' the private fields, and that callback turns the base class's completion data into the
' operation's Completed event.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Cached completion delegate for the GetStationProfile event-based path. It stays Nothing
    ''' until the first GetStationProfileAsync call assigns it, and every later call reuses that
    ''' same instance.
    ''' </summary>
    Private GetStationProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate cache for UpdateStationProfileSecurityAsync, filled on first use in the
    ''' same way.
    ''' </summary>
    Private UpdateStationProfileSecurityOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate cache for GetStationProfileSecurityAsync, filled on its first call.
    ''' </summary>
    Private GetStationProfileSecurityOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate cache for UpdateStationProfileWEPEncryptionKeysAsync, filled on its
    ''' first call.
    ''' </summary>
    Private UpdateStationProfileWEPEncryptionKeysOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate cache for GetStationProfileWEPEncryptionKeysAsync, filled on its first
    ''' call.
    ''' </summary>
    Private GetStationProfileWEPEncryptionKeysOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate cache for UpdateStationProfileEAPMethodAsync, filled on its first call.
    ''' </summary>
    Private UpdateStationProfileEAPMethodOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate cache for GetStationProfileEAPMethodAsync, filled on its first call.
    ''' </summary>
    Private GetStationProfileEAPMethodOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetStationProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetStationProfile(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef wlanName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef apMACAddress As String, ByRef scanningMode As ScanningMode) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Invoke finds this method's SOAP and XML attributes by the name string, so
        ' "GetStationProfile" must match the method name exactly. Only profileName goes into the
        ' request array. If the service reports a fault, Invoke throws, and none of the ByRef
        ' parameters below are assigned.
        Dim results() As Object = Me.Invoke("GetStationProfile", New Object() {profileName})
        ' Indexes 1 to 3 follow the ByRef parameters in order: 1 is wlanName, 2 is apMACAddress
        ' and 3 is scanningMode. Reordering those parameters without changing these indexes would
        ' put values into the wrong variables or make a CType fail.
        wlanName = CType(results(1),String)
        apMACAddress = CType(results(2),String)
        scanningMode = CType(results(3),ScanningMode)
        ' Index 0 holds the response element named "state" by the return-type attribute, converted
        ' to EnabledDisabled.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetStationProfile(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and passes callback and asyncState straight to
        ' BeginInvoke. The returned IAsyncResult must later go to EndGetStationProfile to collect
        ' the values.
        Return Me.BeginInvoke("GetStationProfile", New Object() {profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetStationProfile(ByVal asyncResult As System.IAsyncResult, ByRef wlanName As String, ByRef apMACAddress As String, ByRef scanningMode As ScanningMode) As EnabledDisabled
        ' EndInvoke waits if the call has not yet finished and rethrows any failure it hit. Its
        ' array has the same four-element layout as in the blocking method, so the unpacking below
        ' matches it index for index.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        wlanName = CType(results(1),String)
        apMACAddress = CType(results(2),String)
        scanningMode = CType(results(3),ScanningMode)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetStationProfileAsync(ByVal profileName As String)
        ' Passes Nothing as userState, so handlers of the Completed event receive no caller token
        ' to tell overlapping calls apart.
        Me.GetStationProfileAsync(profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetStationProfileAsync(ByVal profileName As String, ByVal userState As Object)
        ' Builds the delegate only once and keeps it in the field, so repeated calls hand
        ' InvokeAsync the same instance instead of a new one each time.
        If (Me.GetStationProfileOperationCompleted Is Nothing) Then
            Me.GetStationProfileOperationCompleted = AddressOf Me.OnGetStationProfileOperationCompleted
        End If
        ' InvokeAsync returns at once. When the request finishes, the base class calls
        ' OnGetStationProfileOperationCompleted through this delegate with an
        ' InvokeCompletedEventArgs. That call is posted to the synchronization context that was
        ' current here, such as a UI thread, and userState is passed through unchanged.
        Me.InvokeAsync("GetStationProfile", New Object() {profileName}, Me.GetStationProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Takes Object because SendOrPostCallback has a single Object parameter. The CType below
    ''' relies on InvokeAsync always passing an InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnGetStationProfileOperationCompleted(ByVal arg As Object)
        ' GetStationProfileCompletedEvent is the hidden backing field Visual Basic creates for the
        ' event. With no subscribers it is Nothing, and the outcome is dropped without building
        ' event args.
        If (Not (Me.GetStationProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the raw Results array, laid out as in the blocking method, to the event args
            ' together with the error, the cancel flag and the user state. If the call failed,
            ' Error carries the exception instead of it being thrown here.
            RaiseEvent GetStationProfileCompleted(Me, New GetStationProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateStationProfileSecurity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateStationProfileSecurity(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal keySource As WirelessKeySource, ByVal encryptionType As WirelessEncryption)
        ' An update returns no values, so the result of Invoke is discarded. The call still blocks
        ' until the service answers and throws on a fault. The array order profileName, keySource,
        ' encryptionType must match this method's parameter order.
        Me.Invoke("UpdateStationProfileSecurity", New Object() {profileName, keySource, encryptionType})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateStationProfileSecurity(ByVal profileName As String, ByVal keySource As WirelessKeySource, ByVal encryptionType As WirelessEncryption, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same three arguments in the same order as the blocking method. The
        ' IAsyncResult must be passed to EndUpdateStationProfileSecurity.
        Return Me.BeginInvoke("UpdateStationProfileSecurity", New Object() {profileName, keySource, encryptionType}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateStationProfileSecurity(ByVal asyncResult As System.IAsyncResult)
        ' Calls EndInvoke only to finish the request and rethrow any failure, since there is
        ' nothing to unpack.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateStationProfileSecurityAsync(ByVal profileName As String, ByVal keySource As WirelessKeySource, ByVal encryptionType As WirelessEncryption)
        ' Forwards with Nothing as userState, the same as the other single-call overloads.
        Me.UpdateStationProfileSecurityAsync(profileName, keySource, encryptionType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateStationProfileSecurityAsync(ByVal profileName As String, ByVal keySource As WirelessKeySource, ByVal encryptionType As WirelessEncryption, ByVal userState As Object)
        ' Same create-once delegate caching as in GetStationProfileAsync.
        If (Me.UpdateStationProfileSecurityOperationCompleted Is Nothing) Then
            Me.UpdateStationProfileSecurityOperationCompleted = AddressOf Me.OnUpdateStationProfileSecurityOperationCompleted
        End If
        ' The completion callback is posted when the request ends, whether it succeeded, failed or
        ' was cancelled.
        Me.InvokeAsync("UpdateStationProfileSecurity", New Object() {profileName, keySource, encryptionType}, Me.UpdateStationProfileSecurityOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs on the context captured by InvokeAsync and raises UpdateStationProfileSecurityCompleted
    ''' only when a handler is attached.
    ''' </summary>
    Private Sub OnUpdateStationProfileSecurityOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateStationProfileSecurityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' There are no results to carry, so the plain AsyncCompletedEventArgs with only error,
            ' cancel flag and user state is raised instead of a results-bearing type.
            RaiseEvent UpdateStationProfileSecurityCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetStationProfileSecurity", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetStationProfileSecurity(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByRef encryptionType As WirelessEncryption) As <System.Xml.Serialization.XmlElementAttribute("keySource")> WirelessKeySource
        ' The response array has two elements: index 0 is the keySource element returned as the
        ' function value, and index 1 is written to the encryptionType ByRef parameter.
        Dim results() As Object = Me.Invoke("GetStationProfileSecurity", New Object() {profileName})
        ' A fault makes Invoke throw before this line, leaving encryptionType as the caller set
        ' it.
        encryptionType = CType(results(1),WirelessEncryption)
        Return CType(results(0),WirelessKeySource)
    End Function
    
    '''<remarks/>
    Public Function BeginGetStationProfileSecurity(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only profileName is sent. Both values come back through EndGetStationProfileSecurity.
        Return Me.BeginInvoke("GetStationProfileSecurity", New Object() {profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetStationProfileSecurity(ByVal asyncResult As System.IAsyncResult, ByRef encryptionType As WirelessEncryption) As WirelessKeySource
        ' Unpacks the same two-element layout as the blocking call. Calling this with an
        ' IAsyncResult from a different Begin method would misread the array.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        encryptionType = CType(results(1),WirelessEncryption)
        Return CType(results(0),WirelessKeySource)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetStationProfileSecurityAsync(ByVal profileName As String)
        ' Forwards with Nothing as userState.
        Me.GetStationProfileSecurityAsync(profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetStationProfileSecurityAsync(ByVal profileName As String, ByVal userState As Object)
        ' Creates the completion delegate on first use and reuses it afterward.
        If (Me.GetStationProfileSecurityOperationCompleted Is Nothing) Then
            Me.GetStationProfileSecurityOperationCompleted = AddressOf Me.OnGetStationProfileSecurityOperationCompleted
        End If
        ' The finished call comes back through OnGetStationProfileSecurityOperationCompleted,
        ' which is posted to the captured synchronization context.
        Me.InvokeAsync("GetStationProfileSecurity", New Object() {profileName}, Me.GetStationProfileSecurityOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the base class's completion data into GetStationProfileSecurityCompleted, and skips
    ''' that work when there are no subscribers.
    ''' </summary>
    Private Sub OnGetStationProfileSecurityOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetStationProfileSecurityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the two-element Results array unchanged, so the event args see keySource at
            ' index 0 and encryptionType at index 1.
            RaiseEvent GetStationProfileSecurityCompleted(Me, New GetStationProfileSecurityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateStationProfileWEPEncryptionKeys", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateStationProfileWEPEncryptionKeys(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal key1 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal key2 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal key3 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal key4 As String, ByVal keyFormat As KeyFormat, ByVal transmissionKey As Integer, ByVal authentication As WEPAuthentication)
        ' Sends eight arguments in declaration order. transmissionKey is passed as given with no
        ' range check here. Any key string may be Nothing, which the IsNullable setting serializes
        ' as a nil element rather than leaving it out.
        Me.Invoke("UpdateStationProfileWEPEncryptionKeys", New Object() {profileName, key1, key2, key3, key4, keyFormat, transmissionKey, authentication})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateStationProfileWEPEncryptionKeys(ByVal profileName As String, ByVal key1 As String, ByVal key2 As String, ByVal key3 As String, ByVal key4 As String, ByVal keyFormat As KeyFormat, ByVal transmissionKey As Integer, ByVal authentication As WEPAuthentication, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same eight arguments in the same order as the blocking method. callback and
        ' asyncState go only to BeginInvoke.
        Return Me.BeginInvoke("UpdateStationProfileWEPEncryptionKeys", New Object() {profileName, key1, key2, key3, key4, keyFormat, transmissionKey, authentication}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateStationProfileWEPEncryptionKeys(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the call and rethrows its failure, if any. There is no value to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateStationProfileWEPEncryptionKeysAsync(ByVal profileName As String, ByVal key1 As String, ByVal key2 As String, ByVal key3 As String, ByVal key4 As String, ByVal keyFormat As KeyFormat, ByVal transmissionKey As Integer, ByVal authentication As WEPAuthentication)
        ' Forwards all eight values plus Nothing as userState.
        Me.UpdateStationProfileWEPEncryptionKeysAsync(profileName, key1, key2, key3, key4, keyFormat, transmissionKey, authentication, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateStationProfileWEPEncryptionKeysAsync(ByVal profileName As String, ByVal key1 As String, ByVal key2 As String, ByVal key3 As String, ByVal key4 As String, ByVal keyFormat As KeyFormat, ByVal transmissionKey As Integer, ByVal authentication As WEPAuthentication, ByVal userState As Object)
        ' Creates the completion delegate once and reuses it on later calls.
        If (Me.UpdateStationProfileWEPEncryptionKeysOperationCompleted Is Nothing) Then
            Me.UpdateStationProfileWEPEncryptionKeysOperationCompleted = AddressOf Me.OnUpdateStationProfileWEPEncryptionKeysOperationCompleted
        End If
        ' The argument array must match the blocking method's order, because it is serialized
        ' against that method's parameter list.
        Me.InvokeAsync("UpdateStationProfileWEPEncryptionKeys", New Object() {profileName, key1, key2, key3, key4, keyFormat, transmissionKey, authentication}, Me.UpdateStationProfileWEPEncryptionKeysOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateStationProfileWEPEncryptionKeysCompleted only when a handler is attached.
    ''' </summary>
    Private Sub OnUpdateStationProfileWEPEncryptionKeysOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateStationProfileWEPEncryptionKeysCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Carries only error, cancel flag and user state, because the update returns nothing.
            RaiseEvent UpdateStationProfileWEPEncryptionKeysCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetStationProfileWEPEncryptionKey"& _ 
        "s", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetStationProfileWEPEncryptionKeys(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef key2 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef key3 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef key4 As String, ByRef keyFormat As KeyFormat, ByRef transmissionKey As Integer, ByRef authentication As WEPAuthentication) As <System.Xml.Serialization.XmlElementAttribute("key1", IsNullable:=true)> String
        ' key1 arrives as the function result, not through a ByRef parameter. The seven-element
        ' array holds key1 at 0, key2 to key4 at 1 to 3, keyFormat at 4, transmissionKey at 5 and
        ' authentication at 6.
        Dim results() As Object = Me.Invoke("GetStationProfileWEPEncryptionKeys", New Object() {profileName})
        key2 = CType(results(1),String)
        key3 = CType(results(2),String)
        key4 = CType(results(3),String)
        ' Indexes 4 and 6 are enums converted with CType. Index 5 is unboxed to Integer, so a
        ' Nothing at that slot would become 0.
        keyFormat = CType(results(4),KeyFormat)
        transmissionKey = CType(results(5),Integer)
        authentication = CType(results(6),WEPAuthentication)
        ' Returns key1, which may be Nothing because the return element is marked nullable.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetStationProfileWEPEncryptionKeys(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Requests the keys for profileName. All seven values are collected through
        ' EndGetStationProfileWEPEncryptionKeys.
        Return Me.BeginInvoke("GetStationProfileWEPEncryptionKeys", New Object() {profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetStationProfileWEPEncryptionKeys(ByVal asyncResult As System.IAsyncResult, ByRef key2 As String, ByRef key3 As String, ByRef key4 As String, ByRef keyFormat As KeyFormat, ByRef transmissionKey As Integer, ByRef authentication As WEPAuthentication) As String
        ' Uses the same seven-element layout as the blocking method. key1 is again the return
        ' value, not one of the ByRef outputs.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        key2 = CType(results(1),String)
        key3 = CType(results(2),String)
        key4 = CType(results(3),String)
        keyFormat = CType(results(4),KeyFormat)
        transmissionKey = CType(results(5),Integer)
        authentication = CType(results(6),WEPAuthentication)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetStationProfileWEPEncryptionKeysAsync(ByVal profileName As String)
        ' Forwards with Nothing as userState.
        Me.GetStationProfileWEPEncryptionKeysAsync(profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetStationProfileWEPEncryptionKeysAsync(ByVal profileName As String, ByVal userState As Object)
        ' Creates the completion delegate once and then reuses it.
        If (Me.GetStationProfileWEPEncryptionKeysOperationCompleted Is Nothing) Then
            Me.GetStationProfileWEPEncryptionKeysOperationCompleted = AddressOf Me.OnGetStationProfileWEPEncryptionKeysOperationCompleted
        End If
        ' The completion handler is posted to the synchronization context current at this call.
        Me.InvokeAsync("GetStationProfileWEPEncryptionKeys", New Object() {profileName}, Me.GetStationProfileWEPEncryptionKeysOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's completion data into GetStationProfileWEPEncryptionKeysCompleted when
    ''' there are subscribers.
    ''' </summary>
    Private Sub OnGetStationProfileWEPEncryptionKeysOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetStationProfileWEPEncryptionKeysCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the seven-element Results array as is, so the event args read key1 from index
            ' 0, like the blocking call.
            RaiseEvent GetStationProfileWEPEncryptionKeysCompleted(Me, New GetStationProfileWEPEncryptionKeysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateStationProfileEAPMethod", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateStationProfileEAPMethod(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal eapMethod As EAPMethod, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal anonymous As String, ByVal validateServerCertificate As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal commonName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal tlsIdentity As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal tlsCertificate As String)
        ' Sends nine arguments in declaration order: profileName, eapMethod, the three credential
        ' strings, validateServerCertificate, then commonName, tlsIdentity and tlsCertificate. The
        ' nullable strings may be Nothing.
        Me.Invoke("UpdateStationProfileEAPMethod", New Object() {profileName, eapMethod, userName, password, anonymous, validateServerCertificate, commonName, tlsIdentity, tlsCertificate})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateStationProfileEAPMethod(ByVal profileName As String, ByVal eapMethod As EAPMethod, ByVal userName As String, ByVal password As String, ByVal anonymous As String, ByVal validateServerCertificate As EnabledDisabled, ByVal commonName As String, ByVal tlsIdentity As String, ByVal tlsCertificate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same nine-element array as the blocking method. Changing the order here alone
        ' would misassign fields on the service side.
        Return Me.BeginInvoke("UpdateStationProfileEAPMethod", New Object() {profileName, eapMethod, userName, password, anonymous, validateServerCertificate, commonName, tlsIdentity, tlsCertificate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateStationProfileEAPMethod(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the request and rethrows any failure. No values come back.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateStationProfileEAPMethodAsync(ByVal profileName As String, ByVal eapMethod As EAPMethod, ByVal userName As String, ByVal password As String, ByVal anonymous As String, ByVal validateServerCertificate As EnabledDisabled, ByVal commonName As String, ByVal tlsIdentity As String, ByVal tlsCertificate As String)
        ' Forwards every argument plus Nothing as userState.
        Me.UpdateStationProfileEAPMethodAsync(profileName, eapMethod, userName, password, anonymous, validateServerCertificate, commonName, tlsIdentity, tlsCertificate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateStationProfileEAPMethodAsync(ByVal profileName As String, ByVal eapMethod As EAPMethod, ByVal userName As String, ByVal password As String, ByVal anonymous As String, ByVal validateServerCertificate As EnabledDisabled, ByVal commonName As String, ByVal tlsIdentity As String, ByVal tlsCertificate As String, ByVal userState As Object)
        ' Builds the completion delegate on the first call and reuses it after that.
        If (Me.UpdateStationProfileEAPMethodOperationCompleted Is Nothing) Then
            Me.UpdateStationProfileEAPMethodOperationCompleted = AddressOf Me.OnUpdateStationProfileEAPMethodOperationCompleted
        End If
        ' Uses the same nine-argument order as the blocking method. The finished call is routed to
        ' OnUpdateStationProfileEAPMethodOperationCompleted.
        Me.InvokeAsync("UpdateStationProfileEAPMethod", New Object() {profileName, eapMethod, userName, password, anonymous, validateServerCertificate, commonName, tlsIdentity, tlsCertificate}, Me.UpdateStationProfileEAPMethodOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateStationProfileEAPMethodCompleted only when a handler is attached.
    ''' </summary>
    Private Sub OnUpdateStationProfileEAPMethodOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateStationProfileEAPMethodCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses plain completion args with no result array, because the update returns nothing.
            RaiseEvent UpdateStationProfileEAPMethodCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetStationProfileEAPMethod", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetStationProfileEAPMethod(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef userName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef anonymous As String, ByRef validateServerCertificate As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef commonName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef tlsIdentity As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef tlsCertificate As String) As <System.Xml.Serialization.XmlElementAttribute("eapMethod")> EAPMethod
        ' The response array has eight elements: 0 eapMethod (the return value), 1 userName, 2
        ' password, 3 anonymous, 4 validateServerCertificate, 5 commonName, 6 tlsIdentity and 7
        ' tlsCertificate.
        Dim results() As Object = Me.Invoke("GetStationProfileEAPMethod", New Object() {profileName})
        userName = CType(results(1),String)
        password = CType(results(2),String)
        anonymous = CType(results(3),String)
        ' Index 4 is the only enum among the outputs. The other outputs are strings and are
        ' Nothing when the response marks them nil.
        validateServerCertificate = CType(results(4),EnabledDisabled)
        commonName = CType(results(5),String)
        tlsIdentity = CType(results(6),String)
        tlsCertificate = CType(results(7),String)
        ' Returns the eapMethod element from index 0, after all seven ByRef outputs have been
        ' assigned.
        Return CType(results(0),EAPMethod)
    End Function
    
    '''<remarks/>
    Public Function BeginGetStationProfileEAPMethod(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only profileName. All eight values come back through
        ' EndGetStationProfileEAPMethod.
        Return Me.BeginInvoke("GetStationProfileEAPMethod", New Object() {profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetStationProfileEAPMethod(ByVal asyncResult As System.IAsyncResult, ByRef userName As String, ByRef password As String, ByRef anonymous As String, ByRef validateServerCertificate As EnabledDisabled, ByRef commonName As String, ByRef tlsIdentity As String, ByRef tlsCertificate As String) As EAPMethod
        ' Unpacks the same eight-element layout as the blocking method, and must stay in step with
        ' it if either changes.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        userName = CType(results(1),String)
        password = CType(results(2),String)
        anonymous = CType(results(3),String)
        validateServerCertificate = CType(results(4),EnabledDisabled)
        commonName = CType(results(5),String)
        tlsIdentity = CType(results(6),String)
        tlsCertificate = CType(results(7),String)
        Return CType(results(0),EAPMethod)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetStationProfileEAPMethodAsync(ByVal profileName As String)
        ' Forwards with Nothing as userState.
        Me.GetStationProfileEAPMethodAsync(profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetStationProfileEAPMethodAsync(ByVal profileName As String, ByVal userState As Object)
        ' Creates the completion delegate once and reuses it afterward.
        If (Me.GetStationProfileEAPMethodOperationCompleted Is Nothing) Then
            Me.GetStationProfileEAPMethodOperationCompleted = AddressOf Me.OnGetStationProfileEAPMethodOperationCompleted
        End If
        ' The completion handler runs on the synchronization context captured when this call
        ' starts.
        Me.InvokeAsync("GetStationProfileEAPMethod", New Object() {profileName}, Me.GetStationProfileEAPMethodOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's completion data into GetStationProfileEAPMethodCompleted when anyone
    ''' is subscribed.
    ''' </summary>
    Private Sub OnGetStationProfileEAPMethodOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetStationProfileEAPMethodCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the eight-element Results array unchanged, so the event args read eapMethod
            ' from index 0 and the other values from 1 to 7.
            RaiseEvent GetStationProfileEAPMethodCompleted(Me, New GetStationProfileEAPMethodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateStationProfilePSKKey", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateStationProfilePSKKey(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal key As String)
        ' Sends profileName and key in that order. Nothing is returned, and a fault makes Invoke
        ' throw.
        Me.Invoke("UpdateStationProfilePSKKey", New Object() {profileName, key})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateStationProfilePSKKey(ByVal profileName As String, ByVal key As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same two arguments as the blocking method. Pass the IAsyncResult to
        ' EndUpdateStationProfilePSKKey.
        Return Me.BeginInvoke("UpdateStationProfilePSKKey", New Object() {profileName, key}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateStationProfilePSKKey(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the call and rethrows any failure. There are no results.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateStationProfilePSKKeyAsync(ByVal profileName As String, ByVal key As String)
        ' Forwards to the overload that takes userState, passing Nothing.
        Me.UpdateStationProfilePSKKeyAsync(profileName, key, Nothing)
    End Sub
    
End Class
