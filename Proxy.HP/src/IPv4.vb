' Holds data-only classes that the .NET XmlSerializer fills from the reply elements of a SOAP API,
' one class per list or status call. Each class keeps its state in private backing fields, and
' each public property reads or writes one field directly, with no checks or conversion. String
' members marked IsNullable:=true go through as xsi:nil when they are Nothing. Members of value
' type (Integer, ULong, enums) are always written and default to zero or the enum's first member
' when an element is absent. Only the DHCP lease class adds Specified flags, for its optional
' dates.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Imports LANBETEC.Guestbook.Utilities


''' <summary>
''' The XmlType namespace must match the namespace of the reply elements exactly, or the serializer
''' will not recognise them and the properties keep their defaults. The GeneratedCode attribute
''' marks the class as tool output, so regenerating it replaces hand edits. DebuggerStepThrough
''' makes the debugger step over these accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetDHCPLeasesStatusResponseResult
    
    Private MACAddressField As String
    
    Private IPAddressField As String
    
    Private clientNameField As String
    
    ''' <summary>
    ''' The nullable date works together with leaseStartFieldSpecified below, so there are three
    ''' states: no element, a nil element, and a real timestamp.
    ''' </summary>
    Private leaseStartField As System.Nullable(Of Date)
    
    Private leaseStartFieldSpecified As Boolean
    
    Private leaseEndField As System.Nullable(Of Date)
    
    Private leaseEndFieldSpecified As Boolean
    
    Private VSCField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MACAddress() As String
        Get
            Return Me.MACAddressField
        End Get
        Set
            Me.MACAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IPAddress() As String
        Get
            Return Me.IPAddressField
        End Get
        Set
            Me.IPAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property clientName() As String
        Get
            Return Me.clientNameField
        End Get
        Set
            Me.clientNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable on a Nullable(Of Date) lets an element sent as xsi:nil deserialize to Nothing
    ''' instead of failing, while a present element is parsed as an xs:dateTime.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property leaseStart() As System.Nullable(Of Date)
        Get
            Return Me.leaseStartField
        End Get
        Set
            Me.leaseStartField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer treats a property named after a member plus "Specified" as that member's
    ''' presence flag. On read it sets the flag to True when the leaseStart element appears. On
    ''' write, a False flag drops the element even if leaseStart holds a date. So code that sets
    ''' leaseStart must also set this flag, or the date is never sent. XmlIgnore keeps the flag
    ''' itself out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property leaseStartSpecified() As Boolean
        Get
            Return Me.leaseStartFieldSpecified
        End Get
        Set
            Me.leaseStartFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same three-state handling as leaseStart. A missing element leaves Nothing here and False in
    ''' leaseEndSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property leaseEnd() As System.Nullable(Of Date)
        Get
            Return Me.leaseEndField
        End Get
        Set
            Me.leaseEndField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Presence flag for leaseEnd. It follows the same Specified rule as leaseStartSpecified, so
    ''' set it to True with any leaseEnd value that has to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property leaseEndSpecified() As Boolean
        Get
            Return Me.leaseEndFieldSpecified
        End Get
        Set
            Me.leaseEndFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The value is kept exactly as the element's text; nothing here checks or interprets it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property VSC() As String
        Get
            Return Me.VSCField
        End Get
        Set
            Me.VSCField = value
        End Set
    End Property
End Class

''' <summary>
''' Every member except translatedIPAddress is a value type without a Specified flag. A missing
''' element therefore reads back as 0 or as the enum's first member, and the class cannot tell that
''' apart from a real zero.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetNATStaticMappingListResponseResult
    
    ''' <summary>
    ''' A portNb element that is absent reads as 0, the same as a port of 0 sent explicitly.
    ''' </summary>
    Private portNbField As Integer
    
    ''' <summary>
    ''' The element text must match one of Protocol's XML enum names. Any other text makes
    ''' deserialization throw an InvalidOperationException instead of setting a default.
    ''' </summary>
    Private protocolField As Protocol
    
    Private translatedIPAddressField As String
    
    Private translatedPortNbField As Integer
    
    Public Property portNb() As Integer
        Get
            Return Me.portNbField
        End Get
        Set
            Me.portNbField = value
        End Set
    End Property
    
    Public Property protocol() As Protocol
        Get
            Return Me.protocolField
        End Get
        Set
            Me.protocolField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The address stays as the raw string from the reply; nothing here parses or validates it as
    ''' IPv4.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property translatedIPAddress() As String
        Get
            Return Me.translatedIPAddressField
        End Get
        Set
            Me.translatedIPAddressField = value
        End Set
    End Property
    
    Public Property translatedPortNb() As Integer
        Get
            Return Me.translatedPortNbField
        End Get
        Set
            Me.translatedPortNbField = value
        End Set
    End Property
