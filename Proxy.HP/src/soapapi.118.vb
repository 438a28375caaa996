' Client-side SOAP proxy calls that read and change a controlled network's RADIUS NAS Id
' inheritance and its L3 mobility subnet list. Most remote operations are offered in three styles:
' a blocking call through Invoke, a Begin/End pair around BeginInvoke and EndInvoke, and
' event-based Async overloads that give InvokeAsync a completion delegate, created on first use,
' whose handler raises a Completed event. Every style sends the same parameter array in the same
' order. The operation name string must equal the name of the method that carries the
' SoapDocumentMethodAttribute, because the base class looks up the SOAP metadata by that name.
' Replies come back as an object array, with the return value at index 0 followed by the ByRef
' outputs.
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
    Public Overloads Sub ControlledNetworkGetRADIUSNASIdAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String)
        ' With Nothing as userState, the Completed event args carry Nothing in UserState, so a
        ' caller with several requests in flight cannot tell the replies apart by that value.
        Me.ControlledNetworkGetRADIUSNASIdAsync(level, entityName, profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRADIUSNASIdAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal userState As Object)
        ' The completion delegate is built on the first asynchronous call and stored in the field.
        ' Later calls reuse it instead of creating a new delegate for every request.
        If (Me.ControlledNetworkGetRADIUSNASIdOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRADIUSNASIdOperationCompleted = AddressOf Me.OnControlledNetworkGetRADIUSNASIdOperationCompleted
        End If
        ' InvokeAsync returns at once. When the reply arrives, the delegate runs with an
        ' InvokeCompletedEventArgs that holds the results, any error, the cancelled flag and the
        ' userState given here.
        Me.InvokeAsync("ControlledNetworkGetRADIUSNASId", New Object() {level, entityName, profileName}, Me.ControlledNetworkGetRADIUSNASIdOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetRADIUSNASIdOperationCompleted(ByVal arg As Object)
        ' The event's backing field is Nothing while no handler is attached. In that case the
        ' reply, including any error, is dropped and no event args are built.
        If (Not (Me.ControlledNetworkGetRADIUSNASIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are passed on unchanged, so the handler sees
            ' exactly what the base class reported.
            RaiseEvent ControlledNetworkGetRADIUSNASIdCompleted(Me, New ControlledNetworkGetRADIUSNASIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRADIUSNASIdInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRADIUSNASIdInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal state As EnabledDisabled)
        ' Blocks until the reply arrives, and a SOAP fault from the server surfaces as an
        ' exception from Invoke. The array entries map to this method's parameters by position, so
        ' their order must match the signature.
        Me.Invoke("ControlledNetworkUpdateRADIUSNASIdInheritance", New Object() {level, entityName, profileName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRADIUSNASIdInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The callback fires on completion, and
        ' asyncState comes back through the IAsyncResult, which must later be passed to the End
        ' method.
        Return Me.BeginInvoke("ControlledNetworkUpdateRADIUSNASIdInheritance", New Object() {level, entityName, profileName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRADIUSNASIdInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Nothing is returned, but EndInvoke is still required: it waits if the request is still
        ' running and rethrows any fault or transport error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRADIUSNASIdInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal state As EnabledDisabled)
        ' Convenience overload that passes Nothing as userState.
        Me.ControlledNetworkUpdateRADIUSNASIdInheritanceAsync(level, entityName, profileName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRADIUSNASIdInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Uses the same one-time delegate setup as the other Async overloads. Each operation keeps
        ' its own delegate field, so each completion reaches the matching handler.
        If (Me.ControlledNetworkUpdateRADIUSNASIdInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRADIUSNASIdInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRADIUSNASIdInheritanceOperationCompleted
        End If
        ' The state value travels in the fourth slot, after profileName, matching the blocking
        ' call's array.
        Me.InvokeAsync("ControlledNetworkUpdateRADIUSNASIdInheritance", New Object() {level, entityName, profileName, state}, Me.ControlledNetworkUpdateRADIUSNASIdInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateRADIUSNASIdInheritanceOperationCompleted(ByVal arg As Object)
        ' When no handler is subscribed, the completion is ignored, including a failed request.
        If (Not (Me.ControlledNetworkUpdateRADIUSNASIdInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns no value, so plain AsyncCompletedEventArgs is raised and
            ' invokeArgs.Results is not used.
            RaiseEvent ControlledNetworkUpdateRADIUSNASIdInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRADIUSNASIdInheri"& _ 
        "tance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRADIUSNASIdInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only the three input values are sent. fromLevel and parentName are not part of the
        ' request; whatever the caller passed in is overwritten from the reply.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRADIUSNASIdInheritance", New Object() {level, entityName, profileName})
        ' Index 0 holds the state return value, and indexes 1 and 2 hold the outputs in
        ' declaration order. For example, a reply whose state, fromLevel and parentName elements
        ' hold S, L and "P" gives results {S, L, "P"}.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        ' parentName is nullable in the XML, so it can come back as Nothing; the cast to String
        ' passes Nothing through.
        parentName = CType(results(2),String)
        ' The outputs are assigned before the return. If a later cast throws, fromLevel may
        ' already hold the new value.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRADIUSNASIdInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The ByRef outputs are absent here because nothing is known until the reply arrives; they
        ' are taken by the End method instead.
        Return Me.BeginInvoke("ControlledNetworkGetRADIUSNASIdInheritance", New Object() {level, entityName, profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRADIUSNASIdInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' EndInvoke gives the same results layout as Invoke does in the blocking version, so the
        ' unpacking below mirrors it index for index. Editing only one of the two would swap or
        ' lose fields.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRADIUSNASIdInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String)
        ' Passes Nothing as userState to the overload that does the work.
        Me.ControlledNetworkGetRADIUSNASIdInheritanceAsync(level, entityName, profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRADIUSNASIdInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal userState As Object)
        ' Created once per client instance and shared by all later asynchronous calls to this
        ' operation.
        If (Me.ControlledNetworkGetRADIUSNASIdInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRADIUSNASIdInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetRADIUSNASIdInheritanceOperationCompleted
        End If
        ' Only the three input values are sent. The outputs reach the handler inside
        ' invokeArgs.Results.
        Me.InvokeAsync("ControlledNetworkGetRADIUSNASIdInheritance", New Object() {level, entityName, profileName}, Me.ControlledNetworkGetRADIUSNASIdInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetRADIUSNASIdInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetRADIUSNASIdInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is handed whole to the operation-specific event args type. The update
            ' operations use AsyncCompletedEventArgs instead because they return nothing.
            RaiseEvent ControlledNetworkGetRADIUSNASIdInheritanceCompleted(Me, New ControlledNetworkGetRADIUSNASIdInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkAddL3MobilitySubnet"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkAddL3MobilitySubnet(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal l3Subnet As String)
        ' l3Subnet is sent as a string element exactly as given, with no format check on this
        ' side. Because of IsNullable, Nothing is sent as a nil element rather than being left
        ' out.
        Me.Invoke("ControlledNetworkAddL3MobilitySubnet", New Object() {level, entityName, l3Subnet})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkAddL3MobilitySubnet(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal l3Subnet As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two inputs as the blocking call, followed by the callback and state that the
        ' IAsyncResult will carry.
        Return Me.BeginInvoke("ControlledNetworkAddL3MobilitySubnet", New Object() {level, entityName, l3Subnet}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkAddL3MobilitySubnet(ByVal asyncResult As System.IAsyncResult)
        ' Call this even though nothing is returned; otherwise a fault from the add request is
        ' never observed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddL3MobilitySubnetAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal l3Subnet As String)
        ' Shorthand that passes Nothing as userState.
        Me.ControlledNetworkAddL3MobilitySubnetAsync(level, entityName, l3Subnet, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkAddL3MobilitySubnetAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal l3Subnet As String, ByVal userState As Object)
        ' Sets up the completion delegate lazily, once per client instance.
        If (Me.ControlledNetworkAddL3MobilitySubnetOperationCompleted Is Nothing) Then
            Me.ControlledNetworkAddL3MobilitySubnetOperationCompleted = AddressOf Me.OnControlledNetworkAddL3MobilitySubnetOperationCompleted
        End If
        ' The reply is delivered through OnControlledNetworkAddL3MobilitySubnetOperationCompleted
        ' rather than being returned here.
        Me.InvokeAsync("ControlledNetworkAddL3MobilitySubnet", New Object() {level, entityName, l3Subnet}, Me.ControlledNetworkAddL3MobilitySubnetOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkAddL3MobilitySubnetOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkAddL3MobilitySubnetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No payload comes back from an add, so only error, cancellation and userState reach
            ' the handler.
            RaiseEvent ControlledNetworkAddL3MobilitySubnetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteL3MobilitySubn"& _ 
        "et", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteL3MobilitySubnet(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal l3Subnet As String)
        ' Mirrors the add call with the same argument shape; the subnet to remove is identified
        ' only by the l3Subnet string.
        Me.Invoke("ControlledNetworkDeleteL3MobilitySubnet", New Object() {level, entityName, l3Subnet})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteL3MobilitySubnet(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal l3Subnet As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Pair this with EndControlledNetworkDeleteL3MobilitySubnet, passing the returned
        ' IAsyncResult.
        Return Me.BeginInvoke("ControlledNetworkDeleteL3MobilitySubnet", New Object() {level, entityName, l3Subnet}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteL3MobilitySubnet(ByVal asyncResult As System.IAsyncResult)
        ' Surfaces any fault from the delete request; until this is called, failures stay hidden
        ' in the IAsyncResult.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteL3MobilitySubnetAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal l3Subnet As String)
        ' Passes Nothing as userState.
        Me.ControlledNetworkDeleteL3MobilitySubnetAsync(level, entityName, l3Subnet, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteL3MobilitySubnetAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal l3Subnet As String, ByVal userState As Object)
        ' Creates the delegate on first use; repeat calls skip the assignment.
        If (Me.ControlledNetworkDeleteL3MobilitySubnetOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteL3MobilitySubnetOperationCompleted = AddressOf Me.OnControlledNetworkDeleteL3MobilitySubnetOperationCompleted
        End If
        ' Argument order level, entityName, l3Subnet matches the blocking delete call.
        Me.InvokeAsync("ControlledNetworkDeleteL3MobilitySubnet", New Object() {level, entityName, l3Subnet}, Me.ControlledNetworkDeleteL3MobilitySubnetOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkDeleteL3MobilitySubnetOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkDeleteL3MobilitySubnetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A failed delete appears as a non-Nothing Error in the raised args, not as a thrown
            ' exception.
            RaiseEvent ControlledNetworkDeleteL3MobilitySubnetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkDeleteAllL3Mobilit"& _ 
        "ySubnets", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkDeleteAllL3MobilitySubnets(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String)
        ' Only level and entityName are sent, so no subnet value goes with this request.
        Me.Invoke("ControlledNetworkDeleteAllL3MobilitySubnets", New Object() {level, entityName})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkDeleteAllL3MobilitySubnets(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array has two entries, matching the two-parameter blocking call.
        Return Me.BeginInvoke("ControlledNetworkDeleteAllL3MobilitySubnets", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkDeleteAllL3MobilitySubnets(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any error from the request started by the Begin method.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllL3MobilitySubnetsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Passes Nothing as userState.
        Me.ControlledNetworkDeleteAllL3MobilitySubnetsAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkDeleteAllL3MobilitySubnetsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Lazy, one-time creation of this operation's completion delegate.
        If (Me.ControlledNetworkDeleteAllL3MobilitySubnetsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkDeleteAllL3MobilitySubnetsOperationCompleted = AddressOf Me.OnControlledNetworkDeleteAllL3MobilitySubnetsOperationCompleted
        End If
        ' The completion handler raises an event only if someone has subscribed.
        Me.InvokeAsync("ControlledNetworkDeleteAllL3MobilitySubnets", New Object() {level, entityName}, Me.ControlledNetworkDeleteAllL3MobilitySubnetsOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkDeleteAllL3MobilitySubnetsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkDeleteAllL3MobilitySubnetsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs, since no data is returned.
            RaiseEvent ControlledNetworkDeleteAllL3MobilitySubnetsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetL3MobilitySubnet"& _ 
        "List", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetL3MobilitySubnetList(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> ControlledNetworkGetL3MobilitySubnetListResponseResult()
        ' According to the XmlArray attributes, the list arrives under a "result" element with one
        ' "item" child per entry, and is deserialized into the array found at results(0).
        Dim results() As Object = Me.Invoke("ControlledNetworkGetL3MobilitySubnetList", New Object() {level, entityName})
        ' The cast expects exactly the array type named in the signature; a different element type
        ' would make it throw.
        Return CType(results(0),ControlledNetworkGetL3MobilitySubnetListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetL3MobilitySubnetList(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form sends the same two inputs; the list is read by the End method.
        Return Me.BeginInvoke("ControlledNetworkGetL3MobilitySubnetList", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetL3MobilitySubnetList(ByVal asyncResult As System.IAsyncResult) As ControlledNetworkGetL3MobilitySubnetListResponseResult()
        ' Uses the same results layout as the blocking list call: the array is at index 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ControlledNetworkGetL3MobilitySubnetListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetL3MobilitySubnetListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Passes Nothing as userState.
        Me.ControlledNetworkGetL3MobilitySubnetListAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetL3MobilitySubnetListAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetL3MobilitySubnetListOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetL3MobilitySubnetListOperationCompleted = AddressOf Me.OnControlledNetworkGetL3MobilitySubnetListOperationCompleted
        End If
        ' The list comes back inside invokeArgs.Results and is handed to the handler through the
        ' operation-specific event args.
        Me.InvokeAsync("ControlledNetworkGetL3MobilitySubnetList", New Object() {level, entityName}, Me.ControlledNetworkGetL3MobilitySubnetListOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetL3MobilitySubnetListOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetL3MobilitySubnetListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array is passed whole, so the handler gets the list together with the
            ' error and cancellation flags.
            RaiseEvent ControlledNetworkGetL3MobilitySubnetListCompleted(Me, New ControlledNetworkGetL3MobilitySubnetListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateL3MobilitySub"& _ 
        "netListInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateL3MobilitySubnetListInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' state is an EnabledDisabled value placed after entityName; this operation takes no
        ' profileName, unlike the RADIUS NAS Id inheritance update.
        Me.Invoke("ControlledNetworkUpdateL3MobilitySubnetListInheritance", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateL3MobilitySubnetListInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Pair this with EndControlledNetworkUpdateL3MobilitySubnetListInheritance, passing the
        ' returned IAsyncResult.
        Return Me.BeginInvoke("ControlledNetworkUpdateL3MobilitySubnetListInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateL3MobilitySubnetListInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Needed to observe success or failure of the inheritance update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateL3MobilitySubnetListInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Passes Nothing as userState.
        Me.ControlledNetworkUpdateL3MobilitySubnetListInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateL3MobilitySubnetListInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created on the first call and reused afterwards.
        If (Me.ControlledNetworkUpdateL3MobilitySubnetListInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateL3MobilitySubnetListInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateL3MobilitySubnetListInheritanceOperationCompleted
        End If
        ' The array order level, entityName, state must match the blocking call.
        Me.InvokeAsync("ControlledNetworkUpdateL3MobilitySubnetListInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateL3MobilitySubnetListInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateL3MobilitySubnetListInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateL3MobilitySubnetListInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No data is returned, so the Results array is not used.
            RaiseEvent ControlledNetworkUpdateL3MobilitySubnetListInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetL3MobilitySubne"& _ 
        "tListInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetL3MobilitySubnetListInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' As with the RADIUS NAS Id inheritance query, only the inputs are sent and the two ByRef
        ' values are pure outputs, filled from results(1) and results(2).
        Dim results() As Object = Me.Invoke("ControlledNetworkGetL3MobilitySubnetListInheritance", New Object() {level, entityName})
        ' Index 1 is fromLevel and index 2 is parentName, following the order of the ByRef
        ' parameters; index 0 is the state that is returned.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetL3MobilitySubnetListInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only level and entityName are sent; the outputs are read back by the End method.
        Return Me.BeginInvoke("ControlledNetworkGetL3MobilitySubnetListInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetL3MobilitySubnetListInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' Unpacks the same layout as the blocking version: state at 0, fromLevel at 1, parentName
        ' at 2.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetL3MobilitySubnetListInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Passes Nothing as userState to the overload that takes one, which issues the request.
        Me.ControlledNetworkGetL3MobilitySubnetListInheritanceAsync(level, entityName, Nothing)
    End Sub
    
End Class
