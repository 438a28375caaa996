' Carries the outcome of an asynchronous call that returns four values in slots 0 to 3: an
' EnabledDisabled Result, a MessageSeverity, an EnabledDisabled regular-expression trap state and
' the expression string. Each getter first calls RaiseExceptionIfNecessary and then casts its slot
' from Object.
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
Public Class GetSNMPTrapSyslogCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Set once in the constructor and only read afterwards; the getters never write to it.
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
    
    Public ReadOnly Property severity() As MessageSeverity
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 is the only MessageSeverity slot; a value here that cannot be converted
            ' throws InvalidCastException on read.
            Return CType(Me.results(1),MessageSeverity)
        End Get
    End Property
    
    Public ReadOnly Property trapOnRegularExpressionState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property expression() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class
