Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Enums of the controller's SOAP API from IPAssignationMode to TeamingInterface (the range
''' between Reference.23.vb and Reference.24.vb). The code names none of their members and the
''' guest-account calls send or read none of them, so each holds one member, None = 0, the value
''' of an unset field. Their wire names are not in this tree: a reply carrying any other text
''' makes deserialization throw, and a real value needs a member spelled as the service sends it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum InterfaceType
    
    ''' <summary>
    ''' None is the first member and has no initializer, so it equals 0. A field of type
    ''' InterfaceType that is never assigned also reads as None.
    ''' </summary>
    None
End Enum

''' <summary>
''' XmlTypeAttribute sets no TypeName, so the XML type name is the .NET name IPAssignationMode.
''' Renaming the enum changes the type name that XmlSerializer writes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum IPAssignationMode
    
    ''' <summary>
    ''' No XmlEnumAttribute is applied, so XmlSerializer writes and expects the text "None", with
    ''' exactly this spelling and casing.
    ''' </summary>
    None
End Enum

''' <summary>
''' The underlying type of IpQosPriority defaults to Integer. A cast such as CType(5, IpQosPriority)
''' compiles, but the value it gives has no name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum IpQosPriority
    
    ''' <summary>
    ''' XmlSerializer throws InvalidOperationException when it has to write an IpQosPriority value
    ''' that matches no member. That leaves 0 as the only value it can emit.
    ''' </summary>
    None
End Enum

''' <summary>
''' SerializableAttribute lets IPSECMode values go through runtime serialization, which stores the
''' number and not the name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum IPSECMode
    
    ''' <summary>
    ''' IPSECMode.None.ToString() returns "None", while CStr(IPSECMode.None) and ToString("D")
    ''' return "0".
    ''' </summary>
    None
End Enum

''' <summary>
''' No FlagsAttribute is applied, so XmlSerializer reads KeyFormat text as one name and never as a
''' space-separated list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum KeyFormat
    
    ''' <summary>
    ''' Because None is the only named value, Select Case over KeyFormat has one real branch, and
    ''' any value made by a cast falls to Case Else.
    ''' </summary>
    None
End Enum

''' <summary>
''' In VB, assigning Nothing to an L3MobilityHNSMethod variable gives 0, which is None.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum L3MobilityHNSMethod
    
    ''' <summary>
    ''' [Enum].GetNames(GetType(L3MobilityHNSMethod)) returns a single element, "None".
    ''' </summary>
    None
End Enum

''' <summary>
''' Members added after None keep None at 0. A member inserted before it moves None to 1 unless None
''' gets an explicit "= 0".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum LEDsOperatingMode
    
    ''' <summary>
    ''' [Enum].IsDefined(GetType(LEDsOperatingMode), 0) is True. The same call with any other
    ''' Integer is False.
    ''' </summary>
    None
End Enum

''' <summary>
''' [Enum].Parse is case-sensitive by default, so parsing "none" into LicenseStateType throws
''' ArgumentException unless ignoreCase is True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum LicenseStateType
    
    ''' <summary>
    ''' [Enum].TryParse returns False for an unknown name instead of throwing, and leaves the result
    ''' at None.
    ''' </summary>
    None
End Enum

''' <summary>
''' [Enum].Parse also accepts numeric text. "7" parses into LocationAwareContent as the unnamed
''' value 7, not as an error.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum LocationAwareContent
    
    ''' <summary>
    ''' LocationAwareContent.None.Equals(0) is False, because the boxed Integer is a different type.
    ''' CInt(LocationAwareContent.None) = 0 is True.
    ''' </summary>
    None
End Enum

''' <summary>
''' Option Strict Off lets an Integer be assigned to a ManagementInterface variable without CType.
''' Any number is accepted silently.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum ManagementInterface
    
    ''' <summary>
    ''' [Enum].GetValues on ManagementInterface returns an array with one element.
    ''' </summary>
    None
End Enum

''' <summary>
''' Convert.ChangeType(0, GetType(MessageFacility)) throws InvalidCastException, while
''' [Enum].ToObject(GetType(MessageFacility), 0) gives None.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum MessageFacility
    
    ''' <summary>
    ''' Values of MessageFacility compare by their numbers, so ordering with &lt; or &gt; only means
    ''' something once more members exist.
    ''' </summary>
    None
End Enum

''' <summary>
''' XmlSerializer throws while reading when a MessageSeverity element is present but empty, because
''' "" matches no member name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum MessageSeverity
    
    ''' <summary>
    ''' A missing MessageSeverity element leaves the field at None, so an absent value and an
    ''' explicit "None" look the same here.
    ''' </summary>
    None
