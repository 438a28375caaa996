' Client-side SOAP operations that read, add and delete rows of sflow receiver, sampler and
' counter tables, delete the agent tables, and send an EnabledDisabled value to
' UpdateSflowGlobalTable. Each operation is exposed in three calling styles built on
' SoapHttpClientProtocol. The blocking form boxes its inputs into an object array in declaration
' order, passes it to Invoke and unpacks the returned array. The Begin/End pair does the same
' through BeginInvoke and EndInvoke. The Async form calls InvokeAsync with a per-instance
' SendOrPostCallback field, created on first use, whose handler raises the operation's Completed
' event. All three styles name the operation by the string of the attributed blocking method, so
' that method's SOAP action, namespaces and XML settings govern every style.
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
    ''' Completion delegate for GetSflowCounterTableRowAsync. It stays Nothing until the first
    ''' asynchronous call of that operation, then points at
    ''' OnGetSflowCounterTableRowOperationCompleted for the life of this instance. Each
    ''' SendOrPostCallback field below follows the same pattern for its own operation.
    ''' </summary>
    Private GetSflowCounterTableRowOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSflowSamplingTableRowOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Serves DeleteAgentTablesAsync; its handler raises a plain AsyncCompletedEventArgs because
    ''' the operation returns nothing.
    ''' </summary>
    Private DeleteAgentTablesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteSflowSamplerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteSflowCounterOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Serves DeleteSflowRecevierAsync; the field's spelling matches the operation name string used
    ''' throughout that group.
    ''' </summary>
    Private DeleteSflowRecevierOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddSflowReceiverTableRowOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddSflowCounterTableRowOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddSflowSamplingTableRowOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSflowGlobalTableOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSflowCounterTableRow", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSflowCounterTableRow(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByRef Interval As UInt32) As <System.Xml.Serialization.XmlElementAttribute("Receiver")> UInt32
        ' Invoke serializes DataSource then Instance as child elements of a wrapped literal
        ' request and blocks until the response arrives. A failed call throws, with a SOAP fault
        ' surfacing as SoapException. The returned array holds the return value first, then each
        ' ByRef output in declaration order.
        Dim results() As Object = Me.Invoke("GetSflowCounterTableRow", New Object() {DataSource, Instance})
        ' Slot 1 holds Interval because slot 0 is taken by the return value.
        Interval = CType(results(1),UInt32)
        ' The return value travels under the element name Receiver, set by the XmlElementAttribute
        ' on the return type. For example, a response carrying Receiver 3 and Interval 30 makes
        ' this function return 3 and sets Interval to 30.
        Return CType(results(0),UInt32)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSflowCounterTableRow(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and sends only the two inputs; Interval is
        ' recovered later through EndGetSflowCounterTableRow. The string must match the blocking
        ' method's name, since that method's attributes describe the message.
        Return Me.BeginInvoke("GetSflowCounterTableRow", New Object() {DataSource, Instance}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSflowCounterTableRow(ByVal asyncResult As System.IAsyncResult, ByRef Interval As UInt32) As UInt32
        ' EndInvoke waits if the call is still running and rethrows any failure from it.
        ' asyncResult must be the value returned by BeginGetSflowCounterTableRow on this same
        ' instance.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same slot layout as the blocking call: Interval at 1, Receiver at 0.
        Interval = CType(results(1),UInt32)
        Return CType(results(0),UInt32)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSflowCounterTableRowAsync(ByVal DataSource As UInt32, ByVal Instance As UInt32)
        ' Passing Nothing as userState means overlapping calls cannot be told apart by the
        ' UserState in their completion event args.
        Me.GetSflowCounterTableRowAsync(DataSource, Instance, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSflowCounterTableRowAsync(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal userState As Object)
        ' The delegate is created once and reused for later calls. If two threads race here, both
        ' store an equivalent delegate to the same method, so the outcome is unchanged.
        If (Me.GetSflowCounterTableRowOperationCompleted Is Nothing) Then
            Me.GetSflowCounterTableRowOperationCompleted = AddressOf Me.OnGetSflowCounterTableRowOperationCompleted
        End If
        ' InvokeAsync returns at once. When the call ends, the framework posts the callback
        ' through the synchronization context captured at this point, so in a UI application the
        ' Completed event is raised on the thread that started the call.
        Me.InvokeAsync("GetSflowCounterTableRow", New Object() {DataSource, Instance}, Me.GetSflowCounterTableRowOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous call ends. arg is the framework's InvokeCompletedEventArgs,
    ''' carrying the results array, any error, the cancellation flag and the caller's userState.
    ''' </summary>
    Private Sub OnGetSflowCounterTableRowOperationCompleted(ByVal arg As Object)
        ' GetSflowCounterTableRowCompletedEvent is the hidden backing delegate that VB creates for
        ' the GetSflowCounterTableRowCompleted event. When no handler is attached, the completion,
        ' including any error, is discarded without notice.
        If (Not (Me.GetSflowCounterTableRowCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full results array is passed on unchanged, with Receiver in slot 0 and Interval
            ' in slot 1, together with error, cancellation and userState.
            RaiseEvent GetSflowCounterTableRowCompleted(Me, New GetSflowCounterTableRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSflowSamplingTableRow", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSflowSamplingTableRow(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByRef PacketSamplingRate As UInt32, ByRef HeaderSize As UInt32) As <System.Xml.Serialization.XmlElementAttribute("Receiver")> UInt32
        ' The response yields three values: results(0) is the Receiver element, followed by
        ' PacketSamplingRate and HeaderSize in their ByRef declaration order.
        Dim results() As Object = Me.Invoke("GetSflowSamplingTableRow", New Object() {DataSource, Instance})
        ' Both outputs are UInt32, so swapping these two slot indexes would exchange the values
        ' without any error.
        PacketSamplingRate = CType(results(1),UInt32)
        HeaderSize = CType(results(2),UInt32)
        ' For example, a response of Receiver 1, PacketSamplingRate 512 and HeaderSize 128 returns
        ' 1 and sets the two ByRef arguments to 512 and 128.
        Return CType(results(0),UInt32)
    End Function
    
    '''<remarks/>
    Public Function BeginGetSflowSamplingTableRow(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only DataSource and Instance are sent; both outputs are read back in
        ' EndGetSflowSamplingTableRow.
        Return Me.BeginInvoke("GetSflowSamplingTableRow", New Object() {DataSource, Instance}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetSflowSamplingTableRow(ByVal asyncResult As System.IAsyncResult, ByRef PacketSamplingRate As UInt32, ByRef HeaderSize As UInt32) As UInt32
        ' Blocks until the call begun by BeginGetSflowSamplingTableRow finishes, and rethrows its
        ' failure if any.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        PacketSamplingRate = CType(results(1),UInt32)
        HeaderSize = CType(results(2),UInt32)
        Return CType(results(0),UInt32)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSflowSamplingTableRowAsync(ByVal DataSource As UInt32, ByVal Instance As UInt32)
        ' Delegates to the userState overload with Nothing, so completions of overlapping calls
        ' share the same UserState.
        Me.GetSflowSamplingTableRowAsync(DataSource, Instance, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSflowSamplingTableRowAsync(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal userState As Object)
        ' Creates the completion delegate on first use only; later calls reuse the stored one.
        If (Me.GetSflowSamplingTableRowOperationCompleted Is Nothing) Then
            Me.GetSflowSamplingTableRowOperationCompleted = AddressOf Me.OnGetSflowSamplingTableRowOperationCompleted
        End If
        ' Returns immediately; results reach callers only through the
        ' GetSflowSamplingTableRowCompleted event.
        Me.InvokeAsync("GetSflowSamplingTableRow", New Object() {DataSource, Instance}, Me.GetSflowSamplingTableRowOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSflowSamplingTableRowOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the results and any error of this call are dropped.
        If (Not (Me.GetSflowSamplingTableRowCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The results array has three entries here, Receiver, PacketSamplingRate and
            ' HeaderSize. It is handed whole to GetSflowSamplingTableRowCompletedEventArgs.
            RaiseEvent GetSflowSamplingTableRowCompleted(Me, New GetSflowSamplingTableRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAgentTables", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAgentTables()
        ' New Object(-1) {} is a zero-length array, since an upper bound of -1 gives no elements.
        ' The request body is therefore just the wrapper element. Whatever Invoke returns is
        ' ignored because this is a Sub, but failures still throw.
        Me.Invoke("DeleteAgentTables", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAgentTables(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same empty parameter array as the blocking form, with callback and asyncState
        ' returned through the IAsyncResult.
        Return Me.BeginInvoke("DeleteAgentTables", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAgentTables(ByVal asyncResult As System.IAsyncResult)
        ' Called only to finish the call and surface errors. Without it, a failure of
        ' BeginDeleteAgentTables is never observed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAgentTablesAsync()
        ' Shortcut overload that supplies Nothing as userState.
        Me.DeleteAgentTablesAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAgentTablesAsync(ByVal userState As Object)
        If (Me.DeleteAgentTablesOperationCompleted Is Nothing) Then
            Me.DeleteAgentTablesOperationCompleted = AddressOf Me.OnDeleteAgentTablesOperationCompleted
        End If
        ' Uses the lazily created delegate so the completion reaches
        ' OnDeleteAgentTablesOperationCompleted.
        Me.InvokeAsync("DeleteAgentTables", New Object(-1) {}, Me.DeleteAgentTablesOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAgentTablesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAgentTablesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' AsyncCompletedEventArgs carries only Error, Cancelled and UserState, because the
            ' operation returns no values.
            RaiseEvent DeleteAgentTablesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteSflowSampler", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteSflowSampler(ByVal DataSource As UInt32, ByVal Instance As UInt32)
        ' Sends DataSource and Instance in that order. Nothing comes back, so success is signalled
        ' only by the absence of an exception.
        Me.Invoke("DeleteSflowSampler", New Object() {DataSource, Instance})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteSflowSampler(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two inputs as the blocking form. Completion is observed through callback or by
        ' calling EndDeleteSflowSampler.
        Return Me.BeginInvoke("DeleteSflowSampler", New Object() {DataSource, Instance}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteSflowSampler(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the call started by BeginDeleteSflowSampler.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSflowSamplerAsync(ByVal DataSource As UInt32, ByVal Instance As UInt32)
        Me.DeleteSflowSamplerAsync(DataSource, Instance, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSflowSamplerAsync(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal userState As Object)
        ' Creates the completion delegate on the first DeleteSflowSamplerAsync call and keeps it
        ' for the instance's lifetime.
        If (Me.DeleteSflowSamplerOperationCompleted Is Nothing) Then
            Me.DeleteSflowSamplerOperationCompleted = AddressOf Me.OnDeleteSflowSamplerOperationCompleted
        End If
        Me.InvokeAsync("DeleteSflowSampler", New Object() {DataSource, Instance}, Me.DeleteSflowSamplerOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteSflowSamplerOperationCompleted(ByVal arg As Object)
        ' A missing handler means errors from the asynchronous delete go unreported.
        If (Not (Me.DeleteSflowSamplerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteSflowSamplerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteSflowCounter", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteSflowCounter(ByVal DataSource As UInt32, ByVal Instance As UInt32)
        ' Same two-key shape as DeleteSflowSampler, but it targets the DeleteSflowCounter
        ' operation, so the operation name string alone selects the row type.
        Me.Invoke("DeleteSflowCounter", New Object() {DataSource, Instance})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteSflowCounter(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The parameter array order must mirror the blocking signature, because the message layout
        ' is taken from the attributed DeleteSflowCounter method.
        Return Me.BeginInvoke("DeleteSflowCounter", New Object() {DataSource, Instance}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteSflowCounter(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSflowCounterAsync(ByVal DataSource As UInt32, ByVal Instance As UInt32)
        Me.DeleteSflowCounterAsync(DataSource, Instance, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSflowCounterAsync(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal userState As Object)
        ' Lazily binds the completion delegate for DeleteSflowCounterAsync.
        If (Me.DeleteSflowCounterOperationCompleted Is Nothing) Then
            Me.DeleteSflowCounterOperationCompleted = AddressOf Me.OnDeleteSflowCounterOperationCompleted
        End If
        Me.InvokeAsync("DeleteSflowCounter", New Object() {DataSource, Instance}, Me.DeleteSflowCounterOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteSflowCounterOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteSflowCounterCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No results are forwarded; only error, cancellation and userState reach handlers.
            RaiseEvent DeleteSflowCounterCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteSflowRecevier", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteSflowRecevier(ByVal Index As UInt32)
        ' Unlike the sampler and counter deletes, this call identifies its row by a single Index
        ' value.
        Me.Invoke("DeleteSflowRecevier", New Object() {Index})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteSflowRecevier(ByVal Index As UInt32, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends Index alone; the result carries nothing but success or failure, read in
        ' EndDeleteSflowRecevier.
        Return Me.BeginInvoke("DeleteSflowRecevier", New Object() {Index}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteSflowRecevier(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSflowRecevierAsync(ByVal Index As UInt32)
        Me.DeleteSflowRecevierAsync(Index, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteSflowRecevierAsync(ByVal Index As UInt32, ByVal userState As Object)
        ' Same lazy delegate setup as the other Async methods, keyed to the Recevier spelling.
        If (Me.DeleteSflowRecevierOperationCompleted Is Nothing) Then
            Me.DeleteSflowRecevierOperationCompleted = AddressOf Me.OnDeleteSflowRecevierOperationCompleted
        End If
        Me.InvokeAsync("DeleteSflowRecevier", New Object() {Index}, Me.DeleteSflowRecevierOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteSflowRecevierOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteSflowRecevierCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised through the captured context with no result values.
            RaiseEvent DeleteSflowRecevierCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddSflowReceiverTableRow", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddSflowReceiverTableRow(ByVal Index As UInt32, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Owner As String, ByVal TimeOut As UInt32, ByVal MaximumDatagramSize As UInt32, ByVal RcvrAddressType As UInt32, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal RcvrAddress As String, ByVal Port As UInt32, ByVal DatagramVersion As UInt32, ByVal CompatibilityMode As UInt32)
        ' The nine values are sent in this fixed order as child elements. Owner and RcvrAddress
        ' carry IsNullable:=true, so a Nothing string is written as an element marked xsi:nil
        ' rather than being left out of the request.
        Me.Invoke("AddSflowReceiverTableRow", New Object() {Index, Owner, TimeOut, MaximumDatagramSize, RcvrAddressType, RcvrAddress, Port, DatagramVersion, CompatibilityMode})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddSflowReceiverTableRow(ByVal Index As UInt32, ByVal Owner As String, ByVal TimeOut As UInt32, ByVal MaximumDatagramSize As UInt32, ByVal RcvrAddressType As UInt32, ByVal RcvrAddress As String, ByVal Port As UInt32, ByVal DatagramVersion As UInt32, ByVal CompatibilityMode As UInt32, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' These parameters lack the IsNullable attributes, but the message is still built from the
        ' attributed AddSflowReceiverTableRow method, because the Invoke family locates operation
        ' metadata by this name string.
        Return Me.BeginInvoke("AddSflowReceiverTableRow", New Object() {Index, Owner, TimeOut, MaximumDatagramSize, RcvrAddressType, RcvrAddress, Port, DatagramVersion, CompatibilityMode}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddSflowReceiverTableRow(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSflowReceiverTableRowAsync(ByVal Index As UInt32, ByVal Owner As String, ByVal TimeOut As UInt32, ByVal MaximumDatagramSize As UInt32, ByVal RcvrAddressType As UInt32, ByVal RcvrAddress As String, ByVal Port As UInt32, ByVal DatagramVersion As UInt32, ByVal CompatibilityMode As UInt32)
        ' Forwards all nine values unchanged, adding Nothing as userState.
        Me.AddSflowReceiverTableRowAsync(Index, Owner, TimeOut, MaximumDatagramSize, RcvrAddressType, RcvrAddress, Port, DatagramVersion, CompatibilityMode, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSflowReceiverTableRowAsync(ByVal Index As UInt32, ByVal Owner As String, ByVal TimeOut As UInt32, ByVal MaximumDatagramSize As UInt32, ByVal RcvrAddressType As UInt32, ByVal RcvrAddress As String, ByVal Port As UInt32, ByVal DatagramVersion As UInt32, ByVal CompatibilityMode As UInt32, ByVal userState As Object)
        If (Me.AddSflowReceiverTableRowOperationCompleted Is Nothing) Then
            Me.AddSflowReceiverTableRowOperationCompleted = AddressOf Me.OnAddSflowReceiverTableRowOperationCompleted
        End If
        ' The array must keep the same nine-value order as the blocking call. Moving an entry
        ' would send it under another element, without any type error for the many UInt32 fields.
        Me.InvokeAsync("AddSflowReceiverTableRow", New Object() {Index, Owner, TimeOut, MaximumDatagramSize, RcvrAddressType, RcvrAddress, Port, DatagramVersion, CompatibilityMode}, Me.AddSflowReceiverTableRowOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddSflowReceiverTableRowOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddSflowReceiverTableRowCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The handler receives only error, cancellation and userState, because adding a row
            ' returns nothing.
            RaiseEvent AddSflowReceiverTableRowCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddSflowCounterTableRow", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddSflowCounterTableRow(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal Receiver As UInt32, ByVal Interval As UInt32)
        ' Four UInt32 values are sent in the order DataSource, Instance, Receiver, Interval. Since
        ' all share one type, swapping arguments at a call site compiles but sends them under the
        ' wrong element names.
        Me.Invoke("AddSflowCounterTableRow", New Object() {DataSource, Instance, Receiver, Interval})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddSflowCounterTableRow(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal Receiver As UInt32, ByVal Interval As UInt32, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same four-value array as the blocking form; EndAddSflowCounterTableRow is needed to
        ' observe failure.
        Return Me.BeginInvoke("AddSflowCounterTableRow", New Object() {DataSource, Instance, Receiver, Interval}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddSflowCounterTableRow(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSflowCounterTableRowAsync(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal Receiver As UInt32, ByVal Interval As UInt32)
        Me.AddSflowCounterTableRowAsync(DataSource, Instance, Receiver, Interval, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSflowCounterTableRowAsync(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal Receiver As UInt32, ByVal Interval As UInt32, ByVal userState As Object)
        ' Binds OnAddSflowCounterTableRowOperationCompleted once per instance.
        If (Me.AddSflowCounterTableRowOperationCompleted Is Nothing) Then
            Me.AddSflowCounterTableRowOperationCompleted = AddressOf Me.OnAddSflowCounterTableRowOperationCompleted
        End If
        Me.InvokeAsync("AddSflowCounterTableRow", New Object() {DataSource, Instance, Receiver, Interval}, Me.AddSflowCounterTableRowOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddSflowCounterTableRowOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddSflowCounterTableRowCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Completion with no results; check Error in the event args to learn whether the row
            ' was added.
            RaiseEvent AddSflowCounterTableRowCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddSflowSamplingTableRow", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddSflowSamplingTableRow(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal Receiver As UInt32, ByVal PacketSamplingRate As UInt32, ByVal HeaderSize As UInt32)
        ' Five UInt32 values in the order DataSource, Instance, Receiver, PacketSamplingRate,
        ' HeaderSize. These mirror the three values that GetSflowSamplingTableRow returns plus its
        ' two keys.
        Me.Invoke("AddSflowSamplingTableRow", New Object() {DataSource, Instance, Receiver, PacketSamplingRate, HeaderSize})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddSflowSamplingTableRow(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal Receiver As UInt32, ByVal PacketSamplingRate As UInt32, ByVal HeaderSize As UInt32, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same five-value order as the blocking form; the operation is named by string, so the
        ' array layout must match.
        Return Me.BeginInvoke("AddSflowSamplingTableRow", New Object() {DataSource, Instance, Receiver, PacketSamplingRate, HeaderSize}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddSflowSamplingTableRow(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSflowSamplingTableRowAsync(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal Receiver As UInt32, ByVal PacketSamplingRate As UInt32, ByVal HeaderSize As UInt32)
        Me.AddSflowSamplingTableRowAsync(DataSource, Instance, Receiver, PacketSamplingRate, HeaderSize, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddSflowSamplingTableRowAsync(ByVal DataSource As UInt32, ByVal Instance As UInt32, ByVal Receiver As UInt32, ByVal PacketSamplingRate As UInt32, ByVal HeaderSize As UInt32, ByVal userState As Object)
        ' Creates the completion delegate on first use for AddSflowSamplingTableRowAsync.
        If (Me.AddSflowSamplingTableRowOperationCompleted Is Nothing) Then
            Me.AddSflowSamplingTableRowOperationCompleted = AddressOf Me.OnAddSflowSamplingTableRowOperationCompleted
        End If
        Me.InvokeAsync("AddSflowSamplingTableRow", New Object() {DataSource, Instance, Receiver, PacketSamplingRate, HeaderSize}, Me.AddSflowSamplingTableRowOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddSflowSamplingTableRowOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddSflowSamplingTableRowCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised without results, matching the Sub signature of the blocking call.
            RaiseEvent AddSflowSamplingTableRowCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSflowGlobalTable", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSflowGlobalTable(ByVal Enabled As EnabledDisabled)
        ' Enabled is the only value sent. It is serialized by XmlSerializer according to the
        ' EnabledDisabled type's own XML mapping.
        Me.Invoke("UpdateSflowGlobalTable", New Object() {Enabled})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateSflowGlobalTable(ByVal Enabled As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts UpdateSflowGlobalTable without blocking; completion is read through
        ' EndUpdateSflowGlobalTable.
        Return Me.BeginInvoke("UpdateSflowGlobalTable", New Object() {Enabled}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateSflowGlobalTable(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure of the update started by BeginUpdateSflowGlobalTable.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSflowGlobalTableAsync(ByVal Enabled As EnabledDisabled)
        Me.UpdateSflowGlobalTableAsync(Enabled, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSflowGlobalTableAsync(ByVal Enabled As EnabledDisabled, ByVal userState As Object)
        ' Lazily binds the completion delegate for UpdateSflowGlobalTableAsync, as for the other
        ' operations.
        If (Me.UpdateSflowGlobalTableOperationCompleted Is Nothing) Then
            Me.UpdateSflowGlobalTableOperationCompleted = AddressOf Me.OnUpdateSflowGlobalTableOperationCompleted
        End If
        Me.InvokeAsync("UpdateSflowGlobalTable", New Object() {Enabled}, Me.UpdateSflowGlobalTableOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSflowGlobalTableOperationCompleted(ByVal arg As Object)
        ' With no handler attached to UpdateSflowGlobalTableCompleted, the outcome of the
        ' asynchronous update is discarded.
        If (Not (Me.UpdateSflowGlobalTableCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes error, cancellation and userState only, since the update returns no value.
            RaiseEvent UpdateSflowGlobalTableCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
