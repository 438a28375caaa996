' Carries the outcome of an asynchronous call whose only value is an array of
' GetSNMPTrapDestinationListResponseResult. It is stored in slot 0 of the object array and exposed
' as Result once RaiseExceptionIfNecessary has passed.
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
Public Class GetSNMPTrapDestinationListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetSNMPTrapDestinationListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the same array instance held in slot 0, so changes a caller makes to it are
            ' visible to later reads.
            Return CType(Me.results(0),GetSNMPTrapDestinationListResponseResult())
        End Get
    End Property
End Class
