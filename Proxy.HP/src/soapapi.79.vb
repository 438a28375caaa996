' Client calls for a SOAP service that manages remote log destinations, returns local log filter
' settings and sets a backup period, each sent as a wrapped document/literal message through the
' SoapHttpClientProtocol base class. Most operations come in three forms that share one operation
' name string: a blocking call through Invoke, a Begin/End pair over BeginInvoke and EndInvoke,
' and an event-based Async method. The Async method passes a cached SendOrPostCallback to
' InvokeAsync, and a private handler raises the matching Completed event. Replies arrive as an
' Object array with the return value in slot 0 and the ByRef outputs after it in declaration
' order. Each request array must list values in the same order as the parameters of the method
' that carries the operation's SOAP attribute.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion callback for GetLocalLogAsync, left Nothing until the first event-based call and
    ''' reused after that. InvokeAsync calls it when the exchange ends, so that
    ''' OnGetLocalLogOperationCompleted can raise the event.
    ''' </summary>
    Private GetLocalLogOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback that leads to OnAddRemoteLogOperationCompleted. It stays Nothing until
    ''' AddRemoteLogAsync first runs.
    ''' </summary>
    Private AddRemoteLogOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback that leads to OnUpdateRemoteLogOperationCompleted. It is kept apart from the
    ''' others so each operation's completions reach only its own handler.
    ''' </summary>
    Private UpdateRemoteLogOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback that leads to OnDeleteRemoteLogOperationCompleted. It is set by the first
    ''' DeleteRemoteLogAsync call.
    ''' </summary>
    Private DeleteRemoteLogOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback that leads to OnDeleteAllRemoteLogsOperationCompleted. It is set by the
    ''' first DeleteAllRemoteLogsAsync call.
    ''' </summary>
    Private DeleteAllRemoteLogsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback that leads to OnGetRemoteLogOperationCompleted. It is set by the first
    ''' GetRemoteLogAsync call.
    ''' </summary>
    Private GetRemoteLogOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback that leads to OnGetRemoteLogListOperationCompleted. It is set by the first
    ''' GetRemoteLogListAsync call.
    ''' </summary>
    Private GetRemoteLogListOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Function EndGetLocalLog(ByVal asyncResult As System.IAsyncResult, ByRef messageFilterState As EnabledDisabled, ByRef notMessageState As EnabledDisabled, ByRef message As String, ByRef severityFilterState As EnabledDisabled, ByRef notSeverityState As EnabledDisabled, ByRef severity As MessageSeverity, ByRef processFilterState As EnabledDisabled, ByRef notProcessState As EnabledDisabled, ByRef process As String) As BooleanOperator
        ' EndInvoke waits for the call if it hasn't finished yet and rethrows any failure of the
        ' exchange. The asyncResult must come from BeginInvoke on this same instance. The reply
        ' array has ten slots: the operator in slot 0 and nine outputs in slots 1 to 9.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Slot indices follow the order of the operation's outputs, not the order of these
        ' assignments. If an output is added or moved in the service description, each later index
        ' shifts by one.
        messageFilterState = CType(results(1),EnabledDisabled)
        notMessageState = CType(results(2),EnabledDisabled)
        message = CType(results(3),String)
        severityFilterState = CType(results(4),EnabledDisabled)
        notSeverityState = CType(results(5),EnabledDisabled)
        severity = CType(results(6),MessageSeverity)
        processFilterState = CType(results(7),EnabledDisabled)
        notProcessState = CType(results(8),EnabledDisabled)
        process = CType(results(9),String)
        ' The return value sits in slot 0 ahead of all outputs, so it is read last here only by
        ' choice; its index must stay 0.
        Return CType(results(0),BooleanOperator)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetLocalLogAsync()
        ' Forwards with Nothing as userState, so the completion event's UserState is Nothing and
        ' overlapping calls can't be told apart by it.
        Me.GetLocalLogAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetLocalLogAsync(ByVal userState As Object)
        ' The delegate is built once and stored, so later calls reuse it instead of creating a new
        ' one each time.
        If (Me.GetLocalLogOperationCompleted Is Nothing) Then
            Me.GetLocalLogOperationCompleted = AddressOf Me.OnGetLocalLogOperationCompleted
        End If
        ' New Object(-1) {} is a zero-length array, since this operation takes no parameters.
        ' InvokeAsync returns at once. When the exchange ends, it calls the cached callback with
        ' an InvokeCompletedEventArgs that carries results, error, the cancel flag and the
        ' userState given here.
        Me.InvokeAsync("GetLocalLog", New Object(-1) {}, Me.GetLocalLogOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalLogOperationCompleted(ByVal arg As Object)
        ' GetLocalLogCompletedEvent is the hidden backing field Visual Basic creates for the
        ' GetLocalLogCompleted event. Testing it for Nothing skips building event arguments when
        ' no handler is attached.
        If (Not (Me.GetLocalLogCompletedEvent) Is Nothing) Then
            ' The cast holds because InvokeAsync hands its callback an InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array goes unparsed into GetLocalLogCompletedEventArgs, together
            ' with Error and Cancelled. A subscriber should check Error before it reads any
            ' results.
            RaiseEvent GetLocalLogCompleted(Me, New GetLocalLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddRemoteLog", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddRemoteLog(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal host As String, ByVal port As Integer, ByVal protocol As Protocol, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal prefix As String, ByVal facility As MessageFacility, ByVal source As MessageSource, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal process As String)
        ' Invoke looks up the SOAP metadata by this name, so the string must match this method's
        ' name. The Begin and Async forms pass the same string and rely on the attributes here.
        ' The 18 values are serialized by position, from name first to process last. Invoke blocks
        ' until the reply arrives and throws on a SOAP fault or transport error.
        Me.Invoke("AddRemoteLog", New Object() {name, state, host, port, protocol, prefix, facility, source, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddRemoteLog(ByVal name As String, ByVal state As EnabledDisabled, ByVal host As String, ByVal port As Integer, ByVal protocol As Protocol, ByVal prefix As String, ByVal facility As MessageFacility, ByVal source As MessageSource, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns before the reply arrives. The callback runs on completion, and EndAddRemoteLog
        ' must then receive the returned IAsyncResult to finish the call. This argument list
        ' copies the one in AddRemoteLog and has to change along with it.
        Return Me.BeginInvoke("AddRemoteLog", New Object() {name, state, host, port, protocol, prefix, facility, source, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddRemoteLog(ByVal asyncResult As System.IAsyncResult)
        ' The operation returns nothing, so the result array is dropped. The EndInvoke call still
        ' matters because it surfaces a failed call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddRemoteLogAsync(ByVal name As String, ByVal state As EnabledDisabled, ByVal host As String, ByVal port As Integer, ByVal protocol As Protocol, ByVal prefix As String, ByVal facility As MessageFacility, ByVal source As MessageSource, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String)
        ' Passes Nothing as userState, so any change to the parameter list must be made in both
        ' overloads.
        Me.AddRemoteLogAsync(name, state, host, port, protocol, prefix, facility, source, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddRemoteLogAsync(ByVal name As String, ByVal state As EnabledDisabled, ByVal host As String, ByVal port As Integer, ByVal protocol As Protocol, ByVal prefix As String, ByVal facility As MessageFacility, ByVal source As MessageSource, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String, ByVal userState As Object)
        ' The same lazily built, reused delegate as for GetLocalLog, kept in this operation's own
        ' field.
        If (Me.AddRemoteLogOperationCompleted Is Nothing) Then
            Me.AddRemoteLogOperationCompleted = AddressOf Me.OnAddRemoteLogOperationCompleted
        End If
        ' Uses the same positional array as the blocking call. Completion goes through the cached
        ' delegate to OnAddRemoteLogOperationCompleted.
        Me.InvokeAsync("AddRemoteLog", New Object() {name, state, host, port, protocol, prefix, facility, source, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process}, Me.AddRemoteLogOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddRemoteLogOperationCompleted(ByVal arg As Object)
        ' The backing field of AddRemoteLogCompleted is Nothing while no handler is attached, and
        ' then no event is raised.
        If (Not (Me.AddRemoteLogCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation has no results, so plain AsyncCompletedEventArgs carrying only Error,
            ' Cancelled and UserState is enough. Subscribers must check Error to learn whether the
            ' add went through.
            RaiseEvent AddRemoteLogCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateRemoteLog", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateRemoteLog(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldProfileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newProfileName As String, ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal host As String, ByVal port As Integer, ByVal protocol As Protocol, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal prefix As String, ByVal facility As MessageFacility, ByVal source As MessageSource, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal process As String)
        ' Compared with AddRemoteLog, the single name becomes oldProfileName and newProfileName,
        ' giving 19 positional values. The remaining 17 keep the same order: state, host, port and
        ' so on through process.
        Me.Invoke("UpdateRemoteLog", New Object() {oldProfileName, newProfileName, state, host, port, protocol, prefix, facility, source, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateRemoteLog(ByVal oldProfileName As String, ByVal newProfileName As String, ByVal state As EnabledDisabled, ByVal host As String, ByVal port As Integer, ByVal protocol As Protocol, ByVal prefix As String, ByVal facility As MessageFacility, ByVal source As MessageSource, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The values must be listed in the same order as UpdateRemoteLog's parameters, because the
        ' shared operation name makes the request use that method's layout.
        Return Me.BeginInvoke("UpdateRemoteLog", New Object() {oldProfileName, newProfileName, state, host, port, protocol, prefix, facility, source, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateRemoteLog(ByVal asyncResult As System.IAsyncResult)
        ' Finishes the call and rethrows its failure; there is no result to hand back.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRemoteLogAsync(ByVal oldProfileName As String, ByVal newProfileName As String, ByVal state As EnabledDisabled, ByVal host As String, ByVal port As Integer, ByVal protocol As Protocol, ByVal prefix As String, ByVal facility As MessageFacility, ByVal source As MessageSource, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String)
        ' Passes Nothing as userState, so the completion event can't tell this call apart from
        ' other updates.
        Me.UpdateRemoteLogAsync(oldProfileName, newProfileName, state, host, port, protocol, prefix, facility, source, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateRemoteLogAsync(ByVal oldProfileName As String, ByVal newProfileName As String, ByVal state As EnabledDisabled, ByVal host As String, ByVal port As Integer, ByVal protocol As Protocol, ByVal prefix As String, ByVal facility As MessageFacility, ByVal source As MessageSource, ByVal filterOperator As BooleanOperator, ByVal messageFilterState As EnabledDisabled, ByVal notMessageState As EnabledDisabled, ByVal message As String, ByVal severityFilterState As EnabledDisabled, ByVal notSeverityState As EnabledDisabled, ByVal severity As MessageSeverity, ByVal processFilterState As EnabledDisabled, ByVal notProcessState As EnabledDisabled, ByVal process As String, ByVal userState As Object)
        ' The delegate is created on first use and reused by every later update.
        If (Me.UpdateRemoteLogOperationCompleted Is Nothing) Then
            Me.UpdateRemoteLogOperationCompleted = AddressOf Me.OnUpdateRemoteLogOperationCompleted
        End If
        ' The same 19-value positional array as the blocking call, followed by the cached callback
        ' and the caller's userState.
        Me.InvokeAsync("UpdateRemoteLog", New Object() {oldProfileName, newProfileName, state, host, port, protocol, prefix, facility, source, filterOperator, messageFilterState, notMessageState, message, severityFilterState, notSeverityState, severity, processFilterState, notProcessState, process}, Me.UpdateRemoteLogOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateRemoteLogOperationCompleted(ByVal arg As Object)
        ' No handler attached means nothing is raised and the outcome, including any error, goes
        ' unreported.
        If (Not (Me.UpdateRemoteLogCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation has no results, so only Error, Cancelled and UserState reach
            ' subscribers.
            RaiseEvent UpdateRemoteLogCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteRemoteLog", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteRemoteLog(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String)
        ' A single nullable string. Because of IsNullable on the parameter, Nothing is sent as a
        ' nil name element instead of being left out.
        Me.Invoke("DeleteRemoteLog", New Object() {name})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteRemoteLog(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only name is sent. EndDeleteRemoteLog must later receive the returned IAsyncResult.
        Return Me.BeginInvoke("DeleteRemoteLog", New Object() {name}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteRemoteLog(ByVal asyncResult As System.IAsyncResult)
        ' Nothing to return, but a failed delete is rethrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteRemoteLogAsync(ByVal name As String)
        ' Forwards with Nothing as userState.
        Me.DeleteRemoteLogAsync(name, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteRemoteLogAsync(ByVal name As String, ByVal userState As Object)
        ' The delegate is built on first use and kept for later deletes.
        If (Me.DeleteRemoteLogOperationCompleted Is Nothing) Then
            Me.DeleteRemoteLogOperationCompleted = AddressOf Me.OnDeleteRemoteLogOperationCompleted
        End If
        ' The one-element array carries name, in the same position as in the blocking call.
        Me.InvokeAsync("DeleteRemoteLog", New Object() {name}, Me.DeleteRemoteLogOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteRemoteLogOperationCompleted(ByVal arg As Object)
        ' The event is raised only while a handler is attached.
        If (Not (Me.DeleteRemoteLogCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation has no results, so plain AsyncCompletedEventArgs carries the outcome.
            RaiseEvent DeleteRemoteLogCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllRemoteLogs", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllRemoteLogs()
        ' The operation takes and returns nothing, so the request body is an empty argument array.
        ' The Begin and Async forms send the same empty array.
        Me.Invoke("DeleteAllRemoteLogs", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllRemoteLogs(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Empty argument list. EndDeleteAllRemoteLogs finishes the call.
        Return Me.BeginInvoke("DeleteAllRemoteLogs", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllRemoteLogs(ByVal asyncResult As System.IAsyncResult)
        ' Surfaces a failure of the call; there is no result.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllRemoteLogsAsync()
        ' Forwards with Nothing as userState.
        Me.DeleteAllRemoteLogsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllRemoteLogsAsync(ByVal userState As Object)
        ' The delegate is built on first use and kept for later calls.
        If (Me.DeleteAllRemoteLogsOperationCompleted Is Nothing) Then
            Me.DeleteAllRemoteLogsOperationCompleted = AddressOf Me.OnDeleteAllRemoteLogsOperationCompleted
        End If
        ' Zero-length argument array, as in the blocking call.
        Me.InvokeAsync("DeleteAllRemoteLogs", New Object(-1) {}, Me.DeleteAllRemoteLogsOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllRemoteLogsOperationCompleted(ByVal arg As Object)
        ' The event is raised only while a handler is attached.
        If (Not (Me.DeleteAllRemoteLogsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation has no results, so only Error, Cancelled and UserState reach
            ' subscribers.
            RaiseEvent DeleteAllRemoteLogsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRemoteLog", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRemoteLog(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal name As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef host As String, ByRef port As Integer, ByRef protocol As Protocol, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef prefix As String, ByRef facility As MessageFacility, ByRef source As MessageSource, ByRef filterOperator As BooleanOperator, ByRef messageFilterState As EnabledDisabled, ByRef notMessageState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef message As String, ByRef severityFilterState As EnabledDisabled, ByRef notSeverityState As EnabledDisabled, ByRef severity As MessageSeverity, ByRef processFilterState As EnabledDisabled, ByRef notProcessState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef process As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' Only name is sent. The ByRef parameters are outputs whose incoming values are never
        ' sent. The reply has 17 slots: slot 0 is the element named state, taken from the
        ' attribute on the return type, and slots 1 to 16 are the outputs from host to process.
        Dim results() As Object = Me.Invoke("GetRemoteLog", New Object() {name})
        host = CType(results(1),String)
        ' CType unboxes the Integer that the deserializer produced for the port element.
        port = CType(results(2),Integer)
        protocol = CType(results(3),Protocol)
        prefix = CType(results(4),String)
        facility = CType(results(5),MessageFacility)
        source = CType(results(6),MessageSource)
        filterOperator = CType(results(7),BooleanOperator)
        messageFilterState = CType(results(8),EnabledDisabled)
        notMessageState = CType(results(9),EnabledDisabled)
        message = CType(results(10),String)
        severityFilterState = CType(results(11),EnabledDisabled)
        notSeverityState = CType(results(12),EnabledDisabled)
        severity = CType(results(13),MessageSeverity)
        processFilterState = CType(results(14),EnabledDisabled)
        notProcessState = CType(results(15),EnabledDisabled)
        process = CType(results(16),String)
        ' Slot 0 holds the state element, which is returned as the function value while everything
        ' else goes out through the ByRef parameters.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetRemoteLog(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only name goes out. The outputs come back through EndGetRemoteLog.
        Return Me.BeginInvoke("GetRemoteLog", New Object() {name}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRemoteLog(ByVal asyncResult As System.IAsyncResult, ByRef host As String, ByRef port As Integer, ByRef protocol As Protocol, ByRef prefix As String, ByRef facility As MessageFacility, ByRef source As MessageSource, ByRef filterOperator As BooleanOperator, ByRef messageFilterState As EnabledDisabled, ByRef notMessageState As EnabledDisabled, ByRef message As String, ByRef severityFilterState As EnabledDisabled, ByRef notSeverityState As EnabledDisabled, ByRef severity As MessageSeverity, ByRef processFilterState As EnabledDisabled, ByRef notProcessState As EnabledDisabled, ByRef process As String) As EnabledDisabled
        ' Same 17-slot layout as GetRemoteLog: slot 0 is state, and slots 1 to 16 run from host to
        ' process. If the operation's outputs change, the indices here and there must change
        ' together.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        host = CType(results(1),String)
        port = CType(results(2),Integer)
        protocol = CType(results(3),Protocol)
        prefix = CType(results(4),String)
        facility = CType(results(5),MessageFacility)
        source = CType(results(6),MessageSource)
        filterOperator = CType(results(7),BooleanOperator)
        messageFilterState = CType(results(8),EnabledDisabled)
        notMessageState = CType(results(9),EnabledDisabled)
        message = CType(results(10),String)
        severityFilterState = CType(results(11),EnabledDisabled)
        notSeverityState = CType(results(12),EnabledDisabled)
        severity = CType(results(13),MessageSeverity)
        processFilterState = CType(results(14),EnabledDisabled)
        notProcessState = CType(results(15),EnabledDisabled)
        process = CType(results(16),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRemoteLogAsync(ByVal name As String)
        ' Forwards with Nothing as userState.
        Me.GetRemoteLogAsync(name, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRemoteLogAsync(ByVal name As String, ByVal userState As Object)
        ' The delegate is built on first use and kept for later lookups.
        If (Me.GetRemoteLogOperationCompleted Is Nothing) Then
            Me.GetRemoteLogOperationCompleted = AddressOf Me.OnGetRemoteLogOperationCompleted
        End If
        ' Sends the one-element name array. The outputs reach subscribers only inside the
        ' completion event's Results.
        Me.InvokeAsync("GetRemoteLog", New Object() {name}, Me.GetRemoteLogOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRemoteLogOperationCompleted(ByVal arg As Object)
        ' The event is raised only while a handler is attached.
        If (Not (Me.GetRemoteLogCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' GetRemoteLogCompletedEventArgs receives the raw 17-slot Results array, laid out as
            ' in GetRemoteLog.
            RaiseEvent GetRemoteLogCompleted(Me, New GetRemoteLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetRemoteLogList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRemoteLogList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetRemoteLogListResponseResult()
        ' The reply wraps the entries in a result element with one item element per entry, as the
        ' attributes on the return type state. Slot 0 holds the whole deserialized array.
        Dim results() As Object = Me.Invoke("GetRemoteLogList", New Object(-1) {})
        Return CType(results(0),GetRemoteLogListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetRemoteLogList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Empty argument list. EndGetRemoteLogList finishes the call.
        Return Me.BeginInvoke("GetRemoteLogList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetRemoteLogList(ByVal asyncResult As System.IAsyncResult) As GetRemoteLogListResponseResult()
        ' The array of entries sits in slot 0, as in the blocking call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetRemoteLogListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRemoteLogListAsync()
        ' Forwards with Nothing as userState.
        Me.GetRemoteLogListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRemoteLogListAsync(ByVal userState As Object)
        ' The delegate is built on first use and kept for later list requests.
        If (Me.GetRemoteLogListOperationCompleted Is Nothing) Then
            Me.GetRemoteLogListOperationCompleted = AddressOf Me.OnGetRemoteLogListOperationCompleted
        End If
        ' Zero-length argument array, as in the blocking call.
        Me.InvokeAsync("GetRemoteLogList", New Object(-1) {}, Me.GetRemoteLogListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRemoteLogListOperationCompleted(ByVal arg As Object)
        ' The event is raised only while a handler is attached.
        If (Not (Me.GetRemoteLogListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array, with the entry array in slot 0, goes to
            ' GetRemoteLogListCompletedEventArgs.
            RaiseEvent GetRemoteLogListCompleted(Me, New GetRemoteLogListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdatePersistentInformationBackupPeriod", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePersistentInformationBackupPeriod(ByVal period As Integer)
        ' period is sent as a single integer element. No unit or range is checked on this side, so
        ' any Integer, including zero or a negative value, reaches the service.
        Me.Invoke("UpdatePersistentInformationBackupPeriod", New Object() {period})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdatePersistentInformationBackupPeriod(ByVal period As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the single period value. EndUpdatePersistentInformationBackupPeriod finishes the
        ' call.
        Return Me.BeginInvoke("UpdatePersistentInformationBackupPeriod", New Object() {period}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdatePersistentInformationBackupPeriod(ByVal asyncResult As System.IAsyncResult)
        ' There is nothing to return, but a failed update is rethrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePersistentInformationBackupPeriodAsync(ByVal period As Integer)
        ' Forwards to the overload that takes a userState, passing Nothing.
        Me.UpdatePersistentInformationBackupPeriodAsync(period, Nothing)
    End Sub
    
End Class
