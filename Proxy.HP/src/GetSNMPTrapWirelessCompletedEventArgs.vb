' Exposes seven values from a wireless-trap asynchronous reply, stored in one object array and
' read by fixed index. EnabledDisabled flags and Integer settings are interleaved, so each
' getter's cast type depends on its slot. All getters run the base class's error and cancellation
' check before reading.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetSNMPTrapWirelessCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slots 0, 3 and 5 hold EnabledDisabled values, and slots 1, 2, 4 and 6 hold Integers. Each
    ''' getter's index and cast must stay paired.
    ''' </summary>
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
    Public ReadOnly Property snrThreshold() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' The SNR threshold and interval sit side by side at slots 1 and 2, and both are cast
            ' to Integer.
            Return CType(Me.results(1), Integer)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property snrInterval() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(2), Integer)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnNewAssociationState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(3), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property associationInterval() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(4), Integer)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnUnautorizedAPState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' The flag at 5 is followed by its Integer interval at 6, the same flag-then-number
            ' pairing as slots 3 and 4.
            Return CType(Me.results(5), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property unauthorizedInterval() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(6), Integer)
        End Get
    End Property
End Class
