' Carries the outcome of an asynchronous call that returns eight values: an EnabledDisabled
' result, a name, a Phase1Mode, an IPSECMode, a PortId, a SecurityEncryption, another
' EnabledDisabled and a peer address string. The constructor hands the exception, cancellation
' flag and user state to AsyncCompletedEventArgs and keeps the value array. Each property checks
' that state through RaiseExceptionIfNecessary, then casts its own slot.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetIPSECPolicyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Slot order is the only link between values and properties: index 0 is Result, then name
    ''' through peerIPAddress sit at indices 1 to 7.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' CType from Object converts at run time, so a slot holding an incompatible value
            ' throws InvalidCastException only when this property is read, not when the object is
            ' built.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property name() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property phase1Mode() As Phase1Mode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),Phase1Mode)
        End Get
    End Property
    
    Public ReadOnly Property mode() As IPSECMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),IPSECMode)
        End Get
    End Property
    
    Public ReadOnly Property portId() As PortId
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),PortId)
        End Get
    End Property
    
    Public ReadOnly Property encryption() As SecurityEncryption
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),SecurityEncryption)
        End Get
    End Property
    
    Public ReadOnly Property perfectForwardSecrecyState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property peerIPAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(7),String)
        End Get
    End Property
End Class
