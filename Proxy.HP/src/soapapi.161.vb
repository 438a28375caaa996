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
    ''' Exposes remote SOAP operations for mesh profile policy, the local welcome page, licensing,
    ''' LAN port 802.1X and VLAN port 2 settings through the inherited SoapHttpClientProtocol
    ''' machinery, with up to three calling styles per operation. A blocking call packs its
    ''' arguments into an Object array for Invoke and unpacks the returned array, where index 0
    ''' holds the return value and later indices hold the ByRef outputs in declaration order. A
    ''' Begin/End pair splits that same round trip across BeginInvoke and EndInvoke, so the End
    ''' method does the unpacking. The event-based Async overloads store a SendOrPostCallback in a
    ''' per-operation field on first use and hand it to InvokeAsync. That callback raises the
    ''' matching Completed event only when a handler is attached.
    ''' </summary>
    Private GetLocalMeshProfilePolicyManagerOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Like the other SendOrPostCallback fields, this stays Nothing until the first event-based
    ''' call of its operation. After that it keeps pointing at the completion handler, so later
    ''' calls reuse one delegate instead of allocating a new one each time.
    ''' </summary>
    Private UpdatePresentLocalWelcomePageOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPresentLocalWelcomePageOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Each operation has its own delegate field; sharing one between operations would send replies
    ''' to the wrong Completed event.
    ''' </summary>
    Private InstallLicenseOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ActivateLicenseOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeactivateLicenseOperationCompleted As System.Threading.SendOrPostCallback
    
    Private RemoveLicenseOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLicenseListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLanPortIEEE8021XOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLanPortIEEE8021XOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVlanPort2OperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Function EndGetLocalMeshProfilePolicyManager(ByVal asyncResult As System.IAsyncResult, ByRef enforceNodeLimitState As EnabledDisabled, ByRef nodeLimit As Integer) As EnabledDisabled
        ' EndInvoke blocks until the call started by the matching Begin method finishes and
        ' rethrows any failure, including a SOAP fault. The ByRef outputs below are therefore only
        ' assigned after a successful reply.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The output slots follow the wrapped response order: index 1 is the node limit
        ' enforcement state and index 2 the limit, while index 0 is kept for the function's own
        ' return value.
        enforceNodeLimitState = CType(results(1),EnabledDisabled)
        nodeLimit = CType(results(2),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfilePolicyManagerAsync(ByVal name As String)
        ' With Nothing as userState, concurrent calls of this operation all report the same
        ' UserState in the Completed event and cannot be told apart there.
        Me.GetLocalMeshProfilePolicyManagerAsync(name, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalMeshProfilePolicyManagerAsync(ByVal name As String, ByVal userState As Object)
        ' The delegate is created on the first event-based call only; every later call finds the
        ' field already set and skips this step.
        If (Me.GetLocalMeshProfilePolicyManagerOperationCompleted Is Nothing) Then
            Me.GetLocalMeshProfilePolicyManagerOperationCompleted = AddressOf Me.OnGetLocalMeshProfilePolicyManagerOperationCompleted
        End If
        ' InvokeAsync returns at once. The reply is later delivered to the cached callback through
        ' the synchronization context captured at this call, so in a UI application the Completed
        ' event runs on the UI thread. The same userState object can be handed to CancelAsync to
        ' cancel this call.
        Me.InvokeAsync("GetLocalMeshProfilePolicyManager", New Object() {name}, Me.GetLocalMeshProfilePolicyManagerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the InvokeCompletedEventArgs built by InvokeAsync and turns it into the
    ''' operation-specific event arguments.
    ''' </summary>
    Private Sub OnGetLocalMeshProfilePolicyManagerOperationCompleted(ByVal arg As Object)
        ' GetLocalMeshProfilePolicyManagerCompletedEvent is the event's backing delegate. When no
        ' handler is attached it is Nothing, and the reply, including any Error, is discarded
        ' without building event arguments.
        If (Not (Me.GetLocalMeshProfilePolicyManagerCompletedEvent) Is Nothing) Then
            ' The cast assumes the argument is the InvokeCompletedEventArgs that InvokeAsync
            ' passes to its callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is handed over: index 0 is the return value and indices 1
            ' and 2 are the two outputs. Any reading of it must use the same positions as
            ' EndGetLocalMeshProfilePolicyManager.
            RaiseEvent GetLocalMeshProfilePolicyManagerCompleted(Me, New GetLocalMeshProfilePolicyManagerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdatePresentLocalWelcomePage", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePresentLocalWelcomePage(ByVal presentLocalWelcomePage As EnabledDisabled)
        ' The method name string must match this .NET method, because Invoke uses it to find the
        ' SoapDocumentMethod attribute and its serialization mapping. The single argument is
        ' wrapped in a request element named after the operation, and no values come back.
        Me.Invoke("UpdatePresentLocalWelcomePage", New Object() {presentLocalWelcomePage})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdatePresentLocalWelcomePage(ByVal presentLocalWelcomePage As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin finds the mapping of the synchronous method by the same name string. The
        ' IAsyncResult it returns must be passed to EndUpdatePresentLocalWelcomePage to finish the
        ' call and surface any errors.
        Return Me.BeginInvoke("UpdatePresentLocalWelcomePage", New Object() {presentLocalWelcomePage}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdatePresentLocalWelcomePage(ByVal asyncResult As System.IAsyncResult)
        ' The result array is ignored because the operation returns nothing. Calling EndInvoke is
        ' still what rethrows a fault from the server.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePresentLocalWelcomePageAsync(ByVal presentLocalWelcomePage As EnabledDisabled)
        Me.UpdatePresentLocalWelcomePageAsync(presentLocalWelcomePage, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePresentLocalWelcomePageAsync(ByVal presentLocalWelcomePage As EnabledDisabled, ByVal userState As Object)
        ' The delegate is cached here as in the other Async overloads, so repeated updates share
        ' one completion handler.
        If (Me.UpdatePresentLocalWelcomePageOperationCompleted Is Nothing) Then
            Me.UpdatePresentLocalWelcomePageOperationCompleted = AddressOf Me.OnUpdatePresentLocalWelcomePageOperationCompleted
        End If
        Me.InvokeAsync("UpdatePresentLocalWelcomePage", New Object() {presentLocalWelcomePage}, Me.UpdatePresentLocalWelcomePageOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdatePresentLocalWelcomePageOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdatePresentLocalWelcomePageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A void operation has no Results to expose, so the plain AsyncCompletedEventArgs
            ' carries only Error, Cancelled and UserState. A handler must check Error before
            ' assuming the update took effect.
            RaiseEvent UpdatePresentLocalWelcomePageCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetPresentLocalWelcomePage", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPresentLocalWelcomePage() As <System.Xml.Serialization.XmlElementAttribute("presentLocalWelcomePage")> EnabledDisabled
        ' New Object(-1) {} is an empty array: the upper bound of -1 gives zero elements, matching
        ' an operation with no request parameters.
        Dim results() As Object = Me.Invoke("GetPresentLocalWelcomePage", New Object(-1) {})
        ' The value comes from the presentLocalWelcomePage response element named in the return
        ' attribute and is converted to the enum by CType. With Option Strict Off, this conversion
        ' is not checked at compile time.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetPresentLocalWelcomePage(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetPresentLocalWelcomePage", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetPresentLocalWelcomePage(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' This is the same unpacking as the synchronous method, reading index 0 only because there
        ' are no ByRef outputs.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetPresentLocalWelcomePageAsync()
        Me.GetPresentLocalWelcomePageAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetPresentLocalWelcomePageAsync(ByVal userState As Object)
        If (Me.GetPresentLocalWelcomePageOperationCompleted Is Nothing) Then
            Me.GetPresentLocalWelcomePageOperationCompleted = AddressOf Me.OnGetPresentLocalWelcomePageOperationCompleted
        End If
        ' The empty argument array is passed again, so only userState distinguishes one pending
        ' call of this operation from another.
        Me.InvokeAsync("GetPresentLocalWelcomePage", New Object(-1) {}, Me.GetPresentLocalWelcomePageOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetPresentLocalWelcomePageOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPresentLocalWelcomePageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, this passes Results, so the event arguments can expose
            ' the value held at index 0.
            RaiseEvent GetPresentLocalWelcomePageCompleted(Me, New GetPresentLocalWelcomePageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/InstallLicense", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub InstallLicense()
        ' The call takes no arguments and returns nothing, so success is signalled only by the
        ' absence of an exception from Invoke.
        Me.Invoke("InstallLicense", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginInstallLicense(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("InstallLicense", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndInstallLicense(ByVal asyncResult As System.IAsyncResult)
        ' The return array of EndInvoke is dropped; the call matters only for completing the
        ' operation and raising any error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub InstallLicenseAsync()
        Me.InstallLicenseAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub InstallLicenseAsync(ByVal userState As Object)
        If (Me.InstallLicenseOperationCompleted Is Nothing) Then
            Me.InstallLicenseOperationCompleted = AddressOf Me.OnInstallLicenseOperationCompleted
        End If
        ' The empty argument array and the cached callback follow the same pattern as the other
        ' parameterless operations.
        Me.InvokeAsync("InstallLicense", New Object(-1) {}, Me.InstallLicenseOperationCompleted, userState)
    End Sub
    
    Private Sub OnInstallLicenseOperationCompleted(ByVal arg As Object)
        If (Not (Me.InstallLicenseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The handler reports only whether the call failed or was cancelled, because there is
            ' no payload to return.
            RaiseEvent InstallLicenseCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ActivateLicense", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ActivateLicense()
        ' Like InstallLicense, this sends an empty wrapped request; failures surface as exceptions
        ' from Invoke.
        Me.Invoke("ActivateLicense", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginActivateLicense(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ActivateLicense", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndActivateLicense(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ActivateLicenseAsync()
        Me.ActivateLicenseAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ActivateLicenseAsync(ByVal userState As Object)
        If (Me.ActivateLicenseOperationCompleted Is Nothing) Then
            Me.ActivateLicenseOperationCompleted = AddressOf Me.OnActivateLicenseOperationCompleted
        End If
        ' Two ActivateLicenseAsync calls made with the same non-Nothing userState both report that
        ' object as UserState when they finish.
        Me.InvokeAsync("ActivateLicense", New Object(-1) {}, Me.ActivateLicenseOperationCompleted, userState)
    End Sub
    
    Private Sub OnActivateLicenseOperationCompleted(ByVal arg As Object)
        If (Not (Me.ActivateLicenseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ActivateLicenseCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeactivateLicense", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeactivateLicense()
        ' Same shape as ActivateLicense: no inputs, no outputs, and only the operation name string
        ' differs.
        Me.Invoke("DeactivateLicense", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeactivateLicense(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeactivateLicense", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeactivateLicense(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeactivateLicenseAsync()
        Me.DeactivateLicenseAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeactivateLicenseAsync(ByVal userState As Object)
        If (Me.DeactivateLicenseOperationCompleted Is Nothing) Then
            Me.DeactivateLicenseOperationCompleted = AddressOf Me.OnDeactivateLicenseOperationCompleted
        End If
        ' The operation name string here must stay in step with the DeactivateLicense method name
        ' for the mapping lookup to succeed.
        Me.InvokeAsync("DeactivateLicense", New Object(-1) {}, Me.DeactivateLicenseOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeactivateLicenseOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeactivateLicenseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeactivateLicenseCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/RemoveLicense", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub RemoveLicense()
        ' No license identifier is sent, so the request body consists of the wrapped operation
        ' element alone.
        Me.Invoke("RemoveLicense", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginRemoveLicense(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("RemoveLicense", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndRemoveLicense(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub RemoveLicenseAsync()
        Me.RemoveLicenseAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub RemoveLicenseAsync(ByVal userState As Object)
        If (Me.RemoveLicenseOperationCompleted Is Nothing) Then
            Me.RemoveLicenseOperationCompleted = AddressOf Me.OnRemoveLicenseOperationCompleted
        End If
        ' The cached callback routes this reply to OnRemoveLicenseOperationCompleted and not to
        ' any other license handler.
        Me.InvokeAsync("RemoveLicense", New Object(-1) {}, Me.RemoveLicenseOperationCompleted, userState)
    End Sub
    
    Private Sub OnRemoveLicenseOperationCompleted(ByVal arg As Object)
        If (Not (Me.RemoveLicenseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent RemoveLicenseCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLicenseList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLicenseList() As <System.Xml.Serialization.XmlArrayItemAttribute("item"),  _
        System.Xml.Serialization.XmlArrayAttribute("result")> GetLicenseListResponseResult()
        ' The response is a result element holding item children, as set by the XmlArray and
        ' XmlArrayItem attributes on the return type. Each item becomes one
        ' GetLicenseListResponseResult in the array.
        Dim results() As Object = Me.Invoke("GetLicenseList", New Object(-1) {})
        ' Index 0 holds the whole deserialized array, which is cast back to its element type.
        Return CType(results(0),GetLicenseListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetLicenseList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLicenseList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLicenseList(ByVal asyncResult As System.IAsyncResult) As GetLicenseListResponseResult()
        ' This mirrors GetLicenseList, so the blocking and Begin/End paths give callers the same
        ' array shape.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetLicenseListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLicenseListAsync()
        Me.GetLicenseListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLicenseListAsync(ByVal userState As Object)
        If (Me.GetLicenseListOperationCompleted Is Nothing) Then
            Me.GetLicenseListOperationCompleted = AddressOf Me.OnGetLicenseListOperationCompleted
        End If
        Me.InvokeAsync("GetLicenseList", New Object(-1) {}, Me.GetLicenseListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLicenseListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLicenseListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array is forwarded unchanged; index 0 holds the license array for the
            ' event arguments to expose.
            RaiseEvent GetLicenseListCompleted(Me, New GetLicenseListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLanPortIEEE8021X", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLanPortIEEE8021X(ByVal state As EnabledDisabled, ByVal eapMethod As EAPMethod, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal eapIdentity As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal eapPassword As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal anonymousIdentity As String)
        ' The arguments are sent in this order, which must match the wrapped request element
        ' order. The three strings carry IsNullable, so Nothing is sent as an element marked nil
        ' rather than being left out; for example, passing Nothing for anonymousIdentity still
        ' produces an anonymousIdentity element marked nil.
        Me.Invoke("UpdateLanPortIEEE8021X", New Object() {state, eapMethod, eapIdentity, eapPassword, anonymousIdentity})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLanPortIEEE8021X(ByVal state As EnabledDisabled, ByVal eapMethod As EAPMethod, ByVal eapIdentity As String, ByVal eapPassword As String, ByVal anonymousIdentity As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin overload lists the same five values in the same order. Its parameters carry no
        ' XML attributes because serialization follows the synchronous method found by name.
        Return Me.BeginInvoke("UpdateLanPortIEEE8021X", New Object() {state, eapMethod, eapIdentity, eapPassword, anonymousIdentity}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLanPortIEEE8021X(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLanPortIEEE8021XAsync(ByVal state As EnabledDisabled, ByVal eapMethod As EAPMethod, ByVal eapIdentity As String, ByVal eapPassword As String, ByVal anonymousIdentity As String)
        Me.UpdateLanPortIEEE8021XAsync(state, eapMethod, eapIdentity, eapPassword, anonymousIdentity, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLanPortIEEE8021XAsync(ByVal state As EnabledDisabled, ByVal eapMethod As EAPMethod, ByVal eapIdentity As String, ByVal eapPassword As String, ByVal anonymousIdentity As String, ByVal userState As Object)
        If (Me.UpdateLanPortIEEE8021XOperationCompleted Is Nothing) Then
            Me.UpdateLanPortIEEE8021XOperationCompleted = AddressOf Me.OnUpdateLanPortIEEE8021XOperationCompleted
        End If
        ' This builds the same five-element array as the synchronous call. Keeping the order
        ' identical across all three paths keeps eapPassword from landing in another field.
        Me.InvokeAsync("UpdateLanPortIEEE8021X", New Object() {state, eapMethod, eapIdentity, eapPassword, anonymousIdentity}, Me.UpdateLanPortIEEE8021XOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLanPortIEEE8021XOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLanPortIEEE8021XCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update reply has no payload, so only Error, Cancelled and UserState reach the
            ' handler.
            RaiseEvent UpdateLanPortIEEE8021XCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLanPortIEEE8021X", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLanPortIEEE8021X(ByRef eapMethod As EAPMethod, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef eapIdentity As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef anonymousIdentity As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' No request arguments are sent; everything arrives in the response, packed as state at
        ' index 0, then eapMethod, eapIdentity and anonymousIdentity at indices 1 to 3.
        Dim results() As Object = Me.Invoke("GetLanPortIEEE8021X", New Object(-1) {})
        ' The password sent by UpdateLanPortIEEE8021X has no output slot here, so this call cannot
        ' read it back.
        eapMethod = CType(results(1),EAPMethod)
        ' The nullable identity strings may arrive as Nothing when the reply marks them nil; CType
        ' passes Nothing through unchanged.
        eapIdentity = CType(results(2),String)
        anonymousIdentity = CType(results(3),String)
        ' The return value is read last but sits at index 0, taken from the state element.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetLanPortIEEE8021X(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLanPortIEEE8021X", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetLanPortIEEE8021X(ByVal asyncResult As System.IAsyncResult, ByRef eapMethod As EAPMethod, ByRef eapIdentity As String, ByRef anonymousIdentity As String) As EnabledDisabled
        ' This uses the same index layout as GetLanPortIEEE8021X. Changing one without the other
        ' would make the blocking and Begin/End paths return different fields.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        eapMethod = CType(results(1),EAPMethod)
        eapIdentity = CType(results(2),String)
        anonymousIdentity = CType(results(3),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLanPortIEEE8021XAsync()
        Me.GetLanPortIEEE8021XAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLanPortIEEE8021XAsync(ByVal userState As Object)
        If (Me.GetLanPortIEEE8021XOperationCompleted Is Nothing) Then
            Me.GetLanPortIEEE8021XOperationCompleted = AddressOf Me.OnGetLanPortIEEE8021XOperationCompleted
        End If
        Me.InvokeAsync("GetLanPortIEEE8021X", New Object(-1) {}, Me.GetLanPortIEEE8021XOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLanPortIEEE8021XOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLanPortIEEE8021XCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array is forwarded with all four positions, so the event arguments see
            ' the same layout as EndGetLanPortIEEE8021X.
            RaiseEvent GetLanPortIEEE8021XCompleted(Me, New GetLanPortIEEE8021XCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateVlanPort2", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateVlanPort2(ByVal useVlanPort2 As EnabledDisabled, ByVal vlanId As Integer)
        ' useVlanPort2 and vlanId travel together in this order. vlanId is sent as given with no
        ' range check on this side, so the server alone decides whether it is acceptable.
        Me.Invoke("UpdateVlanPort2", New Object() {useVlanPort2, vlanId})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateVlanPort2(ByVal useVlanPort2 As EnabledDisabled, ByVal vlanId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The two values keep the synchronous order, so a Begin call and a blocking call produce
        ' the same request body.
        Return Me.BeginInvoke("UpdateVlanPort2", New Object() {useVlanPort2, vlanId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateVlanPort2(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVlanPort2Async(ByVal useVlanPort2 As EnabledDisabled, ByVal vlanId As Integer)
        Me.UpdateVlanPort2Async(useVlanPort2, vlanId, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateVlanPort2Async(ByVal useVlanPort2 As EnabledDisabled, ByVal vlanId As Integer, ByVal userState As Object)
        If (Me.UpdateVlanPort2OperationCompleted Is Nothing) Then
            Me.UpdateVlanPort2OperationCompleted = AddressOf Me.OnUpdateVlanPort2OperationCompleted
        End If
        ' The argument array repeats the synchronous order; the cached callback reports the
        ' outcome through UpdateVlanPort2Completed.
        Me.InvokeAsync("UpdateVlanPort2", New Object() {useVlanPort2, vlanId}, Me.UpdateVlanPort2OperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateVlanPort2OperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVlanPort2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only failure or cancellation can be reported, since the update returns no values.
            RaiseEvent UpdateVlanPort2Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateVLANPort2", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateVLANPort2(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal useVlanPort2 As EnabledDisabled, ByVal vlanId As Integer)
        ' This extends the VLAN port 2 update with a level and an entityName sent ahead of the
        ' same two VLAN values. entityName is nullable, so Nothing goes out as an element marked
        ' nil.
        Me.Invoke("ControlledNetworkUpdateVLANPort2", New Object() {level, entityName, useVlanPort2, vlanId})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateVLANPort2(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal useVlanPort2 As EnabledDisabled, ByVal vlanId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The four values keep the same order as the synchronous call and the SOAP request.
        Return Me.BeginInvoke("ControlledNetworkUpdateVLANPort2", New Object() {level, entityName, useVlanPort2, vlanId}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateVLANPort2(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke is called only to finish the call and rethrow any server fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateVLANPort2Async(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal useVlanPort2 As EnabledDisabled, ByVal vlanId As Integer)
        ' This forwards a Nothing userState, so every call made through this overload reports the
        ' same UserState when it completes.
        Me.ControlledNetworkUpdateVLANPort2Async(level, entityName, useVlanPort2, vlanId, Nothing)
    End Sub
    
End Class
