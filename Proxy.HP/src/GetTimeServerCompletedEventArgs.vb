' Returns an array of GetTimeServerResponseResult from an asynchronous call. The array is stored
' whole as element 0 of the object array the Friend constructor receives.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetTimeServerCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As GetTimeServerResponseResult()
        Get
            Me.RaiseExceptionIfNecessary()
            ' Result hands back that same array reference, so repeated reads share one array
            ' rather than getting copies.
            Return CType(Me.results(0), GetTimeServerResponseResult())
        End Get
    End Property
End Class
