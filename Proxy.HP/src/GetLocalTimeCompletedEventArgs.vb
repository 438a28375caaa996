' Exposes a two-slot asynchronous reply: slot 0 is a nullable Date and slot 1 is the Boolean
' dateTimeSpecified that goes with it. Both getters raise any stored error or cancellation before
' reading.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetLocalTimeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property dateTime() As System.Nullable(Of Date)
        Get
            Me.RaiseExceptionIfNecessary()
            ' A boxed Date converts to a Nullable(Of Date) with a value, and Nothing in slot 0
            ' converts to one whose HasValue is False.
            Return CType(Me.results(0), System.Nullable(Of Date))
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dateTimeSpecified() As Boolean
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), Boolean)
        End Get
    End Property
End Class
