' Wraps the outcome of an asynchronous call that returns five values: a string result, a
' PeerIdType and three more strings. Every read first goes through RaiseExceptionIfNecessary,
' which throws for a cancelled or failed call. It then casts a fixed slot, 0 to 4 in property
' order.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetIPSECPeerInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly can build one. It must pass an array of at least five
    ''' items, or the later properties throw IndexOutOfRangeException when read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    Public ReadOnly Property peerIdType() As PeerIdType
        Get
            Me.RaiseExceptionIfNecessary
            ' A slot value that cannot be converted to PeerIdType makes this cast throw
            ' InvalidCastException.
            Return CType(Me.results(1),PeerIdType)
        End Get
    End Property
    
    Public ReadOnly Property peerId() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property dnsIPAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    Public ReadOnly Property domainName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
End Class
