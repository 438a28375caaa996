' Carries the outcome of an asynchronous call that yields four EnabledDisabled values: Result at
' slot 0, then the trap states for management authentication failure, authentication success and
' logout at slots 1, 2 and 3. The constructor passes the error, cancellation flag and user state
' to AsyncCompletedEventArgs. Every getter checks them through RaiseExceptionIfNecessary before
' casting.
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
Public Class GetSNMPTrapAuthenticationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds four boxed EnabledDisabled values in a fixed order; all share one type, so position
    ''' alone tells them apart.
    ''' </summary>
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
    
    Public ReadOnly Property trapOnManagementAuthenticationFailureState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property trapOnManagementAuthenticationSuccessState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property trapOnManagementLogoutState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),EnabledDisabled)
        End Get
    End Property
End Class
