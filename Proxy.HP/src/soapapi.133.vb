' Exposes sFlow and LLDP operations of a remote SOAP service as methods on a
' SoapHttpClientProtocol client. Most operations appear as a blocking method that calls Invoke, a
' Begin/End pair built on IAsyncResult, and an event-based Async method. The Async method routes
' completion through a private handler that raises the matching Completed event. Arguments are
' packed in order into an object array, which the base class serializes as literal, wrapped
' document-style XML. Getters take their single value from index 0 of the array that comes back,
' and each event-based operation creates its completion delegate once, stores it in a field and
' reuses it.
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
    ''' The SOAP action and both namespaces must match the service contract exactly. With Literal
    ''' use and Wrapped style, the parameters become child elements of a wrapper element named after
    ''' the operation. Renaming the parameter therefore changes the element name sent on the wire.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSflow", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSflow(ByVal state As EnabledDisabled)
        ' Invoke blocks until the response arrives and finds this method's metadata by the name
        ' string, so the string must match the method name. The returned array is discarded
        ' because the operation returns nothing. A SOAP fault is thrown as an exception.
        Me.Invoke("UpdateSflow", New Object() {state})
    End Sub
    
    ''' <summary>
    ''' Returns at once, without waiting for the reply. The callback fires when the exchange
    ''' finishes, and the caller must still pass the returned IAsyncResult to EndUpdateSflow to
    ''' finish the call and see any error.
    ''' </summary>
    Public Function BeginUpdateSflow(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSflow", New Object() {state}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke waits if the call has not finished yet, and any failure from the exchange is
    ''' thrown here rather than in the Begin method.
    ''' </summary>
    Public Sub EndUpdateSflow(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards Nothing as the user state, so handlers of the completed event receive Nothing in
    ''' UserState and cannot tell concurrent calls apart by it.
    ''' </summary>
    Public Overloads Sub UpdateSflowAsync(ByVal state As EnabledDisabled)
        Me.UpdateSflowAsync(state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSflowAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The completion delegate is created only on the first async call, and later calls reuse
        ' the same instance stored in the field.
        If (Me.UpdateSflowOperationCompleted Is Nothing) Then
            Me.UpdateSflowOperationCompleted = AddressOf Me.OnUpdateSflowOperationCompleted
        End If
        ' InvokeAsync returns immediately. Completion is posted through the synchronization
        ' context captured when the call started, so with a UI context the handler runs on that
        ' thread.
        Me.InvokeAsync("UpdateSflow", New Object() {state}, Me.UpdateSflowOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSflowOperationCompleted(ByVal arg As Object)
        ' The test reads the event's hidden backing field, which Visual Basic names with a
        ' Completed plus Event suffix. When nobody has subscribed, the outcome is dropped,
        ' including any error.
        If (Not (Me.UpdateSflowCompletedEvent) Is Nothing) Then
            ' The base class hands the completion as an untyped argument. It carries the error,
            ' the cancellation flag, the user state and the result array.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The plain AsyncCompletedEventArgs is used because this operation has no result to
            ' pass on, only the error, cancellation and user state.
            RaiseEvent UpdateSflowCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Five unsigned integers are sent as child elements named after the parameters, in the order
    ''' they are declared.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSflowSamplingTable", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSflowSamplingTable(ByVal DataSource As UInteger, ByVal Instance As UInteger, ByVal Receiver As UInteger, ByVal PacketSamplingRate As UInteger, ByVal HeaderSize As UInteger)
        ' The array order must match the parameter order. For example, arguments 1, 1, 2, 256, 128
        ' are sent as DataSource 1, Instance 1, Receiver 2, PacketSamplingRate 256 and HeaderSize
        ' 128. Swapping two entries silently changes which field each value lands in.
        Me.Invoke("UpdateSflowSamplingTable", New Object() {DataSource, Instance, Receiver, PacketSamplingRate, HeaderSize})
    End Sub
    
    ''' <summary>
    ''' The asynchronous counterpart takes the same five values, followed by the callback and an
    ''' opaque state object that comes back through IAsyncResult.AsyncState.
    ''' </summary>
    Public Function BeginUpdateSflowSamplingTable(ByVal DataSource As UInteger, ByVal Instance As UInteger, ByVal Receiver As UInteger, ByVal PacketSamplingRate As UInteger, ByVal HeaderSize As UInteger, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSflowSamplingTable", New Object() {DataSource, Instance, Receiver, PacketSamplingRate, HeaderSize}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must be called once per Begin call to finish the exchange. It rethrows any fault raised
    ''' during the call.
    ''' </summary>
    Public Sub EndUpdateSflowSamplingTable(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSflowSamplingTableAsync(ByVal DataSource As UInteger, ByVal Instance As UInteger, ByVal Receiver As UInteger, ByVal PacketSamplingRate As UInteger, ByVal HeaderSize As UInteger)
        ' This overload supplies Nothing as userState and forwards to the full overload, which
        ' sets up the completion delegate.
        Me.UpdateSflowSamplingTableAsync(DataSource, Instance, Receiver, PacketSamplingRate, HeaderSize, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSflowSamplingTableAsync(ByVal DataSource As UInteger, ByVal Instance As UInteger, ByVal Receiver As UInteger, ByVal PacketSamplingRate As UInteger, ByVal HeaderSize As UInteger, ByVal userState As Object)
        ' The completion delegate is built only once, on the first use of this overload.
        If (Me.UpdateSflowSamplingTableOperationCompleted Is Nothing) Then
            Me.UpdateSflowSamplingTableOperationCompleted = AddressOf Me.OnUpdateSflowSamplingTableOperationCompleted
        End If
        ' The same five-value array is built here as in the blocking call, so the order rule
        ' applies to all three call styles alike.
        Me.InvokeAsync("UpdateSflowSamplingTable", New Object() {DataSource, Instance, Receiver, PacketSamplingRate, HeaderSize}, Me.UpdateSflowSamplingTableOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSflowSamplingTableOperationCompleted(ByVal arg As Object)
        ' A completion with no subscriber is ignored, so callers relying on this overload must
        ' attach a handler to the completed event before calling it.
        If (Not (Me.UpdateSflowSamplingTableCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSflowSamplingTableCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Four unsigned integers, ending with Interval, are sent in a wrapped literal message under
    ''' the same namespace as the other operations.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSflowCounterTable", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSflowCounterTable(ByVal DataSource As UInteger, ByVal Instance As UInteger, ByVal Receiver As UInteger, ByVal Interval As UInteger)
        ' The values are packed in declaration order, DataSource, Instance, Receiver, Interval,
        ' and the empty reply is discarded.
        Me.Invoke("UpdateSflowCounterTable", New Object() {DataSource, Instance, Receiver, Interval})
    End Sub
    
    Public Function BeginUpdateSflowCounterTable(ByVal DataSource As UInteger, ByVal Instance As UInteger, ByVal Receiver As UInteger, ByVal Interval As UInteger, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the request without blocking, and the caller must finish it with
        ' EndUpdateSflowCounterTable.
        Return Me.BeginInvoke("UpdateSflowCounterTable", New Object() {DataSource, Instance, Receiver, Interval}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSflowCounterTable(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSflowCounterTableAsync(ByVal DataSource As UInteger, ByVal Instance As UInteger, ByVal Receiver As UInteger, ByVal Interval As UInteger)
        ' Forwards with Nothing as the user state.
        Me.UpdateSflowCounterTableAsync(DataSource, Instance, Receiver, Interval, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSflowCounterTableAsync(ByVal DataSource As UInteger, ByVal Instance As UInteger, ByVal Receiver As UInteger, ByVal Interval As UInteger, ByVal userState As Object)
        If (Me.UpdateSflowCounterTableOperationCompleted Is Nothing) Then
            Me.UpdateSflowCounterTableOperationCompleted = AddressOf Me.OnUpdateSflowCounterTableOperationCompleted
        End If
        ' The field holds the delegate that calls the private handler below. That handler turns
        ' the base-class completion into the public event.
        Me.InvokeAsync("UpdateSflowCounterTable", New Object() {DataSource, Instance, Receiver, Interval}, Me.UpdateSflowCounterTableOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSflowCounterTableOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when no handler is attached, so errors from this path go unseen.
        If (Not (Me.UpdateSflowCounterTableCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSflowCounterTableCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Owner and Address are marked nullable. A Nothing string is therefore sent as an element
    ''' marked xsi:nil rather than left out of the message. The other seven parameters are unsigned
    ''' integers that always hold a value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSflowReceiverTable", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSflowReceiverTable(ByVal Index As UInteger, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Owner As String, ByVal Timeout As UInteger, ByVal MaximumDatagramSize As UInteger, ByVal AddressType As UInteger, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Address As String, ByVal Port As UInteger, ByVal DatagramVersion As UInteger, ByVal CompatibilityMode As UInteger)
        ' Nine values are sent in a fixed order, with the two strings in second and sixth
        ' position. Any reordering here breaks the match with the element names.
        Me.Invoke("UpdateSflowReceiverTable", New Object() {Index, Owner, Timeout, MaximumDatagramSize, AddressType, Address, Port, DatagramVersion, CompatibilityMode})
    End Sub
    
    ''' <summary>
    ''' This signature has no nullable attributes, but serialization metadata is looked up by the
    ''' operation name from the blocking method. A Nothing Owner or Address is therefore encoded the
    ''' same way here.
    ''' </summary>
    Public Function BeginUpdateSflowReceiverTable(ByVal Index As UInteger, ByVal Owner As String, ByVal Timeout As UInteger, ByVal MaximumDatagramSize As UInteger, ByVal AddressType As UInteger, ByVal Address As String, ByVal Port As UInteger, ByVal DatagramVersion As UInteger, ByVal CompatibilityMode As UInteger, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSflowReceiverTable", New Object() {Index, Owner, Timeout, MaximumDatagramSize, AddressType, Address, Port, DatagramVersion, CompatibilityMode}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSflowReceiverTable(ByVal asyncResult As System.IAsyncResult)
        ' Completes the Begin call started above and rethrows any fault. The operation returns no
        ' data.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSflowReceiverTableAsync(ByVal Index As UInteger, ByVal Owner As String, ByVal Timeout As UInteger, ByVal MaximumDatagramSize As UInteger, ByVal AddressType As UInteger, ByVal Address As String, ByVal Port As UInteger, ByVal DatagramVersion As UInteger, ByVal CompatibilityMode As UInteger)
        ' The short overload adds Nothing as the user state and otherwise passes all nine values
        ' unchanged.
        Me.UpdateSflowReceiverTableAsync(Index, Owner, Timeout, MaximumDatagramSize, AddressType, Address, Port, DatagramVersion, CompatibilityMode, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSflowReceiverTableAsync(ByVal Index As UInteger, ByVal Owner As String, ByVal Timeout As UInteger, ByVal MaximumDatagramSize As UInteger, ByVal AddressType As UInteger, ByVal Address As String, ByVal Port As UInteger, ByVal DatagramVersion As UInteger, ByVal CompatibilityMode As UInteger, ByVal userState As Object)
        If (Me.UpdateSflowReceiverTableOperationCompleted Is Nothing) Then
            Me.UpdateSflowReceiverTableOperationCompleted = AddressOf Me.OnUpdateSflowReceiverTableOperationCompleted
        End If
        ' Uses the same argument order as the blocking call, with the stored delegate for
        ' completion.
        Me.InvokeAsync("UpdateSflowReceiverTable", New Object() {Index, Owner, Timeout, MaximumDatagramSize, AddressType, Address, Port, DatagramVersion, CompatibilityMode}, Me.UpdateSflowReceiverTableOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSflowReceiverTableOperationCompleted(ByVal arg As Object)
        ' When no subscriber is attached, the completion is discarded.
        If (Not (Me.UpdateSflowReceiverTableCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSflowReceiverTableCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends two unsigned integers, the local data source first and the global one second.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddSflowGlobalIndexTableRow", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddSflowGlobalIndexTableRow(ByVal LocalDataSource As UInteger, ByVal GlobalDataSource As UInteger)
        ' The reply carries no values, so only a thrown fault shows that the service rejected the
        ' row.
        Me.Invoke("AddSflowGlobalIndexTableRow", New Object() {LocalDataSource, GlobalDataSource})
    End Sub
    
    Public Function BeginAddSflowGlobalIndexTableRow(ByVal LocalDataSource As UInteger, ByVal GlobalDataSource As UInteger, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin call needs a matching EndAddSflowGlobalIndexTableRow to finish the exchange
        ' and surface errors.
        Return Me.BeginInvoke("AddSflowGlobalIndexTableRow", New Object() {LocalDataSource, GlobalDataSource}, callback, asyncState)
    End Function
    
    Public Sub EndAddSflowGlobalIndexTableRow(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub AddSflowGlobalIndexTableRowAsync(ByVal LocalDataSource As UInteger, ByVal GlobalDataSource As UInteger)
        Me.AddSflowGlobalIndexTableRowAsync(LocalDataSource, GlobalDataSource, Nothing)
    End Sub
    
    Public Overloads Sub AddSflowGlobalIndexTableRowAsync(ByVal LocalDataSource As UInteger, ByVal GlobalDataSource As UInteger, ByVal userState As Object)
        ' The delegate is created once and reused on later calls.
        If (Me.AddSflowGlobalIndexTableRowOperationCompleted Is Nothing) Then
            Me.AddSflowGlobalIndexTableRowOperationCompleted = AddressOf Me.OnAddSflowGlobalIndexTableRowOperationCompleted
        End If
        Me.InvokeAsync("AddSflowGlobalIndexTableRow", New Object() {LocalDataSource, GlobalDataSource}, Me.AddSflowGlobalIndexTableRowOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddSflowGlobalIndexTableRowOperationCompleted(ByVal arg As Object)
        ' The handler raises the event only when someone has subscribed.
        If (Not (Me.AddSflowGlobalIndexTableRowCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddSflowGlobalIndexTableRowCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes a single unsigned index as the only element in the request wrapper.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteSflowGlobalIndex", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteSflowGlobalIndex(ByVal Index As UInteger)
        ' The one-element array maps directly to the Index element, and the empty reply is
        ' ignored.
        Me.Invoke("DeleteSflowGlobalIndex", New Object() {Index})
    End Sub
    
    Public Function BeginDeleteSflowGlobalIndex(ByVal Index As UInteger, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the delete request without waiting for the reply.
        Return Me.BeginInvoke("DeleteSflowGlobalIndex", New Object() {Index}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteSflowGlobalIndex(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteSflowGlobalIndexAsync(ByVal Index As UInteger)
        Me.DeleteSflowGlobalIndexAsync(Index, Nothing)
    End Sub
    
    Public Overloads Sub DeleteSflowGlobalIndexAsync(ByVal Index As UInteger, ByVal userState As Object)
        ' The completion delegate is created lazily, as for the other operations.
        If (Me.DeleteSflowGlobalIndexOperationCompleted Is Nothing) Then
            Me.DeleteSflowGlobalIndexOperationCompleted = AddressOf Me.OnDeleteSflowGlobalIndexOperationCompleted
        End If
        Me.InvokeAsync("DeleteSflowGlobalIndex", New Object() {Index}, Me.DeleteSflowGlobalIndexOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteSflowGlobalIndexOperationCompleted(ByVal arg As Object)
        ' With no subscriber, nothing is raised and any error is lost.
        If (Not (Me.DeleteSflowGlobalIndexCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteSflowGlobalIndexCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The state uses the EnabledDisabled type, which the serializer writes as the text of the
    ''' chosen member.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPProcessState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPProcessState(ByVal state As EnabledDisabled)
        ' Sends the single state value and waits for an empty reply.
        Me.Invoke("UpdateLLDPProcessState", New Object() {state})
    End Sub
    
    Public Function BeginUpdateLLDPProcessState(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The result must be passed to EndUpdateLLDPProcessState to finish the call.
        Return Me.BeginInvoke("UpdateLLDPProcessState", New Object() {state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPProcessState(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPProcessStateAsync(ByVal state As EnabledDisabled)
        Me.UpdateLLDPProcessStateAsync(state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLLDPProcessStateAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The completion delegate is built on the first call only.
        If (Me.UpdateLLDPProcessStateOperationCompleted Is Nothing) Then
            Me.UpdateLLDPProcessStateOperationCompleted = AddressOf Me.OnUpdateLLDPProcessStateOperationCompleted
        End If
        Me.InvokeAsync("UpdateLLDPProcessState", New Object() {state}, Me.UpdateLLDPProcessStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLLDPProcessStateOperationCompleted(ByVal arg As Object)
        ' Raises the completed event only for attached handlers.
        If (Not (Me.UpdateLLDPProcessStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPProcessStateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A read with no inputs. The XmlElement attribute on the return type makes the serializer
    ''' expect the reply value in an element named state.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPProcessState", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLLDPProcessState() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' New Object(-1) {} is a zero-length array, because an upper bound of -1 gives no
        ' elements, so the request carries an empty wrapper element.
        Dim results() As Object = Me.Invoke("GetLLDPProcessState", New Object(-1) {})
        ' The response array holds the deserialized reply values in order. Index 0 is the state,
        ' which CType unboxes to the enumeration.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetLLDPProcessState(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLLDPProcessState", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetLLDPProcessState(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' EndInvoke returns the same result array as Invoke, or throws if the call failed, so
        ' index 0 is read only after a successful call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetLLDPProcessStateAsync()
        Me.GetLLDPProcessStateAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetLLDPProcessStateAsync(ByVal userState As Object)
        ' The delegate is stored once and reused for later reads.
        If (Me.GetLLDPProcessStateOperationCompleted Is Nothing) Then
            Me.GetLLDPProcessStateOperationCompleted = AddressOf Me.OnGetLLDPProcessStateOperationCompleted
        End If
        ' Sends the same empty argument array as the blocking call.
        Me.InvokeAsync("GetLLDPProcessState", New Object(-1) {}, Me.GetLLDPProcessStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLLDPProcessStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLLDPProcessStateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, this passes the whole result array into a dedicated
            ' event-args type so that subscribers can reach the returned state.
            RaiseEvent GetLLDPProcessStateCompleted(Me, New GetLLDPProcessStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns a signed 32-bit integer read from an element named interval in the reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPRefreshInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLLDPRefreshInterval() As <System.Xml.Serialization.XmlElementAttribute("interval")> Integer
        ' Sends no arguments and collects the reply values into an array.
        Dim results() As Object = Me.Invoke("GetLLDPRefreshInterval", New Object(-1) {})
        ' CType converts the boxed first element to Integer. With Option Strict Off, this
        ' narrowing compiles without an explicit check.
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetLLDPRefreshInterval(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the read and returns at once. The value is obtained later through
        ' EndGetLLDPRefreshInterval.
        Return Me.BeginInvoke("GetLLDPRefreshInterval", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetLLDPRefreshInterval(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Blocks until the reply is in, then takes the interval from index 0 in the same way as
        ' the blocking getter.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetLLDPRefreshIntervalAsync()
        Me.GetLLDPRefreshIntervalAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetLLDPRefreshIntervalAsync(ByVal userState As Object)
        ' The completion delegate is created once per client instance.
        If (Me.GetLLDPRefreshIntervalOperationCompleted Is Nothing) Then
            Me.GetLLDPRefreshIntervalOperationCompleted = AddressOf Me.OnGetLLDPRefreshIntervalOperationCompleted
        End If
        Me.InvokeAsync("GetLLDPRefreshInterval", New Object(-1) {}, Me.GetLLDPRefreshIntervalOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLLDPRefreshIntervalOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLLDPRefreshIntervalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The full result array is forwarded so that the event args can expose the interval to
            ' handlers.
            RaiseEvent GetLLDPRefreshIntervalCompleted(Me, New GetLLDPRefreshIntervalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The parameter name interval becomes the request element name. The client does no range
    ''' check, so for example 30 is sent as the element text 30 and any validation happens on the
    ''' service.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLLDPRefreshInterval", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLLDPRefreshInterval(ByVal interval As Integer)
        ' The single Integer is boxed into the argument array, and the empty reply is discarded.
        Me.Invoke("UpdateLLDPRefreshInterval", New Object() {interval})
    End Sub
    
    Public Function BeginUpdateLLDPRefreshInterval(ByVal interval As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin call must be paired with EndUpdateLLDPRefreshInterval to finish the request.
        Return Me.BeginInvoke("UpdateLLDPRefreshInterval", New Object() {interval}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLLDPRefreshInterval(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLLDPRefreshIntervalAsync(ByVal interval As Integer)
        Me.UpdateLLDPRefreshIntervalAsync(interval, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLLDPRefreshIntervalAsync(ByVal interval As Integer, ByVal userState As Object)
        ' The delegate is set on the first call and reused afterwards.
        If (Me.UpdateLLDPRefreshIntervalOperationCompleted Is Nothing) Then
            Me.UpdateLLDPRefreshIntervalOperationCompleted = AddressOf Me.OnUpdateLLDPRefreshIntervalOperationCompleted
        End If
        Me.InvokeAsync("UpdateLLDPRefreshInterval", New Object() {interval}, Me.UpdateLLDPRefreshIntervalOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLLDPRefreshIntervalOperationCompleted(ByVal arg As Object)
        ' No event is raised without subscribers, so a failure on this path is not reported.
        If (Not (Me.UpdateLLDPRefreshIntervalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLLDPRefreshIntervalCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads an integer that the reply carries in an element named holdtime, and takes no inputs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLLDPHoldtimeMultiplier", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLLDPHoldtimeMultiplier() As <System.Xml.Serialization.XmlElementAttribute("holdtime")> Integer
        ' Like the other getters, it sends an empty argument array.
        Dim results() As Object = Me.Invoke("GetLLDPHoldtimeMultiplier", New Object(-1) {})
        ' Unboxes the first reply value to Integer.
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetLLDPHoldtimeMultiplier(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns immediately, and the holdtime value is read later through
        ' EndGetLLDPHoldtimeMultiplier.
        Return Me.BeginInvoke("GetLLDPHoldtimeMultiplier", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetLLDPHoldtimeMultiplier(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Waits for completion, or rethrows the call's failure, before the holdtime is taken from
        ' index 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetLLDPHoldtimeMultiplierAsync()
        ' Forwards Nothing as the user state, so completion handlers see no caller-supplied token
        ' for this call.
        Me.GetLLDPHoldtimeMultiplierAsync(Nothing)
    End Sub
    
End Class
