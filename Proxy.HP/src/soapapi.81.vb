' Client proxy built on SoapHttpClientProtocol for one SOAP service's time settings (timezone
' rules, NTP server mode, the time-server list and the device clock) and its DNS server settings.
' Most operations are offered in three ways: a blocking call through Invoke, a Begin/End pair
' through BeginInvoke and EndInvoke, and event-based XxxAsync overloads through InvokeAsync that
' raise an XxxCompleted event. Each call sends an object array of inputs and gets an object array
' back. In that result array, index 0 holds the return value, or the first ByRef value when the
' method is a Sub, and the later indexes fill the remaining ByRef parameters in declaration order.
' The private SendOrPostCallback fields are the only shared state, and each one is created on the
' first async call of its operation.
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
    ''' Each of these fields caches the completion delegate for one operation. It starts as Nothing
    ''' and is bound to the matching OnXxxOperationCompleted handler the first time XxxAsync runs,
    ''' and later calls on this instance reuse that same delegate.
    ''' </summary>
    Private GetTimezoneRuleOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateTimeServerModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetTimeServerModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddTimeServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteTimeServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllTimeServersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetTimeServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalTimeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalTimeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The attribute sets the SOAPAction and the request and response namespaces. Literal use with
    ''' Wrapped style puts each parameter inside a wrapper element named after the operation, and
    ''' the element names come from the parameter names. Renaming a parameter therefore changes the
    ''' XML on the wire. The return value is written as the ruleFormat element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetTimezoneRule", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTimezoneRule(ByVal ruleIndex As Integer, ByRef month As Month, ByRef day As DayOfMonth, ByRef weekday As WeekOfDay, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef atTime As String, ByRef save As Integer) As <System.Xml.Serialization.XmlElementAttribute("ruleFormat")> TimezoneRuleFormat
        ' The request carries only ruleIndex. The response comes back as six values: results(0) is
        ' ruleFormat and results(1) to results(5) are month, day, weekday, atTime and save. The
        ' ByRef parameters must stay in this order for the indexes to line up.
        Dim results() As Object = Me.Invoke("GetTimezoneRule", New Object() {ruleIndex})
        month = CType(results(1),Month)
        day = CType(results(2),DayOfMonth)
        weekday = CType(results(3),WeekOfDay)
        ' atTime is declared nillable, so a nil element in the response arrives as Nothing and
        ' this CType leaves the String as Nothing.
        atTime = CType(results(4),String)
        ' In VB, CType(Nothing, Integer) gives 0. If results(5) were Nothing, save would be 0 and
        ' no exception would be thrown.
        save = CType(results(5),Integer)
        Return CType(results(0),TimezoneRuleFormat)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking. The IAsyncResult returned here is the one and only
    ''' handle that EndGetTimezoneRule accepts to collect the reply.
    ''' </summary>
    Public Function BeginGetTimezoneRule(ByVal ruleIndex As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTimezoneRule", New Object() {ruleIndex}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke waits until the call has finished and rethrows any failure from it, such as a SOAP
    ''' fault. It then unpacks the result array with the same index mapping as GetTimezoneRule.
    ''' </summary>
    Public Function EndGetTimezoneRule(ByVal asyncResult As System.IAsyncResult, ByRef month As Month, ByRef day As DayOfMonth, ByRef weekday As WeekOfDay, ByRef atTime As String, ByRef save As Integer) As TimezoneRuleFormat
        Dim results() As Object = Me.EndInvoke(asyncResult)
        month = CType(results(1),Month)
        day = CType(results(2),DayOfMonth)
        weekday = CType(results(3),WeekOfDay)
        atTime = CType(results(4),String)
        save = CType(results(5),Integer)
        Return CType(results(0),TimezoneRuleFormat)
    End Function
    
    ''' <summary>
    ''' Forwards with a userState of Nothing. With that value, callers cannot tell overlapping calls
    ''' apart in the completed event.
    ''' </summary>
    Public Overloads Sub GetTimezoneRuleAsync(ByVal ruleIndex As Integer)
        Me.GetTimezoneRuleAsync(ruleIndex, Nothing)
    End Sub
    
    Public Overloads Sub GetTimezoneRuleAsync(ByVal ruleIndex As Integer, ByVal userState As Object)
        ' Binds the delegate only once, so repeated async calls do not allocate a new callback
        ' each time.
        If (Me.GetTimezoneRuleOperationCompleted Is Nothing) Then
            Me.GetTimezoneRuleOperationCompleted = AddressOf Me.OnGetTimezoneRuleOperationCompleted
        End If
        ' InvokeAsync runs the request in the background and hands the outcome to the cached
        ' callback. userState is carried through unchanged so that a handler can match each
        ' completion to the call that started it.
        Me.InvokeAsync("GetTimezoneRule", New Object() {ruleIndex}, Me.GetTimezoneRuleOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when an async GetTimezoneRule call ends, whether it succeeded, failed or was cancelled.
    ''' arg is the InvokeCompletedEventArgs built by the base class.
    ''' </summary>
    Private Sub OnGetTimezoneRuleOperationCompleted(ByVal arg As Object)
        ' GetTimezoneRuleCompletedEvent is the hidden field VB keeps behind the event. When no
        ' handler is attached it is Nothing, and the event arguments are never built.
        If (Not (Me.GetTimezoneRuleCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw result array is passed along together with Error, Cancelled and UserState,
            ' so a handler receives the same six values that the synchronous method unpacks.
            RaiseEvent GetTimezoneRuleCompleted(Me, New GetTimezoneRuleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends five settings and expects no values back. The element names come from these parameter
    ''' names under the same namespace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateTimeServerMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateTimeServerMode(ByVal ntpServerState As EnabledDisabled, ByVal timezone As Timezone, ByVal ntpProtocol As NTPProtocol, ByVal autoAdjustClockForDSTState As EnabledDisabled, ByVal useCustomDSTRulesState As EnabledDisabled)
        ' The input array order must match the parameter order. The result array is ignored
        ' because the operation has no outputs, and a SOAP fault still surfaces as an exception
        ' from Invoke.
        Me.Invoke("UpdateTimeServerMode", New Object() {ntpServerState, timezone, ntpProtocol, autoAdjustClockForDSTState, useCustomDSTRulesState})
    End Sub
    
    Public Function BeginUpdateTimeServerMode(ByVal ntpServerState As EnabledDisabled, ByVal timezone As Timezone, ByVal ntpProtocol As NTPProtocol, ByVal autoAdjustClockForDSTState As EnabledDisabled, ByVal useCustomDSTRulesState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateTimeServerMode", New Object() {ntpServerState, timezone, ntpProtocol, autoAdjustClockForDSTState, useCustomDSTRulesState}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must be called with the IAsyncResult from BeginUpdateTimeServerMode. It returns nothing, but
    ''' it is still where any error from the call gets rethrown.
    ''' </summary>
    Public Sub EndUpdateTimeServerMode(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateTimeServerModeAsync(ByVal ntpServerState As EnabledDisabled, ByVal timezone As Timezone, ByVal ntpProtocol As NTPProtocol, ByVal autoAdjustClockForDSTState As EnabledDisabled, ByVal useCustomDSTRulesState As EnabledDisabled)
        Me.UpdateTimeServerModeAsync(ntpServerState, timezone, ntpProtocol, autoAdjustClockForDSTState, useCustomDSTRulesState, Nothing)
    End Sub
    
    Public Overloads Sub UpdateTimeServerModeAsync(ByVal ntpServerState As EnabledDisabled, ByVal timezone As Timezone, ByVal ntpProtocol As NTPProtocol, ByVal autoAdjustClockForDSTState As EnabledDisabled, ByVal useCustomDSTRulesState As EnabledDisabled, ByVal userState As Object)
        If (Me.UpdateTimeServerModeOperationCompleted Is Nothing) Then
            Me.UpdateTimeServerModeOperationCompleted = AddressOf Me.OnUpdateTimeServerModeOperationCompleted
        End If
        Me.InvokeAsync("UpdateTimeServerMode", New Object() {ntpServerState, timezone, ntpProtocol, autoAdjustClockForDSTState, useCustomDSTRulesState}, Me.UpdateTimeServerModeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' With no outputs to expose, the plain AsyncCompletedEventArgs carries only Error, Cancelled
    ''' and UserState.
    ''' </summary>
    Private Sub OnUpdateTimeServerModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateTimeServerModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateTimeServerModeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The first response value is named ntpServerState, which is why the method returns it while
    ''' the other four settings come back through ByRef parameters.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetTimeServerMode", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTimeServerMode(ByRef timezone As Timezone, ByRef ntpProtocol As NTPProtocol, ByRef autoAdjustClockForDSTState As EnabledDisabled, ByRef useCustomDSTRulesState As EnabledDisabled) As <System.Xml.Serialization.XmlElementAttribute("ntpServerState")> EnabledDisabled
        ' New Object(-1) {} is an empty array, because the operation takes no inputs. The response
        ' fills results(0) with ntpServerState and results(1) to results(4) with timezone,
        ' ntpProtocol, autoAdjustClockForDSTState and useCustomDSTRulesState, in that order.
        Dim results() As Object = Me.Invoke("GetTimeServerMode", New Object(-1) {})
        timezone = CType(results(1),Timezone)
        ntpProtocol = CType(results(2),NTPProtocol)
        autoAdjustClockForDSTState = CType(results(3),EnabledDisabled)
        useCustomDSTRulesState = CType(results(4),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetTimeServerMode(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTimeServerMode", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Uses the same index mapping as GetTimeServerMode, so a change to one must be mirrored in the
    ''' other.
    ''' </summary>
    Public Function EndGetTimeServerMode(ByVal asyncResult As System.IAsyncResult, ByRef timezone As Timezone, ByRef ntpProtocol As NTPProtocol, ByRef autoAdjustClockForDSTState As EnabledDisabled, ByRef useCustomDSTRulesState As EnabledDisabled) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        timezone = CType(results(1),Timezone)
        ntpProtocol = CType(results(2),NTPProtocol)
        autoAdjustClockForDSTState = CType(results(3),EnabledDisabled)
        useCustomDSTRulesState = CType(results(4),EnabledDisabled)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetTimeServerModeAsync()
        Me.GetTimeServerModeAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetTimeServerModeAsync(ByVal userState As Object)
        If (Me.GetTimeServerModeOperationCompleted Is Nothing) Then
            Me.GetTimeServerModeOperationCompleted = AddressOf Me.OnGetTimeServerModeOperationCompleted
        End If
        Me.InvokeAsync("GetTimeServerMode", New Object(-1) {}, Me.GetTimeServerModeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The result array goes into a typed argument class, so handlers see all five settings and not
    ''' only the return value.
    ''' </summary>
    Private Sub OnGetTimeServerModeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetTimeServerModeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetTimeServerModeCompleted(Me, New GetTimeServerModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' timeServer is nillable, so passing Nothing sends an explicit nil element rather than leaving
    ''' the element out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddTimeServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddTimeServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal timeServer As String)
        ' Sends only the server string. Nothing comes back, so success is shown by the absence of
        ' an exception.
        Me.Invoke("AddTimeServer", New Object() {timeServer})
    End Sub
    
    Public Function BeginAddTimeServer(ByVal timeServer As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddTimeServer", New Object() {timeServer}, callback, asyncState)
    End Function
    
    Public Sub EndAddTimeServer(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub AddTimeServerAsync(ByVal timeServer As String)
        Me.AddTimeServerAsync(timeServer, Nothing)
    End Sub
    
    Public Overloads Sub AddTimeServerAsync(ByVal timeServer As String, ByVal userState As Object)
        If (Me.AddTimeServerOperationCompleted Is Nothing) Then
            Me.AddTimeServerOperationCompleted = AddressOf Me.OnAddTimeServerOperationCompleted
        End If
        Me.InvokeAsync("AddTimeServer", New Object() {timeServer}, Me.AddTimeServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddTimeServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddTimeServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddTimeServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same single nillable string as AddTimeServer and has the same wire shape; only the
    ''' SOAPAction and the wrapper element name differ.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteTimeServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteTimeServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal timeServer As String)
        Me.Invoke("DeleteTimeServer", New Object() {timeServer})
    End Sub
    
    Public Function BeginDeleteTimeServer(ByVal timeServer As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteTimeServer", New Object() {timeServer}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteTimeServer(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteTimeServerAsync(ByVal timeServer As String)
        Me.DeleteTimeServerAsync(timeServer, Nothing)
    End Sub
    
    Public Overloads Sub DeleteTimeServerAsync(ByVal timeServer As String, ByVal userState As Object)
        If (Me.DeleteTimeServerOperationCompleted Is Nothing) Then
            Me.DeleteTimeServerOperationCompleted = AddressOf Me.OnDeleteTimeServerOperationCompleted
        End If
        Me.InvokeAsync("DeleteTimeServer", New Object() {timeServer}, Me.DeleteTimeServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteTimeServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteTimeServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteTimeServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no inputs and returns nothing, so the whole request is the empty wrapper element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllTimeServers", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllTimeServers()
        ' The empty array matches the empty parameter list. If Invoke returns without throwing,
        ' the call succeeded.
        Me.Invoke("DeleteAllTimeServers", New Object(-1) {})
    End Sub
    
    Public Function BeginDeleteAllTimeServers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteAllTimeServers", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteAllTimeServers(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteAllTimeServersAsync()
        Me.DeleteAllTimeServersAsync(Nothing)
    End Sub
    
    Public Overloads Sub DeleteAllTimeServersAsync(ByVal userState As Object)
        If (Me.DeleteAllTimeServersOperationCompleted Is Nothing) Then
            Me.DeleteAllTimeServersOperationCompleted = AddressOf Me.OnDeleteAllTimeServersOperationCompleted
        End If
        Me.InvokeAsync("DeleteAllTimeServers", New Object(-1) {}, Me.DeleteAllTimeServersOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllTimeServersOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteAllTimeServersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteAllTimeServersCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The response array is read from an element named result, and each entry is an element named
    ''' item. Those names must match the service's XML or the array will not deserialize.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetTimeServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTimeServer() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetTimeServerResponseResult()
        ' The whole array is the single response value, so only results(0) is read and then cast
        ' to the array type.
        Dim results() As Object = Me.Invoke("GetTimeServer", New Object(-1) {})
        Return CType(results(0),GetTimeServerResponseResult())
    End Function
    
    Public Function BeginGetTimeServer(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTimeServer", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same cast as GetTimeServer, applied to the value collected by EndInvoke.
    ''' </summary>
    Public Function EndGetTimeServer(ByVal asyncResult As System.IAsyncResult) As GetTimeServerResponseResult()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GetTimeServerResponseResult())
    End Function
    
    Public Overloads Sub GetTimeServerAsync()
        Me.GetTimeServerAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetTimeServerAsync(ByVal userState As Object)
        If (Me.GetTimeServerOperationCompleted Is Nothing) Then
            Me.GetTimeServerOperationCompleted = AddressOf Me.OnGetTimeServerOperationCompleted
        End If
        Me.InvokeAsync("GetTimeServer", New Object(-1) {}, Me.GetTimeServerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The raw Results array is passed through, so the typed event arguments can expose the server
    ''' array from results(0).
    ''' </summary>
    Private Sub OnGetTimeServerOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetTimeServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetTimeServerCompleted(Me, New GetTimeServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' dateTime is a nullable Date and is nillable on the wire. dateTimeSpecified is marked
    ''' XmlIgnore, so it is never written as its own element. Under the XmlSerializer naming
    ''' convention of a member name followed by Specified, it controls whether the dateTime element
    ''' is written at all.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalTime", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalTime(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dateTime As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true), System.Xml.Serialization.XmlIgnoreAttribute()> ByVal dateTimeSpecified As Boolean)
        ' Both values go into the array, including the ignored flag, because the array has to
        ' match the parameter list one for one. Passing dateTimeSpecified = False with a value set
        ' still leaves dateTime out of the request.
        Me.Invoke("UpdateLocalTime", New Object() {dateTime, dateTimeSpecified})
    End Sub
    
    ''' <summary>
    ''' Takes the same two inputs as UpdateLocalTime, so the Specified flag rule applies to the
    ''' async form too.
    ''' </summary>
    Public Function BeginUpdateLocalTime(ByVal dateTime As System.Nullable(Of Date), ByVal dateTimeSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLocalTime", New Object() {dateTime, dateTimeSpecified}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalTime(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocalTimeAsync(ByVal dateTime As System.Nullable(Of Date), ByVal dateTimeSpecified As Boolean)
        Me.UpdateLocalTimeAsync(dateTime, dateTimeSpecified, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLocalTimeAsync(ByVal dateTime As System.Nullable(Of Date), ByVal dateTimeSpecified As Boolean, ByVal userState As Object)
        If (Me.UpdateLocalTimeOperationCompleted Is Nothing) Then
            Me.UpdateLocalTimeOperationCompleted = AddressOf Me.OnUpdateLocalTimeOperationCompleted
        End If
        Me.InvokeAsync("UpdateLocalTime", New Object() {dateTime, dateTimeSpecified}, Me.UpdateLocalTimeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalTimeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLocalTimeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLocalTimeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The method is a Sub with two ByRef parameters, so there is no return element. The dateTime
    ''' value and its Specified flag are both filled from the response.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalTime", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub GetLocalTime(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef dateTime As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true), System.Xml.Serialization.XmlIgnoreAttribute()> ByRef dateTimeSpecified As Boolean)
        ' With no return value, results(0) is dateTime and results(1) is dateTimeSpecified, unlike
        ' the Functions above where index 0 is the return value.
        Dim results() As Object = Me.Invoke("GetLocalTime", New Object(-1) {})
        ' A nil or missing element gives a Nothing nullable Date. Callers should check
        ' dateTimeSpecified and HasValue before using the value.
        dateTime = CType(results(0),System.Nullable(Of Date))
        dateTimeSpecified = CType(results(1),Boolean)
    End Sub
    
    Public Function BeginGetLocalTime(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalTime", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Uses the same two-slot mapping as GetLocalTime, with dateTime at index 0 and the flag at
    ''' index 1.
    ''' </summary>
    Public Sub EndGetLocalTime(ByVal asyncResult As System.IAsyncResult, ByRef dateTime As System.Nullable(Of Date), ByRef dateTimeSpecified As Boolean)
        Dim results() As Object = Me.EndInvoke(asyncResult)
        dateTime = CType(results(0),System.Nullable(Of Date))
        dateTimeSpecified = CType(results(1),Boolean)
    End Sub
    
    Public Overloads Sub GetLocalTimeAsync()
        Me.GetLocalTimeAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetLocalTimeAsync(ByVal userState As Object)
        If (Me.GetLocalTimeOperationCompleted Is Nothing) Then
            Me.GetLocalTimeOperationCompleted = AddressOf Me.OnGetLocalTimeOperationCompleted
        End If
        Me.InvokeAsync("GetLocalTime", New Object(-1) {}, Me.GetLocalTimeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes the raw results on, so handlers read both the time and its Specified flag from the
    ''' typed event arguments.
    ''' </summary>
    Private Sub OnGetLocalTimeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLocalTimeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLocalTimeCompleted(Me, New GetLocalTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Eight inputs: an override switch, three nillable server address strings and four
    ''' EnabledDisabled switches. A server string that is Nothing is sent as a nil element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateDNSServers", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateDNSServers(ByVal overrideState As EnabledDisabled, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipServer1 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipServer2 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipServer3 As String, ByVal dnsCacheState As EnabledDisabled, ByVal dnsSwitchOnServFail As EnabledDisabled, ByVal dnsSwitchOver As EnabledDisabled, ByVal dnsInterceptionState As EnabledDisabled)
        ' Values are matched to elements by their position in this array. Swapping ipServer1 and
        ' ipServer2 here would send each address under the other's element name.
        Me.Invoke("UpdateDNSServers", New Object() {overrideState, ipServer1, ipServer2, ipServer3, dnsCacheState, dnsSwitchOnServFail, dnsSwitchOver, dnsInterceptionState})
    End Sub
    
    ''' <summary>
    ''' Takes the same eight inputs in the same order as UpdateDNSServers, followed by the callback
    ''' and state that BeginInvoke passes through.
    ''' </summary>
    Public Function BeginUpdateDNSServers(ByVal overrideState As EnabledDisabled, ByVal ipServer1 As String, ByVal ipServer2 As String, ByVal ipServer3 As String, ByVal dnsCacheState As EnabledDisabled, ByVal dnsSwitchOnServFail As EnabledDisabled, ByVal dnsSwitchOver As EnabledDisabled, ByVal dnsInterceptionState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateDNSServers", New Object() {overrideState, ipServer1, ipServer2, ipServer3, dnsCacheState, dnsSwitchOnServFail, dnsSwitchOver, dnsInterceptionState}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateDNSServers(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards all eight settings with a userState of Nothing, so handlers cannot tell overlapping
    ''' calls apart by state.
    ''' </summary>
    Public Overloads Sub UpdateDNSServersAsync(ByVal overrideState As EnabledDisabled, ByVal ipServer1 As String, ByVal ipServer2 As String, ByVal ipServer3 As String, ByVal dnsCacheState As EnabledDisabled, ByVal dnsSwitchOnServFail As EnabledDisabled, ByVal dnsSwitchOver As EnabledDisabled, ByVal dnsInterceptionState As EnabledDisabled)
        Me.UpdateDNSServersAsync(overrideState, ipServer1, ipServer2, ipServer3, dnsCacheState, dnsSwitchOnServFail, dnsSwitchOver, dnsInterceptionState, Nothing)
    End Sub
    
End Class
