' Exposes remote SOAP operations that read and change payment-service settings and access-point
' authentication settings, and gives each operation the same set of entry points. A synchronous
' method calls Invoke and blocks until the reply arrives. A Begin/End pair wraps BeginInvoke and
' EndInvoke around an IAsyncResult. An Async overload pair calls InvokeAsync and later reports
' through a Completed event: each operation keeps one lazily created delegate field that points at
' a private handler, and that handler turns InvokeCompletedEventArgs into the event's arguments.
' Get operations unpack the response array by position, with element 0 holding the return value
' and later elements holding the ByRef outputs.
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
    ''' Completion handler that InvokeAsync calls when a GetAuthorizeNetPaymentService request ends;
    ''' it repackages the outcome, including the Results array, for event subscribers.
    ''' </summary>
    Private Sub OnGetAuthorizeNetPaymentServiceOperationCompleted(ByVal arg As Object)
        ' GetAuthorizeNetPaymentServiceCompletedEvent is the backing field VB creates for the
        ' event. When no handler is attached it is Nothing, nothing is raised, and the result and
        ' any error are dropped without notice.
        If (Not (Me.GetAuthorizeNetPaymentServiceCompletedEvent) Is Nothing) Then
            ' arg is typed Object only because of the callback's signature; the cast throws
            ' InvalidCastException if the handler is ever given anything other than the
            ' InvokeCompletedEventArgs that InvokeAsync supplies.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed through whole so the typed event arguments can expose the response
            ' values; failures arrive in Error and Cancelled instead of being thrown here.
            RaiseEvent GetAuthorizeNetPaymentServiceCompleted(Me, New GetAuthorizeNetPaymentServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The first argument is the SOAPAction header value. Wrapped with Literal use places the three
    ''' arguments as child elements of one wrapper element in the request namespace. IsNullable true
    ''' sends a Nothing string as an explicit nil element rather than omitting it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateWorldPayPaymentService", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateWorldPayPaymentService(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal paymentURL As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal installationID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal paymentResponsePassword As String)
        ' The array order must match the parameter order above; swapping paymentURL and
        ' installationID would send each value under the other's element name. Nothing is read
        ' back because the operation has no output parts, and a SOAP fault surfaces as an
        ' exception thrown from Invoke.
        Me.Invoke("UpdateWorldPayPaymentService", New Object() {paymentURL, installationID, paymentResponsePassword})
    End Sub
    
    ''' <summary>
    ''' Starts the same request without blocking. callback runs when the reply arrives, and
    ''' asyncState comes back as AsyncState on the returned IAsyncResult. These parameters carry no
    ''' XmlElement attributes; serialization follows the metadata of the synchronous method that
    ''' Invoke finds under the same name.
    ''' </summary>
    Public Function BeginUpdateWorldPayPaymentService(ByVal paymentURL As String, ByVal installationID As String, ByVal paymentResponsePassword As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateWorldPayPaymentService", New Object() {paymentURL, installationID, paymentResponsePassword}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Pass only the IAsyncResult from BeginUpdateWorldPayPaymentService. The call blocks if the
    ''' reply has not yet arrived and rethrows any fault or transport error the request produced.
    ''' </summary>
    Public Sub EndUpdateWorldPayPaymentService(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as userState, so a handler cannot tell overlapping calls made through this
    ''' overload apart by UserState.
    ''' </summary>
    Public Overloads Sub UpdateWorldPayPaymentServiceAsync(ByVal paymentURL As String, ByVal installationID As String, ByVal paymentResponsePassword As String)
        Me.UpdateWorldPayPaymentServiceAsync(paymentURL, installationID, paymentResponsePassword, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form: it returns at once and reports through
    ''' UpdateWorldPayPaymentServiceCompleted, carrying userState back to the subscriber.
    ''' </summary>
    Public Overloads Sub UpdateWorldPayPaymentServiceAsync(ByVal paymentURL As String, ByVal installationID As String, ByVal paymentResponsePassword As String, ByVal userState As Object)
        ' The delegate is built on the first call and stored in a field, so each later call on
        ' this instance reuses the same completion handler instead of allocating a new one.
        If (Me.UpdateWorldPayPaymentServiceOperationCompleted Is Nothing) Then
            Me.UpdateWorldPayPaymentServiceOperationCompleted = AddressOf Me.OnUpdateWorldPayPaymentServiceOperationCompleted
        End If
        ' InvokeAsync calls the stored delegate with InvokeCompletedEventArgs when the request
        ' finishes; userState is handed back unchanged as UserState.
        Me.InvokeAsync("UpdateWorldPayPaymentService", New Object() {paymentURL, installationID, paymentResponsePassword}, Me.UpdateWorldPayPaymentServiceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the update operation. It forwards only the outcome, because the
    ''' operation returns no values.
    ''' </summary>
    Private Sub OnUpdateWorldPayPaymentServiceOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWorldPayPaymentServiceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs is enough because there are no Results. A subscriber
            ' must check Error and Cancelled before treating the update as applied.
            RaiseEvent UpdateWorldPayPaymentServiceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends no request values and reads three back: the return value comes from the paymentURL
    ''' element, and the two ByRef arguments are filled from the remaining response elements.
    ''' Whatever the caller passes in those ByRef arguments is ignored and overwritten.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetWorldPayPaymentService", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorldPayPaymentService(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef installationID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef paymentResponsePassword As String) As <System.Xml.Serialization.XmlElementAttribute("paymentURL", IsNullable:=true)> String
        ' New Object(-1) {} is an empty array (its upper bound is -1), which matches an operation
        ' with no input parts.
        Dim results() As Object = Me.Invoke("GetWorldPayPaymentService", New Object(-1) {})
        ' results lists the response parts in order: 0 is paymentURL, 1 is installationID, 2 is
        ' paymentResponsePassword. A nil element leaves Nothing in its slot, and CType to String
        ' passes Nothing through unchanged.
        installationID = CType(results(1),String)
        paymentResponsePassword = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' The Begin form takes only callback and asyncState because the request is empty; the three
    ''' output values are collected later by EndGetWorldPayPaymentService.
    ''' </summary>
    Public Function BeginGetWorldPayPaymentService(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorldPayPaymentService", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the results with the same indexes as the synchronous method, so a change to the
    ''' response layout must be made in both places.
    ''' </summary>
    Public Function EndGetWorldPayPaymentService(ByVal asyncResult As System.IAsyncResult, ByRef installationID As String, ByRef paymentResponsePassword As String) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        installationID = CType(results(1),String)
        paymentResponsePassword = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetWorldPayPaymentServiceAsync()
        Me.GetWorldPayPaymentServiceAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based read: the three values reach the subscriber inside
    ''' GetWorldPayPaymentServiceCompletedEventArgs rather than through ByRef arguments.
    ''' </summary>
    Public Overloads Sub GetWorldPayPaymentServiceAsync(ByVal userState As Object)
        ' Lazily creates the shared completion delegate on first use, as the other Async methods
        ' do.
        If (Me.GetWorldPayPaymentServiceOperationCompleted Is Nothing) Then
            Me.GetWorldPayPaymentServiceOperationCompleted = AddressOf Me.OnGetWorldPayPaymentServiceOperationCompleted
        End If
        Me.InvokeAsync("GetWorldPayPaymentService", New Object(-1) {}, Me.GetWorldPayPaymentServiceOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWorldPayPaymentServiceOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWorldPayPaymentServiceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array goes into the typed arguments, and the subscriber reads the
            ' three values from it. Check Error first, because a failed call has no usable
            ' results.
            RaiseEvent GetWorldPayPaymentServiceCompleted(Me, New GetWorldPayPaymentServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends state and then authInterval as two elements in that order. The XmlSerializer writes
    ''' the EnabledDisabled value as its member name. authInterval has no IsNullable setting because
    ''' an Integer cannot be Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateControlledAPAuthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateControlledAPAuthentication(ByVal state As EnabledDisabled, ByVal authInterval As Integer)
        ' Both values are boxed into the Object array; the serializer relies on their positions
        ' matching the parameters of this method.
        Me.Invoke("UpdateControlledAPAuthentication", New Object() {state, authInterval})
    End Sub
    
    Public Function BeginUpdateControlledAPAuthentication(ByVal state As EnabledDisabled, ByVal authInterval As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form of the same request; the caller pairs it with
        ' EndUpdateControlledAPAuthentication to learn whether the call failed.
        Return Me.BeginInvoke("UpdateControlledAPAuthentication", New Object() {state, authInterval}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateControlledAPAuthentication(ByVal asyncResult As System.IAsyncResult)
        ' Returns nothing on success; a fault from the service is rethrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateControlledAPAuthenticationAsync(ByVal state As EnabledDisabled, ByVal authInterval As Integer)
        Me.UpdateControlledAPAuthenticationAsync(state, authInterval, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form; completion is reported through UpdateControlledAPAuthenticationCompleted.
    ''' </summary>
    Public Overloads Sub UpdateControlledAPAuthenticationAsync(ByVal state As EnabledDisabled, ByVal authInterval As Integer, ByVal userState As Object)
        ' Builds the completion delegate once per instance and reuses it afterwards.
        If (Me.UpdateControlledAPAuthenticationOperationCompleted Is Nothing) Then
            Me.UpdateControlledAPAuthenticationOperationCompleted = AddressOf Me.OnUpdateControlledAPAuthenticationOperationCompleted
        End If
        Me.InvokeAsync("UpdateControlledAPAuthentication", New Object() {state, authInterval}, Me.UpdateControlledAPAuthenticationOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateControlledAPAuthenticationOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateControlledAPAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No Results are forwarded, so a subscriber learns only whether the update failed or
            ' was cancelled.
            RaiseEvent UpdateControlledAPAuthenticationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the settings back: state is the return value and authInterval is filled through ByRef,
    ''' while the request itself is empty.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetControlledAPAuthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetControlledAPAuthentication(ByRef authInterval As Integer) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetControlledAPAuthentication", New Object(-1) {})
        ' CType to a value type turns Nothing into 0 instead of throwing, so an empty slot yields
        ' authInterval 0. A reply carrying 300 unboxes to 300.
        authInterval = CType(results(1),Integer)
        ' The same rule applies to the enum: Nothing becomes the member whose value is zero.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetControlledAPAuthentication(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetControlledAPAuthentication", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Uses the same index layout as GetControlledAPAuthentication: 0 is state and 1 is
    ''' authInterval.
    ''' </summary>
    Public Function EndGetControlledAPAuthentication(ByVal asyncResult As System.IAsyncResult, ByRef authInterval As Integer) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        authInterval = CType(results(1),Integer)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetControlledAPAuthenticationAsync()
        Me.GetControlledAPAuthenticationAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based read; the state and interval reach the subscriber inside
    ''' GetControlledAPAuthenticationCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub GetControlledAPAuthenticationAsync(ByVal userState As Object)
        If (Me.GetControlledAPAuthenticationOperationCompleted Is Nothing) Then
            Me.GetControlledAPAuthenticationOperationCompleted = AddressOf Me.OnGetControlledAPAuthenticationOperationCompleted
        End If
        Me.InvokeAsync("GetControlledAPAuthentication", New Object(-1) {}, Me.GetControlledAPAuthenticationOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetControlledAPAuthenticationOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetControlledAPAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed arguments wrap the whole Results array; check Error before reading them.
            RaiseEvent GetControlledAPAuthenticationCompleted(Me, New GetControlledAPAuthenticationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no inputs and returns no outputs. The only sign of failure is an exception from Invoke
    ''' or EndInvoke, or Error on the completed event.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteControlledAPAuthentication", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteControlledAPAuthentication()
        ' The empty array matches the empty request element; nothing from the reply is read.
        Me.Invoke("ExecuteControlledAPAuthentication", New Object(-1) {})
    End Sub
    
    Public Function BeginExecuteControlledAPAuthentication(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form; call EndExecuteControlledAPAuthentication with the returned
        ' IAsyncResult to observe a failure.
        Return Me.BeginInvoke("ExecuteControlledAPAuthentication", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndExecuteControlledAPAuthentication(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub ExecuteControlledAPAuthenticationAsync()
        Me.ExecuteControlledAPAuthenticationAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form of the same action, which reports through
    ''' ExecuteControlledAPAuthenticationCompleted.
    ''' </summary>
    Public Overloads Sub ExecuteControlledAPAuthenticationAsync(ByVal userState As Object)
        If (Me.ExecuteControlledAPAuthenticationOperationCompleted Is Nothing) Then
            Me.ExecuteControlledAPAuthenticationOperationCompleted = AddressOf Me.OnExecuteControlledAPAuthenticationOperationCompleted
        End If
        Me.InvokeAsync("ExecuteControlledAPAuthentication", New Object(-1) {}, Me.ExecuteControlledAPAuthenticationOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecuteControlledAPAuthenticationOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExecuteControlledAPAuthenticationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs, because the action returns no values.
            RaiseEvent ExecuteControlledAPAuthenticationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends state followed by fileLocation. A Nothing fileLocation goes out as a nil element, so
    ''' the request still contains both parts.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateControlledAPFileAuthenticationList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateControlledAPFileAuthenticationList(ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal fileLocation As String)
        ' The element order in this array must match the parameter order of the method.
        Me.Invoke("UpdateControlledAPFileAuthenticationList", New Object() {state, fileLocation})
    End Sub
    
    Public Function BeginUpdateControlledAPFileAuthenticationList(ByVal state As EnabledDisabled, ByVal fileLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form; its arguments are packed exactly as in the synchronous call.
        Return Me.BeginInvoke("UpdateControlledAPFileAuthenticationList", New Object() {state, fileLocation}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateControlledAPFileAuthenticationList(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateControlledAPFileAuthenticationListAsync(ByVal state As EnabledDisabled, ByVal fileLocation As String)
        Me.UpdateControlledAPFileAuthenticationListAsync(state, fileLocation, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form; completion arrives through
    ''' UpdateControlledAPFileAuthenticationListCompleted.
    ''' </summary>
    Public Overloads Sub UpdateControlledAPFileAuthenticationListAsync(ByVal state As EnabledDisabled, ByVal fileLocation As String, ByVal userState As Object)
        If (Me.UpdateControlledAPFileAuthenticationListOperationCompleted Is Nothing) Then
            Me.UpdateControlledAPFileAuthenticationListOperationCompleted = AddressOf Me.OnUpdateControlledAPFileAuthenticationListOperationCompleted
        End If
        Me.InvokeAsync("UpdateControlledAPFileAuthenticationList", New Object() {state, fileLocation}, Me.UpdateControlledAPFileAuthenticationListOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateControlledAPFileAuthenticationListOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateControlledAPFileAuthenticationListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the outcome is forwarded, with no Results.
            RaiseEvent UpdateControlledAPFileAuthenticationListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The &amp; operator joins the two literals into one constant SOAPAction string; splitting it
    ''' does not change its value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetControlledAPFileAuthenticationL"& _ 
        "ist", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetControlledAPFileAuthenticationList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef fileLocation As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The request is empty and the reply holds two parts: 0 is state and 1 is fileLocation.
        Dim results() As Object = Me.Invoke("GetControlledAPFileAuthenticationList", New Object(-1) {})
        ' A nil fileLocation element arrives as Nothing and is passed back to the caller as
        ' Nothing.
        fileLocation = CType(results(1),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetControlledAPFileAuthenticationList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetControlledAPFileAuthenticationList", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks with the same indexes as the synchronous method.
    ''' </summary>
    Public Function EndGetControlledAPFileAuthenticationList(ByVal asyncResult As System.IAsyncResult, ByRef fileLocation As String) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        fileLocation = CType(results(1),String)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetControlledAPFileAuthenticationListAsync()
        Me.GetControlledAPFileAuthenticationListAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based read; the results come back inside
    ''' GetControlledAPFileAuthenticationListCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub GetControlledAPFileAuthenticationListAsync(ByVal userState As Object)
        If (Me.GetControlledAPFileAuthenticationListOperationCompleted Is Nothing) Then
            Me.GetControlledAPFileAuthenticationListOperationCompleted = AddressOf Me.OnGetControlledAPFileAuthenticationListOperationCompleted
        End If
        Me.InvokeAsync("GetControlledAPFileAuthenticationList", New Object(-1) {}, Me.GetControlledAPFileAuthenticationListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetControlledAPFileAuthenticationListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetControlledAPFileAuthenticationListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array goes to the typed arguments; subscribers should check Error
            ' before reading them.
            RaiseEvent GetControlledAPFileAuthenticationListCompleted(Me, New GetControlledAPFileAuthenticationListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The single state value is the whole request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateControlledAPLocalAuthenticatio"& _ 
        "nList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateControlledAPLocalAuthenticationList(ByVal state As EnabledDisabled)
        ' A one-element array is needed even for a single parameter, because Invoke takes its
        ' parameters as an array.
        Me.Invoke("UpdateControlledAPLocalAuthenticationList", New Object() {state})
    End Sub
    
    Public Function BeginUpdateControlledAPLocalAuthenticationList(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form with the same single argument.
        Return Me.BeginInvoke("UpdateControlledAPLocalAuthenticationList", New Object() {state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateControlledAPLocalAuthenticationList(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateControlledAPLocalAuthenticationListAsync(ByVal state As EnabledDisabled)
        Me.UpdateControlledAPLocalAuthenticationListAsync(state, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form; it reuses one lazily created completion delegate for this operation.
    ''' </summary>
    Public Overloads Sub UpdateControlledAPLocalAuthenticationListAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateControlledAPLocalAuthenticationListOperationCompleted Is Nothing) Then
            Me.UpdateControlledAPLocalAuthenticationListOperationCompleted = AddressOf Me.OnUpdateControlledAPLocalAuthenticationListOperationCompleted
        End If
        Me.InvokeAsync("UpdateControlledAPLocalAuthenticationList", New Object() {state}, Me.UpdateControlledAPLocalAuthenticationListOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateControlledAPLocalAuthenticationListOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateControlledAPLocalAuthenticationListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs, because the update returns nothing.
            RaiseEvent UpdateControlledAPLocalAuthenticationListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Has no ByRef outputs; the reply holds only the state value, at index 0.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetControlledAPLocalAuthenticationL"& _ 
        "ist", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetControlledAPLocalAuthenticationList() As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' An empty request; the returned array is read only at index 0.
        Dim results() As Object = Me.Invoke("GetControlledAPLocalAuthenticationList", New Object(-1) {})
        ' If the slot holds Nothing, CType yields the zero-valued EnabledDisabled member.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetControlledAPLocalAuthenticationList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetControlledAPLocalAuthenticationList", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetControlledAPLocalAuthenticationList(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        ' Uses the same single-index unpacking as the synchronous form.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetControlledAPLocalAuthenticationListAsync()
        Me.GetControlledAPLocalAuthenticationListAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based read; the state comes back inside
    ''' GetControlledAPLocalAuthenticationListCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub GetControlledAPLocalAuthenticationListAsync(ByVal userState As Object)
        If (Me.GetControlledAPLocalAuthenticationListOperationCompleted Is Nothing) Then
            Me.GetControlledAPLocalAuthenticationListOperationCompleted = AddressOf Me.OnGetControlledAPLocalAuthenticationListOperationCompleted
        End If
        Me.InvokeAsync("GetControlledAPLocalAuthenticationList", New Object(-1) {}, Me.GetControlledAPLocalAuthenticationListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetControlledAPLocalAuthenticationListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetControlledAPLocalAuthenticationListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed arguments wrap Results; Error must be checked before the state is read.
            RaiseEvent GetControlledAPLocalAuthenticationListCompleted(Me, New GetControlledAPLocalAuthenticationListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends four elements in this order: state, radiusProfile, username, password. Each string may
    ''' be Nothing, which is sent as a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateControlledAPRADIUSAuthentica"& _ 
        "tionList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateControlledAPRADIUSAuthenticationList(ByVal state As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal radiusProfile As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String)
        ' The array order must match the parameter order, or the credentials would be sent under
        ' the wrong element names.
        Me.Invoke("UpdateControlledAPRADIUSAuthenticationList", New Object() {state, radiusProfile, username, password})
    End Sub
    
    Public Function BeginUpdateControlledAPRADIUSAuthenticationList(ByVal state As EnabledDisabled, ByVal radiusProfile As String, ByVal username As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form; it packs the four values exactly as the synchronous call does.
        Return Me.BeginInvoke("UpdateControlledAPRADIUSAuthenticationList", New Object() {state, radiusProfile, username, password}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateControlledAPRADIUSAuthenticationList(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault from the update; there is no value to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateControlledAPRADIUSAuthenticationListAsync(ByVal state As EnabledDisabled, ByVal radiusProfile As String, ByVal username As String, ByVal password As String)
        Me.UpdateControlledAPRADIUSAuthenticationListAsync(state, radiusProfile, username, password, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form; completion arrives through
    ''' UpdateControlledAPRADIUSAuthenticationListCompleted along with userState.
    ''' </summary>
    Public Overloads Sub UpdateControlledAPRADIUSAuthenticationListAsync(ByVal state As EnabledDisabled, ByVal radiusProfile As String, ByVal username As String, ByVal password As String, ByVal userState As Object)
        ' The completion delegate is created on first use and shared by later calls on this
        ' instance.
        If (Me.UpdateControlledAPRADIUSAuthenticationListOperationCompleted Is Nothing) Then
            Me.UpdateControlledAPRADIUSAuthenticationListOperationCompleted = AddressOf Me.OnUpdateControlledAPRADIUSAuthenticationListOperationCompleted
        End If
        Me.InvokeAsync("UpdateControlledAPRADIUSAuthenticationList", New Object() {state, radiusProfile, username, password}, Me.UpdateControlledAPRADIUSAuthenticationListOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateControlledAPRADIUSAuthenticationListOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateControlledAPRADIUSAuthenticationListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are forwarded, because the update returns no
            ' values.
            RaiseEvent UpdateControlledAPRADIUSAuthenticationListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
