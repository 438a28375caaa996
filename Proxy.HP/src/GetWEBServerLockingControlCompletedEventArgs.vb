' Holds the outcome of an asynchronous call that returns two Integers: Result from slot 0 and
' lockTimeout from slot 1. Each getter calls RaiseExceptionIfNecessary before casting, so neither
' value can be read after cancellation or an error.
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
Public Class GetWEBServerLockingControlCompletedEventArgs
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
    
    ''' <summary>
    ''' Both slots hold Integers, so swapping them in the array would not fail any cast.
    ''' </summary>
    Public ReadOnly Property lockTimeout() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class
