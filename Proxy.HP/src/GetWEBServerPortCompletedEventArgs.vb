' Carries the outcome of an asynchronous call that returns two Integers: Result at slot 0 and
' httpPort at slot 1. Both getters call RaiseExceptionIfNecessary before casting, so they throw
' after cancellation or an error.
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
Public Class GetWEBServerPortCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Integer)
        End Get
    End Property
    
    Public ReadOnly Property httpPort() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' No range check is made on the port; whatever Integer slot 1 converts to is returned
            ' unchanged.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class
