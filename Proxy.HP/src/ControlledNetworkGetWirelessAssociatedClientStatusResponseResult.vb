' Holds one wireless client's association and traffic status as it passes through XML
' serialization of a SOAP reply. Each public property reads and writes a single private backing
' field, with no checks or conversion. The class-level XmlType attribute puts every element in the
' service's SOAP namespace, so elements carrying another namespace will not bind to these
' properties. When deserializing, the serializer creates the object and then calls the setter for
' each matching element it meets. Any property whose element is missing keeps its type's default
' value.
Imports System.Xml.Serialization

'''<remarks/>
<System.SerializableAttribute(), _
 XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ControlledNetworkGetWirelessAssociatedClientStatusResponseResult

    ''' <summary>
    ''' The deviceId property carries no XmlElement attribute, so it is written under its own
    ''' property name with the serializer's default settings rather than the nil handling used for
    ''' the string properties.
    ''' </summary>
    Private deviceIdField As DeviceId

    ''' <summary>
    ''' The properties over this field, virtualAPMACAddrField and vscNameField are marked
    ''' IsNullable, so a Nothing value is written as an empty element flagged xsi:nil="true" instead
    ''' of being left out, and such an element reads back as Nothing.
    ''' </summary>
    Private stationMACAddrField As String

    Private virtualAPMACAddrField As String

    ''' <summary>
    ''' Unsigned, so it cannot hold a negative duration; an absent element leaves it at 0, the same
    ''' value as an explicit zero.
    ''' </summary>
    Private connectionDurationField As UInteger

    ''' <summary>
    ''' Signal, noise and the ratio are signed Integers and may be negative; the ratio is stored on
    ''' its own and nothing here derives it from the other two, so setting signal or noise leaves it
    ''' unchanged.
    ''' </summary>
    Private signalLevelField As Integer

    Private noiseLevelField As Integer

    Private signalToNoiseRatioField As Integer

    ''' <summary>
    ''' Byte counters are 64-bit ULong while the packet counters below are 32-bit UInteger, whose
    ''' largest value is 4,294,967,295; a count above that cannot be held in those fields.
    ''' </summary>
    Private octetsInField As ULong

    Private octetsOutField As ULong

    Private packetsRxField As UInteger

    Private packetsTxField As UInteger

    Private lastTransmitRateField As RadioSpeed

    Private lastReceiveRateField As RadioSpeed

    ''' <summary>
    ''' Defaults to 0 when the element is missing, so a reply without a VLAN value and one sending 0
    ''' look the same here.
    ''' </summary>
    Private vlanField As UInteger

    Private vscNameField As String

    ''' <summary>
    ''' These four Booleans have no companion Specified flags, so an absent element reads as False
    ''' rather than as unknown.
    ''' </summary>
    Private trafficAuthorizedField As Boolean

    Private ieee8021XAuthenticatedField As Boolean

    Private macAuthenticatedField As Boolean

    Private macFilteredField As Boolean

    Private phyTypeField As RadioPhyType

    Private wpaModeField As WPAMode

    '''<remarks/>
    Public Property deviceId() As DeviceId
        Get
            ' Like every accessor in the class, this getter returns the field as stored, and the
            ' matching setter overwrites it without validation.
            Return Me.deviceIdField
        End Get
        Set(value As DeviceId)
            Me.deviceIdField = value
        End Set
    End Property

    '''<remarks/>
    <XmlElementAttribute(IsNullable:=True)> _
    Public Property stationMACAddr() As String
        Get
            Return Me.stationMACAddrField
        End Get
        Set(value As String)
            Me.stationMACAddrField = value
        End Set
    End Property

    '''<remarks/>
    <XmlElementAttribute(IsNullable:=True)> _
    Public Property virtualAPMACAddr() As String
        Get
            Return Me.virtualAPMACAddrField
        End Get
        Set(value As String)
            Me.virtualAPMACAddrField = value
        End Set
    End Property

    '''<remarks/>
    Public Property connectionDuration() As UInteger
        Get
            Return Me.connectionDurationField
        End Get
        Set(value As UInteger)
            Me.connectionDurationField = value
        End Set
    End Property

    '''<remarks/>
    Public Property signalLevel() As Integer
        Get
            Return Me.signalLevelField
        End Get
        Set(value As Integer)
            Me.signalLevelField = value
        End Set
    End Property

    '''<remarks/>
    Public Property noiseLevel() As Integer
        Get
            Return Me.noiseLevelField
        End Get
        Set(value As Integer)
            Me.noiseLevelField = value
        End Set
    End Property

    '''<remarks/>
    Public Property signalToNoiseRatio() As Integer
        Get
            Return Me.signalToNoiseRatioField
        End Get
        Set(value As Integer)
            Me.signalToNoiseRatioField = value
        End Set
    End Property

    '''<remarks/>
    Public Property octetsIn() As ULong
        Get
            Return Me.octetsInField
        End Get
        Set(value As ULong)
            Me.octetsInField = value
        End Set
    End Property

    '''<remarks/>
    Public Property octetsOut() As ULong
        Get
            Return Me.octetsOutField
        End Get
        Set(value As ULong)
            Me.octetsOutField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRx() As UInteger
        Get
            Return Me.packetsRxField
        End Get
        Set(value As UInteger)
            Me.packetsRxField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTx() As UInteger
        Get
            Return Me.packetsTxField
        End Get
        Set(value As UInteger)
            Me.packetsTxField = value
        End Set
    End Property

    '''<remarks/>
    Public Property lastTransmitRate() As RadioSpeed
        Get
            Return Me.lastTransmitRateField
        End Get
        Set(value As RadioSpeed)
            Me.lastTransmitRateField = value
        End Set
    End Property

    '''<remarks/>
    Public Property lastReceiveRate() As RadioSpeed
        Get
            Return Me.lastReceiveRateField
        End Get
        Set(value As RadioSpeed)
            Me.lastReceiveRateField = value
        End Set
    End Property

    '''<remarks/>
    Public Property vlan() As UInteger
        Get
            Return Me.vlanField
        End Get
        Set(value As UInteger)
            Me.vlanField = value
        End Set
    End Property

    '''<remarks/>
    <XmlElementAttribute(IsNullable:=True)> _
    Public Property vscName() As String
        Get
            Return Me.vscNameField
        End Get
        Set(value As String)
            Me.vscNameField = value
        End Set
    End Property

    '''<remarks/>
    Public Property trafficAuthorized() As Boolean
        Get
            Return Me.trafficAuthorizedField
        End Get
        Set(value As Boolean)
            Me.trafficAuthorizedField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ieee8021XAuthenticated() As Boolean
        Get
            Return Me.ieee8021XAuthenticatedField
        End Get
        Set(value As Boolean)
            Me.ieee8021XAuthenticatedField = value
        End Set
    End Property

    '''<remarks/>
    Public Property macAuthenticated() As Boolean
        Get
            Return Me.macAuthenticatedField
        End Get
        Set(value As Boolean)
            Me.macAuthenticatedField = value
        End Set
    End Property

    '''<remarks/>
    Public Property macFiltered() As Boolean
        Get
            Return Me.macFilteredField
        End Get
        Set(value As Boolean)
            Me.macFilteredField = value
        End Set
    End Property

    '''<remarks/>
    Public Property phyType() As RadioPhyType
        Get
            ' XmlSerializer writes elements in the order the properties are declared, so moving
            ' this or any other property changes the element order sent over the wire.
            Return Me.phyTypeField
        End Get
        Set(value As RadioPhyType)
            Me.phyTypeField = value
        End Set
    End Property

    '''<remarks/>
    Public Property wpaMode() As WPAMode
        Get
            Return Me.wpaModeField
        End Get
        Set(value As WPAMode)
            Me.wpaModeField = value
        End Set
    End Property
End Class
