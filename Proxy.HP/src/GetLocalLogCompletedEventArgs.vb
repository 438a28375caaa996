' Presents a ten-value asynchronous reply through typed read-only properties over one positional
' object array. Slot 0 is a BooleanOperator returned as Result. The rest forms three filter
' groups, for message, severity and process. Every group runs state flag, negation flag, then
' value, and every getter runs the base class's error and cancellation check before its cast.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetLocalLogCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Layout: slot 0 is the operator, slots 1–3 are the message group, 4–6 the severity group and
    ''' 7–9 the process group, each ordered state, not-flag, value.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As BooleanOperator
        Get
            ' Every getter repeats this check, so reading any property of a failed call throws
            ' rather than returning slot data.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), BooleanOperator)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property messageFilterState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property notMessageState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(2), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property message() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 3 closes the message group. The severity group starts at slot 4.
            Return CType(Me.results(3), String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property severityFilterState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(4), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property notSeverityState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(5), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property severity() As MessageSeverity
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 6 is cast to MessageSeverity, the only enum value in the middle group other
            ' than the two EnabledDisabled flags.
            Return CType(Me.results(6), MessageSeverity)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property processFilterState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(7), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property notProcessState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(8), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property process() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 9 is the highest index read. An array shorter than ten elements throws
            ' IndexOutOfRangeException only from the getters whose index is missing.
            Return CType(Me.results(9), String)
        End Get
    End Property
End Class
