' Presents a six-value asynchronous reply describing a timezone rule, read by fixed index from one
' object array. Slot 0 is the rule format returned as Result, and month, day, weekday, a time
' string and an Integer follow. Each getter raises any stored error or cancellation before its
' cast.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetTimezoneRuleCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot order is format, month, day, weekday, atTime, save. Each getter's index and cast type
    ''' must follow this order.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As TimezoneRuleFormat
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), TimezoneRuleFormat)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property month() As Month
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), Month)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property day() As DayOfMonth
        Get
            Me.RaiseExceptionIfNecessary()
            ' day and weekday read neighbouring slots 2 and 3 with different enum casts. Swapping
            ' the indices would make each property read the other's value.
            Return CType(Me.results(2), DayOfMonth)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property weekday() As WeekOfDay
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(3), WeekOfDay)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property atTime() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(4), String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property save() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slot 5 is the highest index and the only Integer, and atTime at slot 4 is the only
            ' String.
            Return CType(Me.results(5), Integer)
        End Get
    End Property
End Class
