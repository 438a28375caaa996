' Client-side proxy for a SOAP web service that manages account profile termination and custom
' RADIUS attributes plus user accounts, built on SoapHttpClientProtocol. Each remote operation
' comes in three calling styles: a blocking method that calls Invoke, a Begin/End pair over
' BeginInvoke and EndInvoke, and an event-based pair of Async overloads that call InvokeAsync and
' later raise a matching Completed event from a private handler. All three styles pass the
' operation name as a string, and that string must equal the name of the blocking method, because
' that method's SOAP and XML attributes define the message. Each operation's completion delegate
' is created on first use and then reused, and calls are told apart only by their userState.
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
    ''' Completion handler for the event-based update call; InvokeAsync passes it an
    ''' InvokeCompletedEventArgs boxed as Object, and it turns that into a public Completed event.
    ''' </summary>
    Private Sub OnUpdateAccountProfileTerminationActionAttributeOperationCompleted(ByVal arg As Object)
        ' The implicit backing field that VB creates for an event is Nothing when no handler is
        ' attached, so the cast and the event-args allocation are skipped; a failed call with no
        ' subscriber is then dropped without any report.
        If (Not (Me.UpdateAccountProfileTerminationActionAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update returns nothing, so the plain AsyncCompletedEventArgs is enough; a server
            ' fault or transport error reaches the subscriber only through its Error property,
            ' never as a thrown exception.
            RaiseEvent UpdateAccountProfileTerminationActionAttributeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccountProfileTerminationAct"& _ 
        "ionAttribute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccountProfileTerminationActionAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByRef terminationAttr As AccountProfileTermination) As <System.Xml.Serialization.XmlElementAttribute("presence")> EnabledDisabled
        ' The values in the Object array go out in the order the blocking method declares its
        ' parameters, so both lists must be reordered together; the Wrapped, Literal binding puts
        ' them as child elements of one request element named after the operation.
        Dim results() As Object = Me.Invoke("GetAccountProfileTerminationActionAttribute", New Object() {profileName, attribute})
        ' Invoke returns the return value first, followed by ByRef outputs in declaration order,
        ' so index 1 holds the termination attribute and index 0 holds the enabled/disabled flag
        ' that the response carries in its "presence" element.
        terminationAttr = CType(results(1),AccountProfileTermination)
        ' The explicit CType is needed because results is Object(); if the server sends a
        ' different shape, the cast fails here and not at the call site.
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Function BeginGetAccountProfileTerminationActionAttribute(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and returns at once; the caller must later hand
        ' the returned IAsyncResult to the matching End method to get the outputs or the error.
        Return Me.BeginInvoke("GetAccountProfileTerminationActionAttribute", New Object() {profileName, attribute}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAccountProfileTerminationActionAttribute(ByVal asyncResult As System.IAsyncResult, ByRef terminationAttr As AccountProfileTermination) As EnabledDisabled
        ' EndInvoke waits if the call is still running and rethrows any fault, so this is where a
        ' failed Begin call surfaces as an exception.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Unpacks results in the same positions as the blocking call: index 0 is the return value
        ' and index 1 is the ByRef output.
        terminationAttr = CType(results(1),AccountProfileTermination)
        Return CType(results(0),EnabledDisabled)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileTerminationActionAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS)
        ' Forwards with a userState of Nothing; such calls cannot be told apart in the Completed
        ' event, so start several at once only when that does not matter.
        Me.GetAccountProfileTerminationActionAttributeAsync(profileName, attribute, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileTerminationActionAttributeAsync(ByVal profileName As String, ByVal attribute As AttributeRADIUS, ByVal userState As Object)
        ' The delegate field is filled on the first async call and reused afterwards, so every
        ' call of this operation shares one callback and differs only in userState.
        If (Me.GetAccountProfileTerminationActionAttributeOperationCompleted Is Nothing) Then
            Me.GetAccountProfileTerminationActionAttributeOperationCompleted = AddressOf Me.OnGetAccountProfileTerminationActionAttributeOperationCompleted
        End If
        ' Returns immediately; when the reply or error arrives, the base class posts the shared
        ' callback with an InvokeCompletedEventArgs. A non-Nothing userState that is already in
        ' use by a pending call is rejected with an ArgumentException.
        Me.InvokeAsync("GetAccountProfileTerminationActionAttribute", New Object() {profileName, attribute}, Me.GetAccountProfileTerminationActionAttributeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the void operations, this handler forwards invokeArgs.Results, so subscribers can
    ''' read both the returned flag and the termination attribute from one event-args object.
    ''' </summary>
    Private Sub OnGetAccountProfileTerminationActionAttributeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAccountProfileTerminationActionAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is passed to the custom event-args type, which relies on the
            ' same index 0 and index 1 layout that the blocking method uses.
            RaiseEvent GetAccountProfileTerminationActionAttributeCompleted(Me, New GetAccountProfileTerminationActionAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddAccountProfileCustomAttribu"& _ 
        "te", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddAccountProfileCustomAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal attributeName As String, ByVal vsaState As EnabledDisabled, ByVal vendorId As Integer, ByVal attributeType As Byte, ByVal attributeFormat As RADIUSAttributeFormat, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal attributeValue As String)
        ' Sends seven values in declared order; attributeType is a Byte, so only values 0 to 255
        ' can be sent, and the three strings marked IsNullable go out as nil elements when
        ' Nothing, not left out.
        Me.Invoke("AddAccountProfileCustomAttribute", New Object() {profileName, attributeName, vsaState, vendorId, attributeType, attributeFormat, attributeValue})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddAccountProfileCustomAttribute(ByVal profileName As String, ByVal attributeName As String, ByVal vsaState As EnabledDisabled, ByVal vendorId As Integer, ByVal attributeType As Byte, ByVal attributeFormat As RADIUSAttributeFormat, ByVal attributeValue As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Takes the same seven arguments as the blocking call plus callback and state; since there
        ' is no result, the End method only completes the call and reports errors.
        Return Me.BeginInvoke("AddAccountProfileCustomAttribute", New Object() {profileName, attributeName, vsaState, vendorId, attributeType, attributeFormat, attributeValue}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddAccountProfileCustomAttribute(ByVal asyncResult As System.IAsyncResult)
        ' The result array is ignored because the operation returns nothing; this call still
        ' matters because it rethrows any fault from the request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddAccountProfileCustomAttributeAsync(ByVal profileName As String, ByVal attributeName As String, ByVal vsaState As EnabledDisabled, ByVal vendorId As Integer, ByVal attributeType As Byte, ByVal attributeFormat As RADIUSAttributeFormat, ByVal attributeValue As String)
        ' Convenience overload that passes a userState of Nothing to the full overload.
        Me.AddAccountProfileCustomAttributeAsync(profileName, attributeName, vsaState, vendorId, attributeType, attributeFormat, attributeValue, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddAccountProfileCustomAttributeAsync(ByVal profileName As String, ByVal attributeName As String, ByVal vsaState As EnabledDisabled, ByVal vendorId As Integer, ByVal attributeType As Byte, ByVal attributeFormat As RADIUSAttributeFormat, ByVal attributeValue As String, ByVal userState As Object)
        ' Creates the shared completion delegate once, on the first async add.
        If (Me.AddAccountProfileCustomAttributeOperationCompleted Is Nothing) Then
            Me.AddAccountProfileCustomAttributeOperationCompleted = AddressOf Me.OnAddAccountProfileCustomAttributeOperationCompleted
        End If
        ' The argument array must stay identical in order to the one in the blocking and Begin
        ' versions, or the server receives values under the wrong element names.
        Me.InvokeAsync("AddAccountProfileCustomAttribute", New Object() {profileName, attributeName, vsaState, vendorId, attributeType, attributeFormat, attributeValue}, Me.AddAccountProfileCustomAttributeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base-class completion for the add into the public Completed event, carrying only
    ''' error, cancellation and user state.
    ''' </summary>
    Private Sub OnAddAccountProfileCustomAttributeOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddAccountProfileCustomAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' There is no payload to forward, so subscribers must check Error to tell success from
            ' failure.
            RaiseEvent AddAccountProfileCustomAttributeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAccountProfileCustomAttrib"& _ 
        "ute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAccountProfileCustomAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal attributeName As String)
        ' Sends the profile name and attribute name as two wrapped elements; either may be
        ' Nothing, which is serialized as a nil element.
        Me.Invoke("DeleteAccountProfileCustomAttribute", New Object() {profileName, attributeName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAccountProfileCustomAttribute(ByVal profileName As String, ByVal attributeName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start of the delete; pair it with the End method that follows.
        Return Me.BeginInvoke("DeleteAccountProfileCustomAttribute", New Object() {profileName, attributeName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAccountProfileCustomAttribute(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any fault raised by the delete; there is no return value to read.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAccountProfileCustomAttributeAsync(ByVal profileName As String, ByVal attributeName As String)
        ' Forwards with a userState of Nothing.
        Me.DeleteAccountProfileCustomAttributeAsync(profileName, attributeName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAccountProfileCustomAttributeAsync(ByVal profileName As String, ByVal attributeName As String, ByVal userState As Object)
        ' Fills the delete's completion delegate once and keeps it for later calls.
        If (Me.DeleteAccountProfileCustomAttributeOperationCompleted Is Nothing) Then
            Me.DeleteAccountProfileCustomAttributeOperationCompleted = AddressOf Me.OnDeleteAccountProfileCustomAttributeOperationCompleted
        End If
        ' Starts the delete; the outcome arrives only through the Completed event raised by the
        ' handler below.
        Me.InvokeAsync("DeleteAccountProfileCustomAttribute", New Object() {profileName, attributeName}, Me.DeleteAccountProfileCustomAttributeOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAccountProfileCustomAttributeOperationCompleted(ByVal arg As Object)
        ' Skips the cast and event raising when nobody has subscribed.
        If (Not (Me.DeleteAccountProfileCustomAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancellation and user state, because the delete has no result.
            RaiseEvent DeleteAccountProfileCustomAttributeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllAccountProfileCustomAttr"& _ 
        "ibutes", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllAccountProfileCustomAttributes(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String)
        ' Takes only the profile name; the request removes custom attributes by profile rather
        ' than by attribute name.
        Me.Invoke("DeleteAllAccountProfileCustomAttributes", New Object() {profileName})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllAccountProfileCustomAttributes(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking form of the clear-all call; the state object is returned through
        ' IAsyncResult.AsyncState.
        Return Me.BeginInvoke("DeleteAllAccountProfileCustomAttributes", New Object() {profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllAccountProfileCustomAttributes(ByVal asyncResult As System.IAsyncResult)
        ' Completes the clear-all call and rethrows any fault it produced.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllAccountProfileCustomAttributesAsync(ByVal profileName As String)
        ' Forwards with a userState of Nothing.
        Me.DeleteAllAccountProfileCustomAttributesAsync(profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllAccountProfileCustomAttributesAsync(ByVal profileName As String, ByVal userState As Object)
        ' Creates the clear-all completion delegate on first use.
        If (Me.DeleteAllAccountProfileCustomAttributesOperationCompleted Is Nothing) Then
            Me.DeleteAllAccountProfileCustomAttributesOperationCompleted = AddressOf Me.OnDeleteAllAccountProfileCustomAttributesOperationCompleted
        End If
        ' A single-element argument array that matches the single parameter of the blocking
        ' method.
        Me.InvokeAsync("DeleteAllAccountProfileCustomAttributes", New Object() {profileName}, Me.DeleteAllAccountProfileCustomAttributesOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllAccountProfileCustomAttributesOperationCompleted(ByVal arg As Object)
        ' Raises nothing when there are no subscribers, so failures of an unobserved call go
        ' unreported.
        If (Not (Me.DeleteAllAccountProfileCustomAttributesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses plain AsyncCompletedEventArgs because the call has no result.
            RaiseEvent DeleteAllAccountProfileCustomAttributesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateAccountProfileCustomAttrib"& _ 
        "ute", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateAccountProfileCustomAttribute(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal attributeName As String, ByVal vsaState As EnabledDisabled, ByVal vendorId As Integer, ByVal attributeType As Byte, ByVal attributeFormat As RADIUSAttributeFormat, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal attributeValue As String)
        ' Same seven-value layout and order as the add operation, so code that builds arguments
        ' for one can be reused for the other; only the operation name differs.
        Me.Invoke("UpdateAccountProfileCustomAttribute", New Object() {profileName, attributeName, vsaState, vendorId, attributeType, attributeFormat, attributeValue})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateAccountProfileCustomAttribute(ByVal profileName As String, ByVal attributeName As String, ByVal vsaState As EnabledDisabled, ByVal vendorId As Integer, ByVal attributeType As Byte, ByVal attributeFormat As RADIUSAttributeFormat, ByVal attributeValue As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking update taking the same seven values plus callback and state.
        Return Me.BeginInvoke("UpdateAccountProfileCustomAttribute", New Object() {profileName, attributeName, vsaState, vendorId, attributeType, attributeFormat, attributeValue}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateAccountProfileCustomAttribute(ByVal asyncResult As System.IAsyncResult)
        ' Completes the update and rethrows any fault; there is nothing to return.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileCustomAttributeAsync(ByVal profileName As String, ByVal attributeName As String, ByVal vsaState As EnabledDisabled, ByVal vendorId As Integer, ByVal attributeType As Byte, ByVal attributeFormat As RADIUSAttributeFormat, ByVal attributeValue As String)
        ' Forwards with a userState of Nothing.
        Me.UpdateAccountProfileCustomAttributeAsync(profileName, attributeName, vsaState, vendorId, attributeType, attributeFormat, attributeValue, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateAccountProfileCustomAttributeAsync(ByVal profileName As String, ByVal attributeName As String, ByVal vsaState As EnabledDisabled, ByVal vendorId As Integer, ByVal attributeType As Byte, ByVal attributeFormat As RADIUSAttributeFormat, ByVal attributeValue As String, ByVal userState As Object)
        ' Creates the update's completion delegate once and reuses it.
        If (Me.UpdateAccountProfileCustomAttributeOperationCompleted Is Nothing) Then
            Me.UpdateAccountProfileCustomAttributeOperationCompleted = AddressOf Me.OnUpdateAccountProfileCustomAttributeOperationCompleted
        End If
        ' The argument order must match the blocking update exactly.
        Me.InvokeAsync("UpdateAccountProfileCustomAttribute", New Object() {profileName, attributeName, vsaState, vendorId, attributeType, attributeFormat, attributeValue}, Me.UpdateAccountProfileCustomAttributeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateAccountProfileCustomAttributeOperationCompleted(ByVal arg As Object)
        ' Checks the implicit event backing field before building event args.
        If (Not (Me.UpdateAccountProfileCustomAttributeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and user state are forwarded.
            RaiseEvent UpdateAccountProfileCustomAttributeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetAccountProfileCustomAttribute"& _ 
        "List", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccountProfileCustomAttributeList(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal profileName As String) As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetAccountProfileCustomAttributeListResponseResult()
        ' The return attributes on this method make the response an array wrapped in a "result"
        ' element with one "item" element per entry; that mapping applies only because the
        ' operation name string matches this method.
        Dim results() As Object = Me.Invoke("GetAccountProfileCustomAttributeList", New Object() {profileName})
        ' CType on an Object that is Nothing yields Nothing, so callers may get Nothing rather
        ' than an empty array when no list is deserialized.
        Return CType(results(0),GetAccountProfileCustomAttributeListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetAccountProfileCustomAttributeList(ByVal profileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking list request; read the array through the End method below.
        Return Me.BeginInvoke("GetAccountProfileCustomAttributeList", New Object() {profileName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetAccountProfileCustomAttributeList(ByVal asyncResult As System.IAsyncResult) As GetAccountProfileCustomAttributeListResponseResult()
        ' Waits for the reply if it has not arrived, and rethrows any fault.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same cast as the blocking form: index 0 holds the deserialized array.
        Return CType(results(0),GetAccountProfileCustomAttributeListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileCustomAttributeListAsync(ByVal profileName As String)
        ' Forwards with a userState of Nothing.
        Me.GetAccountProfileCustomAttributeListAsync(profileName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAccountProfileCustomAttributeListAsync(ByVal profileName As String, ByVal userState As Object)
        ' Creates the list call's completion delegate on first use.
        If (Me.GetAccountProfileCustomAttributeListOperationCompleted Is Nothing) Then
            Me.GetAccountProfileCustomAttributeListOperationCompleted = AddressOf Me.OnGetAccountProfileCustomAttributeListOperationCompleted
        End If
        ' Starts the list request; the array arrives through the Completed event's custom args.
        Me.InvokeAsync("GetAccountProfileCustomAttributeList", New Object() {profileName}, Me.GetAccountProfileCustomAttributeListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAccountProfileCustomAttributeListOperationCompleted(ByVal arg As Object)
        ' Skips work when no handler is attached.
        If (Not (Me.GetAccountProfileCustomAttributeListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw Results array so the custom args can expose the list at index 0.
            RaiseEvent GetAccountProfileCustomAttributeListCompleted(Me, New GetAccountProfileCustomAttributeListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddUserAccount", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddUserAccount(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal activeState As EnabledDisabled, ByVal accessControlledState As EnabledDisabled)
        ' Sends username, password and the two state flags in that order; the two strings become
        ' nil elements when Nothing.
        Me.Invoke("AddUserAccount", New Object() {username, password, activeState, accessControlledState})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddUserAccount(ByVal username As String, ByVal password As String, ByVal activeState As EnabledDisabled, ByVal accessControlledState As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking add with the same four values in the same order.
        Return Me.BeginInvoke("AddUserAccount", New Object() {username, password, activeState, accessControlledState}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddUserAccount(ByVal asyncResult As System.IAsyncResult)
        ' Completes the add and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddUserAccountAsync(ByVal username As String, ByVal password As String, ByVal activeState As EnabledDisabled, ByVal accessControlledState As EnabledDisabled)
        ' Forwards with a userState of Nothing.
        Me.AddUserAccountAsync(username, password, activeState, accessControlledState, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddUserAccountAsync(ByVal username As String, ByVal password As String, ByVal activeState As EnabledDisabled, ByVal accessControlledState As EnabledDisabled, ByVal userState As Object)
        ' Creates the add-account completion delegate once.
        If (Me.AddUserAccountOperationCompleted Is Nothing) Then
            Me.AddUserAccountOperationCompleted = AddressOf Me.OnAddUserAccountOperationCompleted
        End If
        ' Starts the add; completion is reported only through AddUserAccountCompleted.
        Me.InvokeAsync("AddUserAccount", New Object() {username, password, activeState, accessControlledState}, Me.AddUserAccountOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddUserAccountOperationCompleted(ByVal arg As Object)
        ' Does nothing without subscribers.
        If (Not (Me.AddUserAccountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' There is no result, so Error is the only sign of failure.
            RaiseEvent AddUserAccountCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteUserAccount", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteUserAccount(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String)
        ' Identifies the account only by username.
        Me.Invoke("DeleteUserAccount", New Object() {username})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteUserAccount(ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking delete by username.
        Return Me.BeginInvoke("DeleteUserAccount", New Object() {username}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteUserAccount(ByVal asyncResult As System.IAsyncResult)
        ' Completes the delete and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteUserAccountAsync(ByVal username As String)
        ' Forwards with a userState of Nothing.
        Me.DeleteUserAccountAsync(username, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteUserAccountAsync(ByVal username As String, ByVal userState As Object)
        ' Creates the delete-account completion delegate on first use.
        If (Me.DeleteUserAccountOperationCompleted Is Nothing) Then
            Me.DeleteUserAccountOperationCompleted = AddressOf Me.OnDeleteUserAccountOperationCompleted
        End If
        ' Starts the delete with a one-element argument array.
        Me.InvokeAsync("DeleteUserAccount", New Object() {username}, Me.DeleteUserAccountOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteUserAccountOperationCompleted(ByVal arg As Object)
        ' Skips raising when nobody listens.
        If (Not (Me.DeleteUserAccountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards error, cancellation and state only.
            RaiseEvent DeleteUserAccountCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteAllUserAccounts", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteAllUserAccounts()
        ' New Object(-1) {} is a zero-length array (upper bound -1), matching an operation with no
        ' parameters; the request element is still sent, just empty.
        Me.Invoke("DeleteAllUserAccounts", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteAllUserAccounts(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking clear of all accounts, with the same empty argument array.
        Return Me.BeginInvoke("DeleteAllUserAccounts", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteAllUserAccounts(ByVal asyncResult As System.IAsyncResult)
        ' Completes the clear and rethrows any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllUserAccountsAsync()
        ' Forwards with a userState of Nothing.
        Me.DeleteAllUserAccountsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteAllUserAccountsAsync(ByVal userState As Object)
        ' Creates the clear-all-accounts completion delegate once.
        If (Me.DeleteAllUserAccountsOperationCompleted Is Nothing) Then
            Me.DeleteAllUserAccountsOperationCompleted = AddressOf Me.OnDeleteAllUserAccountsOperationCompleted
        End If
        ' Starts the clear; only the Completed event reports the outcome.
        Me.InvokeAsync("DeleteAllUserAccounts", New Object(-1) {}, Me.DeleteAllUserAccountsOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteAllUserAccountsOperationCompleted(ByVal arg As Object)
        ' Skips the cast and raise when there is no handler.
        If (Not (Me.DeleteAllUserAccountsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancellation and user state.
            RaiseEvent DeleteAllUserAccountsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateUserAccount", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateUserAccount(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal activeState As EnabledDisabled, ByVal accessControlledState As EnabledDisabled)
        ' Uses the same four-value order as AddUserAccount; the username selects the account and
        ' the other three values are sent as its new settings.
        Me.Invoke("UpdateUserAccount", New Object() {username, password, activeState, accessControlledState})
    End Sub
    
End Class
