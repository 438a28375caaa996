' Wraps the outcome of an asynchronous call that yields three EnabledDisabled values: Result in
' slot 0, version2c in slot 1 and version3 in slot 2. Every property runs
' RaiseExceptionIfNecessary before the cast, so reading any of them after a failed or cancelled
' call throws.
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
Public Class GetSNMPAgentInterfaceProtocolVersionCompletedEventArgs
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
    
    Public ReadOnly Property version2c() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' All three slots share one type, so a misordered array still casts cleanly; only the
            ' index keeps version2c and version3 apart.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property version3() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
End Class
