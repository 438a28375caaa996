' Returns four EnabledDisabled values from one asynchronous reply, read by fixed index from an
' object array. Result comes first, followed by flags for VPN user connection changes, link state
' changes and time server sync failure. Each getter checks for a stored error or cancellation
' first.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetSNMPTrapEquipmentCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 is Result, 1 is the VPN user connection change, 2 is the link state change and 3 is
    ''' the time server sync failure.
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
    Public ReadOnly Property trapOnVPNUserConnectionStateChange() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnLinkStateChange() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(2), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnTimeServerSyncFailureState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 3 is read last, and a three-element array makes only this getter fail.
            Return CType(Me.results(3), EnabledDisabled)
        End Get
    End Property
End Class
