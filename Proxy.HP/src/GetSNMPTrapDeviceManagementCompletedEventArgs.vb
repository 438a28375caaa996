' Carries five EnabledDisabled values from an asynchronous reply about device-management traps.
' They are read by fixed index from one object array: Result at 0 and four per-category flags
' after it. Each getter checks the base class for a recorded error or cancellation before casting.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetSNMPTrapDeviceManagementCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 is Result, and slots 1–4 hold the device trap flags in the order authorization,
    ''' security, firmware, configuration.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' Each of the five getters begins with this check, so a failed call never reaches the
            ' casts.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnDeviceAuthorizationFailureState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnDeviceSecurityFailureState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(2), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnDeviceFirmwareFailureState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(3), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnDeviceConfigurationFailureState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 4 is the highest index, so the array needs five elements.
            Return CType(Me.results(4), EnabledDisabled)
        End Get
    End Property
End Class
