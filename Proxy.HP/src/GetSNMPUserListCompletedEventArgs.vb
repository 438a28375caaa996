' Carries the outcome of an asynchronous call whose single value is an array of
' GetSNMPUserListResponseResult. It sits in slot 0 of the stored object array and Result returns
' it after RaiseExceptionIfNecessary.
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
Public Class GetSNMPUserListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetSNMPUserListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot casts to Nothing, so callers must handle a missing list as well as an
            ' empty one.
            Return CType(Me.results(0),GetSNMPUserListResponseResult())
        End Get
    End Property
End Class
