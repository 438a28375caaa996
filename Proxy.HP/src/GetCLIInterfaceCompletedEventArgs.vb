' Holds the two values one asynchronous call returns, stored in a positional object array: Result
' reads element 0 and serialPortState reads element 1, each cast to EnabledDisabled. Both getters
' check the base class's error and cancellation state before touching the array.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetCLIInterfaceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property serialPortState() As EnabledDisabled
        Get
            ' The index is fixed in the getter, so an array with only one element makes this read
            ' throw IndexOutOfRangeException.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), EnabledDisabled)
        End Get
    End Property
End Class
