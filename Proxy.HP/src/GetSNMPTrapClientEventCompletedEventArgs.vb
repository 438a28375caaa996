' Exposes ten EnabledDisabled trap settings from one asynchronous reply, all read by fixed
' position from a single object array. Result comes first and the association-failure flag second.
' Success/failure pairs follow for reassociation, deassociation, authentication and
' deauthentication. Every getter runs the base class's error and cancellation check before
' casting.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetSNMPTrapClientEventCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slots: 0 is Result, 1 is association failure, then pairs at 2–3, 4–5, 6–7 and 8–9. From slot
    ''' 2 on, even indices hold success flags and odd indices hold failure flags.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' Throws the recorded exception, or one for cancellation, before the array is touched.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnAssociationFailureState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnReassociationSuccessState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(2), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnReassociationFailureState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(3), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnDeassociationSuccessState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(4), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnDeassociationFailureState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(5), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnAuthenticationSuccessState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Example: authentication success sits at 6, which is 2 + 2×2, the even slot of the
            ' third pair. Its failure flag is at the next odd index, 7.
            Return CType(Me.results(6), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnAuthenticationFailureState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(7), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnDeauthenticationSuccessState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(8), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property trapOnDeauthenticationFailureState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 9 is the last one read, so the array must hold ten elements for every getter to
            ' succeed.
            Return CType(Me.results(9), EnabledDisabled)
        End Get
    End Property
End Class
