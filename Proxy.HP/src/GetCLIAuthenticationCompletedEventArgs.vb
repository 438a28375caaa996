' Wraps the outcome of an asynchronous call: the constructor passes error, cancellation and user
' state to the base class and keeps an object array, and Result reads element 0 of that array as
' CLIAuthenticationMethod.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetCLIAuthenticationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As CLIAuthenticationMethod
        Get
            ' A failed or cancelled call surfaces here as an exception, before the cast of element
            ' 0 runs.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), CLIAuthenticationMethod)
        End Get
    End Property
End Class
