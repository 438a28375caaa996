' Declares plain data classes that XmlSerializer fills from SOAP response bodies, and writes back
' out, for a set of device status, client list and traffic statistics queries. Each class pairs
' private backing fields one-to-one with public properties that hold no logic, so a value put in
' by a setter or by deserialization comes out of the getter unchanged. XML element names come from
' the property names and XML type names from the class names, all in one shared namespace. Nothing
' is validated, converted or computed here, so the only range rules are those of the declared .NET
' types.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Carries ten UInteger counters as one record. Serializable lets runtime serializers copy the
''' private fields directly. DebuggerStepThrough makes the debugger step over these accessors
''' instead of into them. DesignerCategory("code") makes the IDE open the file as code rather than
''' in a designer. XmlType puts the type in the shared namespace, so XML elements from any other
''' namespace will not bind to it.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetRADIUSServerTotalStatisticsResponseResult
    
    ''' <summary>
    ''' Like every counter in this class it is a UInteger, so it ranges from 0 to 4,294,967,295.
    ''' XmlSerializer fails the whole deserialization if the XML holds a negative value or a value
    ''' above that maximum, rather than clamping it.
    ''' </summary>
    Private accessRequestField As UInteger
    
    Private invalidRequestsField As UInteger
    
    Private dupAccessRequestsField As UInteger
    
    Private accessAcceptsField As UInteger
    
    Private accessRejectsField As UInteger
    
    ''' <summary>
    ''' The property name is used verbatim as the XML element name, so any change to its spelling
    ''' changes which element it reads and writes.
    ''' </summary>
    Private accessChanllengesField As UInteger
    
    Private malformedAccessRequestsField As UInteger
    
    Private badAuthenticatorsField As UInteger
    
    Private packetsDroppedField As UInteger
    
    Private unknownTypesField As UInteger
    
    ''' <summary>
    ''' There is no IsNullable setting here because a UInteger cannot be Nothing, so the element is
    ''' always written. A counter never set reads back as 0, and nothing in this class tells that
    ''' apart from a real count of 0.
    ''' </summary>
    Public Property accessRequest() As UInteger
        Get
            Return Me.accessRequestField
        End Get
        Set
            ' Under Option Strict Off an Integer or Long can be assigned here without a cast. For
            ' example, assigning an Integer holding -1 compiles, then throws OverflowException at
            ' run time when the value is narrowed to UInteger.
            Me.accessRequestField = value
        End Set
    End Property
    
    Public Property invalidRequests() As UInteger
        Get
            Return Me.invalidRequestsField
        End Get
        Set
            Me.invalidRequestsField = value
        End Set
    End Property
    
    Public Property dupAccessRequests() As UInteger
        Get
            Return Me.dupAccessRequestsField
        End Get
        Set
            Me.dupAccessRequestsField = value
        End Set
    End Property
    
    Public Property accessAccepts() As UInteger
        Get
            Return Me.accessAcceptsField
        End Get
        Set
            Me.accessAcceptsField = value
        End Set
    End Property
    
    Public Property accessRejects() As UInteger
        Get
            Return Me.accessRejectsField
        End Get
        Set
            Me.accessRejectsField = value
        End Set
    End Property
    
    Public Property accessChanllenges() As UInteger
        Get
            Return Me.accessChanllengesField
        End Get
        Set
            Me.accessChanllengesField = value
        End Set
    End Property
    
    Public Property malformedAccessRequests() As UInteger
        Get
            Return Me.malformedAccessRequestsField
        End Get
        Set
            Me.malformedAccessRequestsField = value
        End Set
    End Property
    
    Public Property badAuthenticators() As UInteger
        Get
            Return Me.badAuthenticatorsField
        End Get
        Set
            Me.badAuthenticatorsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each counter is independent. The class holds no totals and checks no relation between
    ''' counters, such as accepts plus rejects against requests.
    ''' </summary>
    Public Property packetsDropped() As UInteger
        Get
            Return Me.packetsDroppedField
        End Get
        Set
            Me.packetsDroppedField = value
        End Set
    End Property
    
    Public Property unknownTypes() As UInteger
        Get
            Return Me.unknownTypesField
        End Get
        Set
            Me.unknownTypesField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one row of a user list: ten String members and two ULong byte counters, plus a
