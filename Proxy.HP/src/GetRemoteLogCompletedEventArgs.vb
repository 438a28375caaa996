' Presents a seventeen-value asynchronous reply about remote logging as typed read-only properties
' over one object array. The first slots give the destination and message format: host, port,
' protocol, prefix, facility and source. A BooleanOperator follows, and then three filter groups
' of state flag, negation flag and value, for message, severity and process. Each getter runs the
' base class's error and cancellation check before casting its fixed slot.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetRemoteLogCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slots 0 to 16: 0–6 describe the target and format, 7 is the filter operator, and 8–16 form
    ''' the three filter groups.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' All 17 getters start with this check, so none of them returns data from a failed or
            ' cancelled call.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property host() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property port() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 2 converts to Integer for the port, while host in slot 1 and prefix in slot 4
            ' are strings.
            Return CType(Me.results(2), Integer)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property protocol() As Protocol
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(3), Protocol)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property prefix() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(4), String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property facility() As MessageFacility
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(5), MessageFacility)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property source() As MessageSource
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(6), MessageSource)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property filterOperator() As BooleanOperator
        Get
            Me.RaiseExceptionIfNecessary()
            ' From here on the layout matches the local-log reply shifted by seven: its slot n is
            ' slot n+7 here, so severity moves from 6 to 13 and process from 9 to 16.
            Return CType(Me.results(7), BooleanOperator)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property messageFilterState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(8), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property notMessageState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(9), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property message() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The message group ends at slot 10, and the severity group covers 11–13.
            Return CType(Me.results(10), String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property severityFilterState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(11), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property notSeverityState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(12), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property severity() As MessageSeverity
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(13), MessageSeverity)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property processFilterState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(14), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property notProcessState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(15), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property process() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 16 is the highest index read, so an array shorter than 17 elements throws
            ' IndexOutOfRangeException when this getter runs.
            Return CType(Me.results(16), String)
        End Get
    End Property
End Class
