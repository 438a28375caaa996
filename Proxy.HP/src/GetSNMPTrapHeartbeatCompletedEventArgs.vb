' Holds the outcome of an asynchronous call that yields an EnabledDisabled Result in slot 0 and an
' Integer heartbeat in slot 1. Both getters call RaiseExceptionIfNecessary first, so after
' cancellation or an error they throw rather than return.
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
Public Class GetSNMPTrapHeartbeatCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property heartbeat() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' The Object-to-Integer cast converts at run time; a boxed value that cannot become an
            ' Integer throws InvalidCastException.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class
