Option Strict Off
Option Explicit On



''' <summary>
''' Defines the fixed value sets and completion-callback signatures used when exchanging SOAP
''' messages with the service. Each enumeration is bound by XmlTypeAttribute to the service's XML
''' namespace. XmlSerializer writes a member as its own name unless XmlEnumAttribute supplies other
''' text, so Item8021x travels as "802.1x", DHCPServer as "DHCP-Server", Item20MHz as "20MHz" and NA
''' as "N/A", while Yes, Main or Allow travel unchanged and the bracketed [And] and [Or] travel as
''' And and Or. Renaming a member that has no XmlEnumAttribute therefore changes its text on the
''' wire, and an incoming string that matches no member's text makes deserialization throw instead
''' of giving a default. Each delegate is the type of one operation's completion event, and all but
''' AddCertificateCompletedEventHandler pass the plain AsyncCompletedEventArgs.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum AuthorizedState
	
	'''<remarks/>
	Yes
	
	'''<remarks/>
	No
	
	'''<remarks/>
	Filtered
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum AuthenticationState
	
	'''<remarks/>
	MAC
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("802.1x")>  _
	Item8021x
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("802.1x+MAC")>  _
	Item8021xMAC
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("N/A")>  _
	NA
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum CertificateType
	
	'''<remarks/>
	Trusted_CA
	
	'''<remarks/>
	Private_Key
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("802.1x_TLS_Client")>  _
	Item8021x_TLS_Client
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("802.1x_Trusted_CA")>  _
	Item8021x_Trusted_CA
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum CLIAuthenticationMethod
	
	'''<remarks/>
	Local_Only
	
	'''<remarks/>
	Same_As_Web
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum BandwidthLevel
	
	'''<remarks/>
	Very_High
	
	'''<remarks/>
	High
	
	'''<remarks/>
	Normal
	
	'''<remarks/>
	Low
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum AddressAllocationMode
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("DHCP-Server")>  _
	DHCPServer
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("DHCP-Relay")>  _
	DHCPRelay
	
	'''<remarks/>
	None
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum ChannelWidth
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("20MHz")>  _
	Item20MHz
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("40MHz")>  _
	Item40MHz
	
	'''<remarks/>
	Auto
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum AttributeRADIUS
	
	'''<remarks/>
	AccessControlled_EgressInterface
	
	'''<remarks/>
	NonAccessControlled_EgressInterface
	
	'''<remarks/>
	OneToOne_NAT
	
	'''<remarks/>
	Legal_Interception
	
	'''<remarks/>
	SMTP_Redirection
	
	'''<remarks/>
	Access_List
	
	'''<remarks/>
	Reauthentication_Period
	
	'''<remarks/>
	Termination_Action
	
	'''<remarks/>
	Idle_Timeout
	
	'''<remarks/>
	Accounting_Interim_Interval
	
	'''<remarks/>
	Maximum_Input_Rate
	
	'''<remarks/>
	Maximum_Output_Rate
	
	'''<remarks/>
	Bandwidth_Level
	
	'''<remarks/>
	ARP_Query_Interval
	
	'''<remarks/>
	ARP_Query_Retries
	
	'''<remarks/>
	Use_Public_IP_Subnet
	
	'''<remarks/>
	Display_Advertisements
	
	'''<remarks/>
	Maximum_Input_Octets
	
	'''<remarks/>
	Maximum_Output_Octets
	
	'''<remarks/>
	Maximum_Total_Octets
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum AuthenticationMethod
	
	'''<remarks/>
	MSCHAPv2
	
	'''<remarks/>
	MSCHAP
	
	'''<remarks/>
	CHAP
	
	'''<remarks/>
	EAP_MD5
	
	'''<remarks/>
	EAP_TTLS
	
	'''<remarks/>
	EAP_PEAP
	
	'''<remarks/>
	EAP_TLS
	
	'''<remarks/>
	PAP
	
	'''<remarks/>
	All
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum AntennaSelection
	
	'''<remarks/>
	Main
	
	'''<remarks/>
	Auxiliary
	
	'''<remarks/>
	Diversity
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum AllowBlock
	
	'''<remarks/>
	Allow
	
	'''<remarks/>
	Block
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum AuthenticatedUserFilterType
	
	'''<remarks/>
	None
	
	'''<remarks/>
	UserName
	
	'''<remarks/>
	IPAddress
	
	'''<remarks/>
	SSID
	
	'''<remarks/>
	Group
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum ChannelExtension
	
	'''<remarks/>
	Above
	
	'''<remarks/>
	Below
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum ControlledNetworkAction
	
	'''<remarks/>
	Synchronize
	
	'''<remarks/>
	Authorize_Locally
	
	'''<remarks/>
	Accept_Suspicious
	
	'''<remarks/>
	Accept_Products
	
	'''<remarks/>
	Remove_And_Rediscover
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum AuthenticationMode
	
	'''<remarks/>
	PSK
	
	'''<remarks/>
	RADIUS
	
	'''<remarks/>
	WPA
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("X.509_Certificate")>  _
	X509_Certificate
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum ConnectivityMode
	
	'''<remarks/>
	Wired
	
	'''<remarks/>
	WDS
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum BooleanOperator
	
	'''<remarks/>
	[And]
	
	'''<remarks/>
	[Or]
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum AckDistance
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("0Km")>  _
	Item0Km
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("5Km")>  _
	Item5Km
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("10Km")>  _
	Item10Km
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("15Km")>  _
	Item15Km
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("20Km")>  _
	Item20Km
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("25Km")>  _
	Item25Km
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("30Km")>  _
	Item30Km
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("35Km")>  _
	Item35Km
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum AntennaArraySelection
	
	'''<remarks/>
	Internal
	
	'''<remarks/>
	External
End Enum

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum BaudRate
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("9600")>  _
	Item9600
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("19200")>  _
	Item19200
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("38400")>  _
	Item38400
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("57600")>  _
	Item57600
	
	'''<remarks/>
	<System.Xml.Serialization.XmlEnumAttribute("115200")>  _
	Item115200