''' RadioPhyType member. The string members are all marked nullable, so a missing value still
''' appears as an element. The value-type counters are always written.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAuthenticatedNonAccessControlledUserListResponseResult
    
    Private usernameField As String
    
    Private ipAddressField As String
    
    Private sessionDurationField As String
    
    Private ssidField As String
    
    Private groupNameField As String
    
    Private wirelessPHYTypeField As RadioPhyType
    
    Private bytesSentField As ULong
    
    Private bytesReceivedField As ULong
    
    Private calledStationIdField As String
    
    Private callingStationIdField As String
    
    Private radiusServerProfileNameField As String
    
    Private radiusServerIPAddressField As String
    
    ''' <summary>
    ''' IsNullable:=true makes XmlSerializer write Nothing as an element carrying xsi:nil="true"
    ''' instead of leaving the element out. On reading, a nil element gives Nothing, while an empty
    ''' element such as &lt;username/&gt; gives an empty string, so callers must handle both cases.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property username() As String
        Get
            Return Me.usernameField
        End Get
        Set
            Me.usernameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipAddress() As String
        Get
            Return Me.ipAddressField
        End Get
        Set
            Me.ipAddressField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as the raw text received. This class does no parsing, so any arithmetic on the duration
    ''' is left to the caller, who must handle whatever format the text arrives in.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property sessionDuration() As String
        Get
            Return Me.sessionDurationField
        End Get
        Set
            Me.sessionDurationField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ssid() As String
        Get
            Return Me.ssidField
        End Get
        Set
            Me.ssidField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property groupName() As String
        Get
            Return Me.groupNameField
        End Get
        Set
            Me.groupNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XML names are case-sensitive, so this element, wirelessPHYType, is a different element from
    ''' wirelessPhyType in the access-controlled list class. The two properties cannot share one XML
    ''' mapping.
    ''' </summary>
    Public Property wirelessPHYType() As RadioPhyType
        Get
            Return Me.wirelessPHYTypeField
        End Get
        Set
            Me.wirelessPHYTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' ULong holds 0 to 18,446,744,073,709,551,615. For example, 5,000,000,000 bytes fits here but
    ''' would not fit the UInteger counters used elsewhere in this file.
    ''' </summary>
    Public Property bytesSent() As ULong
        Get
            Return Me.bytesSentField
        End Get
        Set
            Me.bytesSentField = value
        End Set
    End Property
    
    Public Property bytesReceived() As ULong
        Get
            Return Me.bytesReceivedField
        End Get
        Set
            Me.bytesReceivedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Both station-id members are plain strings. This class applies no format check, so any text
    ''' in the XML, including an empty string, is accepted as is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property calledStationId() As String
        Get
            Return Me.calledStationIdField
        End Get
        Set
            Me.calledStationIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property callingStationId() As String
        Get
            Return Me.callingStationIdField
        End Get
        Set
            Me.callingStationIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property radiusServerProfileName() As String
        Get
            Return Me.radiusServerProfileNameField
        End Get
        Set
            Me.radiusServerProfileNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property radiusServerIPAddress() As String
        Get
            Return Me.radiusServerIPAddressField
        End Get
        Set
            Me.radiusServerIPAddressField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one row of the access-controlled user list. It shares username, ipAddress,
''' sessionDuration, ssid and the byte counters with the other user list class, and adds idle time,
''' VLAN, vscName and dropped-byte counters. It is a separate type, so rows cannot be assigned
''' across the two classes. They can only be copied property by property.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAuthenticatedAccessControlledUserListResponseResult
    
    Private usernameField As String
    
    Private ipAddressField As String
    
    Private sessionDurationField As String
    
    Private idleTimeField As String
    
    ''' <summary>
    ''' A UInteger, so it is never negative. The class enforces no upper bound below 4,294,967,295.
    ''' </summary>
    Private vlanIdField As UInteger
    
    Private vscNameField As String
    
    Private ssidField As String
    
    Private groupField As String
    
    Private wirelessPhyTypeField As RadioPhyType
    
    Private bytesSentField As ULong
    
    Private bytesReceivedField As ULong
    
    Private droppedBytesSentField As ULong
    
    Private droppedBytesReceivedField As ULong
    
    Private radiusServerProfileNameField As String
    
    Private radiusServerIPAddressField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property username() As String
        Get
            Return Me.usernameField
        End Get
        Set
            Me.usernameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipAddress() As String
        Get
            Return Me.ipAddressField
        End Get
        Set
            Me.ipAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property sessionDuration() As String
        Get
            Return Me.sessionDurationField
        End Get
        Set
            Me.sessionDurationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as text, like sessionDuration, with no parsing or comparison done here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property idleTime() As String
        Get
            Return Me.idleTimeField
        End Get
        Set
            Me.idleTimeField = value
        End Set
    End Property
    
    Public Property vlanId() As UInteger
        Get
            Return Me.vlanIdField
        End Get
        Set
            Me.vlanIdField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ssid() As String
        Get
            Return Me.ssidField
        End Get
        Set
            Me.ssidField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element here is named group, while the other user list class uses groupName. Code that
    ''' reads both lists must map the two names by hand.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property group() As String
        Get
            Return Me.groupField
        End Get
        Set
            Me.groupField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name is wirelessPhyType, with different casing from the other user list class,
    ''' and XML binding follows it exactly.
    ''' </summary>
    Public Property wirelessPhyType() As RadioPhyType
        Get
            Return Me.wirelessPhyTypeField
        End Get
        Set
            Me.wirelessPhyTypeField = value
        End Set
    End Property
    
    Public Property bytesSent() As ULong
        Get
            Return Me.bytesSentField
        End Get
        Set
            Me.bytesSentField = value
        End Set
    End Property
    
    Public Property bytesReceived() As ULong
        Get
            Return Me.bytesReceivedField
        End Get
        Set
            Me.bytesReceivedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The dropped counters are kept apart from bytesSent and bytesReceived. For example, a caller
    ''' who wants all bytes handled in one direction must add bytesSent and droppedBytesSent, and
    ''' that sum can overflow ULong only near its maximum.
    ''' </summary>
    Public Property droppedBytesSent() As ULong
        Get
            Return Me.droppedBytesSentField
        End Get
        Set
            Me.droppedBytesSentField = value
        End Set
    End Property
    
    Public Property droppedBytesReceived() As ULong
        Get
            Return Me.droppedBytesReceivedField
        End Get
        Set
            Me.droppedBytesReceivedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property radiusServerProfileName() As String
        Get
            Return Me.radiusServerProfileNameField
        End Get
        Set
            Me.radiusServerProfileNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property radiusServerIPAddress() As String
        Get
            Return Me.radiusServerIPAddressField
        End Get
        Set
            Me.radiusServerIPAddressField = value
        End Set
    End Property
End Class

''' <summary>
''' Describes one possible peer with three members: a nullable string address, a UInteger group
''' number and a mode. XmlSerializer by default writes and expects the members in their declared
''' order.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDWDSPossiblePeerListStatusResponseResult
    
    Private peerMACAddressField As String
    
    ''' <summary>
    ''' Named groupID here, while the WDS interface class uses groupIndex. These are separate XML
    ''' elements, and nothing here links their values.
    ''' </summary>
    Private groupIDField As UInteger
    
    Private modeField As DWDSPossiblePeerMode
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property peerMACAddress() As String
        Get
            Return Me.peerMACAddressField
        End Get
        Set
            Me.peerMACAddressField = value
        End Set
    End Property
    
    Public Property groupID() As UInteger
        Get
            Return Me.groupIDField
        End Get
        Set
            Me.groupIDField = value
        End Set
    End Property
    
    Public Property mode() As DWDSPossiblePeerMode
        Get
            Return Me.modeField
        End Get
        Set
            Me.modeField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds the state of one WDS interface: link flags, rates, encryption, peer address, group index
''' and a signed snr value. Its value-type members are always serialized, and its two nullable
''' strings appear as nil elements when empty of a value.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWDSInterfacesStatusResponseResult
    
    Private interfaceField As String
    
    Private underlyingDeviceField As DeviceId
    
    Private stateField As WDSState
    
    Private txRateField As RadioSpeed
    
    Private rxRateField As RadioSpeed
    
    Private authorizedField As Boolean
    
    Private encryptionField As SecurityEncryption
    
    Private peerMACAddressField As String
    
    Private groupIndexField As UInteger
    
    Private snrField As Integer
    
    Private masterLinkField As Boolean
    
    ''' <summary>
    ''' The brackets escape the Visual Basic keyword Interface, and the XML element name is plain
    ''' interface without brackets.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [interface]() As String
        Get
            Return Me.interfaceField
        End Get
        Set
            Me.interfaceField = value
        End Set
    End Property
    
    Public Property underlyingDevice() As DeviceId
        Get
            Return Me.underlyingDeviceField
        End Get
        Set
            Me.underlyingDeviceField = value
        End Set
    End Property
    
    Public Property state() As WDSState
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' txRate and rxRate share the RadioSpeed type but are stored and serialized independently,
    ''' with no relation checked between them.
    ''' </summary>
    Public Property txRate() As RadioSpeed
        Get
            Return Me.txRateField
        End Get
        Set
            Me.txRateField = value
        End Set
    End Property
    
    Public Property rxRate() As RadioSpeed
        Get
            Return Me.rxRateField
        End Get
        Set
            Me.rxRateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Boolean defaults to False, so a record built in code without setting it serializes as
    ''' false. On reading, XmlSerializer accepts true, false, 1 or 0 for the element.
    ''' </summary>
    Public Property authorized() As Boolean
        Get
            Return Me.authorizedField
        End Get
        Set
            Me.authorizedField = value
        End Set
    End Property
    
    Public Property encryption() As SecurityEncryption
        Get
            Return Me.encryptionField
        End Get
        Set
            Me.encryptionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property peerMACAddress() As String
        Get
            Return Me.peerMACAddressField
        End Get
        Set
            Me.peerMACAddressField = value
        End Set
    End Property
    
    Public Property groupIndex() As UInteger
        Get
            Return Me.groupIndexField
        End Get
        Set
            Me.groupIndexField = value
        End Set
    End Property
    
    ''' <summary>
    ''' An Integer rather than UInteger, so negative values are allowed and pass through unchanged.
    ''' </summary>
    Public Property snr() As Integer
        Get
            Return Me.snrField
        End Get
        Set
            Me.snrField = value
        End Set
    End Property
    
    Public Property masterLink() As Boolean
        Get
            Return Me.masterLinkField
        End Get
        Set
            Me.masterLinkField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one satellite entry, with three DeviceId members, several strings, two port numbers, a
''' channel and radio settings. Every string member is marked nullable, and every numeric or Boolean
''' member is always written.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSatelliteListStatusResponseResult
    
    Private macAddressField As String
    
    Private bridgeMACAddressField As String
    
    Private ipAddressField As String
    
    ''' <summary>
    ''' deviceID here is a String, while other classes in this file use a DeviceId-typed deviceId.
    ''' The names differ in case, so they bind different XML elements.
    ''' </summary>
    Private deviceIDField As String
    
    Private deviceNameField As String
    
    Private receiveInterfaceField As DeviceId
    
    Private productTypeField As String
    
    Private firmwareVersionField As String
    
    ''' <summary>
    ''' Declared as Integer, so no port range is enforced. A value such as 70000, or a negative one,
    ''' is stored and serialized without complaint.
    ''' </summary>
    Private snmpUDPPortField As Integer
    
    Private httpsTCPPortField As Integer
    
    Private restrictedToMasterField As Boolean
    
    Private radioInterfaceField As DeviceId
    
    Private channelField As Integer
    
    Private phyTypeField As RadioPhyType
    
    Private radioModeField As RadioOperatingMode
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property macAddress() As String
        Get
            Return Me.macAddressField
        End Get
        Set
            Me.macAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property bridgeMACAddress() As String
        Get
            Return Me.bridgeMACAddressField
        End Get
        Set
            Me.bridgeMACAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipAddress() As String
        Get
            Return Me.ipAddressField
        End Get
        Set
            Me.ipAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property deviceID() As String
        Get
            Return Me.deviceIDField
        End Get
        Set
            Me.deviceIDField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property deviceName() As String
        Get
            Return Me.deviceNameField
        End Get
        Set
            Me.deviceNameField = value
        End Set
    End Property
    
    Public Property receiveInterface() As DeviceId
        Get
            Return Me.receiveInterfaceField
        End Get
        Set
            Me.receiveInterfaceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property productType() As String
        Get
            Return Me.productTypeField
        End Get
        Set
            Me.productTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property firmwareVersion() As String
        Get
            Return Me.firmwareVersionField
        End Get
        Set
            Me.firmwareVersionField = value
        End Set
    End Property
    
    Public Property snmpUDPPort() As Integer
        Get
            Return Me.snmpUDPPortField
        End Get
        Set
            Me.snmpUDPPortField = value
        End Set
    End Property
    
    Public Property httpsTCPPort() As Integer
        Get
            Return Me.httpsTCPPortField
        End Get
        Set
            Me.httpsTCPPortField = value
        End Set
    End Property
    
    Public Property restrictedToMaster() As Boolean
        Get
            Return Me.restrictedToMasterField
        End Get
        Set
            Me.restrictedToMasterField = value
        End Set
    End Property
    
    Public Property radioInterface() As DeviceId
        Get
            Return Me.radioInterfaceField
        End Get
        Set
            Me.radioInterfaceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain Integer copied as received. No valid-channel check is made.
    ''' </summary>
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
    
    Public Property radioMode() As RadioOperatingMode
        Get
            Return Me.radioModeField
        End Get
        Set
            Me.radioModeField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one rogue access point observation: a DeviceId, two nullable strings, signed signal, noise
