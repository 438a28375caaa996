' Wraps SOAP operations that read and change controlled-network settings per level and entity:
' sensor inheritance, 802.1X security and its inheritance, and RADIUS NAS ids. Each one is a
' method on a SoapHttpClientProtocol client. Each operation has a blocking method that calls
' Invoke and a Begin/End pair over BeginInvoke and EndInvoke. Most also have an event-based Async
' pair, which sends completion through a lazily created SendOrPostCallback to a private handler
' that raises a Completed event. Every variant passes the operation name as a string, and the base
' class uses that string to find the blocking method's SOAP attributes, so the blocking method's
' metadata governs serialization for all of them. Replies come back as an object array: slot 0
' holds the return element and later slots follow the ByRef parameters in declaration order.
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
    ''' Holds the delegate that InvokeAsync calls when an asynchronous sensor-inheritance update
    ''' finishes; it stays Nothing until the first Async call creates it, and every later call on
    ''' this instance reuses it.
    ''' </summary>
    Private ControlledNetworkUpdateSensorInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for reading sensor inheritance asynchronously.
    ''' </summary>
    Private ControlledNetworkGetSensorInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for the asynchronous 802.1X security update.
    ''' </summary>
    Private ControlledNetworkUpdateSecurity8021XOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for reading 802.1X security asynchronously.
    ''' </summary>
    Private ControlledNetworkGetSecurity8021XOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for the asynchronous 802.1X inheritance update.
    ''' </summary>
    Private ControlledNetworkUpdateSecurity8021XInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for reading 802.1X inheritance asynchronously.
    ''' </summary>
    Private ControlledNetworkGetSecurity8021XInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Same lazily created completion delegate, for the asynchronous RADIUS NAS id update.
    ''' </summary>
    Private ControlledNetworkUpdateRADIUSNASIdOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSenso"& _ 
        "rInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSensorInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Invoke serializes the array positionally as child elements of a wrapper element named
        ' after the operation, so the array order must match the parameter list. A Nothing
        ' entityName goes out as a nil element because of IsNullable. The empty reply is
        ' discarded, and a SOAP fault surfaces as an exception from Invoke.
        Me.Invoke("ControlledNetworkUpdateSensorInheritance", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSensorInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns at once; the callback runs when the reply arrives and must call
        ' EndControlledNetworkUpdateSensorInheritance to finish. This signature carries no
        ' XmlElement attributes, but the base class finds the serialization rules by the name
        ' string, so a Nothing entityName is still sent as nil.
        Return Me.BeginInvoke("ControlledNetworkUpdateSensorInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSensorInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any transport error or SOAP fault from the call; pass each IAsyncResult from
        ' the Begin method here once.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSensorInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' With Nothing as userState, the Completed event cannot tell concurrent calls apart and
        ' CancelAsync has no key for this call.
        Me.ControlledNetworkUpdateSensorInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSensorInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creating the delegate once per instance avoids allocating one per call; if two threads
        ' race here, both assign an equivalent delegate.
        If (Me.ControlledNetworkUpdateSensorInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSensorInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSensorInheritanceOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so the completion delegate
        ' runs there (for example on a UI thread) rather than on an arbitrary thread. userState
        ' comes back in the event args and is the key CancelAsync uses to find this call.
        Me.InvokeAsync("ControlledNetworkUpdateSensorInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateSensorInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the base class's completion report into the public Completed event.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateSensorInheritanceOperationCompleted(ByVal arg As Object)
        ' Reading the event's backing field lets the handler skip the cast and the args allocation
        ' when no handler is attached.
        If (Not (Me.ControlledNetworkUpdateSensorInheritanceCompletedEvent) Is Nothing) Then
            ' SendOrPostCallback takes Object, so the InvokeCompletedEventArgs that InvokeAsync
            ' hands over must be cast back.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no values, so plain AsyncCompletedEventArgs is enough. Handlers
            ' should check Error and Cancelled before assuming the change was applied.
            RaiseEvent ControlledNetworkUpdateSensorInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSensorInhe"& _ 
        "ritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSensorInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only level and entityName are sent; fromLevel and parentName are outputs only, so their
        ' incoming values are ignored and overwritten on success.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSensorInheritance", New Object() {level, entityName})
        ' A reply with state, fromLevel and parentName elements yields the array {state,
        ' fromLevel, parentName}, so slot 1 fills the first ByRef parameter and slot 2 the second.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        ' parentName is declared nillable, so a nil element in the reply arrives here as Nothing.
        parentName = CType(results(2),String)
        ' The reply element named "state" by the return-type attribute lands in slot 0 and becomes
        ' the function result.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSensorInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same two values as the blocking method; outputs are collected later by
        ' EndControlledNetworkGetSensorInheritance.
        Return Me.BeginInvoke("ControlledNetworkGetSensorInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSensorInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' If the call failed, EndInvoke throws before any assignment below, so the caller's
        ' fromLevel and parentName keep their prior values.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same slot layout as the blocking method: 1 is fromLevel, 2 is parentName, 0 is the
        ' state.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSensorInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Delegates with Nothing as userState, which leaves concurrent reads indistinguishable in
        ' the event.
        Me.ControlledNetworkGetSensorInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSensorInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Same one-time delegate creation as the other Async methods, using this operation's own
        ' field.
        If (Me.ControlledNetworkGetSensorInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSensorInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetSensorInheritanceOperationCompleted
        End If
        ' The reply's values are not returned here; they reach handlers through the Completed
        ' event args.
        Me.InvokeAsync("ControlledNetworkGetSensorInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetSensorInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's completion report into the typed Completed event for this read.
    ''' </summary>
    Private Sub OnControlledNetworkGetSensorInheritanceOperationCompleted(ByVal arg As Object)
        ' Skips the work when no handler is attached.
        If (Not (Me.ControlledNetworkGetSensorInheritanceCompletedEvent) Is Nothing) Then
            ' The Object argument is cast back to the args type InvokeAsync delivers.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole results array is passed to the event args, with the same slot layout as
            ' the blocking method, together with any error, the cancel flag and the caller's
            ' userState.
            RaiseEvent ControlledNetworkGetSensorInheritanceCompleted(Me, New ControlledNetworkGetSensorInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSecuri"& _ 
        "ty8021X", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSecurity8021X(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal keyGroupState As EnabledDisabled, ByVal keyInterval As SecurityInterval, ByVal reAuthState As EnabledDisabled, ByVal reAuthInterval As SecurityInterval, ByVal reAuthTerminationState As EnabledDisabled, ByVal supplicantTimeout As Integer, ByVal quietPeriod As Integer)
        ' Nine values, in the same order as the parameters; supplicantTimeout and quietPeriod are
        ' sent as given, with no range check in this method.
        Me.Invoke("ControlledNetworkUpdateSecurity8021X", New Object() {level, entityName, keyGroupState, keyInterval, reAuthState, reAuthInterval, reAuthTerminationState, supplicantTimeout, quietPeriod})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSecurity8021X(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal keyGroupState As EnabledDisabled, ByVal keyInterval As SecurityInterval, ByVal reAuthState As EnabledDisabled, ByVal reAuthInterval As SecurityInterval, ByVal reAuthTerminationState As EnabledDisabled, ByVal supplicantTimeout As Integer, ByVal quietPeriod As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same nine-value array as the blocking method; completion is collected with
        ' EndControlledNetworkUpdateSecurity8021X.
        Return Me.BeginInvoke("ControlledNetworkUpdateSecurity8021X", New Object() {level, entityName, keyGroupState, keyInterval, reAuthState, reAuthInterval, reAuthTerminationState, supplicantTimeout, quietPeriod}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSecurity8021X(ByVal asyncResult As System.IAsyncResult)
        ' Surfaces any fault from the update; nothing else is returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSecurity8021XAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal keyGroupState As EnabledDisabled, ByVal keyInterval As SecurityInterval, ByVal reAuthState As EnabledDisabled, ByVal reAuthInterval As SecurityInterval, ByVal reAuthTerminationState As EnabledDisabled, ByVal supplicantTimeout As Integer, ByVal quietPeriod As Integer)
        ' Forwards all nine settings with Nothing as userState.
        Me.ControlledNetworkUpdateSecurity8021XAsync(level, entityName, keyGroupState, keyInterval, reAuthState, reAuthInterval, reAuthTerminationState, supplicantTimeout, quietPeriod, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSecurity8021XAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal keyGroupState As EnabledDisabled, ByVal keyInterval As SecurityInterval, ByVal reAuthState As EnabledDisabled, ByVal reAuthInterval As SecurityInterval, ByVal reAuthTerminationState As EnabledDisabled, ByVal supplicantTimeout As Integer, ByVal quietPeriod As Integer, ByVal userState As Object)
        ' Lazily creates the completion delegate for this operation, once per instance.
        If (Me.ControlledNetworkUpdateSecurity8021XOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSecurity8021XOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSecurity8021XOperationCompleted
        End If
        ' The array order must stay in step with the blocking method's parameter list, because
        ' serialization follows that method's metadata by position.
        Me.InvokeAsync("ControlledNetworkUpdateSecurity8021X", New Object() {level, entityName, keyGroupState, keyInterval, reAuthState, reAuthInterval, reAuthTerminationState, supplicantTimeout, quietPeriod}, Me.ControlledNetworkUpdateSecurity8021XOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the untyped Completed event for the 802.1X update.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateSecurity8021XOperationCompleted(ByVal arg As Object)
        ' Nothing to do when no handler is attached.
        If (Not (Me.ControlledNetworkUpdateSecurity8021XCompletedEvent) Is Nothing) Then
            ' Recovers the completion args passed as Object.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No reply values exist, so only Error, Cancelled and userState are passed on.
            RaiseEvent ControlledNetworkUpdateSecurity8021XCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSecurity8"& _ 
        "021X", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSecurity8021X(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef keyInterval As SecurityInterval, ByRef reAuthState As EnabledDisabled, ByRef reAuthInterval As SecurityInterval, ByRef reAuthTerminationState As EnabledDisabled, ByRef supplicantTimeout As Integer, ByRef quietPeriod As Integer) As <System.Xml.Serialization.XmlElementAttribute("keyGroupState")> EnabledDisabled
        ' Only level and entityName go out; seven values come back, keyGroupState as the return
        ' value plus six ByRef outputs.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSecurity8021X", New Object() {level, entityName})
        ' Worked layout: slot 0 keyGroupState, 1 keyInterval, 2 reAuthState, 3 reAuthInterval, 4
        ' reAuthTerminationState, 5 supplicantTimeout, 6 quietPeriod. Adding or reordering a ByRef
        ' parameter shifts every later index.
        keyInterval = CType(results(1),SecurityInterval)
        reAuthState = CType(results(2),EnabledDisabled)
        reAuthInterval = CType(results(3),SecurityInterval)
        reAuthTerminationState = CType(results(4),EnabledDisabled)
        ' If slot 5 held Nothing, the conversion would give 0 rather than throw, because Visual
        ' Basic converts Nothing to a value type's default.
        supplicantTimeout = CType(results(5),Integer)
        quietPeriod = CType(results(6),Integer)
        ' The reply element named "keyGroupState" by the return-type attribute is read last, from
        ' slot 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSecurity8021X(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the two identifying values; the seven outputs are unpacked by
        ' EndControlledNetworkGetSecurity8021X.
        Return Me.BeginInvoke("ControlledNetworkGetSecurity8021X", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSecurity8021X(ByVal asyncResult As System.IAsyncResult, ByRef keyInterval As SecurityInterval, ByRef reAuthState As EnabledDisabled, ByRef reAuthInterval As SecurityInterval, ByRef reAuthTerminationState As EnabledDisabled, ByRef supplicantTimeout As Integer, ByRef quietPeriod As Integer) As EnabledDisabled
        ' A failed call throws here, leaving all six ByRef arguments unchanged.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same seven-slot layout as the blocking method, so the two must change together.
        keyInterval = CType(results(1),SecurityInterval)
        reAuthState = CType(results(2),EnabledDisabled)
        reAuthInterval = CType(results(3),SecurityInterval)
        reAuthTerminationState = CType(results(4),EnabledDisabled)
        supplicantTimeout = CType(results(5),Integer)
        quietPeriod = CType(results(6),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSecurity8021XAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkGetSecurity8021XAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSecurity8021XAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Creates this operation's completion delegate on first use.
        If (Me.ControlledNetworkGetSecurity8021XOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSecurity8021XOperationCompleted = AddressOf Me.OnControlledNetworkGetSecurity8021XOperationCompleted
        End If
        ' Results reach handlers only through the typed Completed event args.
        Me.InvokeAsync("ControlledNetworkGetSecurity8021X", New Object() {level, entityName}, Me.ControlledNetworkGetSecurity8021XOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns completion into the typed event for the 802.1X read.
    ''' </summary>
    Private Sub OnControlledNetworkGetSecurity8021XOperationCompleted(ByVal arg As Object)
        ' Skips building args when no handler is attached.
        If (Not (Me.ControlledNetworkGetSecurity8021XCompletedEvent) Is Nothing) Then
            ' Recovers the completion args from the Object argument.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw seven-slot results array is passed on unchanged, laid out as in the blocking
            ' method.
            RaiseEvent ControlledNetworkGetSecurity8021XCompleted(Me, New ControlledNetworkGetSecurity8021XCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSecuri"& _ 
        "ty8021XInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSecurity8021XInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Three values in parameter order; a Nothing entityName goes out as nil, and the empty
        ' reply is discarded.
        Me.Invoke("ControlledNetworkUpdateSecurity8021XInheritance", New Object() {level, entityName, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSecurity8021XInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Completion is collected with EndControlledNetworkUpdateSecurity8021XInheritance.
        Return Me.BeginInvoke("ControlledNetworkUpdateSecurity8021XInheritance", New Object() {level, entityName, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSecurity8021XInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the inheritance update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSecurity8021XInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkUpdateSecurity8021XInheritanceAsync(level, entityName, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSecurity8021XInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creates this operation's completion delegate on first use.
        If (Me.ControlledNetworkUpdateSecurity8021XInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSecurity8021XInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSecurity8021XInheritanceOperationCompleted
        End If
        ' The callback runs on the captured synchronization context once the update completes.
        Me.InvokeAsync("ControlledNetworkUpdateSecurity8021XInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateSecurity8021XInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the untyped Completed event for the inheritance update.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateSecurity8021XInheritanceOperationCompleted(ByVal arg As Object)
        ' Nothing to do without handlers.
        If (Not (Me.ControlledNetworkUpdateSecurity8021XInheritanceCompletedEvent) Is Nothing) Then
            ' Recovers the completion args from the Object argument.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers should check Error before treating the inheritance change as applied.
            RaiseEvent ControlledNetworkUpdateSecurity8021XInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSecurity8"& _ 
        "021XInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSecurity8021XInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Same shape as the sensor-inheritance read: two values sent, three returned.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSecurity8021XInheritance", New Object() {level, entityName})
        ' Slot 1 holds fromLevel and slot 2 parentName, following the ByRef order.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        ' A nil parentName element arrives as Nothing.
        parentName = CType(results(2),String)
        ' Slot 0 is the reply's "state" element.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetSecurity8021XInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Outputs are unpacked later by EndControlledNetworkGetSecurity8021XInheritance.
        Return Me.BeginInvoke("ControlledNetworkGetSecurity8021XInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetSecurity8021XInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' On failure this throws before the ByRef parameters are assigned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same three-slot layout as the blocking method.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSecurity8021XInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkGetSecurity8021XInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSecurity8021XInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' Creates this operation's completion delegate on first use.
        If (Me.ControlledNetworkGetSecurity8021XInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSecurity8021XInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetSecurity8021XInheritanceOperationCompleted
        End If
        ' The results reach handlers through the typed Completed event args.
        Me.InvokeAsync("ControlledNetworkGetSecurity8021XInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetSecurity8021XInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns completion into the typed event for the inheritance read.
    ''' </summary>
    Private Sub OnControlledNetworkGetSecurity8021XInheritanceOperationCompleted(ByVal arg As Object)
        ' Skips work when no handler is attached.
        If (Not (Me.ControlledNetworkGetSecurity8021XInheritanceCompletedEvent) Is Nothing) Then
            ' Recovers the completion args from the Object argument.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the three-slot results array on unchanged, together with error, cancel flag
            ' and userState.
            RaiseEvent ControlledNetworkGetSecurity8021XInheritanceCompleted(Me, New ControlledNetworkGetSecurity8021XInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRADIUS"& _ 
        "NASId", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRADIUSNASId(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal nasID As String)
        ' Four values in parameter order; entityName, profileName and nasID are each sent as nil
        ' when Nothing, not omitted.
        Me.Invoke("ControlledNetworkUpdateRADIUSNASId", New Object() {level, entityName, profileName, nasID})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRADIUSNASId(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal nasID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same four-value array; completion is collected with
        ' EndControlledNetworkUpdateRADIUSNASId.
        Return Me.BeginInvoke("ControlledNetworkUpdateRADIUSNASId", New Object() {level, entityName, profileName, nasID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRADIUSNASId(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the NAS id update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRADIUSNASIdAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal nasID As String)
        ' Forwards with Nothing as userState.
        Me.ControlledNetworkUpdateRADIUSNASIdAsync(level, entityName, profileName, nasID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRADIUSNASIdAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal nasID As String, ByVal userState As Object)
        ' Creates this operation's completion delegate on first use.
        If (Me.ControlledNetworkUpdateRADIUSNASIdOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRADIUSNASIdOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRADIUSNASIdOperationCompleted
        End If
        ' The callback runs on the captured synchronization context when the reply arrives.
        Me.InvokeAsync("ControlledNetworkUpdateRADIUSNASId", New Object() {level, entityName, profileName, nasID}, Me.ControlledNetworkUpdateRADIUSNASIdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the untyped Completed event for the NAS id update.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRADIUSNASIdOperationCompleted(ByVal arg As Object)
        ' Nothing to do without handlers.
        If (Not (Me.ControlledNetworkUpdateRADIUSNASIdCompletedEvent) Is Nothing) Then
            ' Recovers the completion args from the Object argument.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update carries no reply values, so only Error, Cancelled and userState are passed
            ' on.
            RaiseEvent ControlledNetworkUpdateRADIUSNASIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRADIUSNASI"& _ 
        "d", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRADIUSNASId(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String) As <System.Xml.Serialization.XmlElementAttribute("nasID", IsNullable:=true)> String
        ' Three identifying values go out: level, entityName and profileName, each nillable where
        ' it is a string.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRADIUSNASId", New Object() {level, entityName, profileName})
        ' The single reply element nasID is nillable, so a nil reply yields Nothing rather than an
        ' empty string.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetRADIUSNASId(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same three values; the result is read by EndControlledNetworkGetRADIUSNASId.
        Return Me.BeginInvoke("ControlledNetworkGetRADIUSNASId", New Object() {level, entityName, profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetRADIUSNASId(ByVal asyncResult As System.IAsyncResult) As String
        ' Throws any fault from the call before results is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Slot 0 is the only reply value, the nasID string or Nothing.
        Return CType(results(0),String)
    End Function
End Class