End Enum

''' <summary>
''' Every handler in this file takes (sender, e). e.Error holds the exception when the call
''' failed, and e.Cancelled is True when it was cancelled. Handlers typed on the plain
''' AsyncCompletedEventArgs get no return value, so Error being Nothing with Cancelled False is
''' their only sign of success. e.UserState is the object supplied when the call was started. It
''' is the only thing in e that tells two overlapping calls of the same operation apart.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddMACListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Attach it with AddHandler and AddressOf. A lambda attached inline cannot be removed later with
''' RemoveHandler unless that same delegate instance was kept in a variable.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddAccountProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is a separate type from AddAccountProfileCompletedEventHandler despite the shared prefix.
''' Subscribing to one event does not subscribe to the other, so each needs its own AddHandler.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddAccountProfileCustomAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' With Option Strict Off, relaxed delegate conversion lets AddressOf bind a Sub with no parameters
''' at all. That suits code that only needs to know the call ended, but such a Sub cannot read
''' e.Error.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddActiveDirectoryGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This handler and the next three differ from each other only in name, as do the four
''' AddUserAccount restriction handlers further on. Each event accepts only its own delegate
''' type, so the handler must be picked by the exact event name. Since the signatures are
''' identical, a mismatch is not caught by the shape of the method.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddActiveDirectoryGroupAccessControlledAccountProfileRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the second of the four ActiveDirectoryGroup restriction handlers. Delegate.Combine
''' throws ArgumentException when given an instance of this type and one of its siblings, because
''' combining needs identical delegate types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the third of that group. When several methods are attached, the multicast invocation
''' runs them in attachment order, and an exception escaping one skips all the ones after it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddActiveDirectoryGroupAccessControlledVirtualSCRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the last of the four. As with its siblings, e holds no value, so anything that names the
''' group or the restriction has to reach the handler through what the caller supplied.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the one handler here whose e is AddCertificateCompletedEventArgs rather than the
''' plain AsyncCompletedEventArgs. A method written for the plain type can still be attached
''' with AddressOf, but it then sees only Error, Cancelled and UserState. Reading anything else
''' needs the derived type, and e.Error should be checked before that.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddCertificateCompletedEventHandler(ByVal sender As Object, ByVal e As AddCertificateCompletedEventArgs)