''' and channel values, three Boolean flags, a UInteger lastSeen and a protocol. The flags are
''' independent, so the class does not stop ess and ibss from both being true.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWirelessRogueAPStatusResponseResult
    
    Private deviceIdField As DeviceId
    
    Private bssidField As String
    
    Private ssidField As String
    
    Private signalField As Integer
    
    Private noiseField As Integer
    
    Private channelField As Integer
    
    Private essField As Boolean
    
    Private ibssField As Boolean
    
    Private wepField As Boolean
    
    Private lastSeenField As UInteger
    
    Private protocolField As RadioPhyType
    
    Public Property deviceId() As DeviceId
        Get
            Return Me.deviceIdField
        End Get
        Set
            Me.deviceIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property bssid() As String
        Get
            Return Me.bssidField
        End Get
        Set
            Me.bssidField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ssid() As String
        Get
            Return Me.ssidField
        End Get
        Set
            Me.ssidField = value
        End Set
    End Property
    
    ''' <summary>
    ''' signal and noise are signed Integers, so negative readings are kept exactly. The class
    ''' derives no ratio or difference from them.
    ''' </summary>
    Public Property signal() As Integer
        Get
            Return Me.signalField
        End Get
        Set
            Me.signalField = value
        End Set
    End Property
    
    Public Property noise() As Integer
        Get
            Return Me.noiseField
        End Get
        Set
            Me.noiseField = value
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
    
    Public Property ess() As Boolean
        Get
            Return Me.essField
        End Get
        Set
            Me.essField = value
        End Set
    End Property
    
    Public Property ibss() As Boolean
        Get
            Return Me.ibssField
        End Get
        Set
            Me.ibssField = value
        End Set
    End Property
    
    Public Property wep() As Boolean
        Get
            Return Me.wepField
        End Get
        Set
            Me.wepField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A UInteger copied as received. Its unit is not defined by anything in this class.
    ''' </summary>
    Public Property lastSeen() As UInteger
        Get
            Return Me.lastSeenField
        End Get
        Set
            Me.lastSeenField = value
        End Set
    End Property
    
    Public Property protocol() As RadioPhyType
        Get
            Return Me.protocolField
        End Get
        Set
            Me.protocolField = value
        End Set
    End Property
End Class

''' <summary>
''' Uses the same eleven members, in the same order, as the rogue AP class, then adds wpa and wpa2.
''' The two classes are unrelated types, so a rogue AP record cannot be passed where this one is
''' expected.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWirelessNeighborhoodStatusResponseResult
    
    Private deviceIdField As DeviceId
    
    Private bssidField As String
    
    Private ssidField As String
    
    Private signalField As Integer
    
    Private noiseField As Integer
    
    Private channelField As Integer
    
    Private essField As Boolean
    
    Private ibssField As Boolean
    
    Private wepField As Boolean
    
    Private lastSeenField As UInteger
    
    Private protocolField As RadioPhyType
    
    Private wpaField As Boolean
    
    Private wpa2Field As Boolean
    
    Public Property deviceId() As DeviceId
        Get
            Return Me.deviceIdField
        End Get
        Set
            Me.deviceIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property bssid() As String
        Get
            Return Me.bssidField
        End Get
        Set
            Me.bssidField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ssid() As String
        Get
            Return Me.ssidField
        End Get
        Set
            Me.ssidField = value
        End Set
    End Property
    
    Public Property signal() As Integer
        Get
            Return Me.signalField
        End Get
        Set
            Me.signalField = value
        End Set
    End Property
    
    Public Property noise() As Integer
        Get
            Return Me.noiseField
        End Get
        Set
            Me.noiseField = value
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
    
    Public Property ess() As Boolean
        Get
            Return Me.essField
        End Get
        Set
            Me.essField = value
        End Set
    End Property
    
    Public Property ibss() As Boolean
        Get
            Return Me.ibssField
        End Get
        Set
            Me.ibssField = value
        End Set
    End Property
    
    Public Property wep() As Boolean
        Get
            Return Me.wepField
        End Get
        Set
            Me.wepField = value
        End Set
    End Property
    
    Public Property lastSeen() As UInteger
        Get
            Return Me.lastSeenField
        End Get
        Set
            Me.lastSeenField = value
        End Set
    End Property
    
    Public Property protocol() As RadioPhyType
        Get
            Return Me.protocolField
        End Get
        Set
            Me.protocolField = value
        End Set
    End Property
    
    ''' <summary>
    ''' wpa, wpa2 and wep are stored separately with no rule between them, so any combination,
    ''' including all three or none, is kept as received.
    ''' </summary>
    Public Property wpa() As Boolean
        Get
            Return Me.wpaField
        End Get
        Set
            Me.wpaField = value
        End Set
    End Property
    
    Public Property wpa2() As Boolean
        Get
            Return Me.wpa2Field
        End Get
        Set
            Me.wpa2Field = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one BSSID entry: a nullable bssid string, a DeviceId for the radio, a nullable vscName and
''' a client count.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetWirelessBSSIDResponseResult
    
    Private bssidField As String
    
    Private radioIdField As DeviceId
    
    Private vscNameField As String
    
    ''' <summary>
    ''' A signed Integer, so a negative count from the XML would be accepted. No minimum is
    ''' enforced.
    ''' </summary>
    Private currentNumberClientsField As Integer
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property bssid() As String
        Get
            Return Me.bssidField
        End Get
        Set
            Me.bssidField = value
        End Set
    End Property
    
    Public Property radioId() As DeviceId
        Get
            Return Me.radioIdField
        End Get
        Set
            Me.radioIdField = value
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
    
    Public Property currentNumberClients() As Integer
        Get
            Return Me.currentNumberClientsField
        End Get
        Set
            Me.currentNumberClientsField = value
        End Set
    End Property
