' Holds the outcome of an asynchronous call that returns an AuthenticationMode plus two strings.
' The array passed to the Friend constructor is kept by reference. Each property checks with
' RaiseExceptionIfNecessary and then casts its own slot: 0 for the mode, 1 for psk and 2 for
' groupName.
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
Public Class GetIPSECAuthenticationModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array is stored as is, not copied, because VB arrays are reference types, so later
        ' changes to it by the caller show through the properties.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As AuthenticationMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),AuthenticationMode)
        End Get
    End Property
    
    Public ReadOnly Property psk() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property groupName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class
