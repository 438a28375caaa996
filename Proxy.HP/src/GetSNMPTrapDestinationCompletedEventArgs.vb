' Exposes the outcome of an asynchronous call that returns five values: an SNMPProtocolVersion
' result, a host IP string, an Integer port, a community string and a username. Each property
' calls RaiseExceptionIfNecessary, then casts its fixed slot, 0 to 4, of the array handed to the
' Friend constructor.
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
Public Class GetSNMPTrapDestinationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Filled once by the constructor and only read after that.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As SNMPProtocolVersion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),SNMPProtocolVersion)
        End Get
    End Property
    
    Public ReadOnly Property hostIP() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property portNumber() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' The Integer cast of slot 2 is a run-time conversion from Object; a value that cannot
            ' be converted throws InvalidCastException here, not when the object is built.
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    Public ReadOnly Property community() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    Public ReadOnly Property username() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
End Class
