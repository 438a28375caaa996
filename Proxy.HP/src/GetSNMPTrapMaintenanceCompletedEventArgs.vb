' Wraps the outcome of an asynchronous call that yields five EnabledDisabled values in slots 0 to
' 4: Result, then the trap states for configuration update, configuration change, certificate
' about to expire and certificate expired. Each property checks the base state with
' RaiseExceptionIfNecessary before casting its slot.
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
Public Class GetSNMPTrapMaintenanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' All five slots share one enum type, so a misordered array casts without error; only the
    ''' indices bind each value to its property.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' Throws InvalidOperationException if the call was cancelled, or a
            ' TargetInvocationException around the stored error if it failed.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property trapOnConfigurationUpdateState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property trapOnConfigurationChangeState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property trapOnCertificateAboutToExpiredState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property trapOnCertificateExpiredState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property
End Class
