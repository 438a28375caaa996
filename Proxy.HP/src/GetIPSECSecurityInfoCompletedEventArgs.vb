' Exposes the outcome of an asynchronous call that returns seven values: a Phase2Mode result, then
' incoming subnet, mask and NAT state, then an outgoing Phase2Mode, subnet and mask. Each property
' calls RaiseExceptionIfNecessary before reading, so a cancelled or failed call surfaces as an
' exception instead of a missing value.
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
Public Class GetIPSECSecurityInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Indices 0 to 3 feed Result and the incoming properties, and 4 to 6 feed the outgoing ones;
    ''' whatever fills the array must keep that split.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Phase2Mode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Phase2Mode)
        End Get
    End Property
    
    Public ReadOnly Property incomingSubnet() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property incomingMask() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property incomingNatState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),EnabledDisabled)
        End Get
    End Property
    
    Public ReadOnly Property outgoingPhase2Mode() As Phase2Mode
        Get
            Me.RaiseExceptionIfNecessary
            ' This property has the same enum type as Result but reads slot 4, so if the two slots
            ' were swapped, no cast would fail and the error would go unnoticed.
            Return CType(Me.results(4),Phase2Mode)
        End Get
    End Property
    
    Public ReadOnly Property outgoingSubnet() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),String)
        End Get
    End Property
    
    Public ReadOnly Property outgoingMask() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),String)
        End Get
    End Property
End Class
