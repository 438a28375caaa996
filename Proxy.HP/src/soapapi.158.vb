' Builds and sends SOAP requests to a remote management web service and hands back its replies.
' The operations cover VLAN static IP and GRE tunnel settings per MAC address, joining or
' releasing a team, switching controlled AP discovery on or off, and adding, deleting and listing
' MAC lockouts. Each operation is offered three ways. A blocking call goes through Invoke, a
' Begin/End pair works over IAsyncResult, and an event-based Async method ends in a private
' handler that raises a Completed event. The name string passed to Invoke, BeginInvoke or
' InvokeAsync must match the method carrying the SoapDocumentMethod attribute, because the base
' class finds the serialization metadata by that name. Replies arrive as an object array with the
' return value first, then any out values.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateTeamMemberVLANStaticIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateTeamMemberVLANStaticIP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vlanName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ipAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal netmask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal gateway As String)
        ' Blocks until the server answers. The five strings are serialized in this array order as
        ' wrapped literal elements, and because of IsNullable a Nothing argument is sent as a nil
        ' element rather than being left out. A SOAP fault from the server surfaces here as an
        ' exception, since there is no return value to check.
        Me.Invoke("UpdateTeamMemberVLANStaticIP", New Object() {macAddress, vlanName, ipAddress, netmask, gateway})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateTeamMemberVLANStaticIP(ByVal macAddress As String, ByVal vlanName As String, ByVal ipAddress As String, ByVal netmask As String, ByVal gateway As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking the caller. The callback fires when the call
        ' finishes, and asyncState comes back through the returned IAsyncResult. Each Begin call
        ' should be paired with EndUpdateTeamMemberVLANStaticIP so that failures are seen.
        Return Me.BeginInvoke("UpdateTeamMemberVLANStaticIP", New Object() {macAddress, vlanName, ipAddress, netmask, gateway}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateTeamMemberVLANStaticIP(ByVal asyncResult As System.IAsyncResult)
        ' Must receive the IAsyncResult from the matching Begin call. It waits if the request is
        ' still running and rethrows any error the request hit. The reply array is discarded
        ' because this operation returns no values.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamMemberVLANStaticIPAsync(ByVal macAddress As String, ByVal vlanName As String, ByVal ipAddress As String, ByVal netmask As String, ByVal gateway As String)
        ' Passes Nothing as userState, so completion handlers cannot tell calls made through this
        ' overload apart by their state.
        Me.UpdateTeamMemberVLANStaticIPAsync(macAddress, vlanName, ipAddress, netmask, gateway, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamMemberVLANStaticIPAsync(ByVal macAddress As String, ByVal vlanName As String, ByVal ipAddress As String, ByVal netmask As String, ByVal gateway As String, ByVal userState As Object)
        ' The completion delegate is created on the first async call and cached in a field, so
        ' later calls reuse one delegate instead of building a new one each time.
        If (Me.UpdateTeamMemberVLANStaticIPOperationCompleted Is Nothing) Then
            Me.UpdateTeamMemberVLANStaticIPOperationCompleted = AddressOf Me.OnUpdateTeamMemberVLANStaticIPOperationCompleted
        End If
        ' Errors are not thrown here. They reach the caller through the Error property of the
        ' Completed event, and userState is carried unchanged to that event.
        Me.InvokeAsync("UpdateTeamMemberVLANStaticIP", New Object() {macAddress, vlanName, ipAddress, netmask, gateway}, Me.UpdateTeamMemberVLANStaticIPOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Called by the base class when the InvokeAsync request finishes; arg holds the
    ''' InvokeCompletedEventArgs for that request.
    ''' </summary>
    Private Sub OnUpdateTeamMemberVLANStaticIPOperationCompleted(ByVal arg As Object)
        ' The event's backing field is Nothing when no handler is subscribed. In that case the
        ' outcome, including any error, is dropped without notice.
        If (Not (Me.UpdateTeamMemberVLANStaticIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are forwarded, because this operation has no
            ' result values to pass on.
            RaiseEvent UpdateTeamMemberVLANStaticIPCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetTeamMemberVLANStaticIP", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTeamMemberVLANStaticIP(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vlanName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef netmask As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef gateway As String) As <System.Xml.Serialization.XmlElementAttribute("ipAddress", IsNullable:=true)> String
        ' Only the two input strings are sent. netmask and gateway are ByRef because they come
        ' back as reply elements, not request elements.
        Dim results() As Object = Me.Invoke("GetTeamMemberVLANStaticIP", New Object() {macAddress, vlanName})
        netmask = CType(results(1),String)
        gateway = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetTeamMemberVLANStaticIP(ByVal macAddress As String, ByVal vlanName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only the inputs. The netmask and gateway outputs are recovered later by
        ' EndGetTeamMemberVLANStaticIP.
        Return Me.BeginInvoke("GetTeamMemberVLANStaticIP", New Object() {macAddress, vlanName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetTeamMemberVLANStaticIP(ByVal asyncResult As System.IAsyncResult, ByRef netmask As String, ByRef gateway As String) As String
        ' Uses the same index layout as the blocking call: return value at 0, netmask at 1,
        ' gateway at 2. Reordering the ByRef parameters without changing these indices would swap
        ' the values handed back.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        netmask = CType(results(1),String)
        gateway = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetTeamMemberVLANStaticIPAsync(ByVal macAddress As String, ByVal vlanName As String)
        ' Forwards with a Nothing userState.
        Me.GetTeamMemberVLANStaticIPAsync(macAddress, vlanName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetTeamMemberVLANStaticIPAsync(ByVal macAddress As String, ByVal vlanName As String, ByVal userState As Object)
        ' Lazily creates the cached completion delegate, the same pattern as every other Async
        ' method here.
        If (Me.GetTeamMemberVLANStaticIPOperationCompleted Is Nothing) Then
            Me.GetTeamMemberVLANStaticIPOperationCompleted = AddressOf Me.OnGetTeamMemberVLANStaticIPOperationCompleted
        End If
        ' The request carries only the two inputs. The three reply values reach handlers through
        ' the Completed event's arguments.
        Me.InvokeAsync("GetTeamMemberVLANStaticIP", New Object() {macAddress, vlanName}, Me.GetTeamMemberVLANStaticIPOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetTeamMemberVLANStaticIPOperationCompleted(ByVal arg As Object)
        ' Skips raising the event when no handler is attached.
        If (Not (Me.GetTeamMemberVLANStaticIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw reply array, invokeArgs.Results, to
            ' GetTeamMemberVLANStaticIPCompletedEventArgs so handlers can read the returned values
            ' along with the error, cancel and state fields.
            RaiseEvent GetTeamMemberVLANStaticIPCompleted(Me, New GetTeamMemberVLANStaticIPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/UpdateTeamMemberGRETunnel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateTeamMemberGRETunnel(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal greName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal localTunnelIP As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal remoteTunnelIP As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal tunnelIPMask As String)
        ' Sends the five tunnel strings in this order as wrapped elements; a Nothing argument
        ' becomes a nil element. The call blocks until the reply or a fault arrives.
        Me.Invoke("UpdateTeamMemberGRETunnel", New Object() {macAddress, greName, localTunnelIP, remoteTunnelIP, tunnelIPMask})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateTeamMemberGRETunnel(ByVal macAddress As String, ByVal greName As String, ByVal localTunnelIP As String, ByVal remoteTunnelIP As String, ByVal tunnelIPMask As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start. Pair it with EndUpdateTeamMemberGRETunnel, passing the IAsyncResult
        ' returned here.
        Return Me.BeginInvoke("UpdateTeamMemberGRETunnel", New Object() {macAddress, greName, localTunnelIP, remoteTunnelIP, tunnelIPMask}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateTeamMemberGRETunnel(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the reply if needed and rethrows any failure; no values are returned.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamMemberGRETunnelAsync(ByVal macAddress As String, ByVal greName As String, ByVal localTunnelIP As String, ByVal remoteTunnelIP As String, ByVal tunnelIPMask As String)
        ' Forwards with a Nothing userState.
        Me.UpdateTeamMemberGRETunnelAsync(macAddress, greName, localTunnelIP, remoteTunnelIP, tunnelIPMask, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateTeamMemberGRETunnelAsync(ByVal macAddress As String, ByVal greName As String, ByVal localTunnelIP As String, ByVal remoteTunnelIP As String, ByVal tunnelIPMask As String, ByVal userState As Object)
        ' Builds the completion delegate once per proxy instance and reuses it afterwards.
        If (Me.UpdateTeamMemberGRETunnelOperationCompleted Is Nothing) Then
            Me.UpdateTeamMemberGRETunnelOperationCompleted = AddressOf Me.OnUpdateTeamMemberGRETunnelOperationCompleted
        End If
        ' Failures are reported through the Completed event's Error property, not thrown.
        Me.InvokeAsync("UpdateTeamMemberGRETunnel", New Object() {macAddress, greName, localTunnelIP, remoteTunnelIP, tunnelIPMask}, Me.UpdateTeamMemberGRETunnelOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateTeamMemberGRETunnelOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the result and any error are dropped.
        If (Not (Me.UpdateTeamMemberGRETunnelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only Error, Cancelled and UserState, since the operation returns nothing.
            RaiseEvent UpdateTeamMemberGRETunnelCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetTeamMemberGRETunnel", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTeamMemberGRETunnel(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal greName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef remoteTunnelIP As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByRef tunnelIPMask As String) As <System.Xml.Serialization.XmlElementAttribute("localTunnelIP", IsNullable:=true)> String
        ' Sends macAddress and greName only. The reply puts localTunnelIP at index 0 as the return
        ' value, then remoteTunnelIP and tunnelIPMask.
        Dim results() As Object = Me.Invoke("GetTeamMemberGRETunnel", New Object() {macAddress, greName})
        ' Index 1 maps to remoteTunnelIP and index 2 to tunnelIPMask. These indices follow reply
        ' order, not the order in which the parameters were sent.
        remoteTunnelIP = CType(results(1),String)
        tunnelIPMask = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginGetTeamMemberGRETunnel(ByVal macAddress As String, ByVal greName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends only the two inputs; the three tunnel values are read back by
        ' EndGetTeamMemberGRETunnel.
        Return Me.BeginInvoke("GetTeamMemberGRETunnel", New Object() {macAddress, greName}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetTeamMemberGRETunnel(ByVal asyncResult As System.IAsyncResult, ByRef remoteTunnelIP As String, ByRef tunnelIPMask As String) As String
        ' Follows the same layout as the blocking call: localTunnelIP is returned from index 0,
        ' and indices 1 and 2 fill the ByRef outputs.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        remoteTunnelIP = CType(results(1),String)
        tunnelIPMask = CType(results(2),String)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetTeamMemberGRETunnelAsync(ByVal macAddress As String, ByVal greName As String)
        ' Forwards with a Nothing userState.
        Me.GetTeamMemberGRETunnelAsync(macAddress, greName, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetTeamMemberGRETunnelAsync(ByVal macAddress As String, ByVal greName As String, ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.GetTeamMemberGRETunnelOperationCompleted Is Nothing) Then
            Me.GetTeamMemberGRETunnelOperationCompleted = AddressOf Me.OnGetTeamMemberGRETunnelOperationCompleted
        End If
        ' The reply values reach handlers through GetTeamMemberGRETunnelCompletedEventArgs, not
        ' through a return value.
        Me.InvokeAsync("GetTeamMemberGRETunnel", New Object() {macAddress, greName}, Me.GetTeamMemberGRETunnelOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetTeamMemberGRETunnelOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when no handler is subscribed.
        If (Not (Me.GetTeamMemberGRETunnelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands over the raw reply array together with the error, cancel and state fields.
            RaiseEvent GetTeamMemberGRETunnelCompleted(Me, New GetTeamMemberGRETunnelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteTeamJoin", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteTeamJoin(ByVal teamIdentifier As System.UInt64)
        ' The UInt64 identifier is boxed into the parameter array and serialized as an unsigned
        ' 64-bit XML value. Because it is a value type it can never be sent as nil.
        Me.Invoke("ExecuteTeamJoin", New Object() {teamIdentifier})
    End Sub
    
    '''<remarks/>
    Public Function BeginExecuteTeamJoin(ByVal teamIdentifier As System.UInt64, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start; finish it with EndExecuteTeamJoin.
        Return Me.BeginInvoke("ExecuteTeamJoin", New Object() {teamIdentifier}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndExecuteTeamJoin(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure from the join request; there is no reply value.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteTeamJoinAsync(ByVal teamIdentifier As System.UInt64)
        ' Forwards with a Nothing userState.
        Me.ExecuteTeamJoinAsync(teamIdentifier, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteTeamJoinAsync(ByVal teamIdentifier As System.UInt64, ByVal userState As Object)
        ' Creates the completion delegate once and keeps it for later calls.
        If (Me.ExecuteTeamJoinOperationCompleted Is Nothing) Then
            Me.ExecuteTeamJoinOperationCompleted = AddressOf Me.OnExecuteTeamJoinOperationCompleted
        End If
        ' Any error shows up in the Completed event's Error property.
        Me.InvokeAsync("ExecuteTeamJoin", New Object() {teamIdentifier}, Me.ExecuteTeamJoinOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecuteTeamJoinOperationCompleted(ByVal arg As Object)
        ' The outcome is lost when no handler is attached.
        If (Not (Me.ExecuteTeamJoinCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only status fields, since there is no result.
            RaiseEvent ExecuteTeamJoinCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteTeamRelease", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteTeamRelease()
        ' New Object(-1) {} is a zero-length array, because an upper bound of -1 in VB means no
        ' elements. The wrapped request element is therefore sent with no children.
        Me.Invoke("ExecuteTeamRelease", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Function BeginExecuteTeamRelease(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same empty parameter array; finish the call with EndExecuteTeamRelease.
        Return Me.BeginInvoke("ExecuteTeamRelease", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndExecuteTeamRelease(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the reply and rethrows any failure.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteTeamReleaseAsync()
        ' Forwards with a Nothing userState.
        Me.ExecuteTeamReleaseAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteTeamReleaseAsync(ByVal userState As Object)
        ' Builds the cached completion delegate on first use.
        If (Me.ExecuteTeamReleaseOperationCompleted Is Nothing) Then
            Me.ExecuteTeamReleaseOperationCompleted = AddressOf Me.OnExecuteTeamReleaseOperationCompleted
        End If
        ' Sends an empty parameter list; failures arrive through the Completed event.
        Me.InvokeAsync("ExecuteTeamRelease", New Object(-1) {}, Me.ExecuteTeamReleaseOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecuteTeamReleaseOperationCompleted(ByVal arg As Object)
        ' No handler means no notification, even on error.
        If (Not (Me.ExecuteTeamReleaseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only the error, cancel and state fields.
            RaiseEvent ExecuteTeamReleaseCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/ExecuteToggleControlledAPDiscovery", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ExecuteToggleControlledAPDiscovery(ByVal state As EnabledDisabled)
        ' The enum value is serialized by the XML serializer as the name of its member, not as its
        ' number, so renaming a member changes what is sent.
        Me.Invoke("ExecuteToggleControlledAPDiscovery", New Object() {state})
    End Sub
    
    '''<remarks/>
    Public Function BeginExecuteToggleControlledAPDiscovery(ByVal state As EnabledDisabled, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start; pair it with EndExecuteToggleControlledAPDiscovery.
        Return Me.BeginInvoke("ExecuteToggleControlledAPDiscovery", New Object() {state}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndExecuteToggleControlledAPDiscovery(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure; there is no reply value.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteToggleControlledAPDiscoveryAsync(ByVal state As EnabledDisabled)
        ' Forwards with a Nothing userState.
        Me.ExecuteToggleControlledAPDiscoveryAsync(state, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ExecuteToggleControlledAPDiscoveryAsync(ByVal state As EnabledDisabled, ByVal userState As Object)
        ' Creates the completion delegate once per instance.
        If (Me.ExecuteToggleControlledAPDiscoveryOperationCompleted Is Nothing) Then
            Me.ExecuteToggleControlledAPDiscoveryOperationCompleted = AddressOf Me.OnExecuteToggleControlledAPDiscoveryOperationCompleted
        End If
        ' Errors are delivered through the Completed event, not thrown.
        Me.InvokeAsync("ExecuteToggleControlledAPDiscovery", New Object() {state}, Me.ExecuteToggleControlledAPDiscoveryOperationCompleted, userState)
    End Sub
    
    Private Sub OnExecuteToggleControlledAPDiscoveryOperationCompleted(ByVal arg As Object)
        ' Skips raising the event when nothing is subscribed.
        If (Not (Me.ExecuteToggleControlledAPDiscoveryCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only status fields.
            RaiseEvent ExecuteToggleControlledAPDiscoveryCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/AddMACLockout", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AddMACLockout(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String)
        ' A Nothing macAddress is sent as a nil element because of IsNullable, not left out.
        Me.Invoke("AddMACLockout", New Object() {macAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginAddMACLockout(ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start; finish it with EndAddMACLockout.
        Return Me.BeginInvoke("AddMACLockout", New Object() {macAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndAddMACLockout(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure from the add request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddMACLockoutAsync(ByVal macAddress As String)
        ' Forwards with a Nothing userState.
        Me.AddMACLockoutAsync(macAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AddMACLockoutAsync(ByVal macAddress As String, ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.AddMACLockoutOperationCompleted Is Nothing) Then
            Me.AddMACLockoutOperationCompleted = AddressOf Me.OnAddMACLockoutOperationCompleted
        End If
        ' The outcome is reported only through the AddMACLockoutCompleted event.
        Me.InvokeAsync("AddMACLockout", New Object() {macAddress}, Me.AddMACLockoutOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddMACLockoutOperationCompleted(ByVal arg As Object)
        ' Without a handler, errors from the add are dropped.
        If (Not (Me.AddMACLockoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards error, cancel and state only.
            RaiseEvent AddMACLockoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/DeleteMACLockout", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteMACLockout(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal macAddress As String)
        ' Same request shape as AddMACLockout; a Nothing macAddress is sent as nil.
        Me.Invoke("DeleteMACLockout", New Object() {macAddress})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteMACLockout(ByVal macAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start; finish it with EndDeleteMACLockout.
        Return Me.BeginInvoke("DeleteMACLockout", New Object() {macAddress}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteMACLockout(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any failure from the delete request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteMACLockoutAsync(ByVal macAddress As String)
        ' Forwards with a Nothing userState.
        Me.DeleteMACLockoutAsync(macAddress, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteMACLockoutAsync(ByVal macAddress As String, ByVal userState As Object)
        ' Builds the completion delegate once and reuses it.
        If (Me.DeleteMACLockoutOperationCompleted Is Nothing) Then
            Me.DeleteMACLockoutOperationCompleted = AddressOf Me.OnDeleteMACLockoutOperationCompleted
        End If
        ' Failures appear in the Completed event's Error property.
        Me.InvokeAsync("DeleteMACLockout", New Object() {macAddress}, Me.DeleteMACLockoutOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteMACLockoutOperationCompleted(ByVal arg As Object)
        ' No subscriber means the result is discarded.
        If (Not (Me.DeleteMACLockoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards only status fields, since delete returns nothing.
            RaiseEvent DeleteMACLockoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.procurve_mobility_msm.com/SOAP/API/1.7/GetMACLockoutList", RequestNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", ResponseNamespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetMACLockoutList() As <System.Xml.Serialization.XmlArrayAttribute("result"), System.Xml.Serialization.XmlArrayItemAttribute("item")> GetMACLockoutListResponseResult()
        ' Sends no parameters. The return attributes expect the list as a result element wrapping
        ' repeated item elements, which the serializer turns into an array.
        Dim results() As Object = Me.Invoke("GetMACLockoutList", New Object(-1) {})
        ' The deserialized array sits at index 0 of the reply and is cast back to its element
        ' type.
        Return CType(results(0),GetMACLockoutListResponseResult())
    End Function
    
    '''<remarks/>
    Public Function BeginGetMACLockoutList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Non-blocking start with an empty parameter array; read the list through
        ' EndGetMACLockoutList.
        Return Me.BeginInvoke("GetMACLockoutList", New Object(-1) {}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetMACLockoutList(ByVal asyncResult As System.IAsyncResult) As GetMACLockoutListResponseResult()
        ' Waits for the reply and rethrows any failure before the list is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Takes the list from index 0, as the blocking call does.
        Return CType(results(0),GetMACLockoutListResponseResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetMACLockoutListAsync()
        ' Forwards with a Nothing userState.
        Me.GetMACLockoutListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetMACLockoutListAsync(ByVal userState As Object)
        ' Creates the completion delegate on first use.
        If (Me.GetMACLockoutListOperationCompleted Is Nothing) Then
            Me.GetMACLockoutListOperationCompleted = AddressOf Me.OnGetMACLockoutListOperationCompleted
        End If
        ' The list reaches handlers through GetMACLockoutListCompletedEventArgs.
        Me.InvokeAsync("GetMACLockoutList", New Object(-1) {}, Me.GetMACLockoutListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetMACLockoutListOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, the fetched list is discarded.
        If (Not (Me.GetMACLockoutListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw reply array, along with the error, cancel and state fields, to the
            ' typed event arguments.
            RaiseEvent GetMACLockoutListCompleted(Me, New GetMACLockoutListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
End Class
