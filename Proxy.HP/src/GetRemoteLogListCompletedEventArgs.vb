' Returns an array of GetRemoteLogListResponseResult from an asynchronous call. The whole array is
' element 0 of the stored object array and is not spread across slots.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetRemoteLogListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As GetRemoteLogListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary()
            ' The cast returns the array object held in slot 0, not a copy, so changes made
            ' through it show up in later reads of Result.
            Return CType(Me.results(0), GetRemoteLogListResponseResult())
        End Get
    End Property
End Class