End Class

''' <summary>
''' One route entry made of three strings that are kept exactly as sent, so any address or mask
''' arithmetic has to parse them first.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetPersistentGREIPRouteListResponseResult
    
    Private ipAddressField As String
    
    Private ipMaskField As String
    
    Private ipGatewayField As String
    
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
    Public Property ipMask() As String
        Get
            Return Me.ipMaskField
        End Get
        Set
            Me.ipMaskField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipGateway() As String
        Get
            Return Me.ipGatewayField
        End Get
        Set
            Me.ipGatewayField = value
        End Set
    End Property
End Class

''' <summary>
''' Has the same ipAddress and ipMask members as the GRE route class but no gateway. It stays a
''' separate type because XmlType binds each class to its own XML type name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetPersistentPPTPIPRouteListResponseResult
    
    Private ipAddressField As String
    
    Private ipMaskField As String
    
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
    Public Property ipMask() As String
        Get
            Return Me.ipMaskField
        End Get
        Set
            Me.ipMaskField = value
        End Set
    End Property
End Class

''' <summary>
''' Route entry for the gateway list. All five members are strings, and that includes the metric.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetIPGatewayListResponseResult
    
    Private interfaceField As String
    
    Private ipDestinationField As String
    
    Private ipMaskField As String
    
    Private ipGatewayField As String
    
    Private ipMetricField As String
    
    ''' <summary>
    ''' Interface is a VB keyword, so the property name is bracketed; the XML element name is still
    ''' "interface".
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipDestination() As String
        Get
            Return Me.ipDestinationField
        End Get
        Set
            Me.ipDestinationField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipMask() As String
        Get
            Return Me.ipMaskField
        End Get
        Set
            Me.ipMaskField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipGateway() As String
        Get
            Return Me.ipGatewayField
        End Get
        Set
            Me.ipGatewayField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Here the metric is a string, while GetIPRouteListResponseResult.ipMetric is an Integer.
    ''' Copying between the two needs an explicit parse, and that parse fails on text that is not
    ''' numeric.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipMetric() As String
        Get
            Return Me.ipMetricField
        End Get
        Set
            Me.ipMetricField = value
        End Set
    End Property
End Class

''' <summary>
''' Route entry whose metric is numeric. If the metric element is absent it reads as 0, unlike the
''' nullable string members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetIPRouteListResponseResult
    
    Private ipAddressField As String
    
    Private ipMaskField As String
    
    Private ipGatewayField As String
    
    Private ipMetricField As Integer
    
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
    Public Property ipMask() As String
        Get
            Return Me.ipMaskField
        End Get
        Set
            Me.ipMaskField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipGateway() As String
        Get
            Return Me.ipGatewayField
        End Get
        Set
            Me.ipGatewayField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Because this is an Integer, any element text that is not an integer makes deserialization
    ''' throw, and a missing element yields 0.
    ''' </summary>
    Public Property ipMetric() As Integer
        Get
            Return Me.ipMetricField
        End Get
        Set
            Me.ipMetricField = value
        End Set
    End Property
End Class

''' <summary>
''' Wrapper for one string. A nil element gives Nothing, so callers should check before using the
''' value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetTimeServerResponseResult
    
    Private timeServerField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property timeServer() As String
        Get
            Return Me.timeServerField
        End Get
        Set
            Me.timeServerField = value
        End Set
    End Property
End Class

''' <summary>
''' Each list entry has only a name, and a nil element gives Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetRemoteLogListResponseResult
    
    Private nameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
End Class

''' <summary>
''' A username string with two enum members. Those enums must match their XML names exactly, and
''' when their elements are absent they default to the enum's first member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetSNMPUserListResponseResult
    
    Private usernameField As String
    
    ''' <summary>
    ''' The security level is an enum value, so unknown text in the reply fails the whole
    ''' deserialization.
    ''' </summary>
    Private securityField As SNMPUserSecurity
    
    Private accesslevelField As SNMPUserAccessLevel
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property username() As String
        Get
            Return Me.usernameField
        End Get
        Set
            Me.usernameField = value
        End Set
    End Property
    
    Public Property security() As SNMPUserSecurity
        Get
            Return Me.securityField
        End Get
        Set
            Me.securityField = value
        End Set
    End Property
    
    Public Property accesslevel() As SNMPUserAccessLevel
        Get
            Return Me.accesslevelField
        End Get
        Set
            Me.accesslevelField = value
        End Set
    End Property
