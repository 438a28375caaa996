' Client proxy methods that read and write SNMP trap switches on a SOAP service, where each switch
' is an EnabledDisabled value; they add to the soapapi partial class, which derives from
' SoapHttpClientProtocol. Each remote operation here is offered in up to three styles: a blocking
' call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and an event-based
' ...Async call through InvokeAsync. The event-based call finishes in a private
' On...OperationCompleted handler that raises a public ...Completed event. Every style names the
' operation by the string that matches the synchronous method tagged with
' SoapDocumentMethodAttribute, so the framework takes the SOAP action and namespaces from that
' attribute. Get operations send no arguments and get back an object array: the first slot is the
' function result and the later slots fill the ByRef parameters in order.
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
    ''' Completion delegate for the event-based UpdateSNMPTrapSatellite call. It is created on first
    ''' use in UpdateSNMPTrapSatelliteAsync and reused afterwards, so each call hands InvokeAsync
    ''' the same delegate instead of a new one.
    ''' </summary>
    Private UpdateSNMPTrapSatelliteOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazy cache for GetSNMPTrapSatelliteAsync; once set it points at
    ''' OnGetSNMPTrapSatelliteOperationCompleted and is never reset.
    ''' </summary>
    Private GetSNMPTrapSatelliteOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for UpdateSNMPTrapClientEventAsync, filled on its first call.
    ''' </summary>
    Private UpdateSNMPTrapClientEventOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for GetSNMPTrapClientEventAsync, filled on its first call.
    ''' </summary>
    Private GetSNMPTrapClientEventOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for UpdateSNMPTrapEquipmentAsync, filled on its first call.
    ''' </summary>
    Private UpdateSNMPTrapEquipmentOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion delegate for GetSNMPTrapEquipmentAsync, filled on its first call.
    ''' </summary>
    Private GetSNMPTrapEquipmentOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapSatellite", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapSatellite(ByVal trapOnNewSatelliteDetectedState As EnabledDisabled, ByVal trapOnSatelliteUnreachableState As EnabledDisabled)
        ' Blocks until the response arrives. The array order must match this method's parameter
        ' order, because Invoke serializes the values into the wrapped request element by
        ' position. A SOAP fault from the service surfaces here as an exception, and the empty
        ' response carries no values to read.
        Me.Invoke("UpdateSNMPTrapSatellite", New Object() {trapOnNewSatelliteDetectedState, trapOnSatelliteUnreachableState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapSatellite(ByVal trapOnNewSatelliteDetectedState As EnabledDisabled, ByVal trapOnSatelliteUnreachableState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and returns the IAsyncResult that must later be
        ' passed to EndUpdateSNMPTrapSatellite; callback and asyncState are passed through to the
        ' framework.
        Return Me.BeginInvoke("UpdateSNMPTrapSatellite", New Object() {trapOnNewSatelliteDetectedState, trapOnSatelliteUnreachableState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapSatellite(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the request begun by BeginUpdateSNMPTrapSatellite if it has not finished yet,
        ' and rethrows any error from the call. The result array is discarded because the
        ' operation returns nothing.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapSatelliteAsync(ByVal trapOnNewSatelliteDetectedState As EnabledDisabled, ByVal trapOnSatelliteUnreachableState As EnabledDisabled)
        ' Convenience overload that passes Nothing as userState, so the completed event reports
        ' Nothing as its UserState.
        Me.UpdateSNMPTrapSatelliteAsync(trapOnNewSatelliteDetectedState, trapOnSatelliteUnreachableState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapSatelliteAsync(ByVal trapOnNewSatelliteDetectedState As EnabledDisabled, ByVal trapOnSatelliteUnreachableState As EnabledDisabled, ByVal userState As Object)
        ' Builds the delegate only on the first call; later calls reuse the cached one.
        If (Me.UpdateSNMPTrapSatelliteOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapSatelliteOperationCompleted = AddressOf Me.OnUpdateSNMPTrapSatelliteOperationCompleted
        End If
        ' InvokeAsync returns at once and later calls the cached delegate with an
        ' InvokeCompletedEventArgs. The call is posted through the synchronization context
        ' captured when the call started, so in a UI application the handler runs on the thread
        ' that started it. userState travels with the call and comes back in the event arguments.
        Me.InvokeAsync("UpdateSNMPTrapSatellite", New Object() {trapOnNewSatelliteDetectedState, trapOnSatelliteUnreachableState}, Me.UpdateSNMPTrapSatelliteOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the framework's completion notice for UpdateSNMPTrapSatelliteAsync and turns it
    ''' into the public UpdateSNMPTrapSatelliteCompleted event.
    ''' </summary>
    Private Sub OnUpdateSNMPTrapSatelliteOperationCompleted(ByVal arg As Object)
        ' UpdateSNMPTrapSatelliteCompletedEvent is the hidden backing field Visual Basic creates
        ' for the event. It is Nothing while no handler is attached, and in that case the outcome,
        ' including any error, is dropped without notice.
        If (Not (Me.UpdateSNMPTrapSatelliteCompletedEvent) Is Nothing) Then
            ' The argument is the InvokeCompletedEventArgs built by InvokeAsync; the cast recovers
            ' its typed Error, Cancelled and UserState properties.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs is enough because an update returns no data. Only the
            ' error, the cancellation flag and userState are forwarded, so handlers must check
            ' Error before assuming the update took effect.
            RaiseEvent UpdateSNMPTrapSatelliteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapSatellite", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapSatellite(ByRef trapOnSatelliteUnreachableState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("trapOnNewSatelliteDetectedState")> EnabledDisabled
        ' New Object(-1) {} is an empty array, since the request element has no parameters. Invoke
        ' returns the deserialized response parts in order: slot 0 is the element named by the
        ' XmlElementAttribute on the return type, and slot 1 is the ByRef value.
        Dim results() As Object = Me.Invoke("GetSNMPTrapSatellite", New Object(-1) {})
        ' Suppose the response carries value A for the new-satellite switch and value B for the
        ' unreachable switch. Then results holds A then B, this line writes B into the caller's
        ' variable, and the function returns A.
        trapOnSatelliteUnreachableState = CType(results(1),EnabledDisabled)
        ' Unboxes slot 0 as the function result; the XmlElementAttribute on the return type ties
        ' that slot to the trapOnNewSatelliteDetectedState response element.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapSatellite(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the empty request without waiting; EndGetSNMPTrapSatellite reads the values later
        ' from the IAsyncResult returned here.
        Return Me.BeginInvoke("GetSNMPTrapSatellite", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPTrapSatellite(ByVal asyncResult As System.IAsyncResult, ByRef trapOnSatelliteUnreachableState As EnabledDisabled) As EnabledDisabled
        ' EndInvoke blocks until completion if needed, rethrows any call error, and returns the
        ' same ordered array as the synchronous call. The two unpacking sequences must therefore
        ' stay in step.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        trapOnSatelliteUnreachableState = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapSatelliteAsync()
        ' Passes Nothing as userState, so handlers get Nothing back in UserState.
        Me.GetSNMPTrapSatelliteAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapSatelliteAsync(ByVal userState As Object)
        ' Creates the completion delegate on first use only.
        If (Me.GetSNMPTrapSatelliteOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapSatelliteOperationCompleted = AddressOf Me.OnGetSNMPTrapSatelliteOperationCompleted
        End If
        ' Starts the request and returns at once; the result arrives later through
        ' OnGetSNMPTrapSatelliteOperationCompleted on the captured synchronization context.
        Me.InvokeAsync("GetSNMPTrapSatellite", New Object(-1) {}, Me.GetSNMPTrapSatelliteOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the framework's completion notice into the GetSNMPTrapSatelliteCompleted event,
    ''' carrying the raw result array.
    ''' </summary>
    Private Sub OnGetSNMPTrapSatelliteOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSNMPTrapSatelliteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' GetSNMPTrapSatelliteCompletedEventArgs receives the whole Results array rather than
            ' unpacked values. The mapping of slots 0 and 1 therefore lives in that class and must
            ' agree with GetSNMPTrapSatellite.
            RaiseEvent GetSNMPTrapSatelliteCompleted(Me, New GetSNMPTrapSatelliteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapClientEvent", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapClientEvent(ByVal trapOnAssociationSuccessState As EnabledDisabled, ByVal trapOnAssociationFailureState As EnabledDisabled, ByVal trapOnReassociationSuccessState As EnabledDisabled, ByVal trapOnReassociationFailureState As EnabledDisabled, ByVal trapOnDeassociationSuccessState As EnabledDisabled, ByVal trapOnDeassociationFailureState As EnabledDisabled, ByVal trapOnAuthenticationSuccessState As EnabledDisabled, ByVal trapOnAuthenticationFailureState As EnabledDisabled, ByVal trapOnDeauthenticationSuccessState As EnabledDisabled, ByVal trapOnDeauthenticationFailureState As EnabledDisabled)
        ' Sends ten switches in one request. The array order is the wire order of the wrapped
        ' request, so swapping two entries would set the wrong traps on the service without any
        ' error.
        Me.Invoke("UpdateSNMPTrapClientEvent", New Object() {trapOnAssociationSuccessState, trapOnAssociationFailureState, trapOnReassociationSuccessState, trapOnReassociationFailureState, trapOnDeassociationSuccessState, trapOnDeassociationFailureState, trapOnAuthenticationSuccessState, trapOnAuthenticationFailureState, trapOnDeauthenticationSuccessState, trapOnDeauthenticationFailureState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapClientEvent(ByVal trapOnAssociationSuccessState As EnabledDisabled, ByVal trapOnAssociationFailureState As EnabledDisabled, ByVal trapOnReassociationSuccessState As EnabledDisabled, ByVal trapOnReassociationFailureState As EnabledDisabled, ByVal trapOnDeassociationSuccessState As EnabledDisabled, ByVal trapOnDeassociationFailureState As EnabledDisabled, ByVal trapOnAuthenticationSuccessState As EnabledDisabled, ByVal trapOnAuthenticationFailureState As EnabledDisabled, ByVal trapOnDeauthenticationSuccessState As EnabledDisabled, ByVal trapOnDeauthenticationFailureState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the ten-value update without blocking; the array must list the values in the same
        ' order as the synchronous call.
        Return Me.BeginInvoke("UpdateSNMPTrapClientEvent", New Object() {trapOnAssociationSuccessState, trapOnAssociationFailureState, trapOnReassociationSuccessState, trapOnReassociationFailureState, trapOnDeassociationSuccessState, trapOnDeassociationFailureState, trapOnAuthenticationSuccessState, trapOnAuthenticationFailureState, trapOnDeauthenticationSuccessState, trapOnDeauthenticationFailureState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapClientEvent(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call begun by BeginUpdateSNMPTrapClientEvent and rethrows any error; there
        ' is no data to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapClientEventAsync(ByVal trapOnAssociationSuccessState As EnabledDisabled, ByVal trapOnAssociationFailureState As EnabledDisabled, ByVal trapOnReassociationSuccessState As EnabledDisabled, ByVal trapOnReassociationFailureState As EnabledDisabled, ByVal trapOnDeassociationSuccessState As EnabledDisabled, ByVal trapOnDeassociationFailureState As EnabledDisabled, ByVal trapOnAuthenticationSuccessState As EnabledDisabled, ByVal trapOnAuthenticationFailureState As EnabledDisabled, ByVal trapOnDeauthenticationSuccessState As EnabledDisabled, ByVal trapOnDeauthenticationFailureState As EnabledDisabled)
        ' Forwards to the userState overload, passing Nothing.
        Me.UpdateSNMPTrapClientEventAsync(trapOnAssociationSuccessState, trapOnAssociationFailureState, trapOnReassociationSuccessState, trapOnReassociationFailureState, trapOnDeassociationSuccessState, trapOnDeassociationFailureState, trapOnAuthenticationSuccessState, trapOnAuthenticationFailureState, trapOnDeauthenticationSuccessState, trapOnDeauthenticationFailureState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapClientEventAsync(ByVal trapOnAssociationSuccessState As EnabledDisabled, ByVal trapOnAssociationFailureState As EnabledDisabled, ByVal trapOnReassociationSuccessState As EnabledDisabled, ByVal trapOnReassociationFailureState As EnabledDisabled, ByVal trapOnDeassociationSuccessState As EnabledDisabled, ByVal trapOnDeassociationFailureState As EnabledDisabled, ByVal trapOnAuthenticationSuccessState As EnabledDisabled, ByVal trapOnAuthenticationFailureState As EnabledDisabled, ByVal trapOnDeauthenticationSuccessState As EnabledDisabled, ByVal trapOnDeauthenticationFailureState As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate only on the first call and caches it in the field.
        If (Me.UpdateSNMPTrapClientEventOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapClientEventOperationCompleted = AddressOf Me.OnUpdateSNMPTrapClientEventOperationCompleted
        End If
        ' Queues the ten-value update and returns. Completion is reported through
        ' OnUpdateSNMPTrapClientEventOperationCompleted with userState attached.
        Me.InvokeAsync("UpdateSNMPTrapClientEvent", New Object() {trapOnAssociationSuccessState, trapOnAssociationFailureState, trapOnReassociationSuccessState, trapOnReassociationFailureState, trapOnDeassociationSuccessState, trapOnDeassociationFailureState, trapOnAuthenticationSuccessState, trapOnAuthenticationFailureState, trapOnDeauthenticationSuccessState, trapOnDeauthenticationFailureState}, Me.UpdateSNMPTrapClientEventOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Maps the framework's completion notice for UpdateSNMPTrapClientEventAsync onto the public
    ''' completed event.
    ''' </summary>
    Private Sub OnUpdateSNMPTrapClientEventOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSNMPTrapClientEventCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the error, the cancellation flag and userState are forwarded, since the update
            ' has no result. If no handler is attached, the check above skips this line and any
            ' error goes unseen.
            RaiseEvent UpdateSNMPTrapClientEventCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapClientEvent", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapClientEvent(ByRef trapOnAssociationFailureState As EnabledDisabled, ByRef trapOnReassociationSuccessState As EnabledDisabled, ByRef trapOnReassociationFailureState As EnabledDisabled, ByRef trapOnDeassociationSuccessState As EnabledDisabled, ByRef trapOnDeassociationFailureState As EnabledDisabled, ByRef trapOnAuthenticationSuccessState As EnabledDisabled, ByRef trapOnAuthenticationFailureState As EnabledDisabled, ByRef trapOnDeauthenticationSuccessState As EnabledDisabled, ByRef trapOnDeauthenticationFailureState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("trapOnAssociationSuccessState")> EnabledDisabled
        ' Reads all ten switches in one round trip with an empty request. The response array has
        ' ten slots: slot 0 holds trapOnAssociationSuccessState, as set by the XmlElementAttribute
        ' on the return type, and slots 1 to 9 hold the nine ByRef parameters in declaration
        ' order.
        Dim results() As Object = Me.Invoke("GetSNMPTrapClientEvent", New Object(-1) {})
        ' Each line from here unboxes one slot. For example, slot 5 maps to
        ' trapOnDeassociationFailureState because it is the fifth ByRef parameter.
        trapOnAssociationFailureState = CType(results(1),EnabledDisabled)
        trapOnReassociationSuccessState = CType(results(2),EnabledDisabled)
        trapOnReassociationFailureState = CType(results(3),EnabledDisabled)
        trapOnDeassociationSuccessState = CType(results(4),EnabledDisabled)
        trapOnDeassociationFailureState = CType(results(5),EnabledDisabled)
        trapOnAuthenticationSuccessState = CType(results(6),EnabledDisabled)
        trapOnAuthenticationFailureState = CType(results(7),EnabledDisabled)
        trapOnDeauthenticationSuccessState = CType(results(8),EnabledDisabled)
        trapOnDeauthenticationFailureState = CType(results(9),EnabledDisabled)
        ' The association-success value is returned last, after all the ByRef outputs are written,
        ' so the caller has every switch once the call returns.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapClientEvent(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read without blocking; EndGetSNMPTrapClientEvent unpacks the ten values
        ' later.
        Return Me.BeginInvoke("GetSNMPTrapClientEvent", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPTrapClientEvent(ByVal asyncResult As System.IAsyncResult, ByRef trapOnAssociationFailureState As EnabledDisabled, ByRef trapOnReassociationSuccessState As EnabledDisabled, ByRef trapOnReassociationFailureState As EnabledDisabled, ByRef trapOnDeassociationSuccessState As EnabledDisabled, ByRef trapOnDeassociationFailureState As EnabledDisabled, ByRef trapOnAuthenticationSuccessState As EnabledDisabled, ByRef trapOnAuthenticationFailureState As EnabledDisabled, ByRef trapOnDeauthenticationSuccessState As EnabledDisabled, ByRef trapOnDeauthenticationFailureState As EnabledDisabled) As EnabledDisabled
        ' Returns the same ten-slot array as the synchronous read, so the slot-to-parameter
        ' mapping below must match the one in GetSNMPTrapClientEvent index for index.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        trapOnAssociationFailureState = CType(results(1),EnabledDisabled)
        trapOnReassociationSuccessState = CType(results(2),EnabledDisabled)
        trapOnReassociationFailureState = CType(results(3),EnabledDisabled)
        trapOnDeassociationSuccessState = CType(results(4),EnabledDisabled)
        trapOnDeassociationFailureState = CType(results(5),EnabledDisabled)
        trapOnAuthenticationSuccessState = CType(results(6),EnabledDisabled)
        trapOnAuthenticationFailureState = CType(results(7),EnabledDisabled)
        trapOnDeauthenticationSuccessState = CType(results(8),EnabledDisabled)
        trapOnDeauthenticationFailureState = CType(results(9),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapClientEventAsync()
        ' Passes Nothing as userState.
        Me.GetSNMPTrapClientEventAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapClientEventAsync(ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.GetSNMPTrapClientEventOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapClientEventOperationCompleted = AddressOf Me.OnGetSNMPTrapClientEventOperationCompleted
        End If
        ' Starts the read and returns at once; OnGetSNMPTrapClientEventOperationCompleted receives
        ' the outcome.
        Me.InvokeAsync("GetSNMPTrapClientEvent", New Object(-1) {}, Me.GetSNMPTrapClientEventOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetSNMPTrapClientEventCompleted with the raw ten-slot result array when a handler is
    ''' attached.
    ''' </summary>
    Private Sub OnGetSNMPTrapClientEventOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSNMPTrapClientEventCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' GetSNMPTrapClientEventCompletedEventArgs receives the unprocessed Results array, so
            ' its slot mapping must agree with GetSNMPTrapClientEvent.
            RaiseEvent GetSNMPTrapClientEventCompleted(Me, New GetSNMPTrapClientEventCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapEquipment", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapEquipment(ByVal trapOnNetworkTraceStatusChangeState As EnabledDisabled, ByVal trapOnVPNUserConnectionStateChange As EnabledDisabled, ByVal trapOnLinkStateChange As EnabledDisabled, ByVal trapOnTimeServerSyncFailureState As EnabledDisabled)
        ' Sends four equipment trap switches; their order in the array is the order of the
        ' elements in the request.
        Me.Invoke("UpdateSNMPTrapEquipment", New Object() {trapOnNetworkTraceStatusChangeState, trapOnVPNUserConnectionStateChange, trapOnLinkStateChange, trapOnTimeServerSyncFailureState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapEquipment(ByVal trapOnNetworkTraceStatusChangeState As EnabledDisabled, ByVal trapOnVPNUserConnectionStateChange As EnabledDisabled, ByVal trapOnLinkStateChange As EnabledDisabled, ByVal trapOnTimeServerSyncFailureState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the four-value update; the returned IAsyncResult must be passed to
        ' EndUpdateSNMPTrapEquipment.
        Return Me.BeginInvoke("UpdateSNMPTrapEquipment", New Object() {trapOnNetworkTraceStatusChangeState, trapOnVPNUserConnectionStateChange, trapOnLinkStateChange, trapOnTimeServerSyncFailureState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapEquipment(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the update to finish and rethrows any failure from the call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapEquipmentAsync(ByVal trapOnNetworkTraceStatusChangeState As EnabledDisabled, ByVal trapOnVPNUserConnectionStateChange As EnabledDisabled, ByVal trapOnLinkStateChange As EnabledDisabled, ByVal trapOnTimeServerSyncFailureState As EnabledDisabled)
        ' Forwards to the userState overload, passing Nothing.
        Me.UpdateSNMPTrapEquipmentAsync(trapOnNetworkTraceStatusChangeState, trapOnVPNUserConnectionStateChange, trapOnLinkStateChange, trapOnTimeServerSyncFailureState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSNMPTrapEquipmentAsync(ByVal trapOnNetworkTraceStatusChangeState As EnabledDisabled, ByVal trapOnVPNUserConnectionStateChange As EnabledDisabled, ByVal trapOnLinkStateChange As EnabledDisabled, ByVal trapOnTimeServerSyncFailureState As EnabledDisabled, ByVal userState As Object)
        ' Builds the completion delegate only once and reuses it afterwards.
        If (Me.UpdateSNMPTrapEquipmentOperationCompleted Is Nothing) Then
            Me.UpdateSNMPTrapEquipmentOperationCompleted = AddressOf Me.OnUpdateSNMPTrapEquipmentOperationCompleted
        End If
        ' Queues the four-value update; the result is reported through
        ' OnUpdateSNMPTrapEquipmentOperationCompleted.
        Me.InvokeAsync("UpdateSNMPTrapEquipment", New Object() {trapOnNetworkTraceStatusChangeState, trapOnVPNUserConnectionStateChange, trapOnLinkStateChange, trapOnTimeServerSyncFailureState}, Me.UpdateSNMPTrapEquipmentOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the framework's completion notice into UpdateSNMPTrapEquipmentCompleted when a
    ''' handler is attached.
    ''' </summary>
    Private Sub OnUpdateSNMPTrapEquipmentOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSNMPTrapEquipmentCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result data is forwarded because the update returns none.
            RaiseEvent UpdateSNMPTrapEquipmentCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSNMPTrapEquipment", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSNMPTrapEquipment(ByRef trapOnVPNUserConnectionStateChange As EnabledDisabled, ByRef trapOnLinkStateChange As EnabledDisabled, ByRef trapOnTimeServerSyncFailureState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("trapOnNetworkTraceStatusChangeState")> EnabledDisabled
        ' Sends an empty request. The response gives four slots: slot 0 for
        ' trapOnNetworkTraceStatusChangeState, then the VPN, link and time-server switches in
        ' slots 1 to 3.
        Dim results() As Object = Me.Invoke("GetSNMPTrapEquipment", New Object(-1) {})
        ' Slot 1 goes to trapOnVPNUserConnectionStateChange, the first ByRef parameter. Adding or
        ' reordering ByRef parameters would mean renumbering every index here and in
        ' EndGetSNMPTrapEquipment.
        trapOnVPNUserConnectionStateChange = CType(results(1),EnabledDisabled)
        trapOnLinkStateChange = CType(results(2),EnabledDisabled)
        trapOnTimeServerSyncFailureState = CType(results(3),EnabledDisabled)
        ' Returns slot 0 after the three ByRef parameters have been set.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSNMPTrapEquipment(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read without waiting; EndGetSNMPTrapEquipment unpacks the result.
        Return Me.BeginInvoke("GetSNMPTrapEquipment", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSNMPTrapEquipment(ByVal asyncResult As System.IAsyncResult, ByRef trapOnVPNUserConnectionStateChange As EnabledDisabled, ByRef trapOnLinkStateChange As EnabledDisabled, ByRef trapOnTimeServerSyncFailureState As EnabledDisabled) As EnabledDisabled
        ' Returns the same four-slot array as the synchronous path, which is unpacked below with
        ' identical indexes.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        trapOnVPNUserConnectionStateChange = CType(results(1),EnabledDisabled)
        trapOnLinkStateChange = CType(results(2),EnabledDisabled)
        trapOnTimeServerSyncFailureState = CType(results(3),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapEquipmentAsync()
        ' Forwards to the userState overload, passing Nothing.
        Me.GetSNMPTrapEquipmentAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSNMPTrapEquipmentAsync(ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.GetSNMPTrapEquipmentOperationCompleted Is Nothing) Then
            Me.GetSNMPTrapEquipmentOperationCompleted = AddressOf Me.OnGetSNMPTrapEquipmentOperationCompleted
        End If
        ' Starts the read; the outcome arrives through OnGetSNMPTrapEquipmentOperationCompleted.
        Me.InvokeAsync("GetSNMPTrapEquipment", New Object(-1) {}, Me.GetSNMPTrapEquipmentOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetSNMPTrapEquipmentCompleted with the raw results when a handler is attached.
    ''' </summary>
    Private Sub OnGetSNMPTrapEquipmentOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSNMPTrapEquipmentCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event-args class gets the whole four-slot array and must read it with the same
            ' indexes as GetSNMPTrapEquipment.
            RaiseEvent GetSNMPTrapEquipmentCompleted(Me, New GetSNMPTrapEquipmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSNMPTrapDeviceManagement", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSNMPTrapDeviceManagement(ByVal trapOnDeviceStateChangeState As EnabledDisabled, ByVal trapOnDeviceAuthorizationFailureState As EnabledDisabled, ByVal trapOnDeviceSecurityFailureState As EnabledDisabled, ByVal trapOnDeviceFirmwareFailureState As EnabledDisabled, ByVal trapOnDeviceConfigurationFailureState As EnabledDisabled)
        ' Sends five device-management trap switches; their order in the array is the order of the
        ' elements in the request.
        Me.Invoke("UpdateSNMPTrapDeviceManagement", New Object() {trapOnDeviceStateChangeState, trapOnDeviceAuthorizationFailureState, trapOnDeviceSecurityFailureState, trapOnDeviceFirmwareFailureState, trapOnDeviceConfigurationFailureState})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSNMPTrapDeviceManagement(ByVal trapOnDeviceStateChangeState As EnabledDisabled, ByVal trapOnDeviceAuthorizationFailureState As EnabledDisabled, ByVal trapOnDeviceSecurityFailureState As EnabledDisabled, ByVal trapOnDeviceFirmwareFailureState As EnabledDisabled, ByVal trapOnDeviceConfigurationFailureState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the five-value update; the returned IAsyncResult must be passed to
        ' EndUpdateSNMPTrapDeviceManagement.
        Return Me.BeginInvoke("UpdateSNMPTrapDeviceManagement", New Object() {trapOnDeviceStateChangeState, trapOnDeviceAuthorizationFailureState, trapOnDeviceSecurityFailureState, trapOnDeviceFirmwareFailureState, trapOnDeviceConfigurationFailureState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSNMPTrapDeviceManagement(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call and rethrows any error; nothing is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
End Class
