' Reports two EnabledDisabled values from one asynchronous call, Result in slot 0 and
' trapOnBillingRecordsTransmissionStoppedState in slot 1. Each getter checks the base class's
' error and cancellation state before reading.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetSNMPTrapBillingRecordsCompletedEventArgs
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
    Public ReadOnly Property trapOnBillingRecordsTransmissionStoppedState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 1 needs an array of at least two elements. With only one element, only Result
            ' can be read.
            Return CType(Me.results(1), EnabledDisabled)
        End Get
    End Property
End Class
