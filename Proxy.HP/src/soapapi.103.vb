' Client proxy that calls remote SOAP operations to read and update AP log inheritance and local
' mesh profile settings for an entity at a given controlled-network level. Each operation has up
' to three calling styles: a blocking call through Invoke, a Begin/End pair through BeginInvoke
' and EndInvoke, and event-based Async overloads that go through InvokeAsync and a per-operation
' SendOrPostCallback. That callback raises a Completed event for the operation. Get operations
' receive a positional result array: element 0 becomes the return value and the later elements
' fill the ByRef outputs in declaration order. Request arrays must list arguments in the exact
' order the service expects.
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
    ''' Completion delegate for the event-based update of AP log inheritance. It is created on the
    ''' first Async call and then reused, so concurrent calls share it and are told apart only by
    ''' their userState. The fields below follow the same pattern for their own operations.
    ''' </summary>
    Private ControlledNetworkUpdateAPLogInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion delegate for the event-based read of AP log inheritance.
    ''' </summary>
    Private ControlledNetworkGetAPLogInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion delegate for the event-based local mesh profile update.
    ''' </summary>
    Private ControlledNetworkUpdateLocalMeshProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion delegate for the event-based local mesh profile read.
    ''' </summary>
    Private ControlledNetworkGetLocalMeshProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion delegate for the event-based update of local mesh profile inheritance.
    ''' </summary>
    Private ControlledNetworkUpdateLocalMeshProfileInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion delegate for the event-based read of local mesh profile inheritance.
    ''' </summary>
    Private ControlledNetworkGetLocalMeshProfileInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Reused completion delegate for the event-based local mesh provisioning profile update.
    ''' </summary>
    Private ControlledNetworkUpdateLocalMeshProvisioningProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateAPLogInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The delegate is built only once, so later calls do not allocate a new one.
        If (Me.ControlledNetworkUpdateAPLogInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateAPLogInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateAPLogInheritanceOperationCompleted
        End If
        ' Sends level, entityName and state in that order and returns without waiting. Once the
        ' call ends, the framework passes InvokeCompletedEventArgs to the callback, and userState
        ' rides along unchanged so the caller can match the completion to its request.
        Me.InvokeAsync("ControlledNetworkUpdateAPLogInheritance", New Object() {level, entityName, state}, Me.ControlledNetworkUpdateAPLogInheritanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the framework's completion object into the public Completed event for this update.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateAPLogInheritanceOperationCompleted(ByVal arg As Object)
        ' Tests VB's implicit backing field of the Completed event, so nothing is built when no
        ' handler is attached.
        If (Not (Me.ControlledNetworkUpdateAPLogInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update returns no data, so plain AsyncCompletedEventArgs is enough. A server
            ' fault or transport error is not thrown here; it arrives in the Error property.
            RaiseEvent ControlledNetworkUpdateAPLogInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetAPLogInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetAPLogInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only level and entityName go out. The incoming values of fromLevel and parentName are
        ' ignored. The response array holds state at index 0, fromLevel at 1 and parentName at 2.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetAPLogInheritance", New Object() {level, entityName})
        ' With Option Strict Off this is a runtime conversion from Object, so an element of the
        ' wrong type throws InvalidCastException instead of failing at compile time.
        fromLevel = CType(results(1),ControlledNetworkLevel)
        ' parentName is marked nullable, so it may come back as Nothing.
        parentName = CType(results(2),String)
        ' The element named "state" is the function result.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetAPLogInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The returned IAsyncResult must later be passed
        ' to the matching End method to get the values and any exception.
        Return Me.BeginInvoke("ControlledNetworkGetAPLogInheritance", New Object() {level, entityName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetAPLogInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' EndInvoke blocks until the response arrives and rethrows any failure from the call. The
        ' array uses the same index layout as the blocking version.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetAPLogInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Passes Nothing as userState. Two overlapping calls made through this overload cannot be
        ' told apart in the Completed handler.
        Me.ControlledNetworkGetAPLogInheritanceAsync(level, entityName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetAPLogInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        ' The delegate is built once and reused by later calls.
        If (Me.ControlledNetworkGetAPLogInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetAPLogInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetAPLogInheritanceOperationCompleted
        End If
        ' Unlike the update variant, this request carries only level and entityName; the outputs
        ' come back in the completion results.
        Me.InvokeAsync("ControlledNetworkGetAPLogInheritance", New Object() {level, entityName}, Me.ControlledNetworkGetAPLogInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetAPLogInheritanceOperationCompleted(ByVal arg As Object)
        ' Returns early when no handler is subscribed; the results are simply dropped.
        If (Not (Me.ControlledNetworkGetAPLogInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array is passed unchanged to the typed event args, which have to
            ' read it with the same index layout as the blocking call (0 state, 1 fromLevel, 2
            ' parentName).
            RaiseEvent ControlledNetworkGetAPLogInheritanceCompleted(Me, New ControlledNetworkGetAPLogInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateLocalMeshProfi"& _ 
        "le", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateLocalMeshProfile(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal index As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal state As EnabledDisabled, ByVal dualRadios As RadioBinding, ByVal tripleRadios As RadioBinding, ByVal dwdsMode As DWDSMode, ByVal groupId As UInteger, ByVal allowedDowntime As UInteger, ByVal minimumSNR As Integer, ByVal SNRPerHop As Integer, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal wepKey As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal psk As String, ByVal maxLinks As Integer)
        ' Sends 17 values positionally: level, entityName, index, name, state, dualRadios,
        ' tripleRadios, dwdsMode, groupId, allowedDowntime, minimumSNR, SNRPerHop, securityState,
        ' securityMode, wepKey, psk, maxLinks. Swapping two entries of the same type, such as
        ' minimumSNR and SNRPerHop, would still run but send the wrong values. The method blocks
        ' until the server answers and throws on a SOAP fault.
        Me.Invoke("ControlledNetworkUpdateLocalMeshProfile", New Object() {level, entityName, index, name, state, dualRadios, tripleRadios, dwdsMode, groupId, allowedDowntime, minimumSNR, SNRPerHop, securityState, securityMode, wepKey, psk, maxLinks})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateLocalMeshProfile(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal index As Integer, ByVal name As String, ByVal state As EnabledDisabled, ByVal dualRadios As RadioBinding, ByVal tripleRadios As RadioBinding, ByVal dwdsMode As DWDSMode, ByVal groupId As UInteger, ByVal allowedDowntime As UInteger, ByVal minimumSNR As Integer, ByVal SNRPerHop As Integer, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, ByVal wepKey As String, ByVal psk As String, ByVal maxLinks As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same 17-value array as the blocking call, in the same order, followed by the callback
        ' and state for the IAsyncResult pattern.
        Return Me.BeginInvoke("ControlledNetworkUpdateLocalMeshProfile", New Object() {level, entityName, index, name, state, dualRadios, tripleRadios, dwdsMode, groupId, allowedDowntime, minimumSNR, SNRPerHop, securityState, securityMode, wepKey, psk, maxLinks}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateLocalMeshProfile(ByVal asyncResult As System.IAsyncResult)
        ' Nothing is returned, but calling this is still needed to wait for completion and to see
        ' any server failure as an exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateLocalMeshProfileAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal index As Integer, ByVal name As String, ByVal state As EnabledDisabled, ByVal dualRadios As RadioBinding, ByVal tripleRadios As RadioBinding, ByVal dwdsMode As DWDSMode, ByVal groupId As UInteger, ByVal allowedDowntime As UInteger, ByVal minimumSNR As Integer, ByVal SNRPerHop As Integer, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, ByVal wepKey As String, ByVal psk As String, ByVal maxLinks As Integer)
        ' Forwards to the full overload with a Nothing userState.
        Me.ControlledNetworkUpdateLocalMeshProfileAsync(level, entityName, index, name, state, dualRadios, tripleRadios, dwdsMode, groupId, allowedDowntime, minimumSNR, SNRPerHop, securityState, securityMode, wepKey, psk, maxLinks, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateLocalMeshProfileAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal index As Integer, ByVal name As String, ByVal state As EnabledDisabled, ByVal dualRadios As RadioBinding, ByVal tripleRadios As RadioBinding, ByVal dwdsMode As DWDSMode, ByVal groupId As UInteger, ByVal allowedDowntime As UInteger, ByVal minimumSNR As Integer, ByVal SNRPerHop As Integer, ByVal securityState As EnabledDisabled, ByVal securityMode As SecurityEncryption, ByVal wepKey As String, ByVal psk As String, ByVal maxLinks As Integer, ByVal userState As Object)
        ' The delegate is built once and reused by later calls.
        If (Me.ControlledNetworkUpdateLocalMeshProfileOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateLocalMeshProfileOperationCompleted = AddressOf Me.OnControlledNetworkUpdateLocalMeshProfileOperationCompleted
        End If
        ' The array must match the blocking call's ordering exactly; userState is returned
        ' untouched in the completion args.
        Me.InvokeAsync("ControlledNetworkUpdateLocalMeshProfile", New Object() {level, entityName, index, name, state, dualRadios, tripleRadios, dwdsMode, groupId, allowedDowntime, minimumSNR, SNRPerHop, securityState, securityMode, wepKey, psk, maxLinks}, Me.ControlledNetworkUpdateLocalMeshProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateLocalMeshProfileOperationCompleted(ByVal arg As Object)
        ' Raises the event only when at least one handler is attached.
        If (Not (Me.ControlledNetworkUpdateLocalMeshProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and userState are reported, because the update returns
            ' nothing.
            RaiseEvent ControlledNetworkUpdateLocalMeshProfileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetLocalMeshProfile"& _ 
        "", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetLocalMeshProfile(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal index As Integer, ByRef state As EnabledDisabled, ByRef dualRadios As RadioBinding, ByRef tripleRadios As RadioBinding, ByRef dwdsMode As DWDSMode, ByRef groupId As UInteger, ByRef allowedDowntime As UInteger, ByRef minimumSNR As Integer, ByRef SNRPerHop As Integer, ByRef securityState As EnabledDisabled, ByRef securityMode As SecurityEncryption, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef wepKey As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef psk As String, ByRef maxLinks As Integer) As <System.Xml.Serialization.XmlElementAttribute("name", IsNullable:=true)> String
        ' The request carries level, entityName and index, where index chooses the profile. The
        ' response has 14 elements: name at 0, then the 13 ByRef outputs from state (1) to
        ' maxLinks (13) in parameter order. For example, results(10) is securityMode and
        ' results(12) is psk.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetLocalMeshProfile", New Object() {level, entityName, index})
        state = CType(results(1),EnabledDisabled)
        dualRadios = CType(results(2),RadioBinding)
        tripleRadios = CType(results(3),RadioBinding)
        dwdsMode = CType(results(4),DWDSMode)
        ' groupId and allowedDowntime are unsigned, so these casts fail at runtime if the
        ' deserialized element is not a UInteger.
        groupId = CType(results(5),UInteger)
        allowedDowntime = CType(results(6),UInteger)
        minimumSNR = CType(results(7),Integer)
        SNRPerHop = CType(results(8),Integer)
        securityState = CType(results(9),EnabledDisabled)
        securityMode = CType(results(10),SecurityEncryption)
        ' wepKey and psk are nullable in the schema and may come back as Nothing.
        wepKey = CType(results(11),String)
        psk = CType(results(12),String)
        maxLinks = CType(results(13),Integer)
        ' The profile name, which may be Nothing, is the function result instead of a ByRef
        ' output.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetLocalMeshProfile(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal index As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read without blocking; only the three inputs are sent.
        Return Me.BeginInvoke("ControlledNetworkGetLocalMeshProfile", New Object() {level, entityName, index}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetLocalMeshProfile(ByVal asyncResult As System.IAsyncResult, ByRef state As EnabledDisabled, ByRef dualRadios As RadioBinding, ByRef tripleRadios As RadioBinding, ByRef dwdsMode As DWDSMode, ByRef groupId As UInteger, ByRef allowedDowntime As UInteger, ByRef minimumSNR As Integer, ByRef SNRPerHop As Integer, ByRef securityState As EnabledDisabled, ByRef securityMode As SecurityEncryption, ByRef wepKey As String, ByRef psk As String, ByRef maxLinks As Integer) As String
        ' This unpacks exactly like the blocking read, so any change to the index mapping has to
        ' be made in both places.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        state = CType(results(1),EnabledDisabled)
        dualRadios = CType(results(2),RadioBinding)
        tripleRadios = CType(results(3),RadioBinding)
        dwdsMode = CType(results(4),DWDSMode)
        groupId = CType(results(5),UInteger)
        allowedDowntime = CType(results(6),UInteger)
        minimumSNR = CType(results(7),Integer)
        SNRPerHop = CType(results(8),Integer)
        securityState = CType(results(9),EnabledDisabled)
        securityMode = CType(results(10),SecurityEncryption)
        wepKey = CType(results(11),String)
        psk = CType(results(12),String)
        maxLinks = CType(results(13),Integer)
        ' Index 0 is the name, as in the blocking version.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetLocalMeshProfileAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal index As Integer)
        ' Forwards to the full overload with a Nothing userState.
        Me.ControlledNetworkGetLocalMeshProfileAsync(level, entityName, index, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetLocalMeshProfileAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal index As Integer, ByVal userState As Object)
        ' The delegate is built once and reused by later calls.
        If (Me.ControlledNetworkGetLocalMeshProfileOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetLocalMeshProfileOperationCompleted = AddressOf Me.OnControlledNetworkGetLocalMeshProfileOperationCompleted
        End If
        ' Sends level, entityName and index; the 14-element result comes back through the
        ' completion callback.
        Me.InvokeAsync("ControlledNetworkGetLocalMeshProfile", New Object() {level, entityName, index}, Me.ControlledNetworkGetLocalMeshProfileOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetLocalMeshProfileOperationCompleted(ByVal arg As Object)
        ' Returns early when no handler is subscribed; the results are simply dropped.
        If (Not (Me.ControlledNetworkGetLocalMeshProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The unparsed 14-element Results array is handed to the typed args, which must use
            ' the index layout of the blocking read.
            RaiseEvent ControlledNetworkGetLocalMeshProfileCompleted(Me, New ControlledNetworkGetLocalMeshProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateLocalMeshProfi"& _ 
        "leInheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateLocalMeshProfileInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal index As Integer, ByVal state As EnabledDisabled)
        ' Sends level, entityName, index and state in that order. index selects which local mesh
        ' profile gets the new inheritance state. The call blocks until the server answers.
        Me.Invoke("ControlledNetworkUpdateLocalMeshProfileInheritance", New Object() {level, entityName, index, state})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateLocalMeshProfileInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal index As Integer, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the inheritance update without blocking, using the same four-value array.
        Return Me.BeginInvoke("ControlledNetworkUpdateLocalMeshProfileInheritance", New Object() {level, entityName, index, state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateLocalMeshProfileInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Call this to wait for completion and to see any failure as an exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateLocalMeshProfileInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal index As Integer, ByVal state As EnabledDisabled)
        ' Forwards with a Nothing userState.
        Me.ControlledNetworkUpdateLocalMeshProfileInheritanceAsync(level, entityName, index, state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateLocalMeshProfileInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal index As Integer, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The delegate is built once and reused by later calls.
        If (Me.ControlledNetworkUpdateLocalMeshProfileInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateLocalMeshProfileInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateLocalMeshProfileInheritanceOperationCompleted
        End If
        ' Sends the same four values as the blocking call, without waiting.
        Me.InvokeAsync("ControlledNetworkUpdateLocalMeshProfileInheritance", New Object() {level, entityName, index, state}, Me.ControlledNetworkUpdateLocalMeshProfileInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkUpdateLocalMeshProfileInheritanceOperationCompleted(ByVal arg As Object)
        ' Raises the event only when at least one handler is attached.
        If (Not (Me.ControlledNetworkUpdateLocalMeshProfileInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result data exists, so only error, cancellation and userState are reported.
            RaiseEvent ControlledNetworkUpdateLocalMeshProfileInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetLocalMeshProfile"& _ 
        "Inheritance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetLocalMeshProfileInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal index As Integer, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The request carries level, entityName and index. The response holds state at 0,
        ' fromLevel at 1 and parentName at 2, the same shape as the AP log inheritance read with
        ' the profile index added.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetLocalMeshProfileInheritance", New Object() {level, entityName, index})
        fromLevel = CType(results(1),ControlledNetworkLevel)
        ' parentName is nullable and may be Nothing.
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginControlledNetworkGetLocalMeshProfileInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal index As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the inheritance read without blocking; only the three inputs are sent.
        Return Me.BeginInvoke("ControlledNetworkGetLocalMeshProfileInheritance", New Object() {level, entityName, index}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndControlledNetworkGetLocalMeshProfileInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' Unpacks with the same index layout as the blocking read; EndInvoke rethrows any failure
        ' from the call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1),ControlledNetworkLevel)
        parentName = CType(results(2),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetLocalMeshProfileInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal index As Integer)
        ' Forwards with a Nothing userState.
        Me.ControlledNetworkGetLocalMeshProfileInheritanceAsync(level, entityName, index, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetLocalMeshProfileInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal index As Integer, ByVal userState As Object)
        ' The delegate is built once and reused by later calls.
        If (Me.ControlledNetworkGetLocalMeshProfileInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetLocalMeshProfileInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetLocalMeshProfileInheritanceOperationCompleted
        End If
        ' Sends level, entityName and index; the three-element result comes back through the
        ' completion callback.
        Me.InvokeAsync("ControlledNetworkGetLocalMeshProfileInheritance", New Object() {level, entityName, index}, Me.ControlledNetworkGetLocalMeshProfileInheritanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnControlledNetworkGetLocalMeshProfileInheritanceOperationCompleted(ByVal arg As Object)
        ' Returns early when no handler is subscribed; the results are simply dropped.
        If (Not (Me.ControlledNetworkGetLocalMeshProfileInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw three-element Results array goes to the typed args unchanged.
            RaiseEvent ControlledNetworkGetLocalMeshProfileInheritanceCompleted(Me, New ControlledNetworkGetLocalMeshProfileInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateLocalMeshProvis"& _ 
        "ioningProfile", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateLocalMeshProvisioningProfile(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal entityName As String, ByVal alternateMaster As EnabledDisabled, ByVal useAllRadios As EnabledDisabled)
        ' Sends level, entityName, alternateMaster and useAllRadios in that order. Both settings
        ' are EnabledDisabled values, so swapping them in the array would go unnoticed at compile
        ' time. The call blocks until the server answers.
        Me.Invoke("ControlledNetworkUpdateLocalMeshProvisioningProfile", New Object() {level, entityName, alternateMaster, useAllRadios})
    End Sub
    
    '''<remarks/>
    Public Function BeginControlledNetworkUpdateLocalMeshProvisioningProfile(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal alternateMaster As EnabledDisabled, ByVal useAllRadios As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the provisioning update without blocking, using the same four-value array.
        Return Me.BeginInvoke("ControlledNetworkUpdateLocalMeshProvisioningProfile", New Object() {level, entityName, alternateMaster, useAllRadios}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndControlledNetworkUpdateLocalMeshProvisioningProfile(ByVal asyncResult As System.IAsyncResult)
        ' Call this to wait for completion and to see any failure as an exception.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateLocalMeshProvisioningProfileAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal alternateMaster As EnabledDisabled, ByVal useAllRadios As EnabledDisabled)
        ' Forwards with a Nothing userState.
        Me.ControlledNetworkUpdateLocalMeshProvisioningProfileAsync(level, entityName, alternateMaster, useAllRadios, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateLocalMeshProvisioningProfileAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal alternateMaster As EnabledDisabled, ByVal useAllRadios As EnabledDisabled, ByVal userState As Object)
        ' The delegate is built on the first call and reused afterwards; it points at this
        ' operation's completion handler.
        If (Me.ControlledNetworkUpdateLocalMeshProvisioningProfileOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateLocalMeshProvisioningProfileOperationCompleted = AddressOf Me.OnControlledNetworkUpdateLocalMeshProvisioningProfileOperationCompleted
        End If
        ' Sends the same four values as the blocking call, without waiting; userState is returned
        ' with the completion.
        Me.InvokeAsync("ControlledNetworkUpdateLocalMeshProvisioningProfile", New Object() {level, entityName, alternateMaster, useAllRadios}, Me.ControlledNetworkUpdateLocalMeshProvisioningProfileOperationCompleted, userState)
    End Sub
    
End Class
