' Provides a typed client for the SMSCWS service contract, built on WCF's ClientBase so the
' channel comes from either configuration or an explicit binding and address. Each of the three
' operations (send, lookup, getVersion) appears twice. One version implements the contract and
' passes the request wrapper straight to the channel. The other is a public overload that builds
' the wrapper, calls the contract version through an interface cast, and returns the wrapper's
' return member.
Imports System.ServiceModel

Namespace LinkmobilitySMSService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SMSCWSClient
        Inherits System.ServiceModel.ClientBase(Of LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.SMSCWS)
        Implements LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.SMSCWS
        
        ''' <summary>
        ''' Takes the endpoint for the SMSCWS contract from application configuration; ClientBase
        ''' fails here unless exactly one such endpoint is configured.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the configuration endpoint element whose name matches, keeping its binding and
        ''' behaviours.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named configuration endpoint but replaces its address with this string, which
        ''' must parse as an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Ignores configuration entirely, so the binding and address given here fully define the
        ''' channel.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Contract implementation for send: hands the request wrapper to the channel unchanged,
        ''' and the EditorBrowsable Advanced setting keeps it out of default IntelliSense so callers
        ''' find the simpler overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function LinkmobilitySMSService_SMSCWS_send(ByVal request As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.sendRequest) As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.sendResponse Implements LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.SMSCWS.send
            Return MyBase.Channel.send(request)
        End Function
        
        ''' <summary>
        ''' Wraps the parameters in a new sendRequest and unwraps sendResult from the response's
        ''' return member, so callers never handle the message wrappers.
        ''' </summary>
        Public Function send(ByVal message As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.sendParameters) As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.sendResult
            Dim inValue As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.sendRequest = New LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.sendRequest()
            inValue.message = message
            ' The cast to SMSCWS is what routes the call to LinkmobilitySMSService_SMSCWS_send,
            ' because no public member named send accepts a sendRequest.
            Dim retVal As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.sendResponse = CType(Me,LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.SMSCWS).send(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function LinkmobilitySMSService_SMSCWS_lookup(ByVal request As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.lookupRequest) As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.lookupResponse Implements LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.SMSCWS.lookup
            Return MyBase.Channel.lookup(request)
        End Function
        
        ''' <summary>
        ''' Follows the same wrap, call through the interface, and unwrap pattern as send, but
        ''' stores the argument in the request's parameters member instead of message.
        ''' </summary>
        Public Function lookup(ByVal parameters As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.lookupParameters) As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.lookupResult
            Dim inValue As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.lookupRequest = New LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.lookupRequest()
            inValue.parameters = parameters
            Dim retVal As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.lookupResponse = CType(Me,LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.SMSCWS).lookup(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Contract implementation for getVersion, passed to the channel as is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getVersion(ByVal request As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.getVersionRequest) As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.getVersionResponse Implements LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.SMSCWS.getVersion
            Return MyBase.Channel.getVersion(request)
        End Function
        
        ''' <summary>
        ''' Takes no arguments: the getVersionRequest is sent with no members set, and only the
        ''' string in its response's return member comes back.
        ''' </summary>
        Public Function getVersion() As String
            Dim inValue As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.getVersionRequest = New LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.getVersionRequest()
            Dim retVal As LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.getVersionResponse = CType(Me,LANBETEC.Guestbook.Utilities.LinkmobilitySMSService.SMSCWS).getVersion(inValue)
            Return retVal.[return]
        End Function
    End Class
    
End Namespace
