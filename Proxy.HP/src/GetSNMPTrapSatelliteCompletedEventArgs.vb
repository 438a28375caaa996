' Holds two EnabledDisabled values from an asynchronous call, Result at index 0 and
' trapOnSatelliteUnreachableState at index 1. The AsyncCompletedEventArgs base keeps the error,
' cancellation and user state.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetSNMPTrapSatelliteCompletedEventArgs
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
    Public ReadOnly Property trapOnSatelliteUnreachableState() As EnabledDisabled
        Get
            ' The check runs again on every read, because no getter stores the base class's
            ' result.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), EnabledDisabled)
        End Get
    End Property
End Class
