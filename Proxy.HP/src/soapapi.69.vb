' A SOAP client proxy, built on SoapHttpClientProtocol, for operations that read, add and delete
' address restrictions and authorized access entries on a management interface, and that read or
' update the SOAP interface settings. Each operation appears in up to three forms: a blocking call
' that carries the SoapDocumentMethod attribute, a Begin/End pair over BeginInvoke and EndInvoke,
' and an event form over InvokeAsync. The event form caches a completion delegate in a
' per-operation field, and that delegate raises the matching Completed event only when a handler
' is attached. Within an operation, every form passes the same operation name string and the same
' argument order, so the base class serializes each call against the attributed method. Responses
' come back as an Object array: slot 0 holds the return value, and later slots hold any ByRef
' outputs.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.Web.Services.WebServiceBindingAttribute(Name:="soapapi", [Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/soapapi.wsdl")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Starts the delete without blocking. BeginInvoke finds the SOAP action and namespaces by this
    ''' operation name, so the string and the argument order must match the operation's attributed
    ''' method.
    ''' </summary>
    Public Function BeginDeleteManagementInterfaceAddressRestriction(ByVal managementInterface As HP.ManagementInterface, ByVal ipAddress As String, ByVal ipMask As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The IAsyncResult returned here must later be handed to the matching End method, because
        ' that is where the outcome of the call is read.
        Return Me.BeginInvoke("DeleteManagementInterfaceAddressRestriction", New Object() {managementInterface, ipAddress, ipMask}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the request started by the Begin call has finished. A SOAP fault or transport
    ''' error is thrown here, not from the Begin call.
    ''' </summary>
    Public Sub EndDeleteManagementInterfaceAddressRestriction(ByVal asyncResult As System.IAsyncResult)
        ' The returned parts are discarded, because the operation has no result.
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards Nothing as userState, so completion handlers for calls made through this overload
    ''' all see Nothing as UserState.
    ''' </summary>
    Public Overloads Sub DeleteManagementInterfaceAddressRestrictionAsync(ByVal managementInterface As HP.ManagementInterface, ByVal ipAddress As String, ByVal ipMask As String)
        Me.DeleteManagementInterfaceAddressRestrictionAsync(managementInterface, ipAddress, ipMask, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based start. On first use the completion delegate is created and cached, then
    ''' InvokeAsync sends the request. The base class later calls that delegate with an
    ''' InvokeCompletedEventArgs, and userState comes back unchanged inside it.
    ''' </summary>
    Public Overloads Sub DeleteManagementInterfaceAddressRestrictionAsync(ByVal managementInterface As HP.ManagementInterface, ByVal ipAddress As String, ByVal ipMask As String, ByVal userState As Object)
        ' Creating the delegate lazily means later calls reuse one instance instead of allocating
        ' a new delegate each time.
        If (Me.DeleteManagementInterfaceAddressRestrictionOperationCompleted Is Nothing) Then
            Me.DeleteManagementInterfaceAddressRestrictionOperationCompleted = AddressOf Me.OnDeleteManagementInterfaceAddressRestrictionOperationCompleted
        End If
        ' The base class calls the cached delegate when the call ends. That happens whether the
        ' call succeeded, failed or was cancelled, so the outcome has to be read from the event
        ' arguments.
        Me.InvokeAsync("DeleteManagementInterfaceAddressRestriction", New Object() {managementInterface, ipAddress, ipMask}, Me.DeleteManagementInterfaceAddressRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The base class passes its completion object typed as Object, so it is cast back before its
    ''' parts are copied into the event arguments.
    ''' </summary>
    Private Sub OnDeleteManagementInterfaceAddressRestrictionOperationCompleted(ByVal arg As Object)
        ' The test reads the event's backing field, so no event arguments are built when nobody
        ' has subscribed.
        If (Not (Me.DeleteManagementInterfaceAddressRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns nothing, so plain AsyncCompletedEventArgs is enough. Handlers
            ' should check Error and Cancelled before treating the delete as done.
            RaiseEvent DeleteManagementInterfaceAddressRestrictionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action string is split with &amp; only for line length; the joined value is what is
    ''' sent. Literal use with Wrapped style puts the parameters as child elements of a single
    ''' element named after the operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllManagementInterfaceAddressRestri"& _ 
        "ctions", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllManagementInterfaceAddressRestrictions(ByVal managementInterface As HP.ManagementInterface)
        ' Invoke blocks and returns the response parts, which are ignored here. A fault reported
        ' by the server is raised as an exception.
        Me.Invoke("DeleteAllManagementInterfaceAddressRestrictions", New Object() {managementInterface})
    End Sub
    
    ''' <summary>
    ''' Only the management interface is sent, so the argument array has a single element.
    ''' </summary>
    Public Function BeginDeleteAllManagementInterfaceAddressRestrictions(ByVal managementInterface As HP.ManagementInterface, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteAllManagementInterfaceAddressRestrictions", New Object() {managementInterface}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Call exactly once per Begin call, with its IAsyncResult; faults from the server surface
    ''' here.
    ''' </summary>
    Public Sub EndDeleteAllManagementInterfaceAddressRestrictions(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState to the full overload below.
    ''' </summary>
    Public Overloads Sub DeleteAllManagementInterfaceAddressRestrictionsAsync(ByVal managementInterface As HP.ManagementInterface)
        Me.DeleteAllManagementInterfaceAddressRestrictionsAsync(managementInterface, Nothing)
    End Sub
    
    ''' <summary>
    ''' This follows the same lazy-delegate pattern as the single-entry delete, but with its own
    ''' field and handler, so completions of the two operations never cross.
    ''' </summary>
    Public Overloads Sub DeleteAllManagementInterfaceAddressRestrictionsAsync(ByVal managementInterface As HP.ManagementInterface, ByVal userState As Object)
        If (Me.DeleteAllManagementInterfaceAddressRestrictionsOperationCompleted Is Nothing) Then
            Me.DeleteAllManagementInterfaceAddressRestrictionsOperationCompleted = AddressOf Me.OnDeleteAllManagementInterfaceAddressRestrictionsOperationCompleted
        End If
        Me.InvokeAsync("DeleteAllManagementInterfaceAddressRestrictions", New Object() {managementInterface}, Me.DeleteAllManagementInterfaceAddressRestrictionsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the delete-all call finishes, successfully or not.
    ''' </summary>
    Private Sub OnDeleteAllManagementInterfaceAddressRestrictionsOperationCompleted(ByVal arg As Object)
        ' Skips all work when no handler is subscribed.
        If (Not (Me.DeleteAllManagementInterfaceAddressRestrictionsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error, Cancelled and UserState are copied straight from the base class's completion
            ' object.
            RaiseEvent DeleteAllManagementInterfaceAddressRestrictionsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return-value attributes describe the response as an element named result, with one child
    ''' element named item per array entry.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetManagementInterfaceAddressRestricti"& _ 
        "on", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetManagementInterfaceAddressRestriction(ByVal managementInterface As HP.ManagementInterface) As <System.Xml.Serialization.XmlArrayItemAttribute("item"),  _
        System.Xml.Serialization.XmlArrayAttribute("result")> HP.GetManagementInterfaceAddressRestrictionResponseResult()
        ' For this operation, results(0) holds the deserialized array of entries.
        Dim results() As Object = Me.Invoke("GetManagementInterfaceAddressRestriction", New Object() {managementInterface})
        ' The cast works because results(0) was deserialized as this array type. A Nothing result
        ' passes through the cast unchanged, so callers should be ready for it.
        Return CType(results(0),HP.GetManagementInterfaceAddressRestrictionResponseResult())
    End Function
    
    ''' <summary>
    ''' Only the interface is sent; the entries are read later by
    ''' EndGetManagementInterfaceAddressRestriction.
    ''' </summary>
    Public Function BeginGetManagementInterfaceAddressRestriction(ByVal managementInterface As HP.ManagementInterface, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetManagementInterfaceAddressRestriction", New Object() {managementInterface}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the result the same way as the blocking form, but from the parts EndInvoke returns
    ''' once the call has completed.
    ''' </summary>
    Public Function EndGetManagementInterfaceAddressRestriction(ByVal asyncResult As System.IAsyncResult) As HP.GetManagementInterfaceAddressRestrictionResponseResult()
        ' Blocks if the call is still running, and throws any fault the call produced.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),HP.GetManagementInterfaceAddressRestrictionResponseResult())
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState to the full overload.
    ''' </summary>
    Public Overloads Sub GetManagementInterfaceAddressRestrictionAsync(ByVal managementInterface As HP.ManagementInterface)
        Me.GetManagementInterfaceAddressRestrictionAsync(managementInterface, Nothing)
    End Sub
    
    ''' <summary>
    ''' The event form of the read; the entries reach subscribers through the completion event, not
    ''' through a return value.
    ''' </summary>
    Public Overloads Sub GetManagementInterfaceAddressRestrictionAsync(ByVal managementInterface As HP.ManagementInterface, ByVal userState As Object)
        If (Me.GetManagementInterfaceAddressRestrictionOperationCompleted Is Nothing) Then
            Me.GetManagementInterfaceAddressRestrictionOperationCompleted = AddressOf Me.OnGetManagementInterfaceAddressRestrictionOperationCompleted
        End If
        ' The argument array matches the blocking form: the interface alone.
        Me.InvokeAsync("GetManagementInterfaceAddressRestriction", New Object() {managementInterface}, Me.GetManagementInterfaceAddressRestrictionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the base class's completion object into this operation's own event arguments.
    ''' </summary>
    Private Sub OnGetManagementInterfaceAddressRestrictionOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetManagementInterfaceAddressRestrictionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, this passes invokeArgs.Results, the raw response array,
            ' into the custom event-args type, so handlers can reach the returned entries.
            RaiseEvent GetManagementInterfaceAddressRestrictionCompleted(Me, New GetManagementInterfaceAddressRestrictionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' IsNullable on interfaceName means a Nothing name is written as an element marked nil rather
    ''' than being left out of the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddManagementInterfaceAuthorizedAccess"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddManagementInterfaceAuthorizedAccess(ByVal managementInterface As HP.ManagementInterface, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal interfaceName As String)
        ' The interface comes first and the name second. Swapping them in this array would put
        ' each value into the wrong element.
        Me.Invoke("AddManagementInterfaceAuthorizedAccess", New Object() {managementInterface, interfaceName})
    End Sub
    
    ''' <summary>
    ''' Takes the same two inputs, in the same order, as the blocking add.
    ''' </summary>
    Public Function BeginAddManagementInterfaceAuthorizedAccess(ByVal managementInterface As HP.ManagementInterface, ByVal interfaceName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddManagementInterfaceAuthorizedAccess", New Object() {managementInterface, interfaceName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Throws any fault the add produced; there is no result to return.
    ''' </summary>
    Public Sub EndAddManagementInterfaceAuthorizedAccess(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState to the full overload.
    ''' </summary>
    Public Overloads Sub AddManagementInterfaceAuthorizedAccessAsync(ByVal managementInterface As HP.ManagementInterface, ByVal interfaceName As String)
        Me.AddManagementInterfaceAuthorizedAccessAsync(managementInterface, interfaceName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Keeps its own cached delegate, so completions of adds never raise another operation's event.
    ''' </summary>
    Public Overloads Sub AddManagementInterfaceAuthorizedAccessAsync(ByVal managementInterface As HP.ManagementInterface, ByVal interfaceName As String, ByVal userState As Object)
        If (Me.AddManagementInterfaceAuthorizedAccessOperationCompleted Is Nothing) Then
            Me.AddManagementInterfaceAuthorizedAccessOperationCompleted = AddressOf Me.OnAddManagementInterfaceAuthorizedAccessOperationCompleted
        End If
        ' The argument order here must stay in step with the blocking and Begin forms of the add.
        Me.InvokeAsync("AddManagementInterfaceAuthorizedAccess", New Object() {managementInterface, interfaceName}, Me.AddManagementInterfaceAuthorizedAccessOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the add finishes, successfully or not.
    ''' </summary>
    Private Sub OnAddManagementInterfaceAuthorizedAccessOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddManagementInterfaceAuthorizedAccessCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The add returns nothing, so only Error, Cancelled and UserState reach the handler.
            RaiseEvent AddManagementInterfaceAuthorizedAccessCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same two inputs as the add, and interfaceName is again nillable, so both requests
    ''' share the same element layout.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteManagementInterfaceAuthorizedAcc"& _ 
        "ess", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteManagementInterfaceAuthorizedAccess(ByVal managementInterface As HP.ManagementInterface, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal interfaceName As String)
        ' Sends the interface and the name of the entry to remove, in that order.
        Me.Invoke("DeleteManagementInterfaceAuthorizedAccess", New Object() {managementInterface, interfaceName})
    End Sub
    
    ''' <summary>
    ''' Same inputs as the blocking delete, followed by the callback and the state object.
    ''' </summary>
    Public Function BeginDeleteManagementInterfaceAuthorizedAccess(ByVal managementInterface As HP.ManagementInterface, ByVal interfaceName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteManagementInterfaceAuthorizedAccess", New Object() {managementInterface, interfaceName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Throws any fault the delete produced.
    ''' </summary>
    Public Sub EndDeleteManagementInterfaceAuthorizedAccess(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState to the full overload.
    ''' </summary>
    Public Overloads Sub DeleteManagementInterfaceAuthorizedAccessAsync(ByVal managementInterface As HP.ManagementInterface, ByVal interfaceName As String)
        Me.DeleteManagementInterfaceAuthorizedAccessAsync(managementInterface, interfaceName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Uses the lazy delegate field that belongs to this delete only.
    ''' </summary>
    Public Overloads Sub DeleteManagementInterfaceAuthorizedAccessAsync(ByVal managementInterface As HP.ManagementInterface, ByVal interfaceName As String, ByVal userState As Object)
        If (Me.DeleteManagementInterfaceAuthorizedAccessOperationCompleted Is Nothing) Then
            Me.DeleteManagementInterfaceAuthorizedAccessOperationCompleted = AddressOf Me.OnDeleteManagementInterfaceAuthorizedAccessOperationCompleted
        End If
        ' Same operation name and argument order as the blocking and Begin forms.
        Me.InvokeAsync("DeleteManagementInterfaceAuthorizedAccess", New Object() {managementInterface, interfaceName}, Me.DeleteManagementInterfaceAuthorizedAccessOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the delete finishes, successfully or not.
    ''' </summary>
    Private Sub OnDeleteManagementInterfaceAuthorizedAccessOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteManagementInterfaceAuthorizedAccessCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The delete has no result, so only status and state are forwarded.
            RaiseEvent DeleteManagementInterfaceAuthorizedAccessCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Removes every authorized access entry for the interface, so only the interface is sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllManagementInterfaceAuthorize"& _ 
        "dAccesses", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllManagementInterfaceAuthorizedAccesses(ByVal managementInterface As HP.ManagementInterface)
        ' The response parts are ignored because the operation returns nothing.
        Me.Invoke("DeleteAllManagementInterfaceAuthorizedAccesses", New Object() {managementInterface})
    End Sub
    
    ''' <summary>
    ''' Single-input Begin form; pair it with EndDeleteAllManagementInterfaceAuthorizedAccesses.
    ''' </summary>
    Public Function BeginDeleteAllManagementInterfaceAuthorizedAccesses(ByVal managementInterface As HP.ManagementInterface, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteAllManagementInterfaceAuthorizedAccesses", New Object() {managementInterface}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Throws any fault the delete-all produced.
    ''' </summary>
    Public Sub EndDeleteAllManagementInterfaceAuthorizedAccesses(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState to the full overload.
    ''' </summary>
    Public Overloads Sub DeleteAllManagementInterfaceAuthorizedAccessesAsync(ByVal managementInterface As HP.ManagementInterface)
        Me.DeleteAllManagementInterfaceAuthorizedAccessesAsync(managementInterface, Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches its own completion delegate on first use.
    ''' </summary>
    Public Overloads Sub DeleteAllManagementInterfaceAuthorizedAccessesAsync(ByVal managementInterface As HP.ManagementInterface, ByVal userState As Object)
        If (Me.DeleteAllManagementInterfaceAuthorizedAccessesOperationCompleted Is Nothing) Then
            Me.DeleteAllManagementInterfaceAuthorizedAccessesOperationCompleted = AddressOf Me.OnDeleteAllManagementInterfaceAuthorizedAccessesOperationCompleted
        End If
        ' The argument array holds only the interface, matching the blocking form.
        Me.InvokeAsync("DeleteAllManagementInterfaceAuthorizedAccesses", New Object() {managementInterface}, Me.DeleteAllManagementInterfaceAuthorizedAccessesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the delete-all finishes, successfully or not.
    ''' </summary>
    Private Sub OnDeleteAllManagementInterfaceAuthorizedAccessesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllManagementInterfaceAuthorizedAccessesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The delete-all has no result, so only Error, Cancelled and UserState are forwarded.
            RaiseEvent DeleteAllManagementInterfaceAuthorizedAccessesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response uses the same result/item layout as the address-restriction read, but
    ''' deserializes into the authorized-access result type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetManagementInterfaceAuthorizedAccess"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetManagementInterfaceAuthorizedAccess(ByVal managementInterface As HP.ManagementInterface) As <System.Xml.Serialization.XmlArrayItemAttribute("item"),  _
        System.Xml.Serialization.XmlArrayAttribute("result")> HP.GetManagementInterfaceAuthorizedAccessResponseResult()
        ' results(0) holds the deserialized array of authorized access entries.
        Dim results() As Object = Me.Invoke("GetManagementInterfaceAuthorizedAccess", New Object() {managementInterface})
        ' A Nothing result passes through the cast unchanged.
        Return CType(results(0),HP.GetManagementInterfaceAuthorizedAccessResponseResult())
    End Function
    
    ''' <summary>
    ''' The entries are collected later by EndGetManagementInterfaceAuthorizedAccess.
    ''' </summary>
    Public Function BeginGetManagementInterfaceAuthorizedAccess(ByVal managementInterface As HP.ManagementInterface, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetManagementInterfaceAuthorizedAccess", New Object() {managementInterface}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Casts results(0) exactly as the blocking form does.
    ''' </summary>
    Public Function EndGetManagementInterfaceAuthorizedAccess(ByVal asyncResult As System.IAsyncResult) As HP.GetManagementInterfaceAuthorizedAccessResponseResult()
        ' Blocks until the call completes, and throws any fault it produced.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),HP.GetManagementInterfaceAuthorizedAccessResponseResult())
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState to the full overload.
    ''' </summary>
    Public Overloads Sub GetManagementInterfaceAuthorizedAccessAsync(ByVal managementInterface As HP.ManagementInterface)
        Me.GetManagementInterfaceAuthorizedAccessAsync(managementInterface, Nothing)
    End Sub
    
    ''' <summary>
    ''' The event form of the authorized-access read.
    ''' </summary>
    Public Overloads Sub GetManagementInterfaceAuthorizedAccessAsync(ByVal managementInterface As HP.ManagementInterface, ByVal userState As Object)
        If (Me.GetManagementInterfaceAuthorizedAccessOperationCompleted Is Nothing) Then
            Me.GetManagementInterfaceAuthorizedAccessOperationCompleted = AddressOf Me.OnGetManagementInterfaceAuthorizedAccessOperationCompleted
        End If
        ' Sends the interface alone, as the blocking form does.
        Me.InvokeAsync("GetManagementInterfaceAuthorizedAccess", New Object() {managementInterface}, Me.GetManagementInterfaceAuthorizedAccessOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds the read's own event arguments from the base class's completion object.
    ''' </summary>
    Private Sub OnGetManagementInterfaceAuthorizedAccessOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetManagementInterfaceAuthorizedAccessCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array, so the entries are reachable from the handler's event
            ' arguments.
            RaiseEvent GetManagementInterfaceAuthorizedAccessCompleted(Me, New GetManagementInterfaceAuthorizedAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Seven inputs are sent: three enabled/disabled states, a nillable username and password, and
    ''' two Integers. The Integers are always written, because an Integer cannot be Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSOAPInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSOAPInterface(ByVal sslState As HP.EnabledDisabled, ByVal useClientCertificateState As HP.EnabledDisabled, ByVal authenticationRequiredState As HP.EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal authenticationUsername As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal authenticationPassword As String, ByVal callRate As Integer, ByVal portNumber As Integer)
        ' A value's position in this array decides which element it fills: index 0 is sslState, 5
        ' is callRate and 6 is portNumber. Any reorder must also be made in the Begin and event
        ' forms.
        Me.Invoke("UpdateSOAPInterface", New Object() {sslState, useClientCertificateState, authenticationRequiredState, authenticationUsername, authenticationPassword, callRate, portNumber})
    End Sub
    
    ''' <summary>
    ''' Carries all seven settings, followed by the callback and the state object.
    ''' </summary>
    Public Function BeginUpdateSOAPInterface(ByVal sslState As HP.EnabledDisabled, ByVal useClientCertificateState As HP.EnabledDisabled, ByVal authenticationRequiredState As HP.EnabledDisabled, ByVal authenticationUsername As String, ByVal authenticationPassword As String, ByVal callRate As Integer, ByVal portNumber As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSOAPInterface", New Object() {sslState, useClientCertificateState, authenticationRequiredState, authenticationUsername, authenticationPassword, callRate, portNumber}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Throws any fault the update produced; there is no result.
    ''' </summary>
    Public Sub EndUpdateSOAPInterface(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState to the full overload.
    ''' </summary>
    Public Overloads Sub UpdateSOAPInterfaceAsync(ByVal sslState As HP.EnabledDisabled, ByVal useClientCertificateState As HP.EnabledDisabled, ByVal authenticationRequiredState As HP.EnabledDisabled, ByVal authenticationUsername As String, ByVal authenticationPassword As String, ByVal callRate As Integer, ByVal portNumber As Integer)
        Me.UpdateSOAPInterfaceAsync(sslState, useClientCertificateState, authenticationRequiredState, authenticationUsername, authenticationPassword, callRate, portNumber, Nothing)
    End Sub
    
    ''' <summary>
    ''' The event form of the update, with the same seven inputs in the same order.
    ''' </summary>
    Public Overloads Sub UpdateSOAPInterfaceAsync(ByVal sslState As HP.EnabledDisabled, ByVal useClientCertificateState As HP.EnabledDisabled, ByVal authenticationRequiredState As HP.EnabledDisabled, ByVal authenticationUsername As String, ByVal authenticationPassword As String, ByVal callRate As Integer, ByVal portNumber As Integer, ByVal userState As Object)
        If (Me.UpdateSOAPInterfaceOperationCompleted Is Nothing) Then
            Me.UpdateSOAPInterfaceOperationCompleted = AddressOf Me.OnUpdateSOAPInterfaceOperationCompleted
        End If
        ' The seven-element array must keep the order used by the blocking form.
        Me.InvokeAsync("UpdateSOAPInterface", New Object() {sslState, useClientCertificateState, authenticationRequiredState, authenticationUsername, authenticationPassword, callRate, portNumber}, Me.UpdateSOAPInterfaceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the update finishes, successfully or not.
    ''' </summary>
    Private Sub OnUpdateSOAPInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSOAPInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update returns nothing, so only status and state reach the handler.
            RaiseEvent UpdateSOAPInterfaceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' sslState comes back as the return value, through the sslState element name. The other six
    ''' settings come back through the ByRef parameters, so any values the caller passes in are
    ''' overwritten.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSOAPInterface", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSOAPInterface(ByRef useClientCertificateState As HP.EnabledDisabled, ByRef authenticationRequiredState As HP.EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef authenticationUsername As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef authenticationPassword As String, ByRef callRate As Integer, ByRef portNumber As Integer) As <System.Xml.Serialization.XmlElementAttribute("sslState")> HP.EnabledDisabled
        ' New Object(-1) {} is an array with upper bound -1, which means zero elements, because
        ' the request carries no inputs.
        Dim results() As Object = Me.Invoke("GetSOAPInterface", New Object(-1) {})
        ' Response parts arrive in element order: slot 0 is sslState, and slots 1 to 6 are the
        ' outputs in parameter order. So results(1) is the client-certificate state.
        useClientCertificateState = CType(results(1),HP.EnabledDisabled)
        authenticationRequiredState = CType(results(2),HP.EnabledDisabled)
        ' Username and password are nillable, so these outputs can be Nothing.
        authenticationUsername = CType(results(3),String)
        authenticationPassword = CType(results(4),String)
        ' results(5) is callRate and results(6) is portNumber. CType turns Nothing into 0 for an
        ' Integer.
        callRate = CType(results(5),Integer)
        portNumber = CType(results(6),Integer)
        ' The return value is read from slot 0 only after all six outputs have been assigned.
        Return CType(results(0),HP.EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Takes only the callback and the state object, since nothing is sent; all settings are read
    ''' in EndGetSOAPInterface.
    ''' </summary>
    Public Function BeginGetSOAPInterface(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetSOAPInterface", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' The ByRef parameters are filled only after EndInvoke returns, using the same slot mapping as
    ''' the blocking form.
    ''' </summary>
    Public Function EndGetSOAPInterface(ByVal asyncResult As System.IAsyncResult, ByRef useClientCertificateState As HP.EnabledDisabled, ByRef authenticationRequiredState As HP.EnabledDisabled, ByRef authenticationUsername As String, ByRef authenticationPassword As String, ByRef callRate As Integer, ByRef portNumber As Integer) As HP.EnabledDisabled
        ' Blocks until the call completes, and throws any fault it produced.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        useClientCertificateState = CType(results(1),HP.EnabledDisabled)
        authenticationRequiredState = CType(results(2),HP.EnabledDisabled)
        authenticationUsername = CType(results(3),String)
        authenticationPassword = CType(results(4),String)
        callRate = CType(results(5),Integer)
        portNumber = CType(results(6),Integer)
        ' Returns sslState from slot 0, as the blocking form does.
        Return CType(results(0),HP.EnabledDisabled)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState to the full overload.
    ''' </summary>
    Public Overloads Sub GetSOAPInterfaceAsync()
        Me.GetSOAPInterfaceAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' The event form of the settings read; no inputs are sent.
    ''' </summary>
    Public Overloads Sub GetSOAPInterfaceAsync(ByVal userState As Object)
        If (Me.GetSOAPInterfaceOperationCompleted Is Nothing) Then
            Me.GetSOAPInterfaceOperationCompleted = AddressOf Me.OnGetSOAPInterfaceOperationCompleted
        End If
        ' Passes the same empty argument array as the blocking form.
        Me.InvokeAsync("GetSOAPInterface", New Object(-1) {}, Me.GetSOAPInterfaceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds the settings read's own event arguments from the base class's completion object.
    ''' </summary>
    Private Sub OnGetSOAPInterfaceOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSOAPInterfaceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array, all seven slots in the same order as the blocking form,
            ' goes into GetSOAPInterfaceCompletedEventArgs for the handler.
            RaiseEvent GetSOAPInterfaceCompleted(Me, New GetSOAPInterfaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