End Class

''' <summary>
''' Has exactly the same 22 members, in the same order and with the same types, as
''' GetInterfaceStatusResponseResult. Because the class name becomes the XML type name, the two map
''' to different XML types, and a change to one is not mirrored in the other.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ControlledNetworkGetInterfaceStatusResponseResult
    
    Private deviceIdField As DeviceId
    
    Private macAddressField As String
    
    Private ipAddressField As String
    
    ''' <summary>
    ''' Both ipAddress and netMask are kept as text. Nothing here parses them or checks that they
    ''' form a valid address and mask pair.
    ''' </summary>
    Private netMaskField As String
    
    Private upField As Boolean
    
    Private broadcastField As Boolean
    
    Private runningField As Boolean
    
    Private multicastField As Boolean
    
    Private mtuField As UInteger
    
    ''' <summary>
    ''' Not tied to the rx and tx counters that follow. Those counters are set and serialized
    ''' whether this flag is true or false, so readers decide for themselves whether to trust them.
    ''' </summary>
    Private validStatisticsField As Boolean
    
    ''' <summary>
    ''' Byte counters are ULong but packet and error counters are UInteger. For example,
    ''' 4,294,967,296 packets would fail deserialization, while the same number of bytes would not.
    ''' </summary>
    Private rxBytesField As ULong
    
    Private rxPacketsField As UInteger
    
    Private rxErrorsField As UInteger
    
    Private rxDroppedField As UInteger
    
    Private rxOverrunsField As UInteger
    
    Private rxFramingField As UInteger
    
    Private txBytesField As ULong
    
    Private txPacketsField As UInteger
    
    Private txErrorsField As UInteger
    
    Private txDroppedField As UInteger
    
    Private txOverrunsField As UInteger
    
    Private txCarrierField As UInteger
    
    Public Property deviceId() As DeviceId
        Get
            Return Me.deviceIdField
        End Get
        Set
            Me.deviceIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property macAddress() As String
        Get
            Return Me.macAddressField
        End Get
        Set
            Me.macAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipAddress() As String
        Get
            Return Me.ipAddressField
        End Get
        Set
            Me.ipAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property netMask() As String
        Get
            Return Me.netMaskField
        End Get
        Set
            Me.netMaskField = value
        End Set
    End Property
    
    Public Property up() As Boolean
        Get
            Return Me.upField
        End Get
        Set
            Me.upField = value
        End Set
    End Property
    
    Public Property broadcast() As Boolean
        Get
            Return Me.broadcastField
        End Get
        Set
            Me.broadcastField = value
        End Set
    End Property
    
    Public Property running() As Boolean
        Get
            Return Me.runningField
        End Get
        Set
            Me.runningField = value
        End Set
    End Property
    
    Public Property multicast() As Boolean
        Get
            Return Me.multicastField
        End Get
        Set
            Me.multicastField = value
        End Set
    End Property
    
    Public Property mtu() As UInteger
        Get
            Return Me.mtuField
        End Get
        Set
            Me.mtuField = value
        End Set
    End Property
    
    Public Property validStatistics() As Boolean
        Get
            Return Me.validStatisticsField
        End Get
        Set
            Me.validStatisticsField = value
        End Set
    End Property
    
    Public Property rxBytes() As ULong
        Get
            Return Me.rxBytesField
        End Get
        Set
            Me.rxBytesField = value
        End Set
    End Property
    
    Public Property rxPackets() As UInteger
        Get
            Return Me.rxPacketsField
        End Get
        Set
            Me.rxPacketsField = value
        End Set
    End Property
    
    Public Property rxErrors() As UInteger
        Get
            Return Me.rxErrorsField
        End Get
        Set
            Me.rxErrorsField = value
        End Set
    End Property
    
    Public Property rxDropped() As UInteger
        Get
            Return Me.rxDroppedField
        End Get
        Set
            Me.rxDroppedField = value
        End Set
    End Property
    
    Public Property rxOverruns() As UInteger
        Get
            Return Me.rxOverrunsField
        End Get
        Set
            Me.rxOverrunsField = value
        End Set
    End Property
    
    Public Property rxFraming() As UInteger
        Get
            Return Me.rxFramingField
        End Get
        Set
            Me.rxFramingField = value
        End Set
    End Property
    
    Public Property txBytes() As ULong
        Get
            Return Me.txBytesField
        End Get
        Set
            Me.txBytesField = value
        End Set
    End Property
    
    Public Property txPackets() As UInteger
        Get
            Return Me.txPacketsField
        End Get
        Set
            Me.txPacketsField = value
        End Set
    End Property
    
    Public Property txErrors() As UInteger
        Get
            Return Me.txErrorsField
        End Get
        Set
            Me.txErrorsField = value
        End Set
    End Property
    
    Public Property txDropped() As UInteger
        Get
            Return Me.txDroppedField
        End Get
        Set
            Me.txDroppedField = value
        End Set
    End Property
    
    Public Property txOverruns() As UInteger
        Get
            Return Me.txOverrunsField
        End Get
        Set
            Me.txOverrunsField = value
        End Set
    End Property
    
    Public Property txCarrier() As UInteger
        Get
            Return Me.txCarrierField
        End Get
        Set
            Me.txCarrierField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds the status of one interface: addressing, four state flags, mtu, a statistics flag, and
