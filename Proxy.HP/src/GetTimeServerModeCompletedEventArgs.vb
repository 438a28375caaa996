' Carries five values of a time-server-mode asynchronous reply, read by position from one object
' array. Result and two DST flags are EnabledDisabled, while the timezone and NTP protocol slots
' use their own types. Every getter checks the base class for an error or cancellation before
' casting.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetTimeServerModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 is a flag, 1 is a Timezone, 2 is an NTPProtocol, and 3 and 4 are the two DST flags.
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
    Public ReadOnly Property timezone() As Timezone
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slots 1 and 2 are the only ones cast to types other than EnabledDisabled.
            Return CType(Me.results(1), Timezone)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property ntpProtocol() As NTPProtocol
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(2), NTPProtocol)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property autoAdjustClockForDSTState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(3), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property useCustomDSTRulesState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Index 4 is the last one read, so the array needs five elements.
            Return CType(Me.results(4), EnabledDisabled)
        End Get
    End Property
End Class
