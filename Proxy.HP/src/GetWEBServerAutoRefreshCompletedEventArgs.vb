' Exposes the outcome of an asynchronous call that yields an EnabledDisabled Result and an Integer
' interval, in slots 0 and 1 of the stored array. Both getters call RaiseExceptionIfNecessary
' first, which throws for a cancelled or failed call.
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
Public Class GetWEBServerAutoRefreshCompletedEventArgs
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
    
    Public ReadOnly Property interval() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Converted from Object at run time with no range check, so any Integer value,
            ' including zero or a negative one, is returned as is.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class
