' Holds the outcome of an asynchronous call that yields an SNMPUserSecurity Result, a username and
' an SNMPUserAccessLevel, in slots 0, 1 and 2 of the stored array. Every property calls
' RaiseExceptionIfNecessary, so none of the three can be read after cancellation or failure.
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
Public Class GetSNMPUserCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly can create one, and it must supply at least three
    ''' values.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As SNMPUserSecurity
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),SNMPUserSecurity)
        End Get
    End Property
    
    Public ReadOnly Property username() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property accesslevel() As SNMPUserAccessLevel
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),SNMPUserAccessLevel)
        End Get
    End Property
End Class
