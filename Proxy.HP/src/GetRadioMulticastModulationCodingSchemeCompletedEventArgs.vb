' Carries the outcome of one asynchronous call whose single output, slot 0 of the response array,
' is converted to Rate80211n. Reading Result first calls RaiseExceptionIfNecessary, so a failed or
' cancelled call throws instead of returning a rate.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Gets a value indicating the rate set based on Modulation and Coding Scheme (MCS) index.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Partial Public Class GetRadioMulticastModulationCodingSchemeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The same array reference that the constructor receives; only index 0 is read.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Rate80211n
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Rate80211n)
        End Get
    End Property
End Class
