Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Imports LANBETEC.Guestbook.Utilities


''' <summary>
''' Record for one wireless client associated with the controller. XmlSerializer binds each
''' public property to a child element with exactly the same name, in the namespace given by the
''' XmlType attribute. An element whose name or namespace differs is skipped silently, and the
''' property keeps its default. So property names, including their lower-case first letters, and
''' the namespace must stay exactly as written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetWirelessAssociatedClientStatusResponseResult
    
    ''' <summary>
    ''' The class is marked Serializable, so runtime binary serialization stores these private
    ''' fields by their own names. Renaming a field breaks reading data saved earlier in that
    ''' format, while XML output, which uses only the property names, would not change.
    ''' </summary>
    Private deviceIdField As DeviceId
    
    ''' <summary>
    ''' The MAC text is kept exactly as received, and nothing here checks its format, case or
    ''' separators. Two spellings of one address therefore compare unequal as strings.
    ''' </summary>
    Private stationMACAddrField As String
    
    ''' <summary>
    ''' This value is filled from its own element, independently of stationMACAddr. Either address
    ''' can be Nothing while the other holds text.
    ''' </summary>
    Private virtualAPMACAddrField As String
    
    ''' <summary>
    ''' UInteger covers 0 to 4,294,967,295. CInt throws OverflowException above 2,147,483,647,
    ''' so widen to Long when a signed value is needed.
    ''' </summary>
    Private connectionDurationField As UInteger
    
    ''' <summary>
    ''' Signal, noise and signal-to-noise are signed and can hold negative values. There is no
    ''' Specified flag, so an absent element leaves 0, which cannot be told apart from a
    ''' reported 0.
    ''' </summary>
    Private signalLevelField As Integer
    
    ''' <summary>
    ''' Like signalLevel, this is parsed as xs:int. Non-numeric text, or a number outside
    ''' -2,147,483,648 to 2,147,483,647, makes the whole Deserialize call throw rather than leaving
    ''' 0 here.
    ''' </summary>
    Private noiseLevelField As Integer
    
    ''' <summary>
    ''' The ratio is stored independently, and nothing in the class computes it from signalLevel and
    ''' noiseLevel. With signal -60 and noise -90 the property returns whatever the element carried,
    ''' not necessarily 30.
    ''' </summary>
    Private signalToNoiseRatioField As Integer
    
    ''' <summary>
    ''' Both octet counters are ULong. A delta between two readings is a plain subtraction, for
    ''' example 5,000 - 3,200 = 1,800. If the later reading is smaller, as after a counter
    ''' restart, ULong subtraction throws OverflowException under VB's default overflow
    ''' checking. Compare the two readings before subtracting.
    ''' </summary>
    Private octetsInField As ULong
    
    ''' <summary>
    ''' ULong reaches 18,446,744,073,709,551,615, but CLng throws above 9,223,372,036,854,775,807.
    ''' Use Decimal when an exact signed figure is needed.
    ''' </summary>
    Private octetsOutField As ULong
    
    ''' <summary>
    ''' The packet counters are UInteger, a narrower range than the octet counters. The same
    ''' compare-before-subtracting rule applies.
    ''' </summary>
    Private packetsRxField As UInteger
    
    ''' <summary>
    ''' Adding packetsRx and packetsTx as UInteger overflows past 4,294,967,295. For example,
    ''' 3,000,000,000 + 2,000,000,000 throws, so widen both to ULong before summing.
    ''' </summary>
    Private packetsTxField As UInteger
    
    ''' <summary>
    ''' Transmit and receive rates come from separate elements and can differ. Neither is derived
    ''' from the other, and both are stored without conversion.
    ''' </summary>
    Private lastTransmitRateField As RadioSpeed
    
    Private lastReceiveRateField As RadioSpeed
    
    ''' <summary>
    ''' The VLAN stays 0 when the element is absent. No range check is made in this class.
    ''' </summary>
    Private vlanField As UInteger
    
    ''' <summary>
    ''' An empty element yields an empty string, while an absent or nil element yields Nothing.
    ''' Callers testing for "no name" must check both cases.
    ''' </summary>
    Private vscNameField As String
    
    ''' <summary>
    ''' These four flags are False when their elements are absent, the same as a reported false.
    ''' </summary>
    Private trafficAuthorizedField As Boolean
    
    ''' <summary>
    ''' Each flag is parsed as xs:boolean: "true" or "1" give True, and "false" or "0" give False.
    ''' Any other text, including "True" with a capital letter, makes the whole deserialization
    ''' fail.
    ''' </summary>
    Private ieee8021XAuthenticatedField As Boolean
    
    Private macAuthenticatedField As Boolean
    
    Private macFilteredField As Boolean
    
    ''' <summary>
    ''' The radio type is only stored here. No member of the class reads or interprets it.
    ''' </summary>
    Private phyTypeField As RadioPhyType
    
    Private wpaModeField As WPAMode
    
    ''' <summary>
    ''' When serializing, elements are written in the order these properties are declared, starting
    ''' here. Moving a property changes the element order of any XML produced from the class.
    ''' </summary>
    Public Property deviceId() As DeviceId
        Get
            Return Me.deviceIdField
        End Get
        Set
            Me.deviceIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' With IsNullable, an element marked xsi:nil deserializes to Nothing. When serializing,
    ''' Nothing is written as a nil element instead of being left out. Callers must therefore
    ''' allow Nothing here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property stationMACAddr() As String
        Get
            Return Me.stationMACAddrField
        End Get
        Set
            ' Assignment does no trimming or validation. A value set by code is serialized back
            ' verbatim, or as a nil element when it is Nothing.
            Me.stationMACAddrField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The nil handling is the same as for stationMACAddr, so callers must allow Nothing here as
    ''' well.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property virtualAPMACAddr() As String
        Get
            Return Me.virtualAPMACAddrField
        End Get
        Set
            Me.virtualAPMACAddrField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The value is parsed as xs:unsignedInt. Text such as -1 or 4294967296 is out of range and
    ''' makes the whole Deserialize call throw, not just this member.
    ''' </summary>
    Public Property connectionDuration() As UInteger
        Get
            Return Me.connectionDurationField
        End Get
        Set
            Me.connectionDurationField = value
        End Set
    End Property
    
    Public Property signalLevel() As Integer
        Get
            Return Me.signalLevelField
        End Get
        Set
            Me.signalLevelField = value
        End Set
    End Property
    
    Public Property noiseLevel() As Integer
        Get
            Return Me.noiseLevelField
        End Get
        Set
            Me.noiseLevelField = value
        End Set
    End Property
    
    Public Property signalToNoiseRatio() As Integer
        Get
            Return Me.signalToNoiseRatioField
        End Get
        Set
            Me.signalToNoiseRatioField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The value is parsed as xs:unsignedLong. A negative count in the response fails
    ''' deserialization instead of producing a wrapped value.
    ''' </summary>
    Public Property octetsIn() As ULong
        Get
            Return Me.octetsInField
        End Get
        Set
            Me.octetsInField = value
        End Set
    End Property
    
    Public Property octetsOut() As ULong
        Get
            Return Me.octetsOutField
        End Get
        Set
            Me.octetsOutField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A packet count above 4,294,967,295 cannot be held here, even though the octet counters go
    ''' far higher. Such text fails deserialization.
    ''' </summary>
    Public Property packetsRx() As UInteger
        Get
            Return Me.packetsRxField
        End Get
        Set
            Me.packetsRxField = value
        End Set
    End Property
    
    Public Property packetsTx() As UInteger
        Get
            Return Me.packetsTxField
        End Get
        Set
            Me.packetsTxField = value
        End Set
    End Property
    
    Public Property lastTransmitRate() As RadioSpeed
        Get
            Return Me.lastTransmitRateField
        End Get
        Set
            Me.lastTransmitRateField = value
        End Set
    End Property
    
    Public Property lastReceiveRate() As RadioSpeed
        Get
            Return Me.lastReceiveRateField
        End Get
        Set
            Me.lastReceiveRateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like connectionDuration, the VLAN is parsed as xs:unsignedInt. Negative text fails
    ''' deserialization, while any value up to 4,294,967,295 passes through unchanged.
    ''' </summary>
    Public Property vlan() As UInteger
        Get
            Return Me.vlanField
        End Get
        Set
            Me.vlanField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property vscName() As String
        Get
            Return Me.vscNameField
        End Get
        Set
            Me.vscNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The value is read independently of the authentication and filter flags below. Nothing in the
    ''' class ties trafficAuthorized to ieee8021XAuthenticated, macAuthenticated or macFiltered.
    ''' </summary>
    Public Property trafficAuthorized() As Boolean
        Get
            Return Me.trafficAuthorizedField
        End Get
        Set
            Me.trafficAuthorizedField = value
        End Set
    End Property
    
    Public Property ieee8021XAuthenticated() As Boolean
        Get
            Return Me.ieee8021XAuthenticatedField
        End Get
        Set
            Me.ieee8021XAuthenticatedField = value
        End Set
    End Property
    
    Public Property macAuthenticated() As Boolean
        Get
            Return Me.macAuthenticatedField
        End Get
        Set
            Me.macAuthenticatedField = value
        End Set
    End Property
    
    Public Property macFiltered() As Boolean
        Get
            Return Me.macFilteredField
        End Get
        Set
            Me.macFilteredField = value
        End Set
    End Property
    
    Public Property phyType() As RadioPhyType
        Get
            Return Me.phyTypeField
        End Get
        Set
            Me.phyTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' VB ignores case, so inside the class this property and its WPAMode type are the same
    ''' identifier. The same holds for deviceId and DeviceId.
    ''' </summary>
    Public Property wpaMode() As WPAMode
        Get
            Return Me.wpaModeField
        End Get
        Set
            Me.wpaModeField = value
        End Set
    End Property
End Class

''' <summary>
''' Radio port statistics for a controlled network. The members and element names match
''' GetWirelessPortsStatusResponseResult, but the two are distinct types. An instance of one
''' cannot be assigned or cast to the other, so code handling both must copy member by member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class ControlledNetworkGetWirelessPortsStatusResponseResult
    
    ''' <summary>
    ''' The field names matter to binary runtime serialization, just as in
    ''' GetWirelessAssociatedClientStatusResponseResult. XML output depends only on the property
    ''' names.
    ''' </summary>
    Private deviceIdField As DeviceId
    
    ''' <summary>
    ''' Transmit power and channel are signed and stored exactly as received, negative values
    ''' included. An absent element leaves 0.
    ''' </summary>
    Private transmitPowerField As Integer
    
    ''' <summary>
    ''' The channel is a plain Integer with no check against any set of valid channels. Any Integer
    ''' read or assigned is kept.
    ''' </summary>
    Private channelField As Integer
    
    Private phyTypeField As RadioPhyType
    
    ''' <summary>
    ''' Every counter from here down is ULong and follows the same rule: compare readings before
    ''' subtracting. For example, 900 - 1,200 throws instead of going negative.
    ''' </summary>
    Private txMCastOctetsField As ULong
    
    ''' <summary>
    ''' A combined transmit octet figure has to be summed by the caller from txMCastOctets and
    ''' txUCastOctets. ULong addition throws past 18,446,744,073,709,551,615, for example
    ''' 10,000,000,000,000,000,000 + 9,000,000,000,000,000,000.
    ''' </summary>
    Private txUCastOctetsField As ULong
    
    Private txFragmentsField As ULong
    
    Private txMCastFramesField As ULong
    
    Private txUCastFramesField As ULong
    
    Private txDiscardWrongSAField As ULong
    
    ''' <summary>
    ''' txDiscard and txDiscardWrongSA come from separate elements. The class neither adds them
    ''' together nor treats one as part of the other.
    ''' </summary>
    Private txDiscardField As ULong
    
    Private txRetryLimitExceededField As ULong
    
    Private txMultipleRetryFramesField As ULong
    
    ''' <summary>
    ''' The name is singular, unlike txMultipleRetryFrames. The element must carry exactly this
    ''' spelling, or the count stays 0.
    ''' </summary>
    Private txSingleRetryFrameField As ULong
    
    Private txDeferredTransmissionField As ULong
    
    Private rxMCastOctetsField As ULong
    
    Private rxUCastOctetsField As ULong
    
    Private rxFragmentsField As ULong
    
    Private rxMCastFramesField As ULong
    
    Private rxUCastFramesField As ULong
    
    Private rxDiscardNoBufferField As ULong
    
    Private rxDiscardWEPExcludedField As ULong
    
    Private rxDiscardWEPICVErrorField As ULong
    
    Private rxMsgBadMsgFragmentField As ULong
    
    Private rxMsgInMsgFragmentField As ULong
    
    Private rxWEPUndecryptableField As ULong
    
    Private rxFCSErrorField As ULong
    
    ''' <summary>
    ''' rxDiscardsWEPICVError and rxDiscardsWEPExcluded bind to different element names from
    ''' rxDiscardWEPICVError and rxDiscardWEPExcluded, which lack the "s" after Discard. Each
    ''' member is filled only from its own element. Merging a pair would drop one of the two
    ''' values.
    ''' </summary>
    Private rxDiscardsWEPICVErrorField As ULong
    
    Private rxDiscardsWEPExcludedField As ULong
    
    ''' <summary>
    ''' Every property in the class is a direct pass-through without validation. A value assigned in
    ''' code is serialized back unchanged.
    ''' </summary>
    Public Property deviceId() As DeviceId
        Get
            Return Me.deviceIdField
        End Get
        Set
            Me.deviceIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The value is parsed as xs:int, so a negative power such as -3 is kept. Non-numeric text
    ''' fails deserialization of the whole result.
    ''' </summary>
    Public Property transmitPower() As Integer
        Get
            Return Me.transmitPowerField
        End Get
        Set
            Me.transmitPowerField = value
        End Set
    End Property
    
    Public Property channel() As Integer
        Get
            Return Me.channelField
        End Get
        Set
            Me.channelField = value
        End Set
    End Property
    
    Public Property phyType() As RadioPhyType
        Get
            Return Me.phyTypeField
        End Get
        Set
            Me.phyTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each counter is parsed as xs:unsignedLong. Negative or non-numeric text makes Deserialize
    ''' throw instead of setting 0.
    ''' </summary>
    Public Property txMCastOctets() As ULong
        Get
            Return Me.txMCastOctetsField
        End Get
        Set
            Me.txMCastOctetsField = value
        End Set
    End Property
    
    Public Property txUCastOctets() As ULong
        Get
            Return Me.txUCastOctetsField
        End Get
        Set
            Me.txUCastOctetsField = value
        End Set
    End Property
    
    Public Property txFragments() As ULong
        Get
            Return Me.txFragmentsField
        End Get
        Set
            Me.txFragmentsField = value
        End Set
    End Property
    
    Public Property txMCastFrames() As ULong
        Get
            Return Me.txMCastFramesField
        End Get
        Set
            Me.txMCastFramesField = value
        End Set
    End Property
    
    Public Property txUCastFrames() As ULong
        Get
            Return Me.txUCastFramesField
        End Get
        Set
            Me.txUCastFramesField = value
        End Set
    End Property
    
    Public Property txDiscardWrongSA() As ULong
        Get
            Return Me.txDiscardWrongSAField
        End Get
        Set
            Me.txDiscardWrongSAField = value
        End Set
    End Property
    
    Public Property txDiscard() As ULong
        Get
            Return Me.txDiscardField
        End Get
        Set
            Me.txDiscardField = value
        End Set
    End Property
    
    Public Property txRetryLimitExceeded() As ULong
        Get
            Return Me.txRetryLimitExceededField
        End Get
        Set
            Me.txRetryLimitExceededField = value
        End Set
    End Property
    
    Public Property txMultipleRetryFrames() As ULong
        Get
            Return Me.txMultipleRetryFramesField
        End Get
        Set
            Me.txMultipleRetryFramesField = value
        End Set
    End Property
    
    Public Property txSingleRetryFrame() As ULong
        Get
            Return Me.txSingleRetryFrameField
        End Get
        Set
            Me.txSingleRetryFrameField = value
        End Set
    End Property
    
    Public Property txDeferredTransmission() As ULong
        Get
            Return Me.txDeferredTransmissionField
        End Get
        Set
            Me.txDeferredTransmissionField = value
        End Set
    End Property
    
    Public Property rxMCastOctets() As ULong
        Get
            Return Me.rxMCastOctetsField
        End Get
        Set
            Me.rxMCastOctetsField = value
        End Set
    End Property
    
    Public Property rxUCastOctets() As ULong
        Get
            Return Me.rxUCastOctetsField
        End Get
        Set
            Me.rxUCastOctetsField = value
        End Set
    End Property
    
    Public Property rxFragments() As ULong
        Get
            Return Me.rxFragmentsField
        End Get
        Set
            Me.rxFragmentsField = value
        End Set
    End Property
    
    Public Property rxMCastFrames() As ULong
        Get
            Return Me.rxMCastFramesField
        End Get
        Set
            Me.rxMCastFramesField = value
        End Set
    End Property
    
    Public Property rxUCastFrames() As ULong
        Get
            Return Me.rxUCastFramesField
        End Get
        Set
            Me.rxUCastFramesField = value
        End Set
    End Property
    
    Public Property rxDiscardNoBuffer() As ULong
        Get
            Return Me.rxDiscardNoBufferField
        End Get
        Set
            Me.rxDiscardNoBufferField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This pairs with rxDiscardsWEPExcluded further down. Code that reads only one of the two sees
    ''' 0 whenever the response used the other spelling.
    ''' </summary>
    Public Property rxDiscardWEPExcluded() As ULong
        Get
            Return Me.rxDiscardWEPExcludedField
        End Get
        Set
            Me.rxDiscardWEPExcludedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The same pairing applies with rxDiscardsWEPICVError. To report a single figure, read both
    ''' members and choose or combine them explicitly.
    ''' </summary>
    Public Property rxDiscardWEPICVError() As ULong
        Get
            Return Me.rxDiscardWEPICVErrorField
        End Get
        Set
            Me.rxDiscardWEPICVErrorField = value
        End Set
    End Property
    
    Public Property rxMsgBadMsgFragment() As ULong
        Get
            Return Me.rxMsgBadMsgFragmentField
        End Get
        Set
            Me.rxMsgBadMsgFragmentField = value
        End Set
    End Property
    
    Public Property rxMsgInMsgFragment() As ULong
        Get
            Return Me.rxMsgInMsgFragmentField
        End Get
        Set
            Me.rxMsgInMsgFragmentField = value
        End Set
    End Property
    
    Public Property rxWEPUndecryptable() As ULong
        Get
            Return Me.rxWEPUndecryptableField
        End Get
        Set
            Me.rxWEPUndecryptableField = value
        End Set
    End Property
    
    Public Property rxFCSError() As ULong
        Get
            Return Me.rxFCSErrorField
        End Get
        Set
            Me.rxFCSErrorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The s-spelled pair is declared last, so serialization writes it after rxFCSError rather than
    ''' next to the unsuffixed counterparts.
    ''' </summary>
    Public Property rxDiscardsWEPICVError() As ULong
        Get
            Return Me.rxDiscardsWEPICVErrorField
        End Get
        Set
            Me.rxDiscardsWEPICVErrorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This ends the 29 properties that a member-by-member copy to or from
    ''' GetWirelessPortsStatusResponseResult must cover. Any property left out keeps its default in
    ''' the copy.
    ''' </summary>
    Public Property rxDiscardsWEPExcluded() As ULong
        Get
            Return Me.rxDiscardsWEPExcludedField
        End Get
        Set
            Me.rxDiscardsWEPExcludedField = value
        End Set
    End Property
