' Holds the outcome of asynchronous radio, port, VLAN and tunnel queries to a SOAP service, plus
' one serializable data class that the XML serializer fills from a VLAN list response. Each
' CompletedEventArgs class receives an object array together with any error, the cancel flag and
' the caller's user state. Its constructor hands the last three to AsyncCompletedEventArgs and
' keeps the array. Every public property first calls RaiseExceptionIfNecessary, so a failed or
' cancelled call surfaces as an exception when a property is read. Each property then converts one
' fixed slot of the array to its declared type: slot 0 always backs Result, and further properties
' read slots 1, 2 and upward, so whatever builds the array must place values in exactly that
' order.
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
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetVLANListResponseResult
    
    ''' <summary>
    ''' Backing store for networkProfileName; it stays Nothing until the serializer or a caller
    ''' assigns it.
    ''' </summary>
    Private networkProfileNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property networkProfileName() As String
        Get
            ' Returns Nothing when the response carried no value. Because the element is marked
            ' IsNullable, the serializer writes Nothing out as a nil element instead of dropping
            ' the element.
            Return Me.networkProfileNameField
        End Get
        Set
            ' No checks are made: any text, including an empty string or Nothing, is stored
            ' exactly as given.
            Me.networkProfileNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioStateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw reply values for the radio state query; only slot 0 is read, by Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in the same assembly can create these args. The array is stored by
    ''' reference, so any later change to that array by its owner shows through Result.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class keeps the error, the cancel flag and the user state;
        ' RaiseExceptionIfNecessary and UserState rely on them.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnabledDisabled
        Get
            ' If Error is set, this throws a TargetInvocationException that wraps it, and if
            ' Cancelled is true it throws InvalidOperationException. The cast below runs only when
            ' neither holds.
            Me.RaiseExceptionIfNecessary
            ' After the error check passes, a Nothing array fails here with NullReferenceException
            ' and an empty array with IndexOutOfRangeException. A value that cannot convert to
            ' EnabledDisabled makes the cast throw InvalidCastException.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots: 0 holds the operating mode read by Result, and 1 holds the phy type read by
    ''' radioPhyType.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As RadioOperatingMode
        Get
            Me.RaiseExceptionIfNecessary
            ' Only slot 0 is touched here, so a one-element array is enough for Result.
            Return CType(Me.results(0),RadioOperatingMode)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property radioPhyType() As RadioPhyType
        Get
            Me.RaiseExceptionIfNecessary
            ' With a one-element array Result still works, but this property throws
            ' IndexOutOfRangeException, so both slots must be filled for both properties to be
            ' readable.
            Return CType(Me.results(1),RadioPhyType)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioAutoChannelIntervalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding the automatic channel interval, read by Result.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As RadioInterval
        Get
            ' Reading Result on a failed or cancelled call throws here instead of returning a
            ' value.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RadioInterval)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioAutoChannelTimeOfDayCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding the time of day as text.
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
            ' CType from Object to String uses VB's runtime conversion: a Nothing slot returns
            ' Nothing rather than an empty string, and an Integer 6 in the slot comes back as "6".
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioPowerControlCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Three slots in fixed order: 0 the power control mode, 1 the power level as text, and 2 an
    ''' interval.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PowerControlMode
        Get
            Me.RaiseExceptionIfNecessary
            ' Result reads only slot 0, so it succeeds even when the later slots are missing.
            Return CType(Me.results(0),PowerControlMode)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property powerDBm() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The power value stays text: an Integer 17 in the slot reads as "17" and Nothing
            ' reads as Nothing, so a caller that parses a number must handle both.
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property radioInterval() As RadioInterval
        Get
            Me.RaiseExceptionIfNecessary
            ' Needs at least three elements. With two, this throws IndexOutOfRangeException even
            ' though Result and powerDBm succeed.
            Return CType(Me.results(2),RadioInterval)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioRTSThresholdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots: 0 the on/off state for Result and 1 the byte count for bytes.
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
    Public ReadOnly Property bytes() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' The conversion follows VB's runtime rules: Nothing becomes 0, the string "2347"
            ' becomes 2347, and non-numeric text throws InvalidCastException. A 0 here therefore
            ' cannot tell an absent value from a real zero.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioMultiCastTxRateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding the multicast transmit rate.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As RadioSpeed
        Get
            Me.RaiseExceptionIfNecessary
            ' Converts slot 0 to RadioSpeed and throws InvalidCastException if the stored value
            ' cannot convert to it.
            Return CType(Me.results(0),RadioSpeed)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioAntennaSelectionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding the antenna selection.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As AntennaSelection
        Get
            Me.RaiseExceptionIfNecessary
            ' Like every getter here, this checks for an error or a cancel before touching the
            ' array, so failures never reach the cast.
            Return CType(Me.results(0),AntennaSelection)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioAntennaGainCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding the antenna gain as an Integer.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot converts to 0 and numeric text converts to its number, so a caller
            ' sees 0 both for an unset slot and for a reported gain of 0.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioAPDistanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding the AP distance.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As APDistance
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 is converted to APDistance; there is no range check on the value.
            Return CType(Me.results(0),APDistance)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioChannelCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Three slots in fixed order: 0 the on/off state, 1 the device id, and 2 the channel number.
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
            ' Result is the on/off state at slot 0, not the channel. The channel number is read
            ' from slot 2 by the channel property.
            Return CType(Me.results(0),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property deviceId() As DeviceId
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 1, so the array must hold at least two elements for this property.
            Return CType(Me.results(1),DeviceId)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property channel() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Reading the channel needs three elements. A Nothing slot converts to 0, and text
            ' such as "36" converts to 36.
            Return CType(Me.results(2),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioDisabledChannelsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots: 0 an array of disabled-channel records and 1 the device id.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetRadioDisabledChannelsResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Casting Object to an array type returns the same array instance, not a copy. A
            ' Nothing slot gives Nothing, so callers must check for it before looping, while an
            ' empty array comes back with Length 0.
            Return CType(Me.results(0),GetRadioDisabledChannelsResponseResult())
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property deviceId() As DeviceId
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 1; an array with only the channel list in it makes this throw
            ' IndexOutOfRangeException.
            Return CType(Me.results(1),DeviceId)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioBeaconIntervalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding the beacon interval as an Integer.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot reads as 0 because of VB's conversion from Nothing to Integer.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioMaximumClientsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding the maximum client count.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Text such as "64" in the slot converts to 64, while non-numeric text throws
            ' InvalidCastException.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLinkSettingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots: 0 the Ethernet speed for Result and 1 the duplex mode.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EthernetSpeed
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EthernetSpeed)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property duplex() As EthernetDuplex
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 1, so both values must be supplied even when only the speed is wanted.
            Return CType(Me.results(1),EthernetDuplex)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetPortDataRateLimitCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Three slots: 0 the on/off state, 1 the receive rate, and 2 the transmit rate.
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
    Public ReadOnly Property rxRate() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Receive rate at slot 1; Nothing here reads as 0 rather than failing.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property txRate() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Transmit rate at slot 2; the receive and transmit slots must not be swapped, because
            ' both are Integer and a swap could not be detected here.
            Return CType(Me.results(2),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetPortDataRateLevelCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Sixteen slots. Slot 0 backs Result; slots 1 to 3 hold the three very high limits, and slots
    ''' 4 to 15 hold the high, normal and low levels.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Integer
        Get
            ' From the high level on, each level takes four consecutive slots in the order min Tx,
            ' min Rx, max Tx, max Rx, starting at 4, 8 and 12. For example, normalMaxTx reads slot
            ' 8 + 2 = 10.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property veryHighMinRx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' The very high level starts with its min Rx at slot 1, so its three properties take
            ' slots 1 to 3 and the high level begins at 4.
            Return CType(Me.results(1),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property veryHighMaxTx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property veryHighMaxRx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property highMinTx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' highMinTx is the first of the high level's four slots, 4 to 7.
            Return CType(Me.results(4),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property highMinRx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property highMaxTx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(6),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property highMaxRx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(7),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property normalMinTx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' normalMinTx opens the normal level's block at slot 8.
            Return CType(Me.results(8),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property normalMinRx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(9),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property normalMaxTx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(10),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property normalMaxRx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(11),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property lowMinTx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' lowMinTx opens the low level's block at slot 12, which runs to 15.
            Return CType(Me.results(12),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property lowMinRx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(13),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property lowMaxTx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(14),Integer)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property lowMaxRx() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' lowMaxRx reads slot 15, so the array needs at least 16 elements. A 15-element array
            ' makes only this property throw IndexOutOfRangeException.
            Return CType(Me.results(15),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWDSCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Four slots in fixed order: 0 the on/off state, 1 the speed, 2 the remote MAC address as
    ''' text, and 3 the device id.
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
    Public ReadOnly Property speed() As RadioSpeed
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 is converted to RadioSpeed; the same type also serves as Result in
            ' GetRadioMultiCastTxRateCompletedEventArgs.
            Return CType(Me.results(1),RadioSpeed)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property remoteMacAddr() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The MAC address is returned as plain text with no format check, so empty or
            ' malformed strings pass straight through.
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property deviceId() As DeviceId
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 3, so this property needs all four slots to be present.
            Return CType(Me.results(3),DeviceId)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWDSSecurityModeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding the security mode.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As SecurityEncryption
        Get
            Me.RaiseExceptionIfNecessary
            ' Converts slot 0 to SecurityEncryption and throws InvalidCastException if it cannot
            ' convert.
            Return CType(Me.results(0),SecurityEncryption)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWDSWepSecurityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding a WEP setting as text.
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
            ' Returns the stored text as is; Nothing stays Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWDSPSKCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding the PSK value as text.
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
            ' The text is passed on unchanged, so callers get exactly what was placed in slot 0.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWDSQoSCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding the traffic priority.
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
            ' Converts slot 0 to TrafficPriority after the error and cancel check.
            Return CType(Me.results(0),TrafficPriority)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRadioAckDistanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding the acknowledgement distance.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As AckDistance
        Get
            Me.RaiseExceptionIfNecessary
            ' Converts slot 0 to AckDistance; there is no range check.
            Return CType(Me.results(0),AckDistance)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVLANCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Seven slots in fixed order: 0 the port id, 1 the VLAN id, 2 the address assignment mode, 3
    ''' to 5 the address, mask and gateway, and 6 the NAT state.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PortId
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),PortId)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property vlanId() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The VLAN id is kept as text. An Integer 10 in the slot would read as "10", so
            ' callers that need a number must parse it.
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property assignationMode() As IPAssignationMode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),IPAssignationMode)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property ipAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The address, mask and gateway are plain strings at slots 3, 4 and 5 and are not
            ' parsed, so malformed or empty text passes straight through.
            Return CType(Me.results(3),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property ipMask() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property ipGateway() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(5),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property natState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' natState reads the last slot, 6, so the array needs seven elements for this
            ' property.
            Return CType(Me.results(6),EnabledDisabled)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVLANListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding an array of GetVLANListResponseResult records.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetVLANListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the same array instance that was stored. Nothing is possible when the slot
            ' was empty, and each record's networkProfileName may itself be Nothing.
            Return CType(Me.results(0),GetVLANListResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetGRECompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Four text slots: 0 for Result, then the remote tunnel address, the tunnel mask and the peer
    ''' address at slots 1 to 3.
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
            ' Result is slot 0 as text; because all four slots are strings, a wrong order in the
            ' array would go unnoticed here.
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property remoteTunnelIP() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property tunnelIPMask() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property peerIPAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' peerIPAddress reads slot 3, the last one, so the array needs four elements.
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetGREListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single slot holding an array of GRE list records.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetGREListResponseResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing slot yields Nothing and an empty array yields Length 0, so callers should
            ' handle both cases.
            Return CType(Me.results(0),GetGREListResponseResult())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetEthernetStaticAddrCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two text slots: 0 the static address for Result and 1 the mask.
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
            ' The mask at slot 1 is returned as text without any format check.
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetEthernetNATCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Three slots: 0 the NAT on/off state, 1 the port range on/off state, and 2 the port range
    ''' size.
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
    Public ReadOnly Property natPortRangeState() As EnabledDisabled
        Get
            Me.RaiseExceptionIfNecessary
            ' Both on/off values use EnabledDisabled, so a swap of slots 0 and 1 could not be
            ' detected here.
            Return CType(Me.results(1),EnabledDisabled)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property natPortRangeSize() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' The port range size is converted with VB's runtime rules: Nothing reads as 0, and
            ' numeric text such as "512" reads as 512.
            Return CType(Me.results(2),Integer)
        End Get
    End Property
End Class