''' paired receive and transmit counters. Its layout matches the controlled-network interface class
''' member for member, yet it remains a separate XML and .NET type.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetInterfaceStatusResponseResult
    
    Private deviceIdField As DeviceId
    
    Private macAddressField As String
    
    Private ipAddressField As String
    
    Private netMaskField As String
    
    Private upField As Boolean
    
    Private broadcastField As Boolean
    
    Private runningField As Boolean
    
    Private multicastField As Boolean
    
    Private mtuField As UInteger
    
    ''' <summary>
    ''' Like its counterpart in the other interface class, this flag does not gate or reset the
    ''' counters below. Each counter keeps whatever value was set or read.
    ''' </summary>
    Private validStatisticsField As Boolean
    
    ''' <summary>
    ''' Receive and transmit counters mirror each other, with bytes as ULong and packets, errors,
    ''' drops and overruns as UInteger. The receive side ends with rxFraming and the transmit side
    ''' with txCarrier.
    ''' </summary>
    Private rxBytesField As ULong
    
    Private rxPacketsField As UInteger
    
    Private rxErrorsField As UInteger
    
    Private rxDroppedField As UInteger
    
    Private rxOverrunsField As UInteger
    
    Private rxFramingField As UInteger
    
    Private txBytesField As ULong
    
    Private txPacketsField As UInteger
    
    Private txErrorsField As UInteger
    
    Private txDroppedField As UInteger
    
    Private txOverrunsField As UInteger
    
    Private txCarrierField As UInteger
    
    Public Property deviceId() As DeviceId
        Get
            Return Me.deviceIdField
        End Get
        Set
            Me.deviceIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property macAddress() As String
        Get
            Return Me.macAddressField
        End Get
        Set
            Me.macAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipAddress() As String
        Get
            Return Me.ipAddressField
        End Get
        Set
            Me.ipAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property netMask() As String
        Get
            Return Me.netMaskField
        End Get
        Set
            Me.netMaskField = value
        End Set
    End Property
    
    Public Property up() As Boolean
        Get
            Return Me.upField
        End Get
        Set
            Me.upField = value
        End Set
    End Property
    
    Public Property broadcast() As Boolean
        Get
            Return Me.broadcastField
        End Get
        Set
            Me.broadcastField = value
        End Set
    End Property
    
    Public Property running() As Boolean
        Get
            Return Me.runningField
        End Get
        Set
            Me.runningField = value
        End Set
    End Property
    
    Public Property multicast() As Boolean
        Get
            Return Me.multicastField
        End Get
        Set
            Me.multicastField = value
        End Set
    End Property
    
    Public Property mtu() As UInteger
        Get
            Return Me.mtuField
        End Get
        Set
            Me.mtuField = value
        End Set
    End Property
    
    Public Property validStatistics() As Boolean
        Get
            Return Me.validStatisticsField
        End Get
        Set
            Me.validStatisticsField = value
        End Set
    End Property
    
    Public Property rxBytes() As ULong
        Get
            Return Me.rxBytesField
        End Get
        Set
            Me.rxBytesField = value
        End Set
    End Property
    
    Public Property rxPackets() As UInteger
        Get
            Return Me.rxPacketsField
        End Get
        Set
            Me.rxPacketsField = value
        End Set
    End Property
    
    Public Property rxErrors() As UInteger
        Get
            Return Me.rxErrorsField
        End Get
        Set
            Me.rxErrorsField = value
        End Set
    End Property
    
    Public Property rxDropped() As UInteger
        Get
            Return Me.rxDroppedField
        End Get
        Set
            Me.rxDroppedField = value
        End Set
    End Property
    
    Public Property rxOverruns() As UInteger
        Get
            Return Me.rxOverrunsField
        End Get
        Set
            Me.rxOverrunsField = value
        End Set
    End Property
    
    Public Property rxFraming() As UInteger
        Get
            Return Me.rxFramingField
        End Get
        Set
            Me.rxFramingField = value
        End Set
    End Property
    
    Public Property txBytes() As ULong
        Get
            Return Me.txBytesField
        End Get
        Set
            Me.txBytesField = value
        End Set
    End Property
    
    Public Property txPackets() As UInteger
        Get
            Return Me.txPacketsField
        End Get
        Set
            Me.txPacketsField = value
        End Set
    End Property
    
    Public Property txErrors() As UInteger
        Get
            Return Me.txErrorsField
        End Get
        Set
            Me.txErrorsField = value
        End Set
    End Property
    
    Public Property txDropped() As UInteger
        Get
            Return Me.txDroppedField
        End Get
        Set
            Me.txDroppedField = value
        End Set
    End Property
    
    Public Property txOverruns() As UInteger
        Get
            Return Me.txOverrunsField
        End Get
        Set
            Me.txOverrunsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The last counter in the declared order. XmlSerializer writes it last by default, so adding
    ''' members after it changes nothing for the ones before it.
    ''' </summary>
    Public Property txCarrier() As UInteger
        Get
            Return Me.txCarrierField
        End Get
        Set
            Me.txCarrierField = value
        End Set
    End Property
End Class