End Enum

''' <summary>
''' The namespace in XmlTypeAttribute is the same URI on every enum in this file, so all of them
''' share one XML type namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum MessageSource
    
    ''' <summary>
    ''' [Enum].GetUnderlyingType(GetType(MessageSource)) returns Int32, so each value takes four
    ''' bytes.
    ''' </summary>
    None
End Enum

''' <summary>
''' XmlEnumAttribute on a new MIMOAntennaMode member would map a different wire spelling onto a .NET
''' name that is a valid identifier.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum MIMOAntennaMode
    
    ''' <summary>
    ''' Under Option Strict Off, MIMOAntennaMode.None + 1 gives the Integer 1, not a MIMOAntennaMode
    ''' value.
    ''' </summary>
    None
End Enum

''' <summary>
''' Month is its own type with the single value 0. It is not interchangeable with DateTime.Month,
''' which runs from 1 to 12.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum Month
    
    ''' <summary>
    ''' Passing Month.None where an Integer month is expected gives 0, which date constructors
    ''' reject as out of range.
    ''' </summary>
    None
End Enum

''' <summary>
''' No IncludeInSchema is set, so NetworkTraceMode keeps the default and appears in schemas exported
''' from these types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum NetworkTraceMode
    
    ''' <summary>
    ''' Changing the name None changes the wire text as well, because the name is the serialized
    ''' form.
    ''' </summary>
    None
End Enum

''' <summary>
''' NOCAuthenticationResult values show up in the debugger as "None" only when they are 0. Any other
''' value shows as its digits.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum NOCAuthenticationResult
    
    ''' <summary>
    ''' CType(3, NOCAuthenticationResult).ToString() returns "3", since no member holds that number.
    ''' </summary>
    None
End Enum

''' <summary>
''' A Nullable(Of NTPProtocol) field could tell "not sent" apart from None. A plain NTPProtocol
''' field cannot.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum NTPProtocol
    
    None
End Enum

''' <summary>
''' PaymentServiceType carries no attribute that changes how its values are written, so the bare
''' member name is the whole XML text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum PaymentServiceType
    
    None
End Enum

''' <summary>
''' PeerIdType is Integer-backed, so passing it to an API that takes Integer needs no conversion
''' under Option Strict Off.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum PeerIdType
    
    None
End Enum

''' <summary>
''' Phase1Mode and Phase2Mode are distinct types, even though both hold only None = 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum Phase1Mode
    
    None
End Enum

''' <summary>
''' Assigning a Phase1Mode value to a Phase2Mode field compiles here only through Option Strict
''' Off's implicit conversion, and it copies the number.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum Phase2Mode
    
    None
End Enum

''' <summary>
''' Despite its name, PortId holds no numeric identifier by name. Only 0 is named.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum PortId
    
    None
End Enum

''' <summary>
''' [Enum].IsDefined(GetType(PowerControlMode), "None") is True, and the name match is
''' case-sensitive.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum PowerControlMode
    
    None
End Enum

''' <summary>
''' ProfileStatus values can be used as Dictionary keys, but all keys made from names collapse to
''' the single key None.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum ProfileStatus
    
    None
End Enum

''' <summary>
''' Protocol is declared outside any Namespace block in this file, so it takes whatever root
''' namespace the project sets.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum Protocol
    
    None
End Enum

''' <summary>
''' RadioBinding.None is a constant, so it may appear in Const declarations and attribute arguments.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum RadioBinding
    
    None
End Enum

''' <summary>
''' A Case statement on RadioInterval values can only use None, or numbers cast to RadioInterval.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum RadioInterval
    
    None
End Enum

''' <summary>
''' Deserializing RadioOperatingMode text "0" fails, because XmlSerializer matches names and not
''' numbers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum RadioOperatingMode
    
    None
End Enum

''' <summary>
''' RadioPhyType.None.ToString("G") returns "None", and ToString("X") returns "00000000".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum RadioPhyType
    
    None
End Enum

''' <summary>
''' RadioSpeed has no member for any speed, so every value read from XML is None.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum RadioSpeed
    
    None
End Enum

''' <summary>
''' Adding RADIUSAttributeFormat members needs no change elsewhere in this file, because no other
''' type here refers to it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum RADIUSAttributeFormat
    
    None
End Enum

''' <summary>
''' [Enum].GetName(GetType(RadiusCalledStationIdContent), 1) returns Nothing, since only 0 has a
''' name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum RadiusCalledStationIdContent
    
    None
