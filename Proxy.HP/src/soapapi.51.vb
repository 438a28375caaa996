' Client-side SOAP proxy methods that read and update per-user account settings on a remote
' service: validity date/time, egress VLAN, removal settings, and the access-controlled and
' non-access-controlled restriction flags. Each remote operation is offered in up to three shapes,
' and all of them go through the base SoapHttpClientProtocol: a blocking call through Invoke, a
' Begin/End pair through BeginInvoke and EndInvoke, and event-based Async overloads through
' InvokeAsync. On the Async path, a SendOrPostCallback is created on first use and kept in a
' private field. When the request ends, the base class calls the matching On...OperationCompleted
' method, which wraps the outcome in event args and raises the ...Completed event. Result arrays
' are read by position, so the order of values sent and returned must match each remote
' operation's parameter order.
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
    ''' Completion callback for the UpdateUserAccountValidityDateTime Async path. It stays Nothing
    ''' until the first Async call creates it, and that same delegate is then reused for every later
    ''' call on this instance.
    ''' </summary>
    Private UpdateUserAccountValidityDateTimeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion callback for GetUserAccountValidityDateTimeAsync, created on first use in
    ''' the same way as the other callback fields.
    ''' </summary>
    Private GetUserAccountValidityDateTimeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion callback for UpdateUserAccountEgressVLANAsync, created on first use.
    ''' </summary>
    Private UpdateUserAccountEgressVLANOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion callback for GetUserAccountEgressVLANAsync, created on first use.
    ''' </summary>
    Private GetUserAccountEgressVLANOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion callback for UpdateUserAccountRemovalSettingsAsync, created on first use.
    ''' </summary>
    Private UpdateUserAccountRemovalSettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion callback for GetUserAccountRemovalSettingsAsync, created on first use.
    ''' </summary>
    Private GetUserAccountRemovalSettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion callback for UpdateUserAccountAccessControlledRestrictionAsync, created on
    ''' first use.
    ''' </summary>
    Private UpdateUserAccountAccessControlledRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion callback for GetUserAccountAccessControlledRestrictionAsync, created on
    ''' first use.
    ''' </summary>
    Private GetUserAccountAccessControlledRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion callback for UpdateUserAccountNonAccessControlledRestrictionAsync, created
    ''' on first use.
    ''' </summary>
    Private UpdateUserAccountNonAccessControlledRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Sub UpdateUserAccountValidityDateTimeAsync(ByVal username As String, ByVal dateTime As String)
        ' Forwards with Nothing as userState. The completed event then reports Nothing in
        ' UserState, so handlers cannot use it to tell overlapping calls apart.
        Me.UpdateUserAccountValidityDateTimeAsync(username, dateTime, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateUserAccountValidityDateTimeAsync(ByVal username As String, ByVal dateTime As String, ByVal userState As Object)
        ' Lazy creation means the delegate is allocated once per proxy instance rather than once
        ' per call. If this step were skipped, InvokeAsync would receive Nothing and no completion
        ' method would run.
        If (Me.UpdateUserAccountValidityDateTimeOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountValidityDateTimeOperationCompleted = AddressOf Me.OnUpdateUserAccountValidityDateTimeOperationCompleted
        End If
        ' The array is serialized against the operation named by the string, positionally, so
        ' username must stay first and dateTime second. The call returns at once, and the outcome
        ' arrives later through OnUpdateUserAccountValidityDateTimeOperationCompleted.
        Me.InvokeAsync("UpdateUserAccountValidityDateTime", New Object() {username, dateTime}, Me.UpdateUserAccountValidityDateTimeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous update finishes. The base class passes arg, and it is expected to
    ''' be an InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnUpdateUserAccountValidityDateTimeOperationCompleted(ByVal arg As Object)
        ' In Visual Basic, the ...Event member is the event's backing delegate. Testing it for
        ' Nothing skips the cast and the allocation of event args when no handler is attached.
        If (Not (Me.UpdateUserAccountValidityDateTimeCompletedEvent) Is Nothing) Then
            ' A direct cast: if arg were any other type, an InvalidCastException would be thrown
            ' here.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update returns no data, so plain AsyncCompletedEventArgs is enough. A failed
            ' request reaches the handler through Error instead of being thrown.
            RaiseEvent UpdateUserAccountValidityDateTimeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountValidityDateTim"& _ 
        "e", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountValidityDateTime(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String) As <System.Xml.Serialization.XmlElementAttribute("dateTime", IsNullable:=true)> String
        ' Invoke blocks until the response arrives. A SOAP fault or transport failure surfaces as
        ' an exception from this call. The returned array holds the return value at index 0.
        Dim results() As Object = Me.Invoke("GetUserAccountValidityDateTime", New Object() {username})
        ' The dateTime element is marked nullable, and CType of Nothing to String yields Nothing,
        ' so a nil or absent value reaches the caller as Nothing rather than as an empty string.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetUserAccountValidityDateTime(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The callback and asyncState are passed through
        ' unchanged, and the returned IAsyncResult must later be passed to
        ' EndGetUserAccountValidityDateTime to get the value.
        Return Me.BeginInvoke("GetUserAccountValidityDateTime", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetUserAccountValidityDateTime(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke waits if the request is still running and rethrows any failure it hit, so
        ' errors from the Begin path appear here rather than at Begin.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountValidityDateTimeAsync(ByVal username As String)
        ' Convenience overload with no userState; the completed event args will carry Nothing as
        ' UserState.
        Me.GetUserAccountValidityDateTimeAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountValidityDateTimeAsync(ByVal username As String, ByVal userState As Object)
        ' Creates the completion delegate only once and reuses it for later calls.
        If (Me.GetUserAccountValidityDateTimeOperationCompleted Is Nothing) Then
            Me.GetUserAccountValidityDateTimeOperationCompleted = AddressOf Me.OnGetUserAccountValidityDateTimeOperationCompleted
        End If
        ' Only username is sent; the date/time comes back in the completion event's Results.
        Me.InvokeAsync("GetUserAccountValidityDateTime", New Object() {username}, Me.GetUserAccountValidityDateTimeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for GetUserAccountValidityDateTimeAsync, invoked by the base class with
    ''' InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnGetUserAccountValidityDateTimeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountValidityDateTimeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update handlers, this passes invokeArgs.Results into a result-bearing
            ' args class, so the handler can read the returned value from it.
            RaiseEvent GetUserAccountValidityDateTimeCompleted(Me, New GetUserAccountValidityDateTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountEgressVLAN", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateUserAccountEgressVLAN(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByVal egressVLANPresence As EnabledDisabled, ByVal egressVLANId As Integer)
        ' The update's response is ignored; only an exception from Invoke signals failure. The
        ' three values are sent in this order, and the enum is written by the XML serializer as
        ' its member name.
        Me.Invoke("UpdateUserAccountEgressVLAN", New Object() {username, egressVLANPresence, egressVLANId})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateUserAccountEgressVLAN(ByVal username As String, ByVal egressVLANPresence As EnabledDisabled, ByVal egressVLANId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start of the egress VLAN update; EndUpdateUserAccountEgressVLAN must be
        ' called with the returned IAsyncResult to observe any failure.
        Return Me.BeginInvoke("UpdateUserAccountEgressVLAN", New Object() {username, egressVLANPresence, egressVLANId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateUserAccountEgressVLAN(ByVal asyncResult As System.IAsyncResult)
        ' Nothing is returned, but calling EndInvoke still rethrows any error from the request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateUserAccountEgressVLANAsync(ByVal username As String, ByVal egressVLANPresence As EnabledDisabled, ByVal egressVLANId As Integer)
        ' Forwards with Nothing as userState.
        Me.UpdateUserAccountEgressVLANAsync(username, egressVLANPresence, egressVLANId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateUserAccountEgressVLANAsync(ByVal username As String, ByVal egressVLANPresence As EnabledDisabled, ByVal egressVLANId As Integer, ByVal userState As Object)
        ' Creates and stores the completion delegate on the first Async call only.
        If (Me.UpdateUserAccountEgressVLANOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountEgressVLANOperationCompleted = AddressOf Me.OnUpdateUserAccountEgressVLANOperationCompleted
        End If
        ' Same positional argument order as the synchronous UpdateUserAccountEgressVLAN.
        Me.InvokeAsync("UpdateUserAccountEgressVLAN", New Object() {username, egressVLANPresence, egressVLANId}, Me.UpdateUserAccountEgressVLANOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the egress VLAN update.
    ''' </summary>
    Private Sub OnUpdateUserAccountEgressVLANOperationCompleted(ByVal arg As Object)
        ' Skips work when no handler is subscribed to UpdateUserAccountEgressVLANCompleted.
        If (Not (Me.UpdateUserAccountEgressVLANCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result data, so only Error, Cancelled and UserState are forwarded.
            RaiseEvent UpdateUserAccountEgressVLANCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountEgressVLAN", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountEgressVLAN(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByRef egressVLANId As Integer) As <System.Xml.Serialization.XmlElementAttribute("egressVLANPresence")> EnabledDisabled
        ' The response has two parts. Index 0 is egressVLANPresence, which is returned, and index
        ' 1 is egressVLANId, which is copied to the ByRef argument. For example, a reply of
        ' presence Enabled and id 20 gives results = {Enabled, 20}; the function returns Enabled
        ' and sets egressVLANId to 20.
        Dim results() As Object = Me.Invoke("GetUserAccountEgressVLAN", New Object() {username})
        ' The ByRef argument is overwritten before the return, so any value the caller passed in
        ' is lost. In Visual Basic, CType of Nothing to Integer gives 0.
        egressVLANId = CType(results(1),Integer)
        ' The return value comes from index 0, and its type is set by the XmlElement name
        ' egressVLANPresence on the function.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetUserAccountEgressVLAN(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only username is sent; both results are read back in EndGetUserAccountEgressVLAN.
        Return Me.BeginInvoke("GetUserAccountEgressVLAN", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetUserAccountEgressVLAN(ByVal asyncResult As System.IAsyncResult, ByRef egressVLANId As Integer) As EnabledDisabled
        ' Same layout as the synchronous form. EndInvoke blocks until the request is done and
        ' rethrows any error before either value is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Writes the VLAN id from index 1 into the caller's variable.
        egressVLANId = CType(results(1),Integer)
        ' Returns the presence flag from index 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountEgressVLANAsync(ByVal username As String)
        ' Forwards with Nothing as userState.
        Me.GetUserAccountEgressVLANAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountEgressVLANAsync(ByVal username As String, ByVal userState As Object)
        ' Creates the completion delegate once per instance.
        If (Me.GetUserAccountEgressVLANOperationCompleted Is Nothing) Then
            Me.GetUserAccountEgressVLANOperationCompleted = AddressOf Me.OnGetUserAccountEgressVLANOperationCompleted
        End If
        ' The presence and id are delivered later in the completion event's Results array, at the
        ' same positions as in the synchronous call.
        Me.InvokeAsync("GetUserAccountEgressVLAN", New Object() {username}, Me.GetUserAccountEgressVLANOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the egress VLAN query.
    ''' </summary>
    Private Sub OnGetUserAccountEgressVLANOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountEgressVLANCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array to GetUserAccountEgressVLANCompletedEventArgs, which
            ' the handler uses to reach presence and id.
            RaiseEvent GetUserAccountEgressVLANCompleted(Me, New GetUserAccountEgressVLANCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountRemovalSetting"& _ 
        "s", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateUserAccountRemovalSettings(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByVal invalidRemovalState As EnabledDisabled, ByVal invalidRemovalHours As Integer, ByVal inactiveRemovalState As EnabledDisabled, ByVal inactiveRemovalHours As Integer)
        ' Five values are sent in a fixed order: username, the invalid-removal state and hours,
        ' then the inactive-removal state and hours. The hour counts are Integers passed exactly
        ' as given, with no range check here.
        Me.Invoke("UpdateUserAccountRemovalSettings", New Object() {username, invalidRemovalState, invalidRemovalHours, inactiveRemovalState, inactiveRemovalHours})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateUserAccountRemovalSettings(ByVal username As String, ByVal invalidRemovalState As EnabledDisabled, ByVal invalidRemovalHours As Integer, ByVal inactiveRemovalState As EnabledDisabled, ByVal inactiveRemovalHours As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form with the same five-value order; EndUpdateUserAccountRemovalSettings must
        ' receive the returned IAsyncResult.
        Return Me.BeginInvoke("UpdateUserAccountRemovalSettings", New Object() {username, invalidRemovalState, invalidRemovalHours, inactiveRemovalState, inactiveRemovalHours}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateUserAccountRemovalSettings(ByVal asyncResult As System.IAsyncResult)
        ' Returns nothing, but rethrows a failure from the request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateUserAccountRemovalSettingsAsync(ByVal username As String, ByVal invalidRemovalState As EnabledDisabled, ByVal invalidRemovalHours As Integer, ByVal inactiveRemovalState As EnabledDisabled, ByVal inactiveRemovalHours As Integer)
        ' Forwards all five settings with Nothing as userState.
        Me.UpdateUserAccountRemovalSettingsAsync(username, invalidRemovalState, invalidRemovalHours, inactiveRemovalState, inactiveRemovalHours, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateUserAccountRemovalSettingsAsync(ByVal username As String, ByVal invalidRemovalState As EnabledDisabled, ByVal invalidRemovalHours As Integer, ByVal inactiveRemovalState As EnabledDisabled, ByVal inactiveRemovalHours As Integer, ByVal userState As Object)
        ' Creates the completion delegate on first use only.
        If (Me.UpdateUserAccountRemovalSettingsOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountRemovalSettingsOperationCompleted = AddressOf Me.OnUpdateUserAccountRemovalSettingsOperationCompleted
        End If
        ' Starts the removal-settings update without blocking; the outcome is reported through
        ' OnUpdateUserAccountRemovalSettingsOperationCompleted.
        Me.InvokeAsync("UpdateUserAccountRemovalSettings", New Object() {username, invalidRemovalState, invalidRemovalHours, inactiveRemovalState, inactiveRemovalHours}, Me.UpdateUserAccountRemovalSettingsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the removal-settings update.
    ''' </summary>
    Private Sub OnUpdateUserAccountRemovalSettingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateUserAccountRemovalSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results for an update, so only the error, cancel flag and user state reach the
            ' handler.
            RaiseEvent UpdateUserAccountRemovalSettingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountRemovalSettings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountRemovalSettings(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByRef invalidRemovalHours As Integer, ByRef inactiveRemovalState As EnabledDisabled, ByRef inactiveRemovalHours As Integer) As <System.Xml.Serialization.XmlElementAttribute("invalidRemovalState")> EnabledDisabled
        ' The reply carries four values in order: invalidRemovalState, invalidRemovalHours,
        ' inactiveRemovalState and inactiveRemovalHours. For example, {Enabled, 24, Disabled, 0}
        ' returns Enabled and sets the three ByRef arguments to 24, Disabled and 0.
        Dim results() As Object = Me.Invoke("GetUserAccountRemovalSettings", New Object() {username})
        ' Fills the ByRef arguments from indexes 1 to 3, before the return value is produced from
        ' index 0.
        invalidRemovalHours = CType(results(1),Integer)
        inactiveRemovalState = CType(results(2),EnabledDisabled)
        inactiveRemovalHours = CType(results(3),Integer)
        ' Index 0 is the function result, matching the XmlElement name invalidRemovalState.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetUserAccountRemovalSettings(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only username; the four settings are read in EndGetUserAccountRemovalSettings.
        Return Me.BeginInvoke("GetUserAccountRemovalSettings", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetUserAccountRemovalSettings(ByVal asyncResult As System.IAsyncResult, ByRef invalidRemovalHours As Integer, ByRef inactiveRemovalState As EnabledDisabled, ByRef inactiveRemovalHours As Integer) As EnabledDisabled
        ' Waits for completion and rethrows any failure, then unpacks the array in the same order
        ' as the synchronous method.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        invalidRemovalHours = CType(results(1),Integer)
        inactiveRemovalState = CType(results(2),EnabledDisabled)
        inactiveRemovalHours = CType(results(3),Integer)
        ' Returns the invalid-removal state; the other three values were already written to the
        ' ByRef arguments.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountRemovalSettingsAsync(ByVal username As String)
        ' Forwards with Nothing as userState.
        Me.GetUserAccountRemovalSettingsAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountRemovalSettingsAsync(ByVal username As String, ByVal userState As Object)
        ' Creates the completion delegate once per instance.
        If (Me.GetUserAccountRemovalSettingsOperationCompleted Is Nothing) Then
            Me.GetUserAccountRemovalSettingsOperationCompleted = AddressOf Me.OnGetUserAccountRemovalSettingsOperationCompleted
        End If
        ' The four settings come back in the completion event's Results, not through ByRef
        ' arguments.
        Me.InvokeAsync("GetUserAccountRemovalSettings", New Object() {username}, Me.GetUserAccountRemovalSettingsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the removal-settings query.
    ''' </summary>
    Private Sub OnGetUserAccountRemovalSettingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountRemovalSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the Results array in GetUserAccountRemovalSettingsCompletedEventArgs so the
            ' handler can read the four values.
            RaiseEvent GetUserAccountRemovalSettingsCompleted(Me, New GetUserAccountRemovalSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountAccessControll"& _ 
        "edRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateUserAccountAccessControlledRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal vscRestrictionState As EnabledDisabled)
        ' Sends username and two flags, in this order: the account-profile restriction first and
        ' the vsc restriction second. Swapping them would set the wrong remote setting without any
        ' error.
        Me.Invoke("UpdateUserAccountAccessControlledRestriction", New Object() {username, accountProfileRestrictionState, vscRestrictionState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateUserAccountAccessControlledRestriction(ByVal username As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal vscRestrictionState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the access-controlled restriction update, with the same argument order.
        Return Me.BeginInvoke("UpdateUserAccountAccessControlledRestriction", New Object() {username, accountProfileRestrictionState, vscRestrictionState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateUserAccountAccessControlledRestriction(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure from the request; no value is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateUserAccountAccessControlledRestrictionAsync(ByVal username As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal vscRestrictionState As EnabledDisabled)
        ' Forwards with Nothing as userState.
        Me.UpdateUserAccountAccessControlledRestrictionAsync(username, accountProfileRestrictionState, vscRestrictionState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateUserAccountAccessControlledRestrictionAsync(ByVal username As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal vscRestrictionState As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate on first use.
        If (Me.UpdateUserAccountAccessControlledRestrictionOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountAccessControlledRestrictionOperationCompleted = AddressOf Me.OnUpdateUserAccountAccessControlledRestrictionOperationCompleted
        End If
        ' Starts the update without blocking; the result is reported through the matching
        ' completion method.
        Me.InvokeAsync("UpdateUserAccountAccessControlledRestriction", New Object() {username, accountProfileRestrictionState, vscRestrictionState}, Me.UpdateUserAccountAccessControlledRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the access-controlled restriction update.
    ''' </summary>
    Private Sub OnUpdateUserAccountAccessControlledRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateUserAccountAccessControlledRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only status is forwarded, since the update returns no data.
            RaiseEvent UpdateUserAccountAccessControlledRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetUserAccountAccessControlledR"& _ 
        "estriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserAccountAccessControlledRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByRef vscRestrictionState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("accountProfileRestrictionState")> EnabledDisabled
        ' Index 0 of the reply is accountProfileRestrictionState, which is returned, and index 1
        ' is vscRestrictionState, which is written to the ByRef argument. For example, {Disabled,
        ' Enabled} returns Disabled and sets vscRestrictionState to Enabled.
        Dim results() As Object = Me.Invoke("GetUserAccountAccessControlledRestriction", New Object() {username})
        ' Overwrites the caller's variable before returning.
        vscRestrictionState = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetUserAccountAccessControlledRestriction(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only username; both flags are read in
        ' EndGetUserAccountAccessControlledRestriction.
        Return Me.BeginInvoke("GetUserAccountAccessControlledRestriction", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetUserAccountAccessControlledRestriction(ByVal asyncResult As System.IAsyncResult, ByRef vscRestrictionState As EnabledDisabled) As EnabledDisabled
        ' Blocks until the request is done, rethrows any failure, then reads the same two
        ' positions as the synchronous call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        vscRestrictionState = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountAccessControlledRestrictionAsync(ByVal username As String)
        ' Forwards with Nothing as userState.
        Me.GetUserAccountAccessControlledRestrictionAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetUserAccountAccessControlledRestrictionAsync(ByVal username As String, ByVal userState As Object)
        ' Creates the completion delegate once per instance.
        If (Me.GetUserAccountAccessControlledRestrictionOperationCompleted Is Nothing) Then
            Me.GetUserAccountAccessControlledRestrictionOperationCompleted = AddressOf Me.OnGetUserAccountAccessControlledRestrictionOperationCompleted
        End If
        ' Both flags arrive later in the completion event's Results array.
        Me.InvokeAsync("GetUserAccountAccessControlledRestriction", New Object() {username}, Me.GetUserAccountAccessControlledRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the access-controlled restriction query.
    ''' </summary>
    Private Sub OnGetUserAccountAccessControlledRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserAccountAccessControlledRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results into GetUserAccountAccessControlledRestrictionCompletedEventArgs so
            ' the handler can read both flags.
            RaiseEvent GetUserAccountAccessControlledRestrictionCompleted(Me, New GetUserAccountAccessControlledRestrictionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccountNonAccessCont"& _ 
        "rolledRestriction", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateUserAccountNonAccessControlledRestriction(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal vscRestrictionState As EnabledDisabled)
        ' Same parameters and order as the access-controlled update, but aimed at a separate
        ' remote operation. The string name alone decides which setting is changed, so the two
        ' must not be confused.
        Me.Invoke("UpdateUserAccountNonAccessControlledRestriction", New Object() {username, accountProfileRestrictionState, vscRestrictionState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateUserAccountNonAccessControlledRestriction(ByVal username As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal vscRestrictionState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; pair it with EndUpdateUserAccountNonAccessControlledRestriction.
        Return Me.BeginInvoke("UpdateUserAccountNonAccessControlledRestriction", New Object() {username, accountProfileRestrictionState, vscRestrictionState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateUserAccountNonAccessControlledRestriction(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows a failure from the request; no value is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateUserAccountNonAccessControlledRestrictionAsync(ByVal username As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal vscRestrictionState As EnabledDisabled)
        ' Forwards with Nothing as userState.
        Me.UpdateUserAccountNonAccessControlledRestrictionAsync(username, accountProfileRestrictionState, vscRestrictionState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateUserAccountNonAccessControlledRestrictionAsync(ByVal username As String, ByVal accountProfileRestrictionState As EnabledDisabled, ByVal vscRestrictionState As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate on first use only.
        If (Me.UpdateUserAccountNonAccessControlledRestrictionOperationCompleted Is Nothing) Then
            Me.UpdateUserAccountNonAccessControlledRestrictionOperationCompleted = AddressOf Me.OnUpdateUserAccountNonAccessControlledRestrictionOperationCompleted
        End If
        ' Starts the non-access-controlled update without blocking, with the same argument order
        ' as the synchronous method.
        Me.InvokeAsync("UpdateUserAccountNonAccessControlledRestriction", New Object() {username, accountProfileRestrictionState, vscRestrictionState}, Me.UpdateUserAccountNonAccessControlledRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the non-access-controlled restriction update.
    ''' </summary>
    Private Sub OnUpdateUserAccountNonAccessControlledRestrictionOperationCompleted(ByVal arg As Object)
        ' Skips building event args when no handler is attached to
        ' UpdateUserAccountNonAccessControlledRestrictionCompleted.
        If (Not (Me.UpdateUserAccountNonAccessControlledRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards Error, Cancelled and UserState only, so a failed request shows up as a
            ' non-Nothing Error.
            RaiseEvent UpdateUserAccountNonAccessControlledRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