End Class

''' <summary>
''' Radio port statistics for a single device. The members and element names match
''' ControlledNetworkGetWirelessPortsStatusResponseResult, but neither type converts to the
''' other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetWirelessPortsStatusResponseResult
    
    ''' <summary>
    ''' The members match the controlled-network class field for field. A member added, renamed or
    ''' removed in one class needs the same change in the other, or copies between them lose data
    ''' without any error.
    ''' </summary>
    Private deviceIdField As DeviceId
    
    ''' <summary>
    ''' The value is signed and stored as received, so negative values are kept. Non-numeric text
    ''' fails deserialization.
    ''' </summary>
    Private transmitPowerField As Integer
    
    ''' <summary>
    ''' The channel is stored without any check against a set of valid channels.
    ''' </summary>
    Private channelField As Integer
    
    Private phyTypeField As RadioPhyType
    
    ''' <summary>
    ''' All counters below are ULong. Compute deltas only after checking that the later reading
    ''' is not smaller than the earlier one.
    ''' </summary>
    Private txMCastOctetsField As ULong
    
    ''' <summary>
    ''' A combined transmit octet total must be summed by the caller from the multicast and unicast
    ''' counters. ULong addition throws once the sum passes 18,446,744,073,709,551,615.
    ''' </summary>
    Private txUCastOctetsField As ULong
    
    Private txFragmentsField As ULong
    
    Private txMCastFramesField As ULong
    
    Private txUCastFramesField As ULong
    
    Private txDiscardWrongSAField As ULong
    
    ''' <summary>
    ''' txDiscard and txDiscardWrongSA are filled from separate elements. Neither includes the other
    ''' as far as the class is concerned.
    ''' </summary>
    Private txDiscardField As ULong
    
    Private txRetryLimitExceededField As ULong
    
    Private txMultipleRetryFramesField As ULong
    
    Private txSingleRetryFrameField As ULong
    
    Private txDeferredTransmissionField As ULong
    
    Private rxMCastOctetsField As ULong
    
    Private rxUCastOctetsField As ULong
    
    Private rxFragmentsField As ULong
    
    Private rxMCastFramesField As ULong
    
    Private rxUCastFramesField As ULong
    
    Private rxDiscardNoBufferField As ULong
    
    Private rxDiscardWEPExcludedField As ULong
    
    ''' <summary>
    ''' The value is filled only from the element without the "s" after Discard. A response that
    ''' uses the other spelling leaves it 0.
    ''' </summary>
    Private rxDiscardWEPICVErrorField As ULong
    
    Private rxMsgBadMsgFragmentField As ULong
    
    Private rxMsgInMsgFragmentField As ULong
    
    Private rxWEPUndecryptableField As ULong
    
    Private rxFCSErrorField As ULong
    
    ''' <summary>
    ''' This member and rxDiscardsWEPExcluded read their own elements, separate from
    ''' rxDiscardWEPICVError and rxDiscardWEPExcluded. Keep all four members so that none of the
    ''' values is lost.
    ''' </summary>
    Private rxDiscardsWEPICVErrorField As ULong
    
    Private rxDiscardsWEPExcludedField As ULong
    
    ''' <summary>
    ''' Each property is a direct pass-through without validation. Serialization writes elements in
    ''' declaration order, starting here.
    ''' </summary>
    Public Property deviceId() As DeviceId
        Get
            Return Me.deviceIdField
        End Get
        Set
            Me.deviceIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The value is parsed as xs:int, so negative transmit power is preserved. Out-of-range text
    ''' makes Deserialize throw.
    ''' </summary>
    Public Property transmitPower() As Integer
        Get
            Return Me.transmitPowerField
        End Get
        Set
            Me.transmitPowerField = value
        End Set
    End Property
    
    Public Property channel() As Integer
        Get
            Return Me.channelField
        End Get
        Set
            Me.channelField = value
        End Set
    End Property
    
    Public Property phyType() As RadioPhyType
        Get
            Return Me.phyTypeField
        End Get
        Set
            Me.phyTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' With readings of 1,200 and then 1,500, the delta is 1,500 - 1,200 = 300. With 1,500 and then
    ''' 1,200, the comparison must route around the subtraction, because 1,200 - 1,500 throws.
    ''' </summary>
    Public Property txMCastOctets() As ULong
        Get
            Return Me.txMCastOctetsField
        End Get
        Set
            Me.txMCastOctetsField = value
        End Set
    End Property
    
    Public Property txUCastOctets() As ULong
        Get
            Return Me.txUCastOctetsField
        End Get
        Set
            Me.txUCastOctetsField = value
        End Set
    End Property
    
    Public Property txFragments() As ULong
        Get
            Return Me.txFragmentsField
        End Get
        Set
            Me.txFragmentsField = value
        End Set
    End Property
    
    Public Property txMCastFrames() As ULong
        Get
            Return Me.txMCastFramesField
        End Get
        Set
            Me.txMCastFramesField = value
        End Set
    End Property
    
    Public Property txUCastFrames() As ULong
        Get
            Return Me.txUCastFramesField
        End Get
        Set
            Me.txUCastFramesField = value
        End Set
    End Property
    
    Public Property txDiscardWrongSA() As ULong
        Get
            Return Me.txDiscardWrongSAField
        End Get
        Set
            Me.txDiscardWrongSAField = value
        End Set
    End Property
    
    Public Property txDiscard() As ULong
        Get
            Return Me.txDiscardField
        End Get
        Set
            Me.txDiscardField = value
        End Set
    End Property
    
    Public Property txRetryLimitExceeded() As ULong
        Get
            Return Me.txRetryLimitExceededField
        End Get
        Set
            Me.txRetryLimitExceededField = value
        End Set
    End Property
    
    Public Property txMultipleRetryFrames() As ULong
        Get
            Return Me.txMultipleRetryFramesField
        End Get
        Set
            Me.txMultipleRetryFramesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The singular spelling must match the element name exactly. Otherwise the count silently
    ''' stays 0.
    ''' </summary>
    Public Property txSingleRetryFrame() As ULong
        Get
            Return Me.txSingleRetryFrameField
        End Get
        Set
            Me.txSingleRetryFrameField = value
        End Set
    End Property
    
    Public Property txDeferredTransmission() As ULong
        Get
            Return Me.txDeferredTransmissionField
        End Get
        Set
            Me.txDeferredTransmissionField = value
        End Set
    End Property
    
    Public Property rxMCastOctets() As ULong
        Get
            Return Me.rxMCastOctetsField
        End Get
        Set
            Me.rxMCastOctetsField = value
        End Set
    End Property
    
    Public Property rxUCastOctets() As ULong
        Get
            Return Me.rxUCastOctetsField
        End Get
        Set
            Me.rxUCastOctetsField = value
        End Set
    End Property
    
    Public Property rxFragments() As ULong
        Get
            Return Me.rxFragmentsField
        End Get
        Set
            Me.rxFragmentsField = value
        End Set
    End Property
    
    Public Property rxMCastFrames() As ULong
        Get
            Return Me.rxMCastFramesField
        End Get
        Set
            Me.rxMCastFramesField = value
        End Set
    End Property
    
    Public Property rxUCastFrames() As ULong
        Get
            Return Me.rxUCastFramesField
        End Get
        Set
            Me.rxUCastFramesField = value
        End Set
    End Property
    
    Public Property rxDiscardNoBuffer() As ULong
        Get
            Return Me.rxDiscardNoBufferField
        End Get
        Set
            Me.rxDiscardNoBufferField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This pairs with rxDiscardsWEPExcluded below. Reading only one of the two gives 0 whenever
    ''' the response used the other element name.
    ''' </summary>
    Public Property rxDiscardWEPExcluded() As ULong
        Get
            Return Me.rxDiscardWEPExcludedField
        End Get
        Set
            Me.rxDiscardWEPExcludedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The same pairing applies with rxDiscardsWEPICVError. Neither member falls back to the other
    ''' when its own element is absent.
    ''' </summary>
    Public Property rxDiscardWEPICVError() As ULong
        Get
            Return Me.rxDiscardWEPICVErrorField
        End Get
        Set
            Me.rxDiscardWEPICVErrorField = value
        End Set
    End Property
    
    Public Property rxMsgBadMsgFragment() As ULong
        Get
            Return Me.rxMsgBadMsgFragmentField
        End Get
        Set
            Me.rxMsgBadMsgFragmentField = value
        End Set
    End Property
    
    Public Property rxMsgInMsgFragment() As ULong
        Get
            Return Me.rxMsgInMsgFragmentField
        End Get
        Set
            Me.rxMsgInMsgFragmentField = value
        End Set
    End Property
    
    Public Property rxWEPUndecryptable() As ULong
        Get
            Return Me.rxWEPUndecryptableField
        End Get
        Set
            Me.rxWEPUndecryptableField = value
        End Set
    End Property
    
    Public Property rxFCSError() As ULong
        Get
            Return Me.rxFCSErrorField
        End Get
        Set
            Me.rxFCSErrorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is declared after rxFCSError, so serialized XML places the s-spelled counters last,
    ''' apart from their unsuffixed counterparts.
    ''' </summary>
    Public Property rxDiscardsWEPICVError() As ULong
        Get
            Return Me.rxDiscardsWEPICVErrorField
        End Get
        Set
            Me.rxDiscardsWEPICVErrorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is the last of the 29 properties that a copy to or from
    ''' ControlledNetworkGetWirelessPortsStatusResponseResult must transfer one by one. A missed
    ''' property keeps its default.
    ''' </summary>
    Public Property rxDiscardsWEPExcluded() As ULong
        Get
            Return Me.rxDiscardsWEPExcludedField
        End Get
        Set
            Me.rxDiscardsWEPExcludedField = value
        End Set
    End Property
End Class