End Enum

''' <summary>
''' The name Rate80211n is also its XML type name, because XmlTypeAttribute leaves TypeName unset.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum Rate80211n
    
    None
End Enum

''' <summary>
''' Comparing RestrictedChannel.None with Is fails to compile, because Is needs reference types. Use
''' = instead.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum RestrictedChannel
    
    None
End Enum

''' <summary>
''' RIPMode values box to a RIPMode object, so casting the boxed value back to Integer with
''' DirectCast throws.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum RIPMode
    
    None
End Enum

''' <summary>
''' [Enum].TryParse on "0" succeeds for ScanningMode and gives None, because numeric text is
''' accepted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum ScanningMode
    
    None
End Enum

''' <summary>
''' The default SecurityEncryption is None, so a new instance sent to the service carries "None"
''' unless it is set.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SecurityEncryption
    
    None
End Enum

''' <summary>
''' SecurityFilterMode.None compared with = against 0 is True under Option Strict Off, after
''' widening.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SecurityFilterMode
    
    None
End Enum

''' <summary>
''' A SecurityInterval value of 0 counts as None throughout, so no separate "unset" marker is needed
''' for it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SecurityInterval
    
    None
End Enum

''' <summary>
''' Every SecuritySensorMode value that XmlSerializer can read back is 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SecuritySensorMode
    
    None
End Enum

''' <summary>
''' Values of SecurityStandard stored with binary serialization keep their number even if members
''' are renamed later.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SecurityStandard
    
    None
End Enum

''' <summary>
''' SensorDiscoveryMode can't hold a reply value other than None. Such a reply stops deserialization
''' of the whole message.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SensorDiscoveryMode
    
    None
End Enum

''' <summary>
''' ServerId, like PortId, names only 0, so no real identifier can be stored by name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum ServerId
    
    None
End Enum

''' <summary>
''' The ServiceAction default is None, so any action field left unset is sent as "None".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum ServiceAction
    
    None
End Enum

''' <summary>
''' SNMPProtocolVersion.None converts to the number 0 with CInt, not to a protocol number.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SNMPProtocolVersion
    
    None
End Enum

''' <summary>
''' [Enum].GetValues(GetType(SNMPUserAccessLevel)).Length is 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SNMPUserAccessLevel
    
    None
End Enum

''' <summary>
''' XmlSerializer writes SNMPUserSecurity.None as element text or attribute text, depending on the
''' field that holds it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SNMPUserSecurity
    
    None
End Enum

''' <summary>
''' SubsectionType has a single name, so String.Format with "{0}" writes "None" for 0 and digits for
''' anything else.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SubsectionType
    
    None
End Enum

''' <summary>
''' Adding SwitchPortLookupScheme members does not move None, as long as they are added after it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SwitchPortLookupScheme
    
    None
End Enum

''' <summary>
''' SwitchPortPoEPowerLimit.None stands for the number 0, not a power figure.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SwitchPortPoEPowerLimit
    
    None
End Enum

''' <summary>
''' SwitchPortRate values cast from numbers pass through memory without error and fail only when
''' written to XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SwitchPortRate
    
    None
End Enum

''' <summary>
''' SwitchPortRateLimitingTrafficType has no FlagsAttribute, so values combined with Or have no name
''' and can't be written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SwitchPortRateLimitingTrafficType
    
    None
End Enum

''' <summary>
''' SwitchPortVlanMode falls back to None whenever its element is absent from a reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum SwitchPortVlanMode
    
    None
End Enum

''' <summary>
''' TeamingInterface is the last of this group. Its single member follows the same rules as every
''' enum above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum TeamingInterface
    
    None
End Enum

''' <summary>
''' Callbacks of five operations that return nothing; they get the plain AsyncCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub Remove8021xCertificateByNameCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' InstallFirmware's handler gets no result property. On completion, e.Error is Nothing on success
''' and holds the exception on failure.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub InstallFirmwareCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' InstallLicense failures are not thrown at the caller. The handler has to check e.Error, and also
''' e.Cancelled before reading anything else.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub InstallLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' e.UserState returns the state object given when the RemoveLicense call started, which helps
''' match completions to the calls that caused them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub RemoveLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Although these five delegates share one signature, they are distinct types: an instance of one
''' can't be cast to another, but AddressOf on the same method works for each.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ResetActiveDirectoryDefaultGroupNamesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
