' Carries the outcome of asynchronous calls to the controlled-network web service, with one
' AsyncCompletedEventArgs subclass per operation. Each subclass receives an Object array and
' exposes its slots as typed read-only properties, with Result reading slot 0 and the other
' properties reading later slots at fixed indexes. Every getter first calls
' RaiseExceptionIfNecessary, so a failed or cancelled call throws on any read instead of handing
' back data. The index hard-coded in each getter is the only thing tying a slot to its meaning, so
' the order of values in the array must match those indexes exactly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetAPLogCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds the raw values of the completed call, read by position. This class reads slots 0
    ''' through 9, so the array must have at least ten elements for every property to work.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Because the constructor is Friend, only code in the same assembly can create these
    ''' arguments. The array is stored by reference rather than copied, so whoever builds it must
    ''' not change it after handing it over.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class keeps the exception and cancelled flag, and those two values are what
        ' make RaiseExceptionIfNecessary throw. A failed call should pass its exception here, and
        ' its results array is then never indexed through these getters.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As BooleanOperator
        Get
            ' Throws TargetInvocationException wrapping Error when the call failed, or
            ' InvalidOperationException when it was cancelled. Either way, the results array is
            ' not touched.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),BooleanOperator)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property messageFilterState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' The filters come as triples of on/off state, negation state and value: message uses
            ' slots 1 to 3, severity uses slots 4 to 6, and process uses slots 7 to 9. Moving one
            ' slot would shift the meaning of every later getter.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property notMessageState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property message() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing in slot 3 comes back as Nothing, not an empty string, so check it before
            ' calling string members on it.
            Return CType(Me.results(3),String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property severityFilterState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property notSeverityState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property severity() As MessageSeverity
        Get
            Me.RaiseExceptionIfNecessary
            ' If the array has fewer than seven elements, indexing slot 6 throws
            ' IndexOutOfRangeException rather than returning a default value.
            Return CType(Me.results(6),MessageSeverity)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property processFilterState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(7),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property notProcessState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(8),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property process() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 9 is the highest index read here. A nine-element array breaks only this getter
            ' and leaves the earlier ones readable.
            Return CType(Me.results(9),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetAPLogInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' This array has three slots, holding an on/off result, a ControlledNetworkLevel and a name
    ''' string.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The same array object is kept, so a handler reading it later sees any change made after
        ' construction.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Every getter repeats the exception check, so catching the exception from one
            ' property does not make the other properties safe to read.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' The layout of EnabledDisabled at slot 0, ControlledNetworkLevel at slot 1 and String
            ' at slot 2 recurs in each class here whose name ends in
            ' InheritanceCompletedEventArgs. These classes declare only AsyncCompletedEventArgs as
            ' their base, so shared handling has to address each type by name.
            Return CType(Me.results(1),ControlledNetworkLevel)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' parentName is returned as stored, and Nothing passes through unchanged.
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetLocalMeshProfileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' This is the widest array in the file, with fourteen slots numbered 0 to 13. Unlike most of
    ''' its neighbours, its Result is a String.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Result reads slot 0 as a String. A Nothing element gives Nothing rather than an
            ' empty string.
            Return CType(Me.results(0),String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property state() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dualRadios() As RadioBinding
        Get
            Me.RaiseExceptionIfNecessary
            ' dualRadios and tripleRadios share the RadioBinding type but sit in separate slots, 2
            ' and 3. Swapping them in the array would go unnoticed at compile time.
            Return CType(Me.results(2),RadioBinding)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property tripleRadios() As RadioBinding
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),RadioBinding)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dwdsMode() As DWDSMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),DWDSMode)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property groupId() As UInteger
        Get
            Me.RaiseExceptionIfNecessary
            ' In VB, CType from Object to UInteger is a runtime conversion. A Nothing element
            ' gives 0 and another numeric type is converted, but a negative value such as a boxed
            ' Integer -1 throws OverflowException.
            Return CType(Me.results(5),UInteger)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property allowedDowntime() As UInteger
        Get
            Me.RaiseExceptionIfNecessary
            ' allowedDowntime goes through the same UInteger conversion as groupId and so can
            ' never be negative. The two SNR values that follow are signed Integer.
            Return CType(Me.results(6),UInteger)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property minimumSNR() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' For example, a boxed Long 25 in slot 7 converts to 25, while a boxed Long above
            ' Integer.MaxValue throws OverflowException during the conversion.
            Return CType(Me.results(7),Integer)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property SNRPerHop() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(8),Integer)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property securityState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' securityState at slot 9 is read independently of securityMode at slot 10, and the
            ' getters do not check the two against each other.
            Return CType(Me.results(9),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property securityMode() As SecurityEncryption
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(10),SecurityEncryption)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property wepKey() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' wepKey at slot 11 and psk at slot 12 are both exposed whatever the securityMode is.
            ' The code does not choose between them.
            Return CType(Me.results(11),String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property psk() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(12),String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property maxLinks() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' maxLinks is the last slot, so a thirteen-element array makes only this getter throw
            ' IndexOutOfRangeException.
            Return CType(Me.results(13),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetLocalMeshProfileInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The three-slot inheritance layout again uses slot 0 for the on/off result, slot 1 for the
    ''' level and slot 2 for the parent name.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' The check comes before the index, so a failed call throws the wrapped exception even
            ' when results is Nothing.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' ControlledNetworkLevel is read from slot 1, as in the other inheritance arguments,
            ' so this class can be handled the same way field by field.
            Return CType(Me.results(1),ControlledNetworkLevel)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetLocalMeshProvisioningProfileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' This is one of the shortest arrays here: slot 0 holds Result and slot 1 holds useAllRadios,
    ''' both of type EnabledDisabled.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property useAllRadios() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' useAllRadios is the highest slot read, so a single-element array breaks only this
            ' property.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetLocalMeshProvisioningProfileInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The layout matches the other inheritance arguments, with slots 0 to 2 read in the same
    ''' order.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' The level comes from slot 1, and putting the parent name there instead would fail
            ' the cast at read time, not at construction.
            Return CType(Me.results(1),ControlledNetworkLevel)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetLocalMeshIPQoSCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' This class reads only slot 0, so any extra elements in the array are ignored.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As TrafficPriority
        Get
            Me.RaiseExceptionIfNecessary
            ' Result is the whole payload, a TrafficPriority cast from slot 0 after the usual
            ' exception check.
            Return CType(Me.results(0),TrafficPriority)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetLocalMeshIPQoSProfileListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds an array of response result objects rather than a single value.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As ControlledNetworkGetLocalMeshIPQoSProfileListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' The CType is a reference cast on an array, so it returns the same array instance on
            ' every read. Changes one handler makes to its elements are seen by later readers, an
            ' empty array means an empty list, and Nothing passes through unchanged.
            Return CType(Me.results(0),ControlledNetworkGetLocalMeshIPQoSProfileListResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetLocalMeshIPQoSInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' This class uses the same three-slot inheritance layout, and each getter re-checks Error and
    ''' Cancelled before indexing.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 is cast to ControlledNetworkLevel, and slot 2 holds the parent name string.
            Return CType(Me.results(1),ControlledNetworkLevel)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningInterfaceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The array has four slots: the on/off result, VLAN state, VLAN id and assignation mode.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property vlanState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' vlanState at slot 1 and vlanId at slot 2 are read separately, and the getters return
            ' the id even when the state says disabled.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property vlanId() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' For vlanId, CType from Object to Integer yields 0 for a Nothing element, so 0 cannot
            ' be told apart from a missing value.
            Return CType(Me.results(2),Integer)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property assignationMode() As IPAssignationMode
        Get
            Me.RaiseExceptionIfNecessary
            ' assignationMode is the last slot, 3, and is cast to IPAssignationMode.
            Return CType(Me.results(3),IPAssignationMode)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningInterfaceStaticIPCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' All three slots hold strings, with Result at 0, ipMask at 1 and ipGateway at 2.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property ipMask() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' ipMask is returned exactly as received, because no address parsing or validation
            ' happens in these getters.
            Return CType(Me.results(1),String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property ipGateway() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' ipGateway is read from slot 2, so the gateway must come after the mask in the array.
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningInterfaceConnectivityModeListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds the list of connectivity modes as one typed array.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As ControlledNetworkGetProvisioningInterfaceConnectivityModeListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' The getter hands back the stored array itself, so callers that need to change it
            ' should copy it first.
            Return CType(Me.results(0),ControlledNetworkGetProvisioningInterfaceConnectivityModeListResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningLocalMeshSettingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The array has five slots, holding the result, group id, security state, security mode and
    ''' key.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property groupId() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' This groupId is a signed Integer, whereas the local mesh profile exposes groupId as
            ' UInteger. Moving a value between the two can overflow in either direction.
            Return CType(Me.results(1),Integer)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property securityState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property securityMode() As SecurityEncryption
        Get
            Me.RaiseExceptionIfNecessary
            ' securityMode at slot 3 and key at slot 4 are independent reads, and nothing here
            ' relates the key to the mode.
            Return CType(Me.results(3),SecurityEncryption)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property key() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningLocalMeshRadioConfigurationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Result at slot 0 is a DeviceId, followed by the radio PHY type at slot 1 and the antenna
    ''' array selection at slot 2.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As DeviceId
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),DeviceId)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property radioPhyType() As RadioPhyType
        Get
            Me.RaiseExceptionIfNecessary
            ' The property and its type share the name RadioPhyType, so inside this class an
            ' unqualified reference to RadioPhyType in a type position means the type.
            Return CType(Me.results(1),RadioPhyType)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property antennaArraySelection() As AntennaArraySelection
        Get
            Me.RaiseExceptionIfNecessary
            ' antennaArraySelection reads slot 2, the last one used in this class.
            Return CType(Me.results(2),AntennaArraySelection)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningInterfaceInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' This class uses the inheritance layout once more: slots 0, 1 and 2 are read as
    ''' EnabledDisabled, ControlledNetworkLevel and String.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' fromLevel and parentName are read as a pair from slots 1 and 2, so both must be
            ' supplied.
            Return CType(Me.results(1),ControlledNetworkLevel)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningIEEE8021XCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The array has four slots: the on/off result, EAP method, EAP identity and anonymous
    ''' identity.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property eapMethod() As EAPMethod
        Get
            Me.RaiseExceptionIfNecessary
            ' eapMethod is cast from slot 1 to the EAPMethod type after the exception check.
            Return CType(Me.results(1),EAPMethod)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property eapIdentity() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property anonymousIdentity() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' anonymousIdentity at slot 3 is kept separate from eapIdentity at slot 2, and the two
            ' strings must not be swapped in the array.
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningDiscoveryStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' This class has a single slot: Result is the only value read.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningServiceDNSStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' This class also has a single EnabledDisabled slot, and nothing beyond index 0 is accessed.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningServiceIPStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' This class has a single slot as well, so an array whose first element holds another type
    ''' fails only when Result is read.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningDomainNameCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Only slot 0 is used, and it is read as a String.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing element is returned as Nothing, and no trimming or conversion happens.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningServiceDNSNameCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds the DNS-name results as a typed array.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As ControlledNetworkGetProvisioningServiceDNSNameResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' As with the other array results, the same instance is returned on every read.
            Return CType(Me.results(0),ControlledNetworkGetProvisioningServiceDNSNameResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningServiceIPAddressCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds the IP-address results as a typed array.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As ControlledNetworkGetProvisioningServiceIPAddressResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' The cast fails if slot 0 holds an array of any other element type, even if the
            ' contents look similar.
            Return CType(Me.results(0),ControlledNetworkGetProvisioningServiceIPAddressResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningServiceDNSServersCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' There are two string slots, with Result at 0 and secondaryDNS at 1.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property secondaryDNS() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' secondaryDNS is read from slot 1, so it must come after the value behind Result.
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class ControlledNetworkGetProvisioningDiscoveryInheritanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' This is the last class to use the inheritance layout, with Result, fromLevel and parentName
    ''' in slots 0 to 2.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property fromLevel() As ControlledNetworkLevel
        Get
            Me.RaiseExceptionIfNecessary
            ' The cast to ControlledNetworkLevel runs on every read, so each access pays the
            ' exception check again.
            Return CType(Me.results(1),ControlledNetworkLevel)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property parentName() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' parentName at slot 2 is the final slot read in this class.
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class