End Class

''' <summary>
''' Trap destination entry. Both community and username are always present as properties, and this
''' class does not tie either one to the value of version.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetSNMPTrapDestinationListResponseResult
    
    Private hostIPField As String
    
    ''' <summary>
    ''' A port element that is absent reads as 0.
    ''' </summary>
    Private portNumberField As Integer
    
    Private versionField As SNMPProtocolVersion
    
    Private communityField As String
    
    Private usernameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property hostIP() As String
        Get
            Return Me.hostIPField
        End Get
        Set
            Me.hostIPField = value
        End Set
    End Property
    
    Public Property portNumber() As Integer
        Get
            Return Me.portNumberField
        End Get
        Set
            Me.portNumberField = value
        End Set
    End Property
    
    Public Property version() As SNMPProtocolVersion
        Get
            Return Me.versionField
        End Get
        Set
            Me.versionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This string is written even when version makes it irrelevant. A Nothing value goes out as
    ''' xsi:nil rather than being left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property community() As String
        Get
            Return Me.communityField
        End Get
        Set
            Me.communityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property username() As String
        Get
            Return Me.usernameField
        End Get
        Set
            Me.usernameField = value
        End Set
    End Property
End Class

''' <summary>
''' Per-user session record. The durations and identifiers are kept as the raw strings sent, and the
''' four traffic counters are unsigned 64-bit values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetSelectedAuthenticatedUsersResponseResult
    
    Private userNameField As String
    
    Private ipAddressField As String
    
    ''' <summary>
    ''' The duration is stored as text exactly as sent, not as a TimeSpan, so any arithmetic on it
    ''' needs the caller to parse it first.
    ''' </summary>
    Private sessionDurationField As String
    
    Private idleTimeField As String
    
    Private ssidField As String
    
    Private groupNameField As String
    
    Private calledStationIdField As String
    
    ''' <summary>
    ''' If the radio type element is absent the property holds the enum's first member, and
    ''' unrecognised text makes deserialization throw.
    ''' </summary>
    Private radioPhyTypeField As RadioPhyType
    
    ''' <summary>
    ''' The VLAN id is a string, so a numeric comparison needs a parse, and a nil element gives
    ''' Nothing.
    ''' </summary>
    Private downstreamVLANIdField As String
    
    ''' <summary>
    ''' ULong maps to xs:unsignedLong, which ranges from 0 to 18446744073709551615. With VB's
    ''' default overflow checking, taking a delta such as 100 minus an earlier 150 throws
    ''' OverflowException instead of wrapping round.
    ''' </summary>
    Private bytesSentField As ULong
    
    Private bytesReceivedField As ULong
    
    ''' <summary>
    ''' Dropped-byte counters follow the same ULong range and subtraction rule as bytesSent and
    ''' bytesReceived.
    ''' </summary>
    Private droppedBytesSentField As ULong
    
    Private droppedBytesReceivedField As ULong
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property userName() As String
        Get
            Return Me.userNameField
        End Get
        Set
            Me.userNameField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property idleTime() As String
        Get
            Return Me.idleTimeField
        End Get
        Set
            Me.idleTimeField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property calledStationId() As String
        Get
            Return Me.calledStationIdField
        End Get
        Set
            Me.calledStationIdField = value
        End Set
    End Property
    
    Public Property radioPhyType() As RadioPhyType
        Get
            Return Me.radioPhyTypeField
        End Get
        Set
            Me.radioPhyTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property downstreamVLANId() As String
        Get
            Return Me.downstreamVLANIdField
        End Get
        Set
            Me.downstreamVLANIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A missing bytesSent element reads as 0, the same as a real zero count.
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
    
    Public Property droppedBytesSent() As ULong
        Get
            Return Me.droppedBytesSentField
        End Get
        Set
            Me.droppedBytesSentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like the other counters, this reads back as 0 when the element is missing.
    ''' </summary>
    Public Property droppedBytesReceived() As ULong
        Get
            Return Me.droppedBytesReceivedField
        End Get
        Set
            Me.droppedBytesReceivedField = value
        End Set
    End Property
End Class
