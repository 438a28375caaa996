' Client-side SOAP calls that read and change a radio's antenna mode and maximum client count, a
' radio inheritance state, and sensor settings, each for a given network level and entity name.
' The calls come as blocking methods that carry the SOAP metadata, Begin/End pairs, and
' event-based Async overloads. Every variant packs its arguments into an object array in the
' blocking method's parameter order and passes it, with the operation name, to the base protocol's
' Invoke, BeginInvoke or InvokeAsync. Event-based calls share one cached completion delegate per
' operation, and that delegate turns the base class's completion data into the matching Completed
' event.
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
    ''' Completion delegate for the event-based antenna-mode update. It stays Nothing until the
    ''' first Async call creates it, and that same instance is then passed to every later
    ''' InvokeAsync for this operation on this client instance. Each field below follows the same
    ''' rule for its own operation.
    ''' </summary>
    Private ControlledNetworkUpdateRadioMIMOAntennaModeOperationCompleted As System.Threading.SendOrPostCallback

    Private ControlledNetworkGetRadioMIMOAntennaModeOperationCompleted As System.Threading.SendOrPostCallback

    Private ControlledNetworkUpdateRadioMaximumClientsOperationCompleted As System.Threading.SendOrPostCallback

    Private ControlledNetworkGetRadioMaximumClientsOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Unlike the per-radio fields above, this one and the inheritance read below serve operations
    ''' whose requests carry no radioId.
    ''' </summary>
    Private ControlledNetworkUpdateRadioInheritanceOperationCompleted As System.Threading.SendOrPostCallback

    Private ControlledNetworkGetRadioInheritanceOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Serves the sensor update, whose request carries neither radioId nor productType.
    ''' </summary>
    Private ControlledNetworkUpdateSensorOperationCompleted As System.Threading.SendOrPostCallback

    Private ControlledNetworkGetSensorOperationCompleted As System.Threading.SendOrPostCallback

    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioMIMOAntennaMode(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal mode As MIMOAntennaMode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The operation name must match a method on this class that carries
        ' SoapDocumentMethodAttribute, because the base class looks up the action and namespaces
        ' by that name. The array must follow that method's parameter order, because values are
        ' mapped by position. Keep the returned IAsyncResult for the End call.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioMIMOAntennaMode", New Object() {level, entityName, radioId, productType, mode}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRadioMIMOAntennaMode(ByVal asyncResult As System.IAsyncResult)
        ' Waits until the call started by the matching Begin method finishes and throws any SOAP
        ' fault or transport error it raised. Call it even though nothing is returned, or a failed
        ' update goes unnoticed.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioMIMOAntennaModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal mode As MIMOAntennaMode)
        ' With Nothing as userState, the Completed handler cannot tell this call from other
        ' pending antenna-mode updates, and CancelAsync cannot single it out by state.
        Me.ControlledNetworkUpdateRadioMIMOAntennaModeAsync(level, entityName, radioId, productType, mode, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioMIMOAntennaModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal mode As MIMOAntennaMode, ByVal userState As Object)
        ' The delegate is created only on first use and then reused, so repeated Async calls do
        ' not allocate a new one each time.
        If (Me.ControlledNetworkUpdateRadioMIMOAntennaModeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioMIMOAntennaModeOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioMIMOAntennaModeOperationCompleted
        End If
        ' InvokeAsync returns at once. When the response or an error arrives, the base class calls
        ' the cached delegate with an InvokeCompletedEventArgs, posted to the synchronization
        ' context that was current when this method ran, so a UI caller gets the event on its own
        ' thread.
        Me.InvokeAsync("ControlledNetworkUpdateRadioMIMOAntennaMode", New Object() {level, entityName, radioId, productType, mode}, Me.ControlledNetworkUpdateRadioMIMOAntennaModeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Receives the base class's completion data typed as Object and turns it into the public
    ''' Completed event.
    ''' </summary>
    Private Sub OnControlledNetworkUpdateRadioMIMOAntennaModeOperationCompleted(ByVal arg As Object)
        ' ControlledNetworkUpdateRadioMIMOAntennaModeCompletedEvent is the hidden backing field
        ' Visual Basic creates for the event. When no handler is attached, nothing is raised and
        ' the outcome, including any Error, is dropped.
        If (Not (Me.ControlledNetworkUpdateRadioMIMOAntennaModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' An update returns no value, so only Error, Cancelled and UserState are passed on, in
            ' a plain AsyncCompletedEventArgs.
            RaiseEvent ControlledNetworkUpdateRadioMIMOAntennaModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioMIMOAnte" & _
        "nnaMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioMIMOAntennaMode(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("mode")> MIMOAntennaMode
        ' In wrapped literal style the four values go out as child elements of a request element
        ' named after the operation. Because entityName is marked nullable, Nothing is sent as an
        ' explicit nil element rather than left out. Invoke blocks and throws on a SOAP fault.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioMIMOAntennaMode", New Object() {level, entityName, radioId, productType})
        ' results holds the response values in order, and index 0 is the element named mode,
        ' converted back to the enum.
        Return CType(results(0), MIMOAntennaMode)
    End Function

    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioMIMOAntennaMode(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same four values, in the same order, as the blocking read. The mode is
        ' returned only by EndControlledNetworkGetRadioMIMOAntennaMode.
        Return Me.BeginInvoke("ControlledNetworkGetRadioMIMOAntennaMode", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndControlledNetworkGetRadioMIMOAntennaMode(ByVal asyncResult As System.IAsyncResult) As MIMOAntennaMode
        ' EndInvoke gives back the same results array the blocking call would. It must receive the
        ' IAsyncResult from BeginControlledNetworkGetRadioMIMOAntennaMode, and it rethrows any
        ' failure from the call before the conversion runs.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), MIMOAntennaMode)
    End Function

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioMIMOAntennaModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' Convenience overload with no caller state; the mode arrives only through the Completed
        ' event.
        Me.ControlledNetworkGetRadioMIMOAntennaModeAsync(level, entityName, radioId, productType, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioMIMOAntennaModeAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        If (Me.ControlledNetworkGetRadioMIMOAntennaModeOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioMIMOAntennaModeOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioMIMOAntennaModeOperationCompleted
        End If
        ' The array here must stay in step with the blocking read, since the same operation
        ' metadata is used to build the request.
        Me.InvokeAsync("ControlledNetworkGetRadioMIMOAntennaMode", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioMIMOAntennaModeOperationCompleted, userState)
    End Sub

    Private Sub OnControlledNetworkGetRadioMIMOAntennaModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetRadioMIMOAntennaModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the update callbacks, a read hands the whole results array to its typed event
            ' arguments so the mode can be taken from it.
            RaiseEvent ControlledNetworkGetRadioMIMOAntennaModeCompleted(Me, New ControlledNetworkGetRadioMIMOAntennaModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioMaxim" & _
        "umClients", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioMaximumClients(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal clients As Integer)
        ' The results of Invoke are ignored because the response carries no return values, so
        ' success shows only as the absence of an exception. clients is sent as given, with no
        ' range check in this method.
        Me.Invoke("ControlledNetworkUpdateRadioMaximumClients", New Object() {level, entityName, radioId, productType, clients})
    End Sub

    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioMaximumClients(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal clients As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The five values keep the blocking method's order; swapping productType and clients here
        ' would misplace them in the request.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioMaximumClients", New Object() {level, entityName, radioId, productType, clients}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRadioMaximumClients(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any error from the update; skipping this call leaves such failures unseen.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioMaximumClientsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal clients As Integer)
        ' Passes Nothing as userState, so overlapping calls of this operation cannot be told apart
        ' in ControlledNetworkUpdateRadioMaximumClientsCompleted.
        Me.ControlledNetworkUpdateRadioMaximumClientsAsync(level, entityName, radioId, productType, clients, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioMaximumClientsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal clients As Integer, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateRadioMaximumClientsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioMaximumClientsOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioMaximumClientsOperationCompleted
        End If
        ' The userState given here comes back unchanged as UserState in the Completed event and is
        ' what CancelAsync uses to find this call.
        Me.InvokeAsync("ControlledNetworkUpdateRadioMaximumClients", New Object() {level, entityName, radioId, productType, clients}, Me.ControlledNetworkUpdateRadioMaximumClientsOperationCompleted, userState)
    End Sub

    Private Sub OnControlledNetworkUpdateRadioMaximumClientsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateRadioMaximumClientsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No count is returned by an update, so the event carries only the outcome and the
            ' caller's state.
            RaiseEvent ControlledNetworkUpdateRadioMaximumClientsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioMaximumCli" & _
        "ents", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioMaximumClients(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType) As <System.Xml.Serialization.XmlElementAttribute("clients")> Integer
        ' Follows the antenna-mode read; the response element named clients is the only value and
        ' lands in results(0).
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioMaximumClients", New Object() {level, entityName, radioId, productType})
        ' CType converts the boxed response value to Integer; a failed call never gets here
        ' because Invoke has already thrown.
        Return CType(results(0), Integer)
    End Function

    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioMaximumClients(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the count read without blocking; the value is read later from
        ' EndControlledNetworkGetRadioMaximumClients.
        Return Me.BeginInvoke("ControlledNetworkGetRadioMaximumClients", New Object() {level, entityName, radioId, productType}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndControlledNetworkGetRadioMaximumClients(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Rethrows any failure from the call, so the conversion below runs only on a completed
        ' response.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), Integer)
    End Function

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioMaximumClientsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType)
        ' No caller state is passed, so a handler gets Nothing as UserState for calls made through
        ' this overload.
        Me.ControlledNetworkGetRadioMaximumClientsAsync(level, entityName, radioId, productType, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioMaximumClientsAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal radioId As DeviceId, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        If (Me.ControlledNetworkGetRadioMaximumClientsOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioMaximumClientsOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioMaximumClientsOperationCompleted
        End If
        ' Shares the cached delegate with every other count read from this instance; calls are
        ' told apart only by userState.
        Me.InvokeAsync("ControlledNetworkGetRadioMaximumClients", New Object() {level, entityName, radioId, productType}, Me.ControlledNetworkGetRadioMaximumClientsOperationCompleted, userState)
    End Sub

    Private Sub OnControlledNetworkGetRadioMaximumClientsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetRadioMaximumClientsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole results array goes to the typed arguments, from which the client count is
            ' read.
            RaiseEvent ControlledNetworkGetRadioMaximumClientsCompleted(Me, New ControlledNetworkGetRadioMaximumClientsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateRadioInheri" & _
        "tance", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateRadioInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled)
        ' No radioId is sent; the request carries only level, entityName, productType and state,
        ' in this order.
        Me.Invoke("ControlledNetworkUpdateRadioInheritance", New Object() {level, entityName, productType, state})
    End Sub

    '''<remarks/>
    Public Function BeginControlledNetworkUpdateRadioInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The four inputs keep the blocking method's order, as the base class matches them by
        ' position.
        Return Me.BeginInvoke("ControlledNetworkUpdateRadioInheritance", New Object() {level, entityName, productType, state}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndControlledNetworkUpdateRadioInheritance(ByVal asyncResult As System.IAsyncResult)
        ' Blocks until the inheritance update finishes and rethrows any fault from it.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled)
        ' Convenience overload that passes Nothing as userState to the full overload.
        Me.ControlledNetworkUpdateRadioInheritanceAsync(level, entityName, productType, state, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateRadioInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateRadioInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateRadioInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkUpdateRadioInheritanceOperationCompleted
        End If
        ' Returns immediately; the outcome arrives only through
        ' ControlledNetworkUpdateRadioInheritanceCompleted.
        Me.InvokeAsync("ControlledNetworkUpdateRadioInheritance", New Object() {level, entityName, productType, state}, Me.ControlledNetworkUpdateRadioInheritanceOperationCompleted, userState)
    End Sub

    Private Sub OnControlledNetworkUpdateRadioInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateRadioInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' As with the other updates, only Error, Cancelled and UserState are passed on.
            RaiseEvent ControlledNetworkUpdateRadioInheritanceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetRadioInheritan" & _
        "ce", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetRadioInheritance(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByRef fromLevel As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByRef parentName As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' fromLevel and parentName are output-only: their incoming values are not put in the
        ' request, which carries just level, entityName and productType.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetRadioInheritance", New Object() {level, entityName, productType})
        ' Values come back by position. For a response whose state, fromLevel and parentName
        ' elements hold S, L and P, results is {S, L, P}, so index 1 goes to fromLevel and index 2
        ' to parentName before index 0 is returned.
        fromLevel = CType(results(1), ControlledNetworkLevel)
        ' parentName is declared as a nullable element, so a nil value in the response is assigned
        ' here as Nothing.
        parentName = CType(results(2), String)
        Return CType(results(0), EnabledDisabled)
    End Function

    '''<remarks/>
    Public Function BeginControlledNetworkGetRadioInheritance(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the three inputs are sent; the ByRef outputs are supplied later, by
        ' EndControlledNetworkGetRadioInheritance.
        Return Me.BeginInvoke("ControlledNetworkGetRadioInheritance", New Object() {level, entityName, productType}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndControlledNetworkGetRadioInheritance(ByVal asyncResult As System.IAsyncResult, ByRef fromLevel As ControlledNetworkLevel, ByRef parentName As String) As EnabledDisabled
        ' Uses the same positional unpacking as the blocking read, so these indexes must stay in
        ' step with it. A failure is thrown here before fromLevel and parentName are assigned, so
        ' they keep their incoming values.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fromLevel = CType(results(1), ControlledNetworkLevel)
        parentName = CType(results(2), String)
        Return CType(results(0), EnabledDisabled)
    End Function

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal productType As ControlledNetworkProductType)
        ' Passes Nothing as userState; all three results still reach the Completed event.
        Me.ControlledNetworkGetRadioInheritanceAsync(level, entityName, productType, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetRadioInheritanceAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal productType As ControlledNetworkProductType, ByVal userState As Object)
        If (Me.ControlledNetworkGetRadioInheritanceOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetRadioInheritanceOperationCompleted = AddressOf Me.OnControlledNetworkGetRadioInheritanceOperationCompleted
        End If
        ' An event handler has no ByRef parameters, so fromLevel and parentName can come back only
        ' inside the event arguments.
        Me.InvokeAsync("ControlledNetworkGetRadioInheritance", New Object() {level, entityName, productType}, Me.ControlledNetworkGetRadioInheritanceOperationCompleted, userState)
    End Sub

    Private Sub OnControlledNetworkGetRadioInheritanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetRadioInheritanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole results array, with fromLevel and parentName at indexes 1 and 2, is handed
            ' to the typed arguments.
            RaiseEvent ControlledNetworkGetRadioInheritanceCompleted(Me, New ControlledNetworkGetRadioInheritanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkUpdateSensor", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ControlledNetworkUpdateSensor(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, ByVal discoveryMode As SensorDiscoveryMode, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal serverIPAddress As String, ByVal serverID As Integer, ByVal networkDetector As EnabledDisabled)
        ' Six values are sent in this order. serverIPAddress is a nullable element, so Nothing
        ' goes out as nil, while serverID and networkDetector are always sent as value types.
        Me.Invoke("ControlledNetworkUpdateSensor", New Object() {level, entityName, discoveryMode, serverIPAddress, serverID, networkDetector})
    End Sub

    '''<remarks/>
    Public Function BeginControlledNetworkUpdateSensor(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal discoveryMode As SensorDiscoveryMode, ByVal serverIPAddress As String, ByVal serverID As Integer, ByVal networkDetector As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Must list the six values in the same order as ControlledNetworkUpdateSensor, since the
        ' request is built from that method's metadata.
        Return Me.BeginInvoke("ControlledNetworkUpdateSensor", New Object() {level, entityName, discoveryMode, serverIPAddress, serverID, networkDetector}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Sub EndControlledNetworkUpdateSensor(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the sensor update; nothing else is returned.
        Me.EndInvoke(asyncResult)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSensorAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal discoveryMode As SensorDiscoveryMode, ByVal serverIPAddress As String, ByVal serverID As Integer, ByVal networkDetector As EnabledDisabled)
        ' Forwards to the full overload with Nothing as userState.
        Me.ControlledNetworkUpdateSensorAsync(level, entityName, discoveryMode, serverIPAddress, serverID, networkDetector, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkUpdateSensorAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal discoveryMode As SensorDiscoveryMode, ByVal serverIPAddress As String, ByVal serverID As Integer, ByVal networkDetector As EnabledDisabled, ByVal userState As Object)
        If (Me.ControlledNetworkUpdateSensorOperationCompleted Is Nothing) Then
            Me.ControlledNetworkUpdateSensorOperationCompleted = AddressOf Me.OnControlledNetworkUpdateSensorOperationCompleted
        End If
        ' Returns immediately; completion is reported through
        ' ControlledNetworkUpdateSensorCompleted on the synchronization context captured at this
        ' call.
        Me.InvokeAsync("ControlledNetworkUpdateSensor", New Object() {level, entityName, discoveryMode, serverIPAddress, serverID, networkDetector}, Me.ControlledNetworkUpdateSensorOperationCompleted, userState)
    End Sub

    Private Sub OnControlledNetworkUpdateSensorOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkUpdateSensorCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The sensor update returns no values, so only the outcome and the caller's state are
            ' passed on.
            RaiseEvent ControlledNetworkUpdateSensorCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ControlledNetworkGetSensor", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ControlledNetworkGetSensor(ByVal level As ControlledNetworkLevel, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByVal entityName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> ByRef serverIPAddress As String, ByRef serverID As Integer, ByRef networkDetector As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("discoveryMode")> SensorDiscoveryMode
        ' Only level and entityName are sent; the three ByRef parameters are written from the
        ' response and their incoming values are ignored.
        Dim results() As Object = Me.Invoke("ControlledNetworkGetSensor", New Object() {level, entityName})
        ' Index mapping is fixed by response order: discoveryMode at 0, serverIPAddress at 1,
        ' serverID at 2 and networkDetector at 3. For results {M, A, 5, E}, the caller gets A, 5
        ' and E in the ByRef parameters and M as the return value.
        serverIPAddress = CType(results(1), String)
        serverID = CType(results(2), Integer)
        networkDetector = CType(results(3), EnabledDisabled)
        Return CType(results(0), SensorDiscoveryMode)
    End Function

    '''<remarks/>
    Public Function BeginControlledNetworkGetSensor(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form takes no output parameters; they are produced by
        ' EndControlledNetworkGetSensor from the same results array.
        Return Me.BeginInvoke("ControlledNetworkGetSensor", New Object() {level, entityName}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndControlledNetworkGetSensor(ByVal asyncResult As System.IAsyncResult, ByRef serverIPAddress As String, ByRef serverID As Integer, ByRef networkDetector As EnabledDisabled) As SensorDiscoveryMode
        ' Must receive the IAsyncResult from BeginControlledNetworkGetSensor. Any failure is
        ' thrown here before the outputs are assigned, so the ByRef arguments keep their incoming
        ' values.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        serverIPAddress = CType(results(1), String)
        serverID = CType(results(2), Integer)
        networkDetector = CType(results(3), EnabledDisabled)
        Return CType(results(0), SensorDiscoveryMode)
    End Function

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSensorAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String)
        ' Forwards with Nothing as userState; the four sensor values are reported only through the
        ' Completed event.
        Me.ControlledNetworkGetSensorAsync(level, entityName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ControlledNetworkGetSensorAsync(ByVal level As ControlledNetworkLevel, ByVal entityName As String, ByVal userState As Object)
        If (Me.ControlledNetworkGetSensorOperationCompleted Is Nothing) Then
            Me.ControlledNetworkGetSensorOperationCompleted = AddressOf Me.OnControlledNetworkGetSensorOperationCompleted
        End If
        ' The request array holds just the two inputs; the outputs cannot be passed here because
        ' this overload has no ByRef parameters.
        Me.InvokeAsync("ControlledNetworkGetSensor", New Object() {level, entityName}, Me.ControlledNetworkGetSensorOperationCompleted, userState)
    End Sub

    Private Sub OnControlledNetworkGetSensorOperationCompleted(ByVal arg As Object)
        If (Not (Me.ControlledNetworkGetSensorCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' All four response values reach the typed event arguments as one array, in the same
            ' index order the blocking read uses.
            RaiseEvent ControlledNetworkGetSensorCompleted(Me, New ControlledNetworkGetSensorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
End Class