''' <summary>
''' sender is typed Object, so a handler must cast it before using the raiser's members. Under
''' Option Strict Off a late-bound call on sender also compiles, but it is resolved only at run
''' time.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddDHCPFixedLeaseCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' A failure reaches the handler as an exception object in e.Error rather than being thrown at it.
''' A handler that never reads e.Error lets the failure pass silently.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddDHCPServerDiscoveryAddressCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Only the signature is fixed here. The event using this type decides when and on which thread the
''' handler runs, so a handler that touches UI state should not assume it is on the UI thread.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddDeviceDiscoveryInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This name is spelled QoS, while AddIPQosProfile and its relatives use Qos. VB ignores case when
''' resolving identifiers, but a case-sensitive text search will find only one of the two spellings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddDWDSIPQoSProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Handlers are Subs. If a Function is attached through relaxed conversion, its return value is
''' discarded.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddEthernetAlternateIPCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is paired by name only with AddPersistentGREIPRouteCompletedEventHandler. The two are
''' unrelated types, and nothing here orders their completions relative to each other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddGRECompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It shares the Qos spelling with AddStationProfileIPQosProfile and AddVirtualSCIPQosProfile. The
''' ControlledNetwork LocalMesh handlers and AddDWDSIPQoSProfile use QoS instead.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddIPQosProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is distinct from the two persistent route handlers, the GRE one and the PPTP one, and each of
''' those is its own type with this same signature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddIPRouteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Cancelled and Error are read-only on AsyncCompletedEventArgs. One handler therefore cannot clear
''' a failure for the handlers after it in the same invocation list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddIPSECPolicyCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' ControlledNetworkAddL3MobilitySubnetCompletedEventHandler mirrors it. Code that waits for both
''' calls needs two subscriptions, one on each event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddL3MobilitySubnetCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It shares the AddLocalMeshProfile prefix with the DynamicPort handler that follows. Because both
''' take the same arguments, picking by prefix alone is the easy mistake.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddLocalMeshProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' To chain a later call after this one, start that call from this handler once e.Error is Nothing
''' and e.Cancelled is False. The completion is the only end-of-call signal this type carries.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddLocalMeshProfileDynamicPortCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the first of three LocalConfig handlers, followed by DNATServer and
''' MACAddressAccessList. All three take the same arguments but are distinct types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddLocalConfigAccessListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Like every delegate type, this one is sealed and derives from MulticastDelegate, so it cannot
''' gain extra members. Any further data has to travel in the state object the caller supplied.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddLocalConfigDNATServerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Its name ends in AccessList, like the handler two above, and only the MACAddress part separates
''' them. Attaching the wrong method with AddressOf still compiles, because the signatures match.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddLocalConfigMACAddressAccessListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is unrelated by type to AddMACListCompletedEventHandler, even though both names begin with
''' AddMAC.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddMACLockoutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' ControlledNetworkAddRadioDisabledChannelCompletedEventHandler at the end of the file mirrors it.
''' By name, it is paired with the restricted-channel handler that follows.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddRadioDisabledChannelCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It differs from the disabled-channel handler only by the word Restricted in its name. Both
''' report only the outcome.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddRadioRestrictedChannelCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the first of two ManagementInterface handlers. The other ends in AuthorizedAccess and
''' has the same signature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddManagementInterfaceAddressRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' An exception thrown by a handler propagates into whatever invoked the delegate. Catching it
''' inside the handler keeps one failed completion from disturbing the code that raised the event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddManagementInterfaceAuthorizedAccessCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' e.UserState is typed Object. With Option Strict Off a handler can assign it directly to a typed
''' variable, and a wrong type then fails only at run time with an InvalidCastException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddNATStaticMappingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' ControlledNetworkAddNetworkAssignation mirrors it. The spelling Assignation must be kept exactly
''' when naming either type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddNetworkAssignationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' A handler checking for one kind of failure should test e.Error with TypeOf ... Is. That test
''' also matches derived exception types, which an exact type comparison would miss.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddNetworkProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The handler runs only after the operation ends. Code placed right after the starting call cannot
''' assume the addition has happened.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddPPPOECompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is related by name to AddPersistentPPTPIPRouteCompletedEventHandler, but the two types cannot
''' be used in place of each other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddPPTPClientCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is the GRE half of the persistent route pair and a distinct type from the plain AddIPRoute
''' handler.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddPersistentGREIPRouteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is the PPTP half of the persistent route pair. Its word order, PersistentPPTPIPRoute, differs
''' from AddPPTPClient, which matters when searching.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddPersistentPPTPIPRouteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is not the same type as AddProvisioningServiceDNS below. DNSServer here and ServiceDNS there
''' are easy to confuse.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddProvisioningDNSServerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' ControlledNetworkAddProvisioningInterfaceConnectivityMode mirrors it, and the
''' ControlledNetworkDeleteAll handler with the same suffix also ends in the singular
''' ConnectivityMode.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddProvisioningInterfaceConnectivityModeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is one of two ProvisioningService handlers, with IPAddress next. Only the last word of the
''' name separates them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddProvisioningServiceDNSCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' ControlledNetworkAddProvisioningServiceIPAddress mirrors it. Unlike the DNS pair, these two
''' names match exactly after their prefixes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddProvisioningServiceIPAddressCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the first of three RADIUS handlers. Profile and ServerClientAuthorization follow with
''' the same signature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddRADIUSAuthenticationRealmCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' A method written for this delegate can also be attached to the AddAccountProfile or
''' AddNetworkProfile completions, because AddressOf builds whatever delegate type each event needs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddRADIUSProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is the longest name of the RADIUS trio. Subscribe with the full name, because the three share
''' their leading words and differ only at the end.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddRADIUSServerClientAuthorizationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' An event declared with this type holds Nothing while no handler is attached, and RaiseEvent
''' skips the call in that case. The outcome then goes unseen.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddRemoteLogCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the first of two SNMP handlers. AddSNMPUser is the other, and the two share one
''' signature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddSNMPTrapDestinationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' If this handler sets a field that other code reads, the read needs care whenever the handler may
''' run on a different thread from the reader.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddSNMPUserCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the first of four Sflow table-row handlers: Counter, GlobalIndex, Receiver and Sampling,
''' in that order. All four share one signature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddSflowCounterTableRowCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the second Sflow row handler, and only the word GlobalIndex marks it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddSflowGlobalIndexTableRowCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the third Sflow row handler, and only the word Receiver separates it from its three
''' siblings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddSflowReceiverTableRowCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the last Sflow row handler. The spelling Sflow matters in case-sensitive text searches,
''' even though VB itself ignores case.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddSflowSamplingTableRowCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' AddStationProfileIPQosProfile follows it. The shorter name is a prefix of the longer one, so a
''' prefix search returns both.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddStationProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It uses the Qos spelling. Compare ControlledNetworkAddLocalMeshIPQoSProfile, which uses QoS.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddStationProfileIPQosProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' A method attached here can be removed with RemoveHandler and AddressOf on the same method.
''' Delegate removal compares the target and the method, not the delegate instance.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddSubscriptionPlanCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' ControlledNetworkAddSwitchPortMACFilterList, the last handler in the file, mirrors it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddSwitchPortMACFilterListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' AddTeamMemberInternal follows it. A handler attached to one of these events does not receive the
''' other's completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddTeamMemberCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The Internal suffix is the only thing separating it from AddTeamMember.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddTeamMemberInternalCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Keep handlers short. If this event is raised on a UI thread, long work here blocks that thread
''' until the handler returns.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddTimeServerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It comes before the four AddUserAccount restriction handlers and is the only one of the five
''' without a restriction suffix.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddUserAccountCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the AccessControlled AccountProfile variant. The Non prefix in the next name is its only
''' difference from that one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddUserAccountAccessControlledAccountProfileRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the NonAccessControlled AccountProfile variant and the second of the four user-account
''' restriction handlers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddUserAccountNonAccessControlledAccountProfileRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the AccessControlled VirtualSC variant. The set follows the same order as the
''' ActiveDirectoryGroup restriction handlers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddUserAccountAccessControlledVirtualSCRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the NonAccessControlled VirtualSC variant and the last of the four user-account
''' restriction handlers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddUserAccountNonAccessControlledVirtualSCRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Several handlers below extend this name with IPFilter, IPQosProfile, IngressMapping, LocalUser
''' and MACFilter. AddVLAN sits between this one and them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddVirtualSCCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is placed among the VirtualSC handlers although its name is unrelated to them. Declaration
''' order has no effect on how any of these types behave.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddVLANCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is paired by word with AddVirtualSCMACFilter. IP filter and MAC filter completions arrive
''' through separate types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddVirtualSCIPFilterCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It uses the Qos spelling, like AddIPQosProfile and AddStationProfileIPQosProfile.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddVirtualSCIPQosProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' A call that never completes never invokes this handler. Code that waits on it needs its own time
''' limit.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddVirtualSCIngressMappingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It shares the word User with AddUserAccount and AddSNMPUser only by name. The three types do not
''' convert into one another.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddVirtualSCLocalUserCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the last VirtualSC handler. Its outcome arrives separately from the IP filter outcome.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddVirtualSCMACFilterCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the final Add handler before ActivateLicense and the ControlledNetwork group.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub AddWebServerMIMETypeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is the only handler here whose name starts with neither Add nor ControlledNetwork, and it too
''' passes only the plain arguments.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ActivateLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Like the other ControlledNetworkDeleteAll handlers below, this completion carries no count
''' or list of what was removed. Error being Nothing is all it reports.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteAllProvisioningServiceDNSNamesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is the bulk counterpart of ControlledNetworkDeleteAPCompletedEventHandler. A method suited to
''' both must be attached to each event separately.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteAllAPsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Nothing in e lists what remains afterwards, so any local copy of the groups must be refreshed
''' from another source.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteAllGroupsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It has no DeleteAll counterpart among these handlers. Like its neighbors, it reports only the
''' outcome.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkAddVirtualSCBindingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Its name uses the plural Subnets, while the add handler that follows uses the singular Subnet.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteAllL3MobilitySubnetsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This has the same signature as AddL3MobilitySubnetCompletedEventHandler but is a separate
''' type. A delegate instance of one cannot be used where the other is expected, though one
''' method can be attached to both with AddressOf. The same holds for the other
''' ControlledNetworkAdd handlers that mirror an Add handler: RadioDisabledChannel,
''' SwitchPortMACFilterList, NetworkAssignation, ProvisioningInterfaceConnectivityMode and
''' ProvisioningServiceIPAddress.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkAddL3MobilitySubnetCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is a DeleteAll handler whose name ends in the singular ConnectivityMode, unlike most
''' DeleteAll names here, which are plural.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is the plural of Assignation, the word both add handlers use. The trailing s must match
''' exactly when naming the type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteAllNetworkAssignationsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' ControlledNetworkDeleteAP and DeleteAllAPs match it. Each completion arrives through its own
''' event, so ordering an add and a later delete is up to the caller.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkAddAPCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It uses the QoS spelling and the plural Profiles. The matching add handler uses the singular.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteAllLocalMeshIPQoSProfilesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is the counterpart of DeleteAllGroups. No single-group delete handler exists among these
''' types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkAddGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is unrelated by type to AddLocalMeshProfile, even though both names contain LocalMesh.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkAddLocalMeshIPQoSProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It is the only single-item delete handler in the file. Every other ControlledNetwork removal
''' here is a DeleteAll.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteAPCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It mirrors AddNetworkAssignation near the top. Instances of the two types cannot be combined
''' into one delegate.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkAddNetworkAssignationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' It mirrors the plain Add handler with the same suffix. By name, it is also paired with the
''' DeleteAll handler above that ends the same way.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkAddProvisioningInterfaceConnectivityModeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The name ends in DNSName, while the matching handler near the top is
''' AddProvisioningServiceDNSCompletedEventHandler without Name. A search on one spelling misses
''' the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkAddProvisioningServiceDNSNameCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Its suffix matches its plain Add counterpart exactly, unlike the DNSName pair just above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkAddProvisioningServiceIPAddressCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkAddRadioDisabledChannelCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the last handler in the file. It mirrors AddSwitchPortMACFilterList and, like that
''' handler, carries no return value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkAddSwitchPortMACFilterListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
