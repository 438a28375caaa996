' Client-side calls to a remote SOAP service that reads and changes configuration entries keyed by
' a vscName and, for several of them, a userProfile: DNAT server entries, a default user SMTP
' server, two EnabledDisabled flags and a set of internal page URLs. Each remote operation is
' offered in three ways, and all of them go through the inherited SoapHttpClientProtocol: a
' blocking call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and
' event-based overloads through InvokeAsync. The event-based path stores a completion delegate per
' operation, creates it on first use, and raises a completed event from a private handler. In
' every path the operation name string and the order of the object array must match the attributed
' method and its parameters, because the base class builds the message from that method's
' signature.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' The first argument becomes the SOAPAction header, and the two namespaces qualify the request
    ''' and response wrapper elements. With the Wrapped style, the parameters are sent as child
    ''' elements of one element named after the operation, and each child takes its parameter's
    ''' name. Renaming a parameter therefore changes the wire format.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteLocalConfigDNATServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteLocalConfigDNATServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dnatServer As String)
        ' Invoke finds this method's metadata by the name string, serializes the array in
        ' parameter order and blocks until the reply arrives. A SOAP fault surfaces as a
        ' SoapException. IsNullable:=true makes a Nothing argument go out as a nil element rather
        ' than being left out.
        Me.Invoke("DeleteLocalConfigDNATServer", New Object() {vscName, dnatServer})
    End Sub
    
    ''' <summary>
    ''' Starts the same request without blocking. The callback and asyncState pass straight to
    ''' BeginInvoke, and the IAsyncResult returned here is the one EndDeleteLocalConfigDNATServer
    ''' expects.
    ''' </summary>
    Public Function BeginDeleteLocalConfigDNATServer(ByVal vscName As String, ByVal dnatServer As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteLocalConfigDNATServer", New Object() {vscName, dnatServer}, callback, asyncState)
    End Function
    
    Public Sub EndDeleteLocalConfigDNATServer(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke finishes the call started by the matching Begin method and rethrows any
        ' failure from it, so on this path errors appear only here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteLocalConfigDNATServerAsync(ByVal vscName As String, ByVal dnatServer As String)
        ' Passes Nothing as the user state; the outcome still arrives only through the
        ' DeleteLocalConfigDNATServerCompleted event.
        Me.DeleteLocalConfigDNATServerAsync(vscName, dnatServer, Nothing)
    End Sub
    
    Public Overloads Sub DeleteLocalConfigDNATServerAsync(ByVal vscName As String, ByVal dnatServer As String, ByVal userState As Object)
        ' The completion delegate is created on the first async call and reused by every later
        ' call on this proxy instance, so overlapping calls of this operation share one handler.
        If (Me.DeleteLocalConfigDNATServerOperationCompleted Is Nothing) Then
            Me.DeleteLocalConfigDNATServerOperationCompleted = AddressOf Me.OnDeleteLocalConfigDNATServerOperationCompleted
        End If
        ' InvokeAsync returns at once. When the call ends, the cached delegate runs with an
        ' InvokeCompletedEventArgs, and userState comes back unchanged so callers can tell
        ' overlapping requests apart.
        Me.InvokeAsync("DeleteLocalConfigDNATServer", New Object() {vscName, dnatServer}, Me.DeleteLocalConfigDNATServerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's completion notice into the public event. This operation returns
    ''' nothing, so only Error, Cancelled and UserState are passed on.
    ''' </summary>
    Private Sub OnDeleteLocalConfigDNATServerOperationCompleted(ByVal arg As Object)
        ' Not binds more loosely than Is, so this reads as Not (field Is Nothing). The field is
        ' the backing field Visual Basic generates for the event. With no subscriber, the outcome,
        ' including any error, is dropped silently.
        If (Not (Me.DeleteLocalConfigDNATServerCompletedEvent) Is Nothing) Then
            ' The base class always hands the callback an Object; this cast recovers the Results,
            ' Error, Cancelled and UserState it carries.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteLocalConfigDNATServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return value maps to a "result" element that holds one "item" child per entry, and each
    ''' child is deserialized as a GetLocalConfigDNATServerListResponseResult.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigDNATServerList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigDNATServerList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetLocalConfigDNATServerListResponseResult()
        ' vscName is the only message part. The reply's values come back as an Object array, with
        ' the operation's return value first.
        Dim results() As Object = Me.Invoke("GetLocalConfigDNATServerList", New Object() {vscName})
        ' Index 0 holds the deserialized array. For example, a reply whose "result" element holds
        ' three "item" children yields a three-element array here.
        Return CType(results(0),GetLocalConfigDNATServerListResponseResult())
    End Function
    
    ''' <summary>
    ''' Same request as GetLocalConfigDNATServerList, but the list is obtained only by passing the
    ''' returned IAsyncResult to EndGetLocalConfigDNATServerList.
    ''' </summary>
    Public Function BeginGetLocalConfigDNATServerList(ByVal vscName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetLocalConfigDNATServerList", New Object() {vscName}, callback, asyncState)
    End Function
    
    Public Function EndGetLocalConfigDNATServerList(ByVal asyncResult As System.IAsyncResult) As GetLocalConfigDNATServerListResponseResult()
        ' Rethrows a failure from the asynchronous call before any cast is attempted.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same unpacking as the blocking form, so both paths return the same shape of
        ' result.
        Return CType(results(0),GetLocalConfigDNATServerListResponseResult())
    End Function
    
    Public Overloads Sub GetLocalConfigDNATServerListAsync(ByVal vscName As String)
        ' Overload without a user state; it forwards Nothing.
        Me.GetLocalConfigDNATServerListAsync(vscName, Nothing)
    End Sub
    
    Public Overloads Sub GetLocalConfigDNATServerListAsync(ByVal vscName As String, ByVal userState As Object)
        ' The delegate is created once per proxy instance and kept for later calls of this
        ' operation.
        If (Me.GetLocalConfigDNATServerListOperationCompleted Is Nothing) Then
            Me.GetLocalConfigDNATServerListOperationCompleted = AddressOf Me.OnGetLocalConfigDNATServerListOperationCompleted
        End If
        ' The reply's values reach OnGetLocalConfigDNATServerListOperationCompleted through
        ' invokeArgs.Results rather than as a return value.
        Me.InvokeAsync("GetLocalConfigDNATServerList", New Object() {vscName}, Me.GetLocalConfigDNATServerListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigDNATServerListOperationCompleted(ByVal arg As Object)
        ' No subscriber means the list that arrived is discarded.
        If (Not (Me.GetLocalConfigDNATServerListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the handlers for operations that return nothing, this one hands
            ' invokeArgs.Results to the typed event arguments so that subscribers can reach the
            ' returned list.
            RaiseEvent GetLocalConfigDNATServerListCompleted(Me, New GetLocalConfigDNATServerListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Three parts are sent in the order vscName, userProfile, smtpServer, each as a nullable
    ''' element named after its parameter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigDefaultUserSMTPServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigDefaultUserSMTPServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal smtpServer As String)
        ' The array order must follow the parameter list. All three are strings, so a swap would
        ' not fail to compile; it would silently put values under the wrong element names.
        Me.Invoke("UpdateLocalConfigDefaultUserSMTPServer", New Object() {vscName, userProfile, smtpServer})
    End Sub
    
    Public Function BeginUpdateLocalConfigDefaultUserSMTPServer(ByVal vscName As String, ByVal userProfile As String, ByVal smtpServer As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same three message parts as the blocking form. The IAsyncResult must be given to
        ' EndUpdateLocalConfigDefaultUserSMTPServer to finish the call.
        Return Me.BeginInvoke("UpdateLocalConfigDefaultUserSMTPServer", New Object() {vscName, userProfile, smtpServer}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalConfigDefaultUserSMTPServer(ByVal asyncResult As System.IAsyncResult)
        ' Nothing is returned; this call exists to complete the operation and rethrow any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserSMTPServerAsync(ByVal vscName As String, ByVal userProfile As String, ByVal smtpServer As String)
        ' Forwards with Nothing as the user state.
        Me.UpdateLocalConfigDefaultUserSMTPServerAsync(vscName, userProfile, smtpServer, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserSMTPServerAsync(ByVal vscName As String, ByVal userProfile As String, ByVal smtpServer As String, ByVal userState As Object)
        ' The handler delegate is created once on first use and then shared.
        If (Me.UpdateLocalConfigDefaultUserSMTPServerOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigDefaultUserSMTPServerOperationCompleted = AddressOf Me.OnUpdateLocalConfigDefaultUserSMTPServerOperationCompleted
        End If
        ' The same three parts go through InvokeAsync. The outcome is reported through
        ' UpdateLocalConfigDefaultUserSMTPServerCompleted.
        Me.InvokeAsync("UpdateLocalConfigDefaultUserSMTPServer", New Object() {vscName, userProfile, smtpServer}, Me.UpdateLocalConfigDefaultUserSMTPServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalConfigDefaultUserSMTPServerOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the result is ignored, including an Error.
        If (Not (Me.UpdateLocalConfigDefaultUserSMTPServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only status is forwarded, because this operation has no return value.
            RaiseEvent UpdateLocalConfigDefaultUserSMTPServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return value is read from an element named "smtpServer". Because it is nullable, a nil
    ''' element comes back as Nothing rather than an empty string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigDefaultUserSMTPServer", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigDefaultUserSMTPServer(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String) As <System.Xml.Serialization.XmlElementAttribute("smtpServer", IsNullable:=true)> String
        Dim results() As Object = Me.Invoke("GetLocalConfigDefaultUserSMTPServer", New Object() {vscName, userProfile})
        ' The string is cast straight out of index 0, so a nil reply passes through as Nothing and
        ' callers must allow for it.
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetLocalConfigDefaultUserSMTPServer(ByVal vscName As String, ByVal userProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two parts as the blocking form. The string is obtained later from
        ' EndGetLocalConfigDefaultUserSMTPServer.
        Return Me.BeginInvoke("GetLocalConfigDefaultUserSMTPServer", New Object() {vscName, userProfile}, callback, asyncState)
    End Function
    
    Public Function EndGetLocalConfigDefaultUserSMTPServer(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unpacking as the blocking form: index 0 cast to String.
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetLocalConfigDefaultUserSMTPServerAsync(ByVal vscName As String, ByVal userProfile As String)
        ' Forwards with Nothing as the user state.
        Me.GetLocalConfigDefaultUserSMTPServerAsync(vscName, userProfile, Nothing)
    End Sub
    
    Public Overloads Sub GetLocalConfigDefaultUserSMTPServerAsync(ByVal vscName As String, ByVal userProfile As String, ByVal userState As Object)
        ' Creates the shared completion delegate on first use.
        If (Me.GetLocalConfigDefaultUserSMTPServerOperationCompleted Is Nothing) Then
            Me.GetLocalConfigDefaultUserSMTPServerOperationCompleted = AddressOf Me.OnGetLocalConfigDefaultUserSMTPServerOperationCompleted
        End If
        ' The string result travels in invokeArgs.Results and is not returned here.
        Me.InvokeAsync("GetLocalConfigDefaultUserSMTPServer", New Object() {vscName, userProfile}, Me.GetLocalConfigDefaultUserSMTPServerOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigDefaultUserSMTPServerOperationCompleted(ByVal arg As Object)
        ' Without a subscriber to GetLocalConfigDefaultUserSMTPServerCompleted, the returned
        ' string is discarded.
        If (Not (Me.GetLocalConfigDefaultUserSMTPServerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed along so that the typed event arguments can give subscribers the
            ' string.
            RaiseEvent GetLocalConfigDefaultUserSMTPServerCompleted(Me, New GetLocalConfigDefaultUserSMTPServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' state is an EnabledDisabled value type with no IsNullable setting. Unlike the string parts,
    ''' it cannot be sent as nil, and it is serialized as its enum member's XML name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigDefaultUserOneToOneNAT", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigDefaultUserOneToOneNAT(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal userProfile As String, ByVal state As EnabledDisabled)
        ' The boxed enum sits third in the array, after vscName and userProfile, matching the
        ' parameter order.
        Me.Invoke("UpdateLocalConfigDefaultUserOneToOneNAT", New Object() {vscName, userProfile, state})
    End Sub
    
    Public Function BeginUpdateLocalConfigDefaultUserOneToOneNAT(ByVal vscName As String, ByVal userProfile As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The enum is boxed into the same three-part array used by the blocking form.
        Return Me.BeginInvoke("UpdateLocalConfigDefaultUserOneToOneNAT", New Object() {vscName, userProfile, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalConfigDefaultUserOneToOneNAT(ByVal asyncResult As System.IAsyncResult)
        ' Completes the call and rethrows any failure; there is no value to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserOneToOneNATAsync(ByVal vscName As String, ByVal userProfile As String, ByVal state As EnabledDisabled)
        ' Forwards with Nothing as the user state.
        Me.UpdateLocalConfigDefaultUserOneToOneNATAsync(vscName, userProfile, state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserOneToOneNATAsync(ByVal vscName As String, ByVal userProfile As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' The delegate is created once and reused for later calls of this operation.
        If (Me.UpdateLocalConfigDefaultUserOneToOneNATOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigDefaultUserOneToOneNATOperationCompleted = AddressOf Me.OnUpdateLocalConfigDefaultUserOneToOneNATOperationCompleted
        End If
        ' The outcome is raised as UpdateLocalConfigDefaultUserOneToOneNATCompleted through the
        ' handler below.
        Me.InvokeAsync("UpdateLocalConfigDefaultUserOneToOneNAT", New Object() {vscName, userProfile, state}, Me.UpdateLocalConfigDefaultUserOneToOneNATOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalConfigDefaultUserOneToOneNATOperationCompleted(ByVal arg As Object)
        ' No subscriber means the result, success or failure, is not reported anywhere.
        If (Not (Me.UpdateLocalConfigDefaultUserOneToOneNATCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Status only, since the update returns nothing.
            RaiseEvent UpdateLocalConfigDefaultUserOneToOneNATCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The reply's value is read from an element named "state" and deserialized into
    ''' EnabledDisabled. Its text must match one of the enum's XML names for deserialization to
    ''' succeed.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigDefaultUserOneToOneNAT", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigDefaultUserOneToOneNAT(<System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal userProfile As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        Dim results() As Object = Me.Invoke("GetLocalConfigDefaultUserOneToOneNAT", New Object() {vscName, userProfile})
        ' Unboxes index 0 to the enum.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetLocalConfigDefaultUserOneToOneNAT(ByVal vscName As String, ByVal userProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The same two parts as the blocking form; the enum arrives through
        ' EndGetLocalConfigDefaultUserOneToOneNAT.
        Return Me.BeginInvoke("GetLocalConfigDefaultUserOneToOneNAT", New Object() {vscName, userProfile}, callback, asyncState)
    End Function
    
    Public Function EndGetLocalConfigDefaultUserOneToOneNAT(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unboxing as the blocking form.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetLocalConfigDefaultUserOneToOneNATAsync(ByVal vscName As String, ByVal userProfile As String)
        ' Forwards with Nothing as the user state.
        Me.GetLocalConfigDefaultUserOneToOneNATAsync(vscName, userProfile, Nothing)
    End Sub
    
    Public Overloads Sub GetLocalConfigDefaultUserOneToOneNATAsync(ByVal vscName As String, ByVal userProfile As String, ByVal userState As Object)
        ' Creates the shared completion delegate on first use.
        If (Me.GetLocalConfigDefaultUserOneToOneNATOperationCompleted Is Nothing) Then
            Me.GetLocalConfigDefaultUserOneToOneNATOperationCompleted = AddressOf Me.OnGetLocalConfigDefaultUserOneToOneNATOperationCompleted
        End If
        ' The enum result is delivered through invokeArgs.Results to the handler below.
        Me.InvokeAsync("GetLocalConfigDefaultUserOneToOneNAT", New Object() {vscName, userProfile}, Me.GetLocalConfigDefaultUserOneToOneNATOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigDefaultUserOneToOneNATOperationCompleted(ByVal arg As Object)
        ' The value read is dropped if nobody subscribes.
        If (Not (Me.GetLocalConfigDefaultUserOneToOneNATCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is handed to the typed arguments so subscribers can read the state.
            RaiseEvent GetLocalConfigDefaultUserOneToOneNATCompleted(Me, New GetLocalConfigDefaultUserOneToOneNATCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action string is split with &amp; _ only to keep the line short. The two constants are
    ''' joined with no space, so the header still carries one unbroken operation name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigDefaultUserUsePubl"& _ 
        "icIPSubnet", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigDefaultUserUsePublicIPSubnet(<System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal userProfile As String, ByVal state As EnabledDisabled)
        ' The three parts, in order, match the attributed parameters, with the enum last.
        Me.Invoke("UpdateLocalConfigDefaultUserUsePublicIPSubnet", New Object() {vscName, userProfile, state})
    End Sub
    
    Public Function BeginUpdateLocalConfigDefaultUserUsePublicIPSubnet(ByVal vscName As String, ByVal userProfile As String, ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same array as the blocking form, plus the callback and asyncState for BeginInvoke.
        Return Me.BeginInvoke("UpdateLocalConfigDefaultUserUsePublicIPSubnet", New Object() {vscName, userProfile, state}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalConfigDefaultUserUsePublicIPSubnet(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure from the call started by the Begin method.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserUsePublicIPSubnetAsync(ByVal vscName As String, ByVal userProfile As String, ByVal state As EnabledDisabled)
        ' Forwards with Nothing as the user state.
        Me.UpdateLocalConfigDefaultUserUsePublicIPSubnetAsync(vscName, userProfile, state, Nothing)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigDefaultUserUsePublicIPSubnetAsync(ByVal vscName As String, ByVal userProfile As String, ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creates the handler delegate once per proxy instance.
        If (Me.UpdateLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted Is Nothing) Then
            Me.UpdateLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted = AddressOf Me.OnUpdateLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted
        End If
        ' Completion goes to OnUpdateLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted.
        Me.InvokeAsync("UpdateLocalConfigDefaultUserUsePublicIPSubnet", New Object() {vscName, userProfile, state}, Me.UpdateLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted(ByVal arg As Object)
        ' Silent when no handler is attached.
        If (Not (Me.UpdateLocalConfigDefaultUserUsePublicIPSubnetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Status only; no return value exists.
            RaiseEvent UpdateLocalConfigDefaultUserUsePublicIPSubnetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' As in the matching update, the action literal is joined at compile time, and the pieces must
    ''' read as one continuous name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetLocalConfigDefaultUserUsePubli"& _ 
        "cIPSubnet", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLocalConfigDefaultUserUsePublicIPSubnet(<System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal userProfile As String) As <System.Xml.Serialization.XmlElementAttribute("state")> EnabledDisabled
        ' The same two parts as the other default-user reads.
        Dim results() As Object = Me.Invoke("GetLocalConfigDefaultUserUsePublicIPSubnet", New Object() {vscName, userProfile})
        ' Unboxes the "state" element's value from index 0.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Function BeginGetLocalConfigDefaultUserUsePublicIPSubnet(ByVal vscName As String, ByVal userProfile As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-part array as the blocking form; the enum arrives through
        ' EndGetLocalConfigDefaultUserUsePublicIPSubnet.
        Return Me.BeginInvoke("GetLocalConfigDefaultUserUsePublicIPSubnet", New Object() {vscName, userProfile}, callback, asyncState)
    End Function
    
    Public Function EndGetLocalConfigDefaultUserUsePublicIPSubnet(ByVal asyncResult As System.IAsyncResult) As EnabledDisabled
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same unboxing as the blocking form.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    Public Overloads Sub GetLocalConfigDefaultUserUsePublicIPSubnetAsync(ByVal vscName As String, ByVal userProfile As String)
        ' Forwards with Nothing as the user state.
        Me.GetLocalConfigDefaultUserUsePublicIPSubnetAsync(vscName, userProfile, Nothing)
    End Sub
    
    Public Overloads Sub GetLocalConfigDefaultUserUsePublicIPSubnetAsync(ByVal vscName As String, ByVal userProfile As String, ByVal userState As Object)
        ' Creates the shared completion delegate on first use.
        If (Me.GetLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted Is Nothing) Then
            Me.GetLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted = AddressOf Me.OnGetLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted
        End If
        ' The result reaches subscribers only through the completed event.
        Me.InvokeAsync("GetLocalConfigDefaultUserUsePublicIPSubnet", New Object() {vscName, userProfile}, Me.GetLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted(ByVal arg As Object)
        ' The value is discarded if there is no subscriber.
        If (Not (Me.GetLocalConfigDefaultUserUsePublicIPSubnetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded so the typed arguments can give subscribers the state.
            RaiseEvent GetLocalConfigDefaultUserUsePublicIPSubnetCompleted(Me, New GetLocalConfigDefaultUserUsePublicIPSubnetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This action literal is split mid-word, and the compile-time join restores the full name with
    ''' no gap.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateLocalConfigInternalPagesURL"& _ 
        "s", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLocalConfigInternalPagesURLs(<System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal vscName As String, <System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal loginPageURL As String, <System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal transportPageURL As String, <System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal sessionPageURL As String, <System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal failPageURL As String, <System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal logoURL As String, <System.Xml.Serialization.XmlElementAttribute([IsNullable]:=true)> ByVal messagesFileURL As String)
        ' Seven strings are sent by position. Because every part has the same type, passing two
        ' URLs in the wrong order compiles and sends each one under the other's element name.
        Me.Invoke("UpdateLocalConfigInternalPagesURLs", New Object() {vscName, loginPageURL, transportPageURL, sessionPageURL, failPageURL, logoURL, messagesFileURL})
    End Sub
    
    Public Function BeginUpdateLocalConfigInternalPagesURLs(ByVal vscName As String, ByVal loginPageURL As String, ByVal transportPageURL As String, ByVal sessionPageURL As String, ByVal failPageURL As String, ByVal logoURL As String, ByVal messagesFileURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same seven-part array as the blocking form, in the same order, followed by the callback
        ' and asyncState.
        Return Me.BeginInvoke("UpdateLocalConfigInternalPagesURLs", New Object() {vscName, loginPageURL, transportPageURL, sessionPageURL, failPageURL, logoURL, messagesFileURL}, callback, asyncState)
    End Function
    
    Public Sub EndUpdateLocalConfigInternalPagesURLs(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure from the update started by the Begin method.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateLocalConfigInternalPagesURLsAsync(ByVal vscName As String, ByVal loginPageURL As String, ByVal transportPageURL As String, ByVal sessionPageURL As String, ByVal failPageURL As String, ByVal logoURL As String, ByVal messagesFileURL As String)
        ' Passes all seven strings through unchanged, adding Nothing as the user state.
        Me.UpdateLocalConfigInternalPagesURLsAsync(vscName, loginPageURL, transportPageURL, sessionPageURL, failPageURL, logoURL, messagesFileURL, Nothing)
    End Sub
    
End Class
