' Reads and updates a subscription plan's validity period bounds (between, from, until) and its
' boolean and integer AttributeRADIUS settings through a SOAP service that uses wrapped, literal
' messages. Each operation comes in up to three styles: a blocking call that carries the SOAP
' attributes, a Begin/End pair, and an event-based Async pair. All three pass the same operation
' name string to the base class, which must match the blocking method's name because the base
' class reads that method's attributes to build the message. Event-based calls create one
' completion delegate per operation on first use and keep it in a field of this instance.
' Responses arrive as an object array: slot 0 holds the return element and later slots hold ByRef
' outputs, in declared order.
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
    ''' Starts the Between update without blocking. The argument order (plan, start, end) must match
    ''' the blocking method's parameters, because the base class serializes them by position. The
    ''' returned IAsyncResult must later go to EndUpdateSubscriptionPlanValidityPeriodBetween.
    ''' </summary>
    Public Function BeginUpdateSubscriptionPlanValidityPeriodBetween(ByVal planName As String, ByVal betweenStart As String, ByVal betweenEnd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateSubscriptionPlanValidityPeriodBetween", New Object() {planName, betweenStart, betweenEnd}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSubscriptionPlanValidityPeriodBetween(ByVal asyncResult As System.IAsyncResult)
        ' The operation returns no values, but this call is still needed to finish the request and
        ' to rethrow any fault or transport error recorded while it ran.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSubscriptionPlanValidityPeriodBetweenAsync(ByVal planName As String, ByVal betweenStart As String, ByVal betweenEnd As String)
        ' Passing Nothing as the user state lets several calls be pending at once, but handlers
        ' then cannot tell them apart through UserState.
        Me.UpdateSubscriptionPlanValidityPeriodBetweenAsync(planName, betweenStart, betweenEnd, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSubscriptionPlanValidityPeriodBetweenAsync(ByVal planName As String, ByVal betweenStart As String, ByVal betweenEnd As String, ByVal userState As Object)
        ' Creates the completion delegate only on the first call, so every later call on this
        ' instance reuses the same delegate.
        If (Me.UpdateSubscriptionPlanValidityPeriodBetweenOperationCompleted Is Nothing) Then
            Me.UpdateSubscriptionPlanValidityPeriodBetweenOperationCompleted = AddressOf Me.OnUpdateSubscriptionPlanValidityPeriodBetweenOperationCompleted
        End If
        ' A non-Nothing userState must be unique among this instance's pending calls, because the
        ' base class keys pending operations by it. It comes back as UserState in the Completed
        ' event.
        Me.InvokeAsync("UpdateSubscriptionPlanValidityPeriodBetween", New Object() {planName, betweenStart, betweenEnd}, Me.UpdateSubscriptionPlanValidityPeriodBetweenOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the framework finishes the call, on the context captured when the call started
    ''' (for example a UI thread). The argument arrives as Object and is cast to the framework's
    ''' InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnUpdateSubscriptionPlanValidityPeriodBetweenOperationCompleted(ByVal arg As Object)
        ' The CompletedEvent field is the hidden delegate that VB creates for the event. Testing
        ' it first skips building event arguments when no handler is attached.
        If (Not (Me.UpdateSubscriptionPlanValidityPeriodBetweenCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A void operation has no results, so only Error, Cancelled and UserState are passed
            ' on, wrapped in plain AsyncCompletedEventArgs.
            RaiseEvent UpdateSubscriptionPlanValidityPeriodBetweenCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Wrapped literal binding: the request is one element named after the operation and holds only
    ''' planName. IsNullable makes Nothing travel as an explicit nil element instead of being left
    ''' out. The return value maps to the betweenStart response element, and betweenEnd is read as a
    ''' second output, so one round trip yields both ends of the period.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanValidityPeri"& _ 
        "odBetween", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanValidityPeriodBetween(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef betweenEnd As String) As <System.Xml.Serialization.XmlElementAttribute("betweenStart", IsNullable:=true)> String
        ' Only planName is sent. betweenEnd is ByRef purely for output, so any value the caller
        ' puts in it beforehand is ignored.
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanValidityPeriodBetween", New Object() {planName})
        ' results(0) is the return element and results(1) is the next output. For a response with
        ' start "S" and end "E", betweenEnd becomes "E" and "S" is returned, so swapping the
        ' indices would silently swap the two bounds.
        betweenEnd = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetSubscriptionPlanValidityPeriodBetween(ByVal planName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same one-element request as the blocking call. Both bounds are read only when
        ' EndGetSubscriptionPlanValidityPeriodBetween is called with this result.
        Return Me.BeginInvoke("GetSubscriptionPlanValidityPeriodBetween", New Object() {planName}, callback, asyncState)
    End Function
    
    Public Function EndGetSubscriptionPlanValidityPeriodBetween(ByVal asyncResult As System.IAsyncResult, ByRef betweenEnd As String) As String
        ' EndInvoke rethrows a failure from the call before any slot is read. The slot order is
        ' the same as in the blocking version.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        betweenEnd = CType(results(1),String)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetSubscriptionPlanValidityPeriodBetweenAsync(ByVal planName As String)
        ' Uses Nothing as the user state, so there is no per-call token to tell concurrent lookups
        ' apart.
        Me.GetSubscriptionPlanValidityPeriodBetweenAsync(planName, Nothing)
    End Sub
    
    Public Overloads Sub GetSubscriptionPlanValidityPeriodBetweenAsync(ByVal planName As String, ByVal userState As Object)
        ' Fills the shared completion delegate for this operation only once, on first use.
        If (Me.GetSubscriptionPlanValidityPeriodBetweenOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanValidityPeriodBetweenOperationCompleted = AddressOf Me.OnGetSubscriptionPlanValidityPeriodBetweenOperationCompleted
        End If
        ' A non-Nothing userState must not match another pending call's state on this instance.
        Me.InvokeAsync("GetSubscriptionPlanValidityPeriodBetween", New Object() {planName}, Me.GetSubscriptionPlanValidityPeriodBetweenOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSubscriptionPlanValidityPeriodBetweenOperationCompleted(ByVal arg As Object)
        ' Skips building event arguments when nothing is subscribed.
        If (Not (Me.GetSubscriptionPlanValidityPeriodBetweenCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes invokeArgs.Results on so the typed event arguments can expose both the start
            ' and the end string to handlers.
            RaiseEvent GetSubscriptionPlanValidityPeriodBetweenCompleted(Me, New GetSubscriptionPlanValidityPeriodBetweenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Both values are sent as strings without any parsing or formatting here, so the caller
    ''' decides the exact date-time text the service receives. A Nothing value goes out as a nil
    ''' element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSubscriptionPlanValidity"& _ 
        "PeriodFrom", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSubscriptionPlanValidityPeriodFrom(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal fromDateTime As String)
        ' The returned array is discarded because this operation has no response values. A fault
        ' still throws out of Invoke.
        Me.Invoke("UpdateSubscriptionPlanValidityPeriodFrom", New Object() {planName, fromDateTime})
    End Sub
    
    Public Function BeginUpdateSubscriptionPlanValidityPeriodFrom(ByVal planName As String, ByVal fromDateTime As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array order (planName, fromDateTime) must match the blocking method's parameters.
        Return Me.BeginInvoke("UpdateSubscriptionPlanValidityPeriodFrom", New Object() {planName, fromDateTime}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSubscriptionPlanValidityPeriodFrom(ByVal asyncResult As System.IAsyncResult)
        ' Must be called with the IAsyncResult from BeginUpdateSubscriptionPlanValidityPeriodFrom
        ' to complete the call and surface any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSubscriptionPlanValidityPeriodFromAsync(ByVal planName As String, ByVal fromDateTime As String)
        ' Delegates to the overload that takes a state, with Nothing as the state.
        Me.UpdateSubscriptionPlanValidityPeriodFromAsync(planName, fromDateTime, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSubscriptionPlanValidityPeriodFromAsync(ByVal planName As String, ByVal fromDateTime As String, ByVal userState As Object)
        ' Creates the completion delegate only on the first call and reuses it afterwards.
        If (Me.UpdateSubscriptionPlanValidityPeriodFromOperationCompleted Is Nothing) Then
            Me.UpdateSubscriptionPlanValidityPeriodFromOperationCompleted = AddressOf Me.OnUpdateSubscriptionPlanValidityPeriodFromOperationCompleted
        End If
        ' userState is carried through to the UpdateSubscriptionPlanValidityPeriodFromCompleted
        ' event unchanged.
        Me.InvokeAsync("UpdateSubscriptionPlanValidityPeriodFrom", New Object() {planName, fromDateTime}, Me.UpdateSubscriptionPlanValidityPeriodFromOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSubscriptionPlanValidityPeriodFromOperationCompleted(ByVal arg As Object)
        ' Raises the event only when a handler is attached. Error and Cancelled tell handlers
        ' whether the update took effect.
        If (Not (Me.UpdateSubscriptionPlanValidityPeriodFromCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSubscriptionPlanValidityPeriodFromCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns a single value mapped from the fromDateTime response element. There is no ByRef
    ''' output, so only slot 0 of the results is read.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanValidityPeri"& _ 
        "odFrom", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanValidityPeriodFrom(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String) As <System.Xml.Serialization.XmlElementAttribute("fromDateTime", IsNullable:=true)> String
        ' A nil response element gives Nothing in slot 0, and the cast then returns Nothing rather
        ' than an empty string.
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanValidityPeriodFrom", New Object() {planName})
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetSubscriptionPlanValidityPeriodFrom(ByVal planName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The request carries only planName; the value is read in
        ' EndGetSubscriptionPlanValidityPeriodFrom.
        Return Me.BeginInvoke("GetSubscriptionPlanValidityPeriodFrom", New Object() {planName}, callback, asyncState)
    End Function
    
    Public Function EndGetSubscriptionPlanValidityPeriodFrom(ByVal asyncResult As System.IAsyncResult) As String
        ' Rethrows any failure from the call, then returns the single response value from slot 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetSubscriptionPlanValidityPeriodFromAsync(ByVal planName As String)
        ' Uses no user state, so completions of overlapping calls cannot be matched to their
        ' requests.
        Me.GetSubscriptionPlanValidityPeriodFromAsync(planName, Nothing)
    End Sub
    
    Public Overloads Sub GetSubscriptionPlanValidityPeriodFromAsync(ByVal planName As String, ByVal userState As Object)
        ' Creates the completion delegate only once per instance.
        If (Me.GetSubscriptionPlanValidityPeriodFromOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanValidityPeriodFromOperationCompleted = AddressOf Me.OnGetSubscriptionPlanValidityPeriodFromOperationCompleted
        End If
        ' The operation name must match the blocking method so the base class can find its SOAP
        ' metadata.
        Me.InvokeAsync("GetSubscriptionPlanValidityPeriodFrom", New Object() {planName}, Me.GetSubscriptionPlanValidityPeriodFromOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSubscriptionPlanValidityPeriodFromOperationCompleted(ByVal arg As Object)
        ' Exits without doing anything when no handler is attached.
        If (Not (Me.GetSubscriptionPlanValidityPeriodFromCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are passed on so the typed event arguments can return the fromDateTime
            ' string.
            RaiseEvent GetSubscriptionPlanValidityPeriodFromCompleted(Me, New GetSubscriptionPlanValidityPeriodFromCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same message shape as the From update: planName and untilDateTime both go out as nullable
    ''' strings with no formatting applied.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSubscriptionPlanValidity"& _ 
        "PeriodUntil", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSubscriptionPlanValidityPeriodUntil(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal untilDateTime As String)
        ' No values come back; only a fault or transport error is reported, as an exception from
        ' Invoke.
        Me.Invoke("UpdateSubscriptionPlanValidityPeriodUntil", New Object() {planName, untilDateTime})
    End Sub
    
    Public Function BeginUpdateSubscriptionPlanValidityPeriodUntil(ByVal planName As String, ByVal untilDateTime As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array order (planName, untilDateTime) must match the blocking method's parameters.
        Return Me.BeginInvoke("UpdateSubscriptionPlanValidityPeriodUntil", New Object() {planName, untilDateTime}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSubscriptionPlanValidityPeriodUntil(ByVal asyncResult As System.IAsyncResult)
        ' Completes the pending Until update; an error recorded during the call is thrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSubscriptionPlanValidityPeriodUntilAsync(ByVal planName As String, ByVal untilDateTime As String)
        ' Forwards with Nothing as the user state.
        Me.UpdateSubscriptionPlanValidityPeriodUntilAsync(planName, untilDateTime, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSubscriptionPlanValidityPeriodUntilAsync(ByVal planName As String, ByVal untilDateTime As String, ByVal userState As Object)
        ' Creates the completion delegate only on first use, so repeated calls share it.
        If (Me.UpdateSubscriptionPlanValidityPeriodUntilOperationCompleted Is Nothing) Then
            Me.UpdateSubscriptionPlanValidityPeriodUntilOperationCompleted = AddressOf Me.OnUpdateSubscriptionPlanValidityPeriodUntilOperationCompleted
        End If
        ' A non-Nothing userState must be unique among this instance's calls that are still
        ' pending.
        Me.InvokeAsync("UpdateSubscriptionPlanValidityPeriodUntil", New Object() {planName, untilDateTime}, Me.UpdateSubscriptionPlanValidityPeriodUntilOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSubscriptionPlanValidityPeriodUntilOperationCompleted(ByVal arg As Object)
        ' The completion step for the Until update; no event arguments are built when nothing
        ' listens.
        If (Not (Me.UpdateSubscriptionPlanValidityPeriodUntilCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSubscriptionPlanValidityPeriodUntilCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Maps the return value from the untilDateTime response element; planName is the only request
    ''' value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanValidityPeri"& _ 
        "odUntil", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanValidityPeriodUntil(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String) As <System.Xml.Serialization.XmlElementAttribute("untilDateTime", IsNullable:=true)> String
        ' Slot 0 holds the only response value, so no ByRef output is filled.
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanValidityPeriodUntil", New Object() {planName})
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetSubscriptionPlanValidityPeriodUntil(ByVal planName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the Until lookup; pair it with EndGetSubscriptionPlanValidityPeriodUntil.
        Return Me.BeginInvoke("GetSubscriptionPlanValidityPeriodUntil", New Object() {planName}, callback, asyncState)
    End Function
    
    Public Function EndGetSubscriptionPlanValidityPeriodUntil(ByVal asyncResult As System.IAsyncResult) As String
        ' Rethrows a failed call before the single string is cast out of slot 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetSubscriptionPlanValidityPeriodUntilAsync(ByVal planName As String)
        ' Delegates to the overload that takes a state, with Nothing as the state.
        Me.GetSubscriptionPlanValidityPeriodUntilAsync(planName, Nothing)
    End Sub
    
    Public Overloads Sub GetSubscriptionPlanValidityPeriodUntilAsync(ByVal planName As String, ByVal userState As Object)
        ' Creates the completion delegate only once for this operation.
        If (Me.GetSubscriptionPlanValidityPeriodUntilOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanValidityPeriodUntilOperationCompleted = AddressOf Me.OnGetSubscriptionPlanValidityPeriodUntilOperationCompleted
        End If
        ' Results reach handlers through the GetSubscriptionPlanValidityPeriodUntilCompleted
        ' event, not through a return value.
        Me.InvokeAsync("GetSubscriptionPlanValidityPeriodUntil", New Object() {planName}, Me.GetSubscriptionPlanValidityPeriodUntilOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSubscriptionPlanValidityPeriodUntilOperationCompleted(ByVal arg As Object)
        ' Raises the typed event only when at least one handler is attached.
        If (Not (Me.GetSubscriptionPlanValidityPeriodUntilCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetSubscriptionPlanValidityPeriodUntilCompleted(Me, New GetSubscriptionPlanValidityPeriodUntilCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' attribute, presence and booleanAttr are enums, so they are serialized by name and cannot be
    ''' nil; only planName is marked nullable. presence and booleanAttr share the EnabledDisabled
    ''' type, so passing them in swapped order still compiles but sends different values.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSubscriptionPlanBooleanA"& _ 
        "ttribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSubscriptionPlanBooleanAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal booleanAttr As EnabledDisabled)
        ' The array order (planName, attribute, presence, booleanAttr) must match the parameter
        ' list above.
        Me.Invoke("UpdateSubscriptionPlanBooleanAttribute", New Object() {planName, attribute, presence, booleanAttr})
    End Sub
    
    Public Function BeginUpdateSubscriptionPlanBooleanAttribute(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal booleanAttr As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same four-value array as the blocking update; keep the two orders in step.
        Return Me.BeginInvoke("UpdateSubscriptionPlanBooleanAttribute", New Object() {planName, attribute, presence, booleanAttr}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSubscriptionPlanBooleanAttribute(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call and rethrows any failure; there is no result to read.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSubscriptionPlanBooleanAttributeAsync(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal booleanAttr As EnabledDisabled)
        ' Passes Nothing as the user state.
        Me.UpdateSubscriptionPlanBooleanAttributeAsync(planName, attribute, presence, booleanAttr, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSubscriptionPlanBooleanAttributeAsync(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal booleanAttr As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate only on the first call on this instance.
        If (Me.UpdateSubscriptionPlanBooleanAttributeOperationCompleted Is Nothing) Then
            Me.UpdateSubscriptionPlanBooleanAttributeOperationCompleted = AddressOf Me.OnUpdateSubscriptionPlanBooleanAttributeOperationCompleted
        End If
        ' userState comes back unchanged in the UpdateSubscriptionPlanBooleanAttributeCompleted
        ' event.
        Me.InvokeAsync("UpdateSubscriptionPlanBooleanAttribute", New Object() {planName, attribute, presence, booleanAttr}, Me.UpdateSubscriptionPlanBooleanAttributeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSubscriptionPlanBooleanAttributeOperationCompleted(ByVal arg As Object)
        ' Builds no event arguments when nothing is subscribed.
        If (Not (Me.UpdateSubscriptionPlanBooleanAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSubscriptionPlanBooleanAttributeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends planName and attribute, then reads two enum outputs: the return value maps from the
    ''' presence response element and booleanAttr from the next one. presence therefore tells
    ''' whether the attribute is set, and booleanAttr holds its value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetSubscriptionPlanBooleanAtt"& _ 
        "ribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSubscriptionPlanBooleanAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByVal attribute As AttributeRADIUS, ByRef booleanAttr As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("presence")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetSubscriptionPlanBooleanAttribute", New Object() {planName, attribute})
        ' CType unboxes the deserialized enums. Slot 1 holds booleanAttr and slot 0 holds
        ' presence, the order the response defines, so swapping the indices would swap the two
        ' meanings.
        booleanAttr = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetSubscriptionPlanBooleanAttribute(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only planName and attribute; both outputs are read in
        ' EndGetSubscriptionPlanBooleanAttribute.
        Return Me.BeginInvoke("GetSubscriptionPlanBooleanAttribute", New Object() {planName, attribute}, callback, asyncState)
    End Function
    
    Public Function EndGetSubscriptionPlanBooleanAttribute(ByVal asyncResult As System.IAsyncResult, ByRef booleanAttr As EnabledDisabled) As EnabledDisabled
        ' EndInvoke throws first if the call failed, then the same two slots are unpacked as in
        ' the blocking call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        booleanAttr = CType(results(1),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetSubscriptionPlanBooleanAttributeAsync(ByVal planName As String, ByVal attribute As AttributeRADIUS)
        ' Forwards with Nothing as the user state.
        Me.GetSubscriptionPlanBooleanAttributeAsync(planName, attribute, Nothing)
    End Sub
    
    Public Overloads Sub GetSubscriptionPlanBooleanAttributeAsync(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal userState As Object)
        ' Creates the completion delegate only once per instance.
        If (Me.GetSubscriptionPlanBooleanAttributeOperationCompleted Is Nothing) Then
            Me.GetSubscriptionPlanBooleanAttributeOperationCompleted = AddressOf Me.OnGetSubscriptionPlanBooleanAttributeOperationCompleted
        End If
        ' A non-Nothing userState must be unique among this instance's pending calls.
        Me.InvokeAsync("GetSubscriptionPlanBooleanAttribute", New Object() {planName, attribute}, Me.GetSubscriptionPlanBooleanAttributeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSubscriptionPlanBooleanAttributeOperationCompleted(ByVal arg As Object)
        ' Exits without doing anything when no handler is attached.
        If (Not (Me.GetSubscriptionPlanBooleanAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are passed on so the typed event arguments can return both the presence and
            ' the booleanAttr values.
            RaiseEvent GetSubscriptionPlanBooleanAttributeCompleted(Me, New GetSubscriptionPlanBooleanAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same shape as the boolean update, with intAttr as an Integer. No range check is made here,
    ''' so any Int32 value, negative ones included, is sent as it is.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateSubscriptionPlanIntAttr"& _ 
        "ibute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateSubscriptionPlanIntAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal intAttr As Integer)
        ' The array order (planName, attribute, presence, intAttr) must match the parameters. A
        ' fault from the service throws out of Invoke.
        Me.Invoke("UpdateSubscriptionPlanIntAttribute", New Object() {planName, attribute, presence, intAttr})
    End Sub
    
    Public Function BeginUpdateSubscriptionPlanIntAttribute(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal intAttr As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same four-value array as the blocking update.
        Return Me.BeginInvoke("UpdateSubscriptionPlanIntAttribute", New Object() {planName, attribute, presence, intAttr}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateSubscriptionPlanIntAttribute(ByVal asyncResult As System.IAsyncResult)
        ' Completes the integer update and rethrows any error recorded during the call.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateSubscriptionPlanIntAttributeAsync(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal intAttr As Integer)
        ' Passes Nothing as the user state, so overlapping calls are indistinguishable in the
        ' Completed event.
        Me.UpdateSubscriptionPlanIntAttributeAsync(planName, attribute, presence, intAttr, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSubscriptionPlanIntAttributeAsync(ByVal planName As String, ByVal attribute As AttributeRADIUS, ByVal presence As EnabledDisabled, ByVal intAttr As Integer, ByVal userState As Object)
        ' Creates the completion delegate only on the first call, then reuses it.
        If (Me.UpdateSubscriptionPlanIntAttributeOperationCompleted Is Nothing) Then
            Me.UpdateSubscriptionPlanIntAttributeOperationCompleted = AddressOf Me.OnUpdateSubscriptionPlanIntAttributeOperationCompleted
        End If
        ' userState is returned unchanged as UserState in
        ' UpdateSubscriptionPlanIntAttributeCompleted.
        Me.InvokeAsync("UpdateSubscriptionPlanIntAttribute", New Object() {planName, attribute, presence, intAttr}, Me.UpdateSubscriptionPlanIntAttributeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSubscriptionPlanIntAttributeOperationCompleted(ByVal arg As Object)
        ' A void operation, so only Error, Cancelled and UserState reach handlers, and only when a
        ' handler exists.
        If (Not (Me.UpdateSubscriptionPlanIntAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSubscriptionPlanIntAttributeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
