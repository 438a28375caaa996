' Provides a SOAP client for a remote management API covering subscription-plan attributes and
' Active Directory settings and groups, with each operation offered in three styles: a blocking
' call through Invoke, a Begin/End pair built on BeginInvoke/EndInvoke, and event-based Async
' overloads built on InvokeAsync. In the event-based path, the first Async call stores a delegate
' to a private completion handler in the operation's callback field. Later calls reuse that
' delegate, and the handler raises the operation's Completed event. For every operation, the
' response comes back as an object array: index 0 holds the wrapped return element and the later
' indexes hold the ByRef outputs in declaration order. An End method must receive the IAsyncResult
' returned by its own Begin method.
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
    ''' Cached completion delegate for GetSubscriptionPlanIntAttributeAsync; it stays Nothing until
    ''' the first event-based call, then points at
    ''' OnGetSubscriptionPlanIntAttributeOperationCompleted for the life of the instance.
    ''' </summary>
    Private GetSubscriptionPlanIntAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for UpdateSubscriptionPlanBandwidthLevelAttributeAsync, set on
    ''' first use and reused afterwards.
    ''' </summary>
    Private UpdateSubscriptionPlanBandwidthLevelAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for GetSubscriptionPlanBandwidthLevelAttributeAsync, set on first
    ''' use and reused afterwards.
    ''' </summary>
    Private GetSubscriptionPlanBandwidthLevelAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for UpdateActiveDirectorySettingsAsync, set on first use and
    ''' reused afterwards.
    ''' </summary>
    Private UpdateActiveDirectorySettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for GetActiveDirectorySettingsAsync, set on first use and reused
    ''' afterwards.
    ''' </summary>
    Private GetActiveDirectorySettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for ExecuteActiveDirectoryJoinRealmAsync, set on first use and
    ''' reused afterwards.
    ''' </summary>
    Private ExecuteActiveDirectoryJoinRealmOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for AddActiveDirectoryGroupAsync, set on first use and reused
    ''' afterwards.
    ''' </summary>
    Private AddActiveDirectoryGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for DeleteActiveDirectoryGroupAsync, set on first use and reused
    ''' afterwards.
    ''' </summary>
    Private DeleteActiveDirectoryGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for DeleteAllActiveDirectoryGroupsAsync, set on first use and
    ''' reused afterwards.
    ''' </summary>
    Private DeleteAllActiveDirectoryGroupsOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanIntAttribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanIntAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByVal attribute As AttributeRADIUS, ByRef intAttr As Integer) As <System.Xml.Serialization.XmlElementAttribute("presence")> EnabledDisabled
        ' Invoke finds the method's SOAP metadata by this name string, so the string must match
        ' the method name exactly, and the array must follow its input parameters in order; only
        ' planName and attribute are sent because intAttr is ByRef and is filled from the
        ' response.
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanIntAttribute", New Object() {planName, attribute})
        ' The response array holds the return element first and the out value second, so a reply
        ' carrying presence Enabled and intAttr 30 yields {Enabled, 30}, which puts 30 into
        ' intAttr.
        intAttr = CType(results(1), Integer)
        ' The return element is named "presence" by the attribute on the return type, and it is
        ' unboxed to EnabledDisabled here.
        Return CType(results(0), EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSubscriptionPlanIntAttribute(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns at once without waiting for the reply; callback runs when the call finishes, and
        ' the returned IAsyncResult must be passed to EndGetSubscriptionPlanIntAttribute to
        ' collect the values.
        Return Me.BeginInvoke("GetSubscriptionPlanIntAttribute", New Object() {planName, attribute}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSubscriptionPlanIntAttribute(ByVal asyncResult As System.IAsyncResult, ByRef intAttr As Integer) As EnabledDisabled
        ' EndInvoke waits for the call if it has not finished and throws any fault raised by the
        ' call; the array is then unpacked exactly as in the blocking version.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        intAttr = CType(results(1), Integer)
        Return CType(results(0), EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanIntAttributeAsync(ByVal planName As String, ByVal attribute As AttributeRADIUS)
        ' Passes Nothing as the user state, so the completion event's UserState is Nothing and
        ' callers cannot tell concurrent calls apart.
        Me.GetSubscriptionPlanIntAttributeAsync(planName, attribute, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanIntAttributeAsync(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal userState As Object)
        ' Creates the delegate only once per instance, so repeated Async calls share the same
        ' callback object.
        If (Me.GetSubscriptionPlanIntAttributeOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanIntAttributeOperationCompleted = AddressOf Me.OnGetSubscriptionPlanIntAttributeOperationCompleted
        End If
        ' InvokeAsync returns immediately and later calls the cached delegate through the
        ' asynchronous operation it creates, carrying userState through to the event arguments.
        Me.InvokeAsync("GetSubscriptionPlanIntAttribute", New Object() {planName, attribute}, Me.GetSubscriptionPlanIntAttributeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the framework's InvokeCompletedEventArgs boxed as Object and forwards it to
    ''' subscribers.
    ''' </summary>
    Private Sub OnGetSubscriptionPlanIntAttributeOperationCompleted(ByVal arg As Object)
        ' When no handler is attached to the Completed event, the outcome, including any error, is
        ' dropped without notice.
        If (Not (Me.GetSubscriptionPlanIntAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the whole Results array to the typed event arguments, together with the error,
            ' cancel flag and user state, so subscribers can read presence and the integer value.
            RaiseEvent GetSubscriptionPlanIntAttributeCompleted(Me, New GetSubscriptionPlanIntAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSubscriptionPlanBandwidthLev" &  _
        "elAttribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSubscriptionPlanBandwidthLevelAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal bandwidthAttr As BandwidthLevel)
        ' The operation has no outputs, so the array returned by Invoke is ignored; the four
        ' inputs must stay in this order to match the method signature.
        Me.Invoke("UpdateSubscriptionPlanBandwidthLevelAttribute", New Object() {planName, attribute, presence, bandwidthAttr})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSubscriptionPlanBandwidthLevelAttribute(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal bandwidthAttr As BandwidthLevel, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the update without blocking, and EndUpdateSubscriptionPlanBandwidthLevelAttribute
        ' must later be called with the returned IAsyncResult.
        Return Me.BeginInvoke("UpdateSubscriptionPlanBandwidthLevelAttribute", New Object() {planName, attribute, presence, bandwidthAttr}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSubscriptionPlanBandwidthLevelAttribute(ByVal asyncResult As System.IAsyncResult)
        ' Only waits for the call to finish and surfaces its failure, since nothing is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanBandwidthLevelAttributeAsync(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal bandwidthAttr As BandwidthLevel)
        ' Forwards to the overload below with a Nothing user state.
        Me.UpdateSubscriptionPlanBandwidthLevelAttributeAsync(planName, attribute, presence, bandwidthAttr, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSubscriptionPlanBandwidthLevelAttributeAsync(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal bandwidthAttr As BandwidthLevel, ByVal userState As Object)
        ' Lazily binds the completion handler on the first call and reuses it afterwards.
        If (Me.UpdateSubscriptionPlanBandwidthLevelAttributeOperationCompleted Is Nothing) Then
            Me.UpdateSubscriptionPlanBandwidthLevelAttributeOperationCompleted = AddressOf Me.OnUpdateSubscriptionPlanBandwidthLevelAttributeOperationCompleted
        End If
        ' Sends the same four inputs as the blocking call and routes completion to the cached
        ' delegate.
        Me.InvokeAsync("UpdateSubscriptionPlanBandwidthLevelAttribute", New Object() {planName, attribute, presence, bandwidthAttr}, Me.UpdateSubscriptionPlanBandwidthLevelAttributeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSubscriptionPlanBandwidthLevelAttributeOperationCompleted(ByVal arg As Object)
        ' Raising is skipped entirely when nobody subscribes.
        If (Not (Me.UpdateSubscriptionPlanBandwidthLevelAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses plain AsyncCompletedEventArgs because the operation has no results; only the
            ' error, cancel flag and user state are passed on.
            RaiseEvent UpdateSubscriptionPlanBandwidthLevelAttributeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanBandwidthLevelAt" &  _
        "tribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanBandwidthLevelAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByVal attribute As AttributeRADIUS, ByRef bandwidthAttr As BandwidthLevel) As <System.Xml.Serialization.XmlElementAttribute("presence")> EnabledDisabled
        ' Sends planName and attribute only, since bandwidthAttr is an output read from the reply.
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanBandwidthLevelAttribute", New Object() {planName, attribute})
        ' Index 1 holds the bandwidth level that follows the presence element in the response.
        bandwidthAttr = CType(results(1), BandwidthLevel)
        ' Index 0 is the "presence" return element.
        Return CType(results(0), EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSubscriptionPlanBandwidthLevelAttribute(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the request asynchronously; pair it with
        ' EndGetSubscriptionPlanBandwidthLevelAttribute using the returned IAsyncResult.
        Return Me.BeginInvoke("GetSubscriptionPlanBandwidthLevelAttribute", New Object() {planName, attribute}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSubscriptionPlanBandwidthLevelAttribute(ByVal asyncResult As System.IAsyncResult, ByRef bandwidthAttr As BandwidthLevel) As EnabledDisabled
        ' Waits for completion and throws on failure, then unpacks index 1 into bandwidthAttr and
        ' returns index 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        bandwidthAttr = CType(results(1), BandwidthLevel)
        Return CType(results(0), EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanBandwidthLevelAttributeAsync(ByVal planName As String, ByVal attribute As AttributeRADIUS)
        ' Forwards with a Nothing user state.
        Me.GetSubscriptionPlanBandwidthLevelAttributeAsync(planName, attribute, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSubscriptionPlanBandwidthLevelAttributeAsync(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal userState As Object)
        ' Binds the completion handler once and reuses it on every later call.
        If (Me.GetSubscriptionPlanBandwidthLevelAttributeOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanBandwidthLevelAttributeOperationCompleted = AddressOf Me.OnGetSubscriptionPlanBandwidthLevelAttributeOperationCompleted
        End If
        ' Starts the call and reports completion through the cached delegate.
        Me.InvokeAsync("GetSubscriptionPlanBandwidthLevelAttribute", New Object() {planName, attribute}, Me.GetSubscriptionPlanBandwidthLevelAttributeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSubscriptionPlanBandwidthLevelAttributeOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the completed result is discarded.
        If (Not (Me.GetSubscriptionPlanBandwidthLevelAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array so the typed event arguments can expose both presence
            ' and bandwidth level.
            RaiseEvent GetSubscriptionPlanBandwidthLevelAttributeCompleted(Me, New GetSubscriptionPlanBandwidthLevelAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateActiveDirectorySettings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateActiveDirectorySettings(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal netbiosName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal windowsDomain As String, ByVal checkLDAPAttribute As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ldapAttribute As String)
        ' Because the string parameters are marked IsNullable, a Nothing value is sent as an
        ' element flagged nil rather than being omitted; the four values go in declaration order.
        Me.Invoke("UpdateActiveDirectorySettings", New Object() {netbiosName, windowsDomain, checkLDAPAttribute, ldapAttribute})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateActiveDirectorySettings(ByVal netbiosName As String, ByVal windowsDomain As String, ByVal checkLDAPAttribute As EnabledDisabled, ByVal ldapAttribute As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the settings update without blocking; finish it with
        ' EndUpdateActiveDirectorySettings.
        Return Me.BeginInvoke("UpdateActiveDirectorySettings", New Object() {netbiosName, windowsDomain, checkLDAPAttribute, ldapAttribute}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateActiveDirectorySettings(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the update to complete and rethrows any failure; there are no outputs.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateActiveDirectorySettingsAsync(ByVal netbiosName As String, ByVal windowsDomain As String, ByVal checkLDAPAttribute As EnabledDisabled, ByVal ldapAttribute As String)
        ' Forwards with a Nothing user state.
        Me.UpdateActiveDirectorySettingsAsync(netbiosName, windowsDomain, checkLDAPAttribute, ldapAttribute, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateActiveDirectorySettingsAsync(ByVal netbiosName As String, ByVal windowsDomain As String, ByVal checkLDAPAttribute As EnabledDisabled, ByVal ldapAttribute As String, ByVal userState As Object)
        ' Binds the completion delegate on first use only.
        If (Me.UpdateActiveDirectorySettingsOperationCompleted Is Nothing) Then
            Me.UpdateActiveDirectorySettingsOperationCompleted = AddressOf Me.OnUpdateActiveDirectorySettingsOperationCompleted
        End If
        ' Sends the four settings asynchronously and reports completion through the cached
        ' delegate.
        Me.InvokeAsync("UpdateActiveDirectorySettings", New Object() {netbiosName, windowsDomain, checkLDAPAttribute, ldapAttribute}, Me.UpdateActiveDirectorySettingsOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateActiveDirectorySettingsOperationCompleted(ByVal arg As Object)
        ' Skips raising when no handler is attached, so errors from the update go unseen.
        If (Not (Me.UpdateActiveDirectorySettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancel flag and user state, since the update returns nothing.
            RaiseEvent UpdateActiveDirectorySettingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetActiveDirectorySettings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetActiveDirectorySettings(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef windowsDomain As String, ByRef checkLDAPAttribute As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef ldapAttribute As String) As <System.Xml.Serialization.XmlElementAttribute("netbiosName", IsNullable:=true)> String
        ' New Object(-1) {} is an array with upper bound -1, so it has zero elements, and the
        ' request carries no inputs; every value comes back in the response.
        Dim results() As Object = Me.Invoke("GetActiveDirectorySettings", New Object(-1) {})
        ' Results order is netbiosName at 0, then windowsDomain, checkLDAPAttribute and
        ' ldapAttribute at 1 to 3; for example {"NB", "CORP", Enabled, "memberOf"} gives
        ' windowsDomain "CORP".
        windowsDomain = CType(results(1), String)
        ' Unboxes the LDAP-check flag from index 2.
        checkLDAPAttribute = CType(results(2), EnabledDisabled)
        ' A nil element arrives as Nothing and converts to a Nothing string here.
        ldapAttribute = CType(results(3), String)
        ' Index 0 is the "netbiosName" return element, which may also be Nothing because it is
        ' marked nullable.
        Return CType(results(0), String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetActiveDirectorySettings(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the parameterless query asynchronously with an empty argument array.
        Return Me.BeginInvoke("GetActiveDirectorySettings", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetActiveDirectorySettings(ByVal asyncResult As System.IAsyncResult, ByRef windowsDomain As String, ByRef checkLDAPAttribute As EnabledDisabled, ByRef ldapAttribute As String) As String
        ' Waits for the reply and throws on failure, then unpacks indexes 1 to 3 into the ByRef
        ' arguments and returns index 0, in the same layout as the blocking call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        windowsDomain = CType(results(1), String)
        checkLDAPAttribute = CType(results(2), EnabledDisabled)
        ldapAttribute = CType(results(3), String)
        Return CType(results(0), String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetActiveDirectorySettingsAsync()
        ' Forwards with a Nothing user state.
        Me.GetActiveDirectorySettingsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetActiveDirectorySettingsAsync(ByVal userState As Object)
        ' Binds the completion handler once per instance.
        If (Me.GetActiveDirectorySettingsOperationCompleted Is Nothing) Then
            Me.GetActiveDirectorySettingsOperationCompleted = AddressOf Me.OnGetActiveDirectorySettingsOperationCompleted
        End If
        ' Sends the empty argument array and routes completion to the cached delegate.
        Me.InvokeAsync("GetActiveDirectorySettings", New Object(-1) {}, Me.GetActiveDirectorySettingsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetActiveDirectorySettingsOperationCompleted(ByVal arg As Object)
        ' Without a subscriber, the fetched settings are discarded.
        If (Not (Me.GetActiveDirectorySettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed event arguments receive the full four-element Results array to expose each
            ' setting.
            RaiseEvent GetActiveDirectorySettingsCompleted(Me, New GetActiveDirectorySettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteActiveDirectoryJoinRealm", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteActiveDirectoryJoinRealm(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String)
        ' Sends username then password as string elements of the request body; a Nothing value is
        ' sent as nil because both are nullable.
        Me.Invoke("ExecuteActiveDirectoryJoinRealm", New Object() {username, password})
    End Sub
    
    '''<remarks/>
    Public Function BeginExecuteActiveDirectoryJoinRealm(ByVal username As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the join without blocking; EndExecuteActiveDirectoryJoinRealm must be called with
        ' the returned IAsyncResult to learn whether it failed.
        Return Me.BeginInvoke("ExecuteActiveDirectoryJoinRealm", New Object() {username, password}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndExecuteActiveDirectoryJoinRealm(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the join to finish and rethrows any failure; nothing is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteActiveDirectoryJoinRealmAsync(ByVal username As String, ByVal password As String)
        ' Forwards with a Nothing user state.
        Me.ExecuteActiveDirectoryJoinRealmAsync(username, password, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteActiveDirectoryJoinRealmAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
        ' Binds the completion delegate on first use.
        If (Me.ExecuteActiveDirectoryJoinRealmOperationCompleted Is Nothing) Then
            Me.ExecuteActiveDirectoryJoinRealmOperationCompleted = AddressOf Me.OnExecuteActiveDirectoryJoinRealmOperationCompleted
        End If
        ' Sends the credentials asynchronously and reports completion through the cached delegate.
        Me.InvokeAsync("ExecuteActiveDirectoryJoinRealm", New Object() {username, password}, Me.ExecuteActiveDirectoryJoinRealmOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecuteActiveDirectoryJoinRealmOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, a failed join raises nothing and is lost.
        If (Not (Me.ExecuteActiveDirectoryJoinRealmCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the error, cancel flag and user state are reported, since the join returns no
            ' data.
            RaiseEvent ExecuteActiveDirectoryJoinRealmCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddActiveDirectoryGroup", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddActiveDirectoryGroup(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String, ByVal accessControlledState As EnabledDisabled, ByVal activeState As EnabledDisabled)
        ' Sends the group name followed by the two EnabledDisabled flags; the response carries no
        ' values.
        Me.Invoke("AddActiveDirectoryGroup", New Object() {groupName, accessControlledState, activeState})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddActiveDirectoryGroup(ByVal groupName As String, ByVal accessControlledState As EnabledDisabled, ByVal activeState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the add without blocking; complete it with EndAddActiveDirectoryGroup.
        Return Me.BeginInvoke("AddActiveDirectoryGroup", New Object() {groupName, accessControlledState, activeState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddActiveDirectoryGroup(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the add and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddActiveDirectoryGroupAsync(ByVal groupName As String, ByVal accessControlledState As EnabledDisabled, ByVal activeState As EnabledDisabled)
        ' Forwards with a Nothing user state.
        Me.AddActiveDirectoryGroupAsync(groupName, accessControlledState, activeState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddActiveDirectoryGroupAsync(ByVal groupName As String, ByVal accessControlledState As EnabledDisabled, ByVal activeState As EnabledDisabled, ByVal userState As Object)
        ' Binds the completion delegate on first use only.
        If (Me.AddActiveDirectoryGroupOperationCompleted Is Nothing) Then
            Me.AddActiveDirectoryGroupOperationCompleted = AddressOf Me.OnAddActiveDirectoryGroupOperationCompleted
        End If
        ' Sends the three inputs asynchronously and reports completion through the cached
        ' delegate.
        Me.InvokeAsync("AddActiveDirectoryGroup", New Object() {groupName, accessControlledState, activeState}, Me.AddActiveDirectoryGroupOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddActiveDirectoryGroupOperationCompleted(ByVal arg As Object)
        ' Completion is ignored when the event has no subscribers.
        If (Not (Me.AddActiveDirectoryGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports error, cancel flag and user state only, because the add returns nothing.
            RaiseEvent AddActiveDirectoryGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteActiveDirectoryGroup", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteActiveDirectoryGroup(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal groupName As String)
        ' Sends a single group name; a Nothing name goes out as a nil element.
        Me.Invoke("DeleteActiveDirectoryGroup", New Object() {groupName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteActiveDirectoryGroup(ByVal groupName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the delete without blocking; finish it with EndDeleteActiveDirectoryGroup.
        Return Me.BeginInvoke("DeleteActiveDirectoryGroup", New Object() {groupName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteActiveDirectoryGroup(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the delete and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteActiveDirectoryGroupAsync(ByVal groupName As String)
        ' Forwards with a Nothing user state.
        Me.DeleteActiveDirectoryGroupAsync(groupName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteActiveDirectoryGroupAsync(ByVal groupName As String, ByVal userState As Object)
        ' Binds the completion delegate on first use.
        If (Me.DeleteActiveDirectoryGroupOperationCompleted Is Nothing) Then
            Me.DeleteActiveDirectoryGroupOperationCompleted = AddressOf Me.OnDeleteActiveDirectoryGroupOperationCompleted
        End If
        ' Sends the group name asynchronously and reports completion through the cached delegate.
        Me.InvokeAsync("DeleteActiveDirectoryGroup", New Object() {groupName}, Me.DeleteActiveDirectoryGroupOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteActiveDirectoryGroupOperationCompleted(ByVal arg As Object)
        ' Completion is dropped when no handler is attached.
        If (Not (Me.DeleteActiveDirectoryGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancel flag and user state for this output-free call.
            RaiseEvent DeleteActiveDirectoryGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllActiveDirectoryGroups", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllActiveDirectoryGroups()
        ' Takes no inputs, so an empty array is sent, and it returns nothing; the scope of the
        ' removal is decided by the server.
        Me.Invoke("DeleteAllActiveDirectoryGroups", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllActiveDirectoryGroups(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the bulk delete without blocking; complete it with
        ' EndDeleteAllActiveDirectoryGroups.
        Return Me.BeginInvoke("DeleteAllActiveDirectoryGroups", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllActiveDirectoryGroups(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the bulk delete and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllActiveDirectoryGroupsAsync()
        ' Forwards with a Nothing user state.
        Me.DeleteAllActiveDirectoryGroupsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllActiveDirectoryGroupsAsync(ByVal userState As Object)
        ' Binds the completion delegate once and reuses it on later calls.
        If (Me.DeleteAllActiveDirectoryGroupsOperationCompleted Is Nothing) Then
            Me.DeleteAllActiveDirectoryGroupsOperationCompleted = AddressOf Me.OnDeleteAllActiveDirectoryGroupsOperationCompleted
        End If
        ' Sends the empty argument array asynchronously and reports completion through the cached
        ' delegate.
        Me.InvokeAsync("DeleteAllActiveDirectoryGroups", New Object(-1) {}, Me.DeleteAllActiveDirectoryGroupsOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllActiveDirectoryGroupsOperationCompleted(ByVal arg As Object)
        ' When nothing is subscribed, the outcome is discarded.
        If (Not (Me.DeleteAllActiveDirectoryGroupsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises completion with error, cancel flag and user state, since there are no results
            ' to carry.
            RaiseEvent DeleteAllActiveDirectoryGroupsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
