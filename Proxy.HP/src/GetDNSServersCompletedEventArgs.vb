' Exposes the eight values of one asynchronous reply, which are kept in a single object array and
' read by position. Result and four state flags are cast to EnabledDisabled, and three address
' strings fill the slots between them. Each getter calls the base class check first, so a failed
' or cancelled call throws from any property instead of returning array data.
Imports System

Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetDNSServersCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slots 0 through 7 are read by fixed index. dnsInterceptionState works only when the array
    ''' holds at least eight elements.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' Rethrows the stored error, or throws for a cancelled call, before any slot is read.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property ipServer1() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slots 1 to 3 are the server strings, read in the order ipServer1, ipServer2,
            ' ipServer3.
            Return CType(Me.results(1), String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property ipServer2() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(2), String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property ipServer3() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(3), String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dnsCacheState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            ' Slots 4 through 7 hold the four remaining EnabledDisabled flags, for the cache,
            ' switch-on-failure, switch-over and interception.
            Return CType(Me.results(4), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dnsSwitchOnServFail() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(5), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dnsSwitchOver() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(6), EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dnsInterceptionState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(7), EnabledDisabled)
        End Get
    End Property
End Class
