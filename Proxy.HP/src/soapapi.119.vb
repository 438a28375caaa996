' Client-side proxy calls for a SOAP service that reads and changes per-entity LLDP and LLDP-MED
' settings and their inheritance, and adds or removes network assignations, each call keyed by a
' ControlledNetworkLevel and an entity name. Each operation has up to three calling styles: a
' blocking method that runs Invoke and unpacks the results array, a Begin/End pair for the
' IAsyncResult pattern, and an event-based Async overload. The Async style routes completion
' through a lazily created SendOrPostCallback field into a private handler, which raises the
' matching Completed event. All styles share the base class's connection settings, such as the
' URL, credentials and timeout.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each of these SendOrPostCallback fields caches the delegate for one operation's completion
    ''' handler. It is created on the first Async call and reused by every later call, so each call
    ''' does not allocate a new delegate.
    ''' </summary>
    Private ControlledNetworkGetL3MobilitySubnetListInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateLLDPSettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetLLDPSettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateLLDPMEDSettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetLLDPMEDSettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateLLDPInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetLLDPInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkAddNetworkAssignationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteNetworkAssignationOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetL3MobilitySubnetListInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' This is the lazy initialization. The check is needed because the field starts as Nothing
        ' until an Async overload first runs.
        If (Me.ControlledNetworkGetL3MobilitySubnetListInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetL3MobilitySubnetListInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetL3MobilitySubnetListInheritanceOperationCompleted
        End If
        ' InvokeAsync returns at once. When the call finishes, successfully, with a fault or
        ' cancelled, the base class invokes the cached callback with an InvokeCompletedEventArgs.
        ' It posts that callback through the synchronization context captured at this call, so on
        ' a UI thread the event is raised back on that thread. The userState travels through to
        ' the event args so the caller can tell concurrent calls apart, and it is the same object
        ' that CancelAsync takes.
        Me.InvokeAsync("ControlledNetworkGetL3MobilitySubnetListInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetL3MobilitySubnetListInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This is the completion bridge. It receives the boxed InvokeCompletedEventArgs produced by
    ''' the base class and turns it into the strongly typed Completed event.
    ''' </summary>
    Private Sub OnControlledNetworkGetL3MobilitySubnetListInheritanceOperationCompleted(ByVal arg As Object)
        ' The compiler-generated backing field of a VB event is Nothing while no handler is
        ' attached. In that case the result, including any error, is dropped without building
        ' event args.
        If (Not (Me.ControlledNetworkGetL3MobilitySubnetListInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array is handed over unpacked, together with Error, Cancelled and
            ' UserState. Handlers should check Error and Cancelled before reading the results.
            RaiseEvent ControlledNetworkGetL3MobilitySubnetListInheritanceCompleted(Me, New ControlledNetworkGetL3MobilitySubnetListInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateLLDPSetti"& _ 
        "ngs", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateLLDPSettings(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled, ByVal interval As Integer, ByVal holdtime As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userstring As String)
        ' The operation name passed to Invoke must match this method's name, because the base
        ' class finds the SOAP attributes and parameter layout by looking that name up. The object
        ' array must list the arguments in the method's parameter order. With the wrapped literal
        ' style, each argument becomes one child element of the request. Because entityName and
        ' userstring are marked IsNullable, Nothing goes out as an explicit nil element. A SOAP
        ' fault from the server surfaces here as an exception.
        Me.Invoke("ControlledNetworkUpdateLLDPSettings", New Object() {level, entityName, state, interval, holdtime, userstring})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateLLDPSettings(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal interval As Integer, ByVal holdtime As Integer, ByVal userstring As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This starts the same request without blocking. The callback runs when the response
        ' arrives, and asyncState is returned through IAsyncResult.AsyncState.
        Return Me.BeginInvoke("ControlledNetworkUpdateLLDPSettings", New Object() {level, entityName, state, interval, holdtime, userstring}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateLLDPSettings(ByVal asyncResult As System.IAsyncResult)
        ' The operation returns nothing, but this call is still required to finish the request. It
        ' is also where any fault or transport error from the Begin call is rethrown. Pass only an
        ' IAsyncResult obtained from the matching Begin method.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateLLDPSettingsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal interval As Integer, ByVal holdtime As Integer, ByVal userstring As String)
        ' This convenience overload passes Nothing as userState, so the caller cannot use a state
        ' object to identify this call in the Completed event or cancel it by state.
        Me.ControlledNetworkUpdateLLDPSettingsAsync(level, entityName, state, interval, holdtime, userstring, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateLLDPSettingsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal interval As Integer, ByVal holdtime As Integer, ByVal userstring As String, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateLLDPSettingsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateLLDPSettingsOperationCompleted = AddressOf Me.OnControlledNetworkUpdateLLDPSettingsOperationCompleted
        End If
        ' The argument array must mirror the one built by the synchronous method, since both are
        ' serialized against the same method metadata.
        Me.InvokeAsync("ControlledNetworkUpdateLLDPSettings", New Object() {level, entityName, state, interval, holdtime, userstring}, Me.ControlledNetworkUpdateLLDPSettingsOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateLLDPSettingsOperationCompleted(ByVal arg As Object)
        ' This update operation has no return values. The event therefore carries a plain
        ' AsyncCompletedEventArgs, and its Results are ignored.
        If (Not (Me.ControlledNetworkUpdateLLDPSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ControlledNetworkUpdateLLDPSettingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetLLDPSettings",  _
         RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetLLDPSettings(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef interval As Integer, ByRef holdtime As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef userstring As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only level and entityName are sent. Per the SOAP response mapping, slot 0 of results
        ' holds the return value ("state"), and slots 1 onward hold the ByRef parameters in
        ' declaration order. Example: a response carrying state Enabled, interval 30, holdtime 120
        ' and userstring "lab" gives results = {Enabled, 30, 120, "lab"}.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetLLDPSettings", New Object() {level, entityName})
        ' The ByRef arguments are overwritten only after Invoke succeeds. If Invoke throws, the
        ' caller's interval, holdtime and userstring keep their previous values.
        interval = CType(results(1),Integer)
        holdtime = CType(results(2),Integer)
        ' A nil userstring element deserializes to Nothing, and CType passes Nothing through
        ' unchanged.
        userstring = CType(results(3),String)
        ' CType unboxes the enum value that the serializer placed in slot 0. The ByRef outputs are
        ' assigned before this return, so the caller sees all four values together.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetLLDPSettings(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the two input parameters are sent. The ByRef outputs of the synchronous method are
        ' delivered through the End method instead.
        Return Me.BeginInvoke("ControlledNetworkGetLLDPSettings", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetLLDPSettings(ByVal asyncResult As System.IAsyncResult, ByRef interval As Integer, ByRef holdtime As Integer, ByRef userstring As String) As EnabledDisabled
        ' EndInvoke blocks until the response is available and rethrows any fault. It returns the
        ' same results layout as Invoke, so the slot indexes below must stay identical to the
        ' synchronous method.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        interval = CType(results(1),Integer)
        holdtime = CType(results(2),Integer)
        userstring = CType(results(3),String)
        ' Slot 0 is the state. The same unboxing as the synchronous path applies.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetLLDPSettingsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' This overload forwards with a Nothing userState.
        Me.ControlledNetworkGetLLDPSettingsAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetLLDPSettingsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The handler delegate is cached on first use, as for the other operations.
        If (Me.ControlledNetworkGetLLDPSettingsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetLLDPSettingsOperationCompleted = AddressOf Me.OnControlledNetworkGetLLDPSettingsOperationCompleted
        End If
        ' The request carries level and entityName only. The outputs arrive in the Results array
        ' of the completion args.
        Me.InvokeAsync("ControlledNetworkGetLLDPSettings", New Object() {level, entityName}, Me.ControlledNetworkGetLLDPSettingsOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetLLDPSettingsOperationCompleted(ByVal arg As Object)
        ' Without a subscriber to the Completed event, the finished call is discarded silently.
        If (Not (Me.ControlledNetworkGetLLDPSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args class receives the unpacked Results array. Its layout is the same
            ' four slots that the synchronous method reads.
            RaiseEvent ControlledNetworkGetLLDPSettingsCompleted(Me, New ControlledNetworkGetLLDPSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateLLDPMEDSe"& _ 
        "ttings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateLLDPMEDSettings(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal location As String, ByVal interval As Integer)
        ' Four inputs are sent in parameter order. location is nullable, so Nothing is sent as an
        ' explicit nil element rather than left out.
        Me.Invoke("ControlledNetworkUpdateLLDPMEDSettings", New Object() {level, entityName, location, interval})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateLLDPMEDSettings(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal location As String, ByVal interval As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument order must match the synchronous method, and callback and asyncState follow
        ' the pattern used by the other Begin methods.
        Return Me.BeginInvoke("ControlledNetworkUpdateLLDPMEDSettings", New Object() {level, entityName, location, interval}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateLLDPMEDSettings(ByVal asyncResult As System.IAsyncResult)
        ' This completes the update and rethrows any server fault. There is no return value to
        ' unpack.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateLLDPMEDSettingsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal location As String, ByVal interval As Integer)
        ' This forwards with no userState.
        Me.ControlledNetworkUpdateLLDPMEDSettingsAsync(level, entityName, location, interval, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateLLDPMEDSettingsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal location As String, ByVal interval As Integer, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateLLDPMEDSettingsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateLLDPMEDSettingsOperationCompleted = AddressOf Me.OnControlledNetworkUpdateLLDPMEDSettingsOperationCompleted
        End If
        ' The completion delegate is the field initialized just above. Its first use creates it.
        Me.InvokeAsync("ControlledNetworkUpdateLLDPMEDSettings", New Object() {level, entityName, location, interval}, Me.ControlledNetworkUpdateLLDPMEDSettingsOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateLLDPMEDSettingsOperationCompleted(ByVal arg As Object)
        ' The Completed event is raised only when a handler is attached.
        If (Not (Me.ControlledNetworkUpdateLLDPMEDSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update returns no data, so only Error, Cancelled and UserState are forwarded.
            RaiseEvent ControlledNetworkUpdateLLDPMEDSettingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetLLDPMEDSett"& _ 
        "ings", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetLLDPMEDSettings(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef interval As Integer) As <System.Xml.Serialization.XmlElementAttribute("location", IsNullable:=true)> String
        ' The response maps to two slots: slot 0 is the location string (nullable) and slot 1 is
        ' interval. Example: {"Room 4", 60} returns "Room 4" and sets interval to 60.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetLLDPMEDSettings", New Object() {level, entityName})
        ' If the interval element were nil, CType(Nothing, Integer) would yield 0 under VB
        ' conversion rules rather than throw.
        interval = CType(results(1),Integer)
        ' A nil location arrives as Nothing and is returned as Nothing.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetLLDPMEDSettings(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetLLDPMEDSettings", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetLLDPMEDSettings(ByVal asyncResult As System.IAsyncResult, ByRef interval As Integer) As String
        ' The slot mapping is the same as the synchronous method: slot 0 is location and slot 1 is
        ' interval.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        interval = CType(results(1),Integer)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetLLDPMEDSettingsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' This forwards with a Nothing userState.
        Me.ControlledNetworkGetLLDPMEDSettingsAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetLLDPMEDSettingsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetLLDPMEDSettingsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetLLDPMEDSettingsOperationCompleted = AddressOf Me.OnControlledNetworkGetLLDPMEDSettingsOperationCompleted
        End If
        ' Only the identifying inputs are sent. Location and interval come back in the completion
        ' args.
        Me.InvokeAsync("ControlledNetworkGetLLDPMEDSettings", New Object() {level, entityName}, Me.ControlledNetworkGetLLDPMEDSettingsOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetLLDPMEDSettingsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetLLDPMEDSettingsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args class gets the raw two-slot Results array.
            RaiseEvent ControlledNetworkGetLLDPMEDSettingsCompleted(Me, New ControlledNetworkGetLLDPMEDSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateLLDPInhe"& _ 
        "ritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateLLDPInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Three inputs are sent: level, entityName and the EnabledDisabled state, serialized in
        ' that order.
        Me.Invoke("ControlledNetworkUpdateLLDPInheritance", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateLLDPInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This follows the same Begin pattern: the call is dispatched with the callback and
        ' asyncState.
        Return Me.BeginInvoke("ControlledNetworkUpdateLLDPInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateLLDPInheritance(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateLLDPInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' This forwards with no userState.
        Me.ControlledNetworkUpdateLLDPInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateLLDPInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateLLDPInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateLLDPInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateLLDPInheritanceOperationCompleted
        End If
        ' The cached completion delegate is reused across calls of this operation.
        Me.InvokeAsync("ControlledNetworkUpdateLLDPInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateLLDPInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateLLDPInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateLLDPInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results are carried. Only completion status and userState reach the handler.
            RaiseEvent ControlledNetworkUpdateLLDPInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetLLDPInherita"& _ 
        "nce", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetLLDPInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The response has three slots: slot 0 is state, slot 1 is the level it is inherited from,
        ' and slot 2 is the parent entity name. Example: {Disabled, lvl, "parentA"} returns
        ' Disabled, sets fromLevel to lvl and sets parentName to "parentA".
        Dim results() As Object = Me.Invoke("ControlledNetworkGetLLDPInheritance", New Object() {level, entityName})
        ' Slot 1 holds a boxed ControlledNetworkLevel, so CType unboxes it back to the enum.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        ' The ByRef outputs are assigned before this return, and only after a successful Invoke.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetLLDPInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ControlledNetworkGetLLDPInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetLLDPInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' The three-slot layout must stay in step with the synchronous method above.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetLLDPInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' This forwards with a Nothing userState.
        Me.ControlledNetworkGetLLDPInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetLLDPInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetLLDPInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetLLDPInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetLLDPInheritanceOperationCompleted
        End If
        ' Only level and entityName are sent. The inheritance details return through the Completed
        ' event args.
        Me.InvokeAsync("ControlledNetworkGetLLDPInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetLLDPInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetLLDPInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetLLDPInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full three-slot Results array is passed to the typed args.
            RaiseEvent ControlledNetworkGetLLDPInheritanceCompleted(Me, New ControlledNetworkGetLLDPInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkAddNetworkAssi"& _ 
        "gnation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkAddNetworkAssignation(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal networkDef As String)
        ' networkDef is a free-form string sent as is. As a nullable element, Nothing is sent as
        ' nil.
        Me.Invoke("ControlledNetworkAddNetworkAssignation", New Object() {level, entityName, networkDef})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkAddNetworkAssignation(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal networkDef As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The inputs for the Begin call are identical to the synchronous call, in the same order.
        Return Me.BeginInvoke("ControlledNetworkAddNetworkAssignation", New Object() {level, entityName, networkDef}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkAddNetworkAssignation(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddNetworkAssignationAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal networkDef As String)
        ' This forwards with no userState.
        Me.ControlledNetworkAddNetworkAssignationAsync(level, entityName, networkDef, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddNetworkAssignationAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal networkDef As String, ByVal userState As Object)
        If (Me.ControlledNetworkAddNetworkAssignationOperationCompleted Is Nothing) Then
            Me.ControlledNetworkAddNetworkAssignationOperationCompleted = AddressOf Me.OnControlledNetworkAddNetworkAssignationOperationCompleted
        End If
        ' The completion callback is created once and then reused.
        Me.InvokeAsync("ControlledNetworkAddNetworkAssignation", New Object() {level, entityName, networkDef}, Me.ControlledNetworkAddNetworkAssignationOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkAddNetworkAssignationOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkAddNetworkAssignationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' This add operation returns nothing, so plain AsyncCompletedEventArgs suffice.
            RaiseEvent ControlledNetworkAddNetworkAssignationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteNetworkA"& _ 
        "ssignation", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteNetworkAssignation(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal networkDef As String)
        ' The arguments mirror the add operation: level, entityName and networkDef, in that order.
        ' A fault from the server is raised as an exception here.
        Me.Invoke("ControlledNetworkDeleteNetworkAssignation", New Object() {level, entityName, networkDef})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteNetworkAssignation(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal networkDef As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This starts the delete without blocking. It must be paired with the End method below.
        Return Me.BeginInvoke("ControlledNetworkDeleteNetworkAssignation", New Object() {level, entityName, networkDef}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteNetworkAssignation(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteNetworkAssignationAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal networkDef As String)
        ' This forwards with a Nothing userState.
        Me.ControlledNetworkDeleteNetworkAssignationAsync(level, entityName, networkDef, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteNetworkAssignationAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal networkDef As String, ByVal userState As Object)
        ' On the first Async call for this operation, the field is set to the handler delegate and
        ' then reused.
        If (Me.ControlledNetworkDeleteNetworkAssignationOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteNetworkAssignationOperationCompleted = AddressOf Me.OnControlledNetworkDeleteNetworkAssignationOperationCompleted
        End If
        ' InvokeAsync returns immediately, and the outcome arrives through the cached completion
        ' delegate with the supplied userState.
        Me.InvokeAsync("ControlledNetworkDeleteNetworkAssignation", New Object() {level, entityName, networkDef}, Me.ControlledNetworkDeleteNetworkAssignationOperationCompleted, userState)
    End Sub
    
End Class
