' Client stubs for a document-literal SOAP service that reads and writes attributes on named
' account profiles. The attributes carry boolean, integer, string, bandwidth-level and
' termination-action values. Each operation is offered in up to three calling styles built on
' SoapHttpClientProtocol: a blocking call through Invoke, a Begin/End pair over IAsyncResult, and
' an Async overload that finishes through a private callback and raises a Completed event. The Get
' operations return the attribute's presence flag as the function value and hand the attribute
' value back through a ByRef parameter; both are unpacked by position from the object array the
' base class deserializes. The SendOrPostCallback fields are created on the first Async call of
' their operation and then reused by later calls on the same instance.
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
    ''' Delegate handed to InvokeAsync by the event-based boolean update; it stays Nothing until the
    ''' first UpdateAccountProfileBooleanAttributeAsync call, and that instance is then reused.
    ''' </summary>
    Private UpdateAccountProfileBooleanAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for GetAccountProfileBooleanAttributeAsync, filled in lazily by that
    ''' method so that instances which never call it allocate nothing.
    ''' </summary>
    Private GetAccountProfileBooleanAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for the integer update, set on the first
    ''' UpdateAccountProfileIntAttributeAsync call and shared by every later call on this proxy.
    ''' </summary>
    Private UpdateAccountProfileIntAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for the integer read; it points at
    ''' OnGetAccountProfileIntAttributeOperationCompleted once the Async method has run.
    ''' </summary>
    Private GetAccountProfileIntAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazily created delegate that routes string-update completions into
    ''' OnUpdateAccountProfileStringAttributeOperationCompleted.
    ''' </summary>
    Private UpdateAccountProfileStringAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazily created delegate that routes string-read completions, with their results, into
    ''' OnGetAccountProfileStringAttributeOperationCompleted.
    ''' </summary>
    Private GetAccountProfileStringAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for the bandwidth-level update, created by its Async overload on first
    ''' use.
    ''' </summary>
    Private UpdateAccountProfileBandwidthLevelAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for the bandwidth-level read, created by its Async overload on first
    ''' use.
    ''' </summary>
    Private GetAccountProfileBandwidthLevelAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for the termination-action update;
    ''' UpdateAccountProfileTerminationActionAttributeAsync assigns it before its first InvokeAsync.
    ''' </summary>
    Private UpdateAccountProfileTerminationActionAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Sub EndUpdateAccountProfileBooleanAttribute(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits for the request begun by the matching Begin call, then rethrows any
        ' exception that call raised, such as a SOAP fault. An update has no outputs, so the
        ' returned array is discarded.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileBooleanAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal booleanAttr As EnabledDisabled)
        ' Passing Nothing as userState means completion handlers cannot use UserState to tell
        ' overlapping calls of this overload apart.
        Me.UpdateAccountProfileBooleanAttributeAsync(profileName, attribute, presence, booleanAttr, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileBooleanAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal booleanAttr As EnabledDisabled, ByVal userState As Object)
        ' The test and the assignment are not synchronized. Two threads racing here can each
        ' create a delegate, but both point at the same handler, so either one works.
        If (Me.UpdateAccountProfileBooleanAttributeOperationCompleted Is Nothing) Then
            Me.UpdateAccountProfileBooleanAttributeOperationCompleted = AddressOf Me.OnUpdateAccountProfileBooleanAttributeOperationCompleted
        End If
        ' Four values are serialized in this order, matching the parameter order of the operation
        ' named by the string. The base class uses that name to find the SOAP metadata, so the
        ' string and the array order must stay in step with that method.
        Me.InvokeAsync("UpdateAccountProfileBooleanAttribute", New Object() {profileName, attribute, presence, booleanAttr}, Me.UpdateAccountProfileBooleanAttributeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous boolean update finishes. InvokeAsync posts it through the
    ''' synchronization context that was current when the call started, so UI handlers run on their
    ''' own thread.
    ''' </summary>
    Private Sub OnUpdateAccountProfileBooleanAttributeOperationCompleted(ByVal arg As Object)
        ' Visual Basic backs each event with a hidden field named after the event plus Event. It
        ' is Nothing when no handler is attached, and then the outcome, including any error, is
        ' dropped without a trace.
        If (Not (Me.UpdateAccountProfileBooleanAttributeCompletedEvent) Is Nothing) Then
            ' The callback receives its data as Object. The cast holds because the base class
            ' passes InvokeCompletedEventArgs to every InvokeAsync callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are forwarded. An update has no outputs, so the
            ' plain AsyncCompletedEventArgs is enough.
            RaiseEvent UpdateAccountProfileBooleanAttributeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccountProfileBooleanAttribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccountProfileBooleanAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByRef booleanAttr As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("presence")> EnabledDisabled
        ' Only profileName and attribute go on the wire. The response is deserialized into an
        ' array ordered as return value first, which is the element named presence, then the ByRef
        ' output booleanAttr.
        Dim results() As Object = Me.Invoke("GetAccountProfileBooleanAttribute", New Object() {profileName, attribute})
        ' The caller's booleanAttr is overwritten on every successful return, because its incoming
        ' value is never sent in the request.
        booleanAttr = CType(results(1),EnabledDisabled)
        ' Index 0 is the presence element. For a response whose presence element is P and whose
        ' booleanAttr element is B, results is {P, B}, so the function returns P and booleanAttr
        ' becomes B.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetAccountProfileBooleanAttribute(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The caller must keep the returned IAsyncResult and pass it to
        ' EndGetAccountProfileBooleanAttribute, which is the only place the outputs of this
        ' request can be read.
        Return Me.BeginInvoke("GetAccountProfileBooleanAttribute", New Object() {profileName, attribute}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAccountProfileBooleanAttribute(ByVal asyncResult As System.IAsyncResult, ByRef booleanAttr As EnabledDisabled) As EnabledDisabled
        ' The same positional unpacking as the blocking call: index 0 is presence and index 1 is
        ' booleanAttr. Any fault raised during the request surfaces here as an exception.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        booleanAttr = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileBooleanAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS)
        ' Convenience overload with no user state; completion arrives through
        ' GetAccountProfileBooleanAttributeCompleted.
        Me.GetAccountProfileBooleanAttributeAsync(profileName, attribute, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileBooleanAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal userState As Object)
        ' Binding the handler once keeps repeated Async calls from allocating a new delegate each
        ' time.
        If (Me.GetAccountProfileBooleanAttributeOperationCompleted Is Nothing) Then
            Me.GetAccountProfileBooleanAttributeOperationCompleted = AddressOf Me.OnGetAccountProfileBooleanAttributeOperationCompleted
        End If
        ' The delegate is stored in the field before this call, so the completion path can never
        ' see Nothing.
        Me.InvokeAsync("GetAccountProfileBooleanAttribute", New Object() {profileName, attribute}, Me.GetAccountProfileBooleanAttributeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the base-class completion data into the typed event arguments for the boolean read,
    ''' but only when someone is listening.
    ''' </summary>
    Private Sub OnGetAccountProfileBooleanAttributeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAccountProfileBooleanAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is passed on, so the typed event arguments can expose both
            ' the presence flag and the boolean value from the same positions used by the
            ' synchronous method.
            RaiseEvent GetAccountProfileBooleanAttributeCompleted(Me, New GetAccountProfileBooleanAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccountProfileIntAttribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccountProfileIntAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal intAttr As Integer)
        ' IsNullable on profileName makes a Nothing name go out as an explicit nil element instead
        ' of being left out. A call with profile p and value 42 sends {p, attribute, presence,
        ' 42}.
        Me.Invoke("UpdateAccountProfileIntAttribute", New Object() {profileName, attribute, presence, intAttr})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateAccountProfileIntAttribute(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal intAttr As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the integer update without blocking. The four inputs are serialized exactly as
        ' the synchronous method sends them, and the callback, if given, fires when the response
        ' or a failure arrives.
        Return Me.BeginInvoke("UpdateAccountProfileIntAttribute", New Object() {profileName, attribute, presence, intAttr}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateAccountProfileIntAttribute(ByVal asyncResult As System.IAsyncResult)
        ' Completes the Begin call. EndInvoke rethrows any error from the request, so calling this
        ' is the only way a Begin/End caller learns of a failed update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileIntAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal intAttr As Integer)
        ' Delegates to the full overload with Nothing as user state.
        Me.UpdateAccountProfileIntAttributeAsync(profileName, attribute, presence, intAttr, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileIntAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal intAttr As Integer, ByVal userState As Object)
        ' Lazy creation of the shared completion delegate for integer updates.
        If (Me.UpdateAccountProfileIntAttributeOperationCompleted Is Nothing) Then
            Me.UpdateAccountProfileIntAttributeOperationCompleted = AddressOf Me.OnUpdateAccountProfileIntAttributeOperationCompleted
        End If
        ' The intAttr Integer is boxed into the argument array; the serializer writes it using the
        ' parameter's declared type.
        Me.InvokeAsync("UpdateAccountProfileIntAttribute", New Object() {profileName, attribute, presence, intAttr}, Me.UpdateAccountProfileIntAttributeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateAccountProfileIntAttributeCompleted on the captured context when a handler is
    ''' attached.
    ''' </summary>
    Private Sub OnUpdateAccountProfileIntAttributeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAccountProfileIntAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result-less completion: callers read Error to learn whether the update succeeded.
            RaiseEvent UpdateAccountProfileIntAttributeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccountProfileIntAttribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccountProfileIntAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByRef intAttr As Integer) As <System.Xml.Serialization.XmlElementAttribute("presence")> EnabledDisabled
        ' The request carries two values and the response yields two. If the server reports
        ' presence P and value 7, results is {P, 7}.
        Dim results() As Object = Me.Invoke("GetAccountProfileIntAttribute", New Object() {profileName, attribute})
        ' CType unboxes results(1); with results {P, 7}, intAttr becomes 7.
        intAttr = CType(results(1),Integer)
        ' The presence flag is returned separately from the value, so a caller can see whether the
        ' attribute is set apart from its numeric value.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetAccountProfileIntAttribute(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the integer read. The ByRef output is absent here and is supplied to the
        ' End method instead.
        Return Me.BeginInvoke("GetAccountProfileIntAttribute", New Object() {profileName, attribute}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAccountProfileIntAttribute(ByVal asyncResult As System.IAsyncResult, ByRef intAttr As Integer) As EnabledDisabled
        ' Waits for completion and unpacks the outputs in the same order as
        ' GetAccountProfileIntAttribute.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' intAttr receives the deserialized value; any value the caller held beforehand is
        ' replaced.
        intAttr = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileIntAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS)
        ' No-state overload of the event-based integer read.
        Me.GetAccountProfileIntAttributeAsync(profileName, attribute, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileIntAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal userState As Object)
        ' Creates the integer-read completion delegate on first use only.
        If (Me.GetAccountProfileIntAttributeOperationCompleted Is Nothing) Then
            Me.GetAccountProfileIntAttributeOperationCompleted = AddressOf Me.OnGetAccountProfileIntAttributeOperationCompleted
        End If
        ' Results later arrive in GetAccountProfileIntAttributeCompleted rather than as a return
        ' value.
        Me.InvokeAsync("GetAccountProfileIntAttribute", New Object() {profileName, attribute}, Me.GetAccountProfileIntAttributeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the integer read's completion, including the raw Results array, to subscribers of
    ''' GetAccountProfileIntAttributeCompleted.
    ''' </summary>
    Private Sub OnGetAccountProfileIntAttributeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAccountProfileIntAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed even when Error is set, so the event arguments decide how to
            ' expose a failed read.
            RaiseEvent GetAccountProfileIntAttributeCompleted(Me, New GetAccountProfileIntAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccountProfileStringAttribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccountProfileStringAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal stringAttr As String)
        ' Both string parameters are nullable elements, so a Nothing stringAttr is sent as nil
        ' rather than omitted.
        Me.Invoke("UpdateAccountProfileStringAttribute", New Object() {profileName, attribute, presence, stringAttr})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateAccountProfileStringAttribute(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal stringAttr As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the string update; the four inputs keep the same order as in the blocking call.
        Return Me.BeginInvoke("UpdateAccountProfileStringAttribute", New Object() {profileName, attribute, presence, stringAttr}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateAccountProfileStringAttribute(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the string update and rethrows any failure from the request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileStringAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal stringAttr As String)
        ' No-state overload; it forwards to the five-argument form.
        Me.UpdateAccountProfileStringAttributeAsync(profileName, attribute, presence, stringAttr, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileStringAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal stringAttr As String, ByVal userState As Object)
        ' First-use creation of the string-update completion delegate.
        If (Me.UpdateAccountProfileStringAttributeOperationCompleted Is Nothing) Then
            Me.UpdateAccountProfileStringAttributeOperationCompleted = AddressOf Me.OnUpdateAccountProfileStringAttributeOperationCompleted
        End If
        ' The base class runs the request in the background and posts the completion to the stored
        ' delegate.
        Me.InvokeAsync("UpdateAccountProfileStringAttribute", New Object() {profileName, attribute, presence, stringAttr}, Me.UpdateAccountProfileStringAttributeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateAccountProfileStringAttributeCompleted with no result payload when a handler
    ''' exists.
    ''' </summary>
    Private Sub OnUpdateAccountProfileStringAttributeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAccountProfileStringAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateAccountProfileStringAttributeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccountProfileStringAttribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccountProfileStringAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal attribute As AttributeRADIUS, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef stringAttr As String) As <System.Xml.Serialization.XmlElementAttribute("presence")> EnabledDisabled
        ' The ByRef stringAttr also carries IsNullable, so a nil element in the response can come
        ' back as Nothing.
        Dim results() As Object = Me.Invoke("GetAccountProfileStringAttribute", New Object() {profileName, attribute})
        ' CType to String passes Nothing through unchanged, so stringAttr can legitimately end up
        ' Nothing.
        stringAttr = CType(results(1),String)
        ' As in the other reads, presence sits at index 0 and the value at index 1.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetAccountProfileStringAttribute(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the string read; pair it with EndGetAccountProfileStringAttribute using
        ' the returned IAsyncResult.
        Return Me.BeginInvoke("GetAccountProfileStringAttribute", New Object() {profileName, attribute}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAccountProfileStringAttribute(ByVal asyncResult As System.IAsyncResult, ByRef stringAttr As String) As EnabledDisabled
        ' Blocks until the read completes, then unpacks presence and the string value by position.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        stringAttr = CType(results(1),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileStringAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS)
        ' Forwards with Nothing as user state.
        Me.GetAccountProfileStringAttributeAsync(profileName, attribute, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileStringAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal userState As Object)
        ' Lazy creation of the string-read completion delegate.
        If (Me.GetAccountProfileStringAttributeOperationCompleted Is Nothing) Then
            Me.GetAccountProfileStringAttributeOperationCompleted = AddressOf Me.OnGetAccountProfileStringAttributeOperationCompleted
        End If
        ' Outputs are delivered through GetAccountProfileStringAttributeCompleted.
        Me.InvokeAsync("GetAccountProfileStringAttribute", New Object() {profileName, attribute}, Me.GetAccountProfileStringAttributeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the string read's completion data, results included, in its typed event arguments.
    ''' </summary>
    Private Sub OnGetAccountProfileStringAttributeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAccountProfileStringAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results travels with Error and Cancelled so subscribers get presence and the string
            ' together.
            RaiseEvent GetAccountProfileStringAttributeCompleted(Me, New GetAccountProfileStringAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccountProfileBandwidthLevelAttribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccountProfileBandwidthLevelAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal bandwidthAttr As BandwidthLevel)
        ' Sends the bandwidth update. The BandwidthLevel value is serialized as that enum's XML
        ' form, so only its defined members round-trip.
        Me.Invoke("UpdateAccountProfileBandwidthLevelAttribute", New Object() {profileName, attribute, presence, bandwidthAttr})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateAccountProfileBandwidthLevelAttribute(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal bandwidthAttr As BandwidthLevel, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking bandwidth update; the inputs are serialized as in the synchronous call.
        Return Me.BeginInvoke("UpdateAccountProfileBandwidthLevelAttribute", New Object() {profileName, attribute, presence, bandwidthAttr}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateAccountProfileBandwidthLevelAttribute(ByVal asyncResult As System.IAsyncResult)
        ' Completes the bandwidth update and surfaces any fault as an exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileBandwidthLevelAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal bandwidthAttr As BandwidthLevel)
        ' No-state overload of the event-based bandwidth update.
        Me.UpdateAccountProfileBandwidthLevelAttributeAsync(profileName, attribute, presence, bandwidthAttr, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileBandwidthLevelAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal bandwidthAttr As BandwidthLevel, ByVal userState As Object)
        ' First-use creation of the bandwidth-update completion delegate.
        If (Me.UpdateAccountProfileBandwidthLevelAttributeOperationCompleted Is Nothing) Then
            Me.UpdateAccountProfileBandwidthLevelAttributeOperationCompleted = AddressOf Me.OnUpdateAccountProfileBandwidthLevelAttributeOperationCompleted
        End If
        ' The completion lands in OnUpdateAccountProfileBandwidthLevelAttributeOperationCompleted
        ' via the stored delegate.
        Me.InvokeAsync("UpdateAccountProfileBandwidthLevelAttribute", New Object() {profileName, attribute, presence, bandwidthAttr}, Me.UpdateAccountProfileBandwidthLevelAttributeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateAccountProfileBandwidthLevelAttributeCompleted without results when a handler
    ''' is attached.
    ''' </summary>
    Private Sub OnUpdateAccountProfileBandwidthLevelAttributeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateAccountProfileBandwidthLevelAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateAccountProfileBandwidthLevelAttributeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccountProfileBandwidthLevelAttri" & _ 
        "bute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccountProfileBandwidthLevelAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByRef bandwidthAttr As BandwidthLevel) As <System.Xml.Serialization.XmlElementAttribute("presence")> EnabledDisabled
        ' Two inputs out, two outputs back: presence first, then the bandwidth value.
        Dim results() As Object = Me.Invoke("GetAccountProfileBandwidthLevelAttribute", New Object() {profileName, attribute})
        ' results(1) is cast to BandwidthLevel and replaces the caller's bandwidthAttr.
        bandwidthAttr = CType(results(1),BandwidthLevel)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetAccountProfileBandwidthLevelAttribute(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin half of the bandwidth read; outputs are read later through the End method.
        Return Me.BeginInvoke("GetAccountProfileBandwidthLevelAttribute", New Object() {profileName, attribute}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAccountProfileBandwidthLevelAttribute(ByVal asyncResult As System.IAsyncResult, ByRef bandwidthAttr As BandwidthLevel) As EnabledDisabled
        ' Same unpacking as GetAccountProfileBandwidthLevelAttribute once the request finishes.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        bandwidthAttr = CType(results(1),BandwidthLevel)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileBandwidthLevelAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS)
        ' Forwards to the stateful overload with Nothing.
        Me.GetAccountProfileBandwidthLevelAttributeAsync(profileName, attribute, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileBandwidthLevelAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal userState As Object)
        ' Lazy creation of the bandwidth-read completion delegate.
        If (Me.GetAccountProfileBandwidthLevelAttributeOperationCompleted Is Nothing) Then
            Me.GetAccountProfileBandwidthLevelAttributeOperationCompleted = AddressOf Me.OnGetAccountProfileBandwidthLevelAttributeOperationCompleted
        End If
        ' Results of this read arrive in GetAccountProfileBandwidthLevelAttributeCompleted.
        Me.InvokeAsync("GetAccountProfileBandwidthLevelAttribute", New Object() {profileName, attribute}, Me.GetAccountProfileBandwidthLevelAttributeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Packs the bandwidth read's Results, Error, Cancelled and UserState into typed event
    ''' arguments for subscribers.
    ''' </summary>
    Private Sub OnGetAccountProfileBandwidthLevelAttributeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAccountProfileBandwidthLevelAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetAccountProfileBandwidthLevelAttributeCompleted(Me, New GetAccountProfileBandwidthLevelAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccountProfileTerminationActi" & _ 
        "onAttribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccountProfileTerminationActionAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal terminationAttr As AccountProfileTermination)
        ' Sends the termination-action update with the same four-part shape as the other updates,
        ' the last value being an AccountProfileTermination.
        Me.Invoke("UpdateAccountProfileTerminationActionAttribute", New Object() {profileName, attribute, presence, terminationAttr})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateAccountProfileTerminationActionAttribute(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal terminationAttr As AccountProfileTermination, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the termination-action update asynchronously; keep the IAsyncResult for the End
        ' call.
        Return Me.BeginInvoke("UpdateAccountProfileTerminationActionAttribute", New Object() {profileName, attribute, presence, terminationAttr}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateAccountProfileTerminationActionAttribute(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the termination-action update and rethrows any error from it.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileTerminationActionAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal terminationAttr As AccountProfileTermination)
        ' No-state overload; it forwards with Nothing as userState.
        Me.UpdateAccountProfileTerminationActionAttributeAsync(profileName, attribute, presence, terminationAttr, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileTerminationActionAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal terminationAttr As AccountProfileTermination, ByVal userState As Object)
        ' Creates the termination-action completion delegate on the first Async call.
        If (Me.UpdateAccountProfileTerminationActionAttributeOperationCompleted Is Nothing) Then
            Me.UpdateAccountProfileTerminationActionAttributeOperationCompleted = AddressOf Me.OnUpdateAccountProfileTerminationActionAttributeOperationCompleted
        End If
        ' The argument order matches the blocking UpdateAccountProfileTerminationActionAttribute
        ' so the base class serializes the same request.
        Me.InvokeAsync("UpdateAccountProfileTerminationActionAttribute", New Object() {profileName, attribute, presence, terminationAttr}, Me.UpdateAccountProfileTerminationActionAttributeOperationCompleted, userState)
    End Sub
    
End Class
