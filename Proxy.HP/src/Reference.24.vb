' Declares the value types and callback signatures that a SOAP client uses to exchange messages in
' one fixed XML namespace. Six enums fix the exact text XmlSerializer writes and accepts for each
' choice. That text is either the member name or, where the wire text cannot be a VB identifier,
' an XmlEnumAttribute string. The delegates give the shape of completion handlers for asynchronous
' Update operations; each receives only AsyncCompletedEventArgs, so a handler learns of success,
' failure or cancellation but gets no returned data. Nothing here holds state or calls anything,
' and Option Strict Off lets consuming code convert these enums and late-bind sender implicitly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' No member carries XmlEnumAttribute, so XmlSerializer writes and reads each member by its exact
''' name, and renaming one changes the XML text the service sees. Underlying values follow
''' declaration order from 0, which is why an unassigned TimeUnit variable holds Minutes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum TimeUnit
    
    ''' <summary>
    ''' Value 0, so it is also what a new or never-assigned TimeUnit field holds.
    ''' </summary>
    Minutes
    
    ''' <summary>
    ''' Value 1; when a response is read back, the text Hours is matched case-sensitively, so
    ''' "hours" would be rejected.
    ''' </summary>
    Hours
    
    ''' <summary>
    ''' Value 2; inserting a member above it would shift this number but not its serialized text.
    ''' </summary>
    Days
    
    ''' <summary>
    ''' Value 3. Unlike the other units it has no fixed length in minutes, so code converting
    ''' between units cannot use a single multiplier for it.
    ''' </summary>
    Months
End Enum

''' <summary>
''' Each member maps to the service's literal string through XmlEnumAttribute, because that text
''' contains '-', '+', ':', '.' and parentheses that identifiers cannot. The identifiers drop the
''' sign, so read the attribute, not the name: GMT0530 is "GMT-05:30" while GMT0530_India is
''' "GMT+05:30_India", and GMT0830 is the plus offset because the minus one carries _Pitcairn_Is. A
''' trailing 1, as in GMT00301 or GMT07301, marks a plus offset that would otherwise collide with
''' its minus twin. Several members share one offset under different labels, and the last two break
''' offset order, so their underlying values are the highest.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum Timezone
    
    '''<summary>
    '''Timezone [displayed] [GMT-12:00] Dateline.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-12:00_Dateline")>  _
    GMT1200_Dateline
    
    '''<summary>
    '''Timezone [displayed] [GMT-11:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-11:30")>  _
    GMT1130
    
    '''<summary>
    '''Timezone [displayed] [GMT-11:00]  Samoa.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-11:00_Samoa")>  _
    GMT1100_Samoa
    
    '''<summary>
    '''Timezone [displayed] [GMT-10:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-10:30")>  _
    GMT1030
    
    '''<summary>
    '''Timezone [displayed] [GMT-10:00]  U.S. Hawaii.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-10:00_U.S._Hawaii")>  _
    GMT1000_US_Hawaii
    
    '''<summary>
    '''Timezone [displayed] [GMT-09:30]  Marquesas Is..
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-09:30_Marquesas_Is.")>  _
    GMT0930_Marquesas_Is
    
    '''<summary>
    '''Timezone [displayed] [GMT-09:00]  U.S. Alaska.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-09:00_U.S._Alaska")>  _
    GMT0900_US_Alaska
    
    '''<summary>
    '''Timezone [displayed] [GMT-08:30]  Pitcairn Is..
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-08:30_Pitcairn_Is.")>  _
    GMT0830_Pitcairn_Is
    
    '''<summary>
    '''Timezone [displayed] [GMT-08:00]  Pacific US.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-08:00_Pacific_US")>  _
    GMT0800_Pacific_US
    
    '''<summary>
    '''Timezone [displayed] [GMT-08:00]  Pacific Canada.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-08:00_Pacific_Canada")>  _
    GMT0800_Pacific_Canada
    
    '''<summary>
    '''Timezone [displayed] [GMT-07:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-07:30")>  _
    GMT0730
    
    '''<summary>
    '''Timezone [displayed] [GMT-07:00]  Mountain US.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-07:00_Mountain_US")>  _
    GMT0700_Mountain_US
    
    '''<summary>
    '''Timezone [displayed] [GMT-07:00]  Mountain Canada.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-07:00_Mountain_Canada")>  _
    GMT0700_Mountain_Canada
    
    '''<summary>
    '''Timezone [displayed] [GMT-06:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-06:30")>  _
    GMT0630
    
    '''<summary>
    '''Timezone [displayed] [GMT-06:00]  Central US.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-06:00_Central_US")>  _
    GMT0600_Central_US
    
    '''<summary>
    '''Timezone [displayed] [GMT-06:00]  Central Canada.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-06:00_Central_Canada")>  _
    GMT0600_Central_Canada
    
    '''<summary>
    '''Timezone [displayed] [GMT-06:00]  Mexico City.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-06:00_Mexico_City")>  _
    GMT0600_Mexico_City
    
    '''<summary>
    '''Timezone [displayed] [GMT-05:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-05:30")>  _
    GMT0530
    
    '''<summary>
    '''Timezone [displayed] [GMT-05:00]  Eastern US.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-05:00_Eastern_US")>  _
    GMT0500_Eastern_US
    
    '''<summary>
    '''Timezone [displayed] [GMT-05:00]  Eastern Canada.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-05:00_Eastern_Canada")>  _
    GMT0500_Eastern_Canada
    
    '''<summary>
    '''Timezone [displayed] [GMT-05:00]  Bogota Lima.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-05:00_Bogota_Lima")>  _
    GMT0500_Bogota_Lima
    
    '''<summary>
    '''Timezone [displayed] [GMT-04:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-04:30")>  _
    GMT0430
    
    '''<summary>
    '''Timezone [displayed] [GMT-04:00]  Atlantic Canada.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-04:00_Atlantic_Canada")>  _
    GMT0400_Atlantic_Canada
    
    '''<summary>
    '''Timezone [displayed] [GMT-04:00]  Caracas La Paz.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-04:00_Caracas_La_Paz")>  _
    GMT0400_Caracas_La_Paz
    
    '''<summary>
    '''Timezone [displayed] [GMT-03:30]  Newfoundland.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-03:30_Newfoundland")>  _
    GMT0330_Newfoundland
    
    '''<summary>
    '''Timezone [displayed] [GMT-03:00]  Buenos Aires.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-03:00_Buenos_Aires")>  _
    GMT0300_Buenos_Aires
    
    '''<summary>
    '''Timezone [displayed] [GMT-02:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-02:30")>  _
    GMT0230
    
    '''<summary>
    '''Timezone [displayed] [GMT-02:00]  Mid Atlantic.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-02:00_Mid_Atlantic")>  _
    GMT0200_Mid_Atlantic
    
    '''<summary>
    '''Timezone [displayed] [GMT-01:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-01:30")>  _
    GMT0130
    
    '''<summary>
    '''Timezone [displayed] [GMT-01:00]  Azores.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-01:00_Azores")>  _
    GMT0100_Azores
    
    '''<summary>
    '''Timezone [displayed] [GMT-00:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT-00:30")>  _
    GMT0030
    
    '''<summary>
    '''Timezone [displayed] [GMT+00:00]  London.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+00:00_London")>  _
    GMT0000_London
    
    '''<summary>
    '''Timezone [displayed] [GMT+00:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+00:30")>  _
    GMT00301
    
    '''<summary>
    '''Timezone [displayed] [GMT+01:00]  Western Europe.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+01:00_Western_Europe")>  _
    GMT0100_Western_Europe
    
    '''<summary>
    '''Timezone [displayed] [GMT+01:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+01:30")>  _
    GMT01301
    
    '''<summary>
    '''Timezone [displayed] [GMT+02:00]  Eastern Europe.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+02:00_Eastern_Europe")>  _
    GMT0200_Eastern_Europe
    
    '''<summary>
    '''Timezone [displayed] [GMT+02:00]  Egypt Israel.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+02:00_Egypt_Israel")>  _
    GMT0200_Egypt_Israel
    
    '''<summary>
    '''Timezone [displayed] [GMT+02:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+02:30")>  _
    GMT02301
    
    '''<summary>
    '''Timezone [displayed] [GMT+03:00]  Russia Iraq.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+03:00_Russia_Iraq")>  _
    GMT0300_Russia_Iraq
    
    '''<summary>
    '''Timezone [displayed] [GMT+03:30]  Iran.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+03:30_Iran")>  _
    GMT0330_Iran
    
    '''<summary>
    '''Timezone [displayed] [GMT+04:00]  Arabian.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+04:00_Arabian")>  _
    GMT0400_Arabian
    
    '''<summary>
    '''Timezone [displayed] [GMT+04:30]  Afghanistan.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+04:30_Afghanistan")>  _
    GMT0430_Afghanistan
    
    '''<summary>
    '''Timezone [displayed] [GMT+05:00]  Pakistan.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+05:00_Pakistan")>  _
    GMT0500_Pakistan
    
    '''<summary>
    '''Timezone [displayed] [GMT+05:30]  India.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+05:30_India")>  _
    GMT0530_India
    
    '''<summary>
    '''Timezone [displayed] [GMT+06:00]  Bangladesh.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+06:00_Bangladesh")>  _
    GMT0600_Bangladesh
    
    '''<summary>
    '''Timezone [displayed] [GMT+06:30]  Burma.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+06:30_Burma")>  _
    GMT0630_Burma
    
    '''<summary>
    '''Timezone [displayed] [GMT+07:00]  Bangkok Jakarta.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+07:00_Bangkok_Jakarta")>  _
    GMT0700_Bangkok_Jakarta
    
    '''<summary>
    '''Timezone [displayed] [GMT+07:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+07:30")>  _
    GMT07301
    
    '''<summary>
    '''Timezone [displayed] [GMT+08:00]  Australia (WT).
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+08:00_Australia_(WT)")>  _
    GMT0800_Australia_WT
    
    '''<summary>
    '''Timezone [displayed] [GMT+08:00]  Hong Kong.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+08:00_Hong_Kong")>  _
    GMT0800_Hong_Kong
    
    '''<summary>
    '''Timezone [displayed] [GMT+08:00]  Beijing.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+08:00_Beijing")>  _
    GMT0800_Beijing
    
    '''<summary>
    '''Timezone [displayed] [GMT+08:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+08:30")>  _
    GMT0830
    
    '''<summary>
    '''Timezone [displayed] [GMT+09:00]  Japan Korea.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+09:00_Japan_Korea")>  _
    GMT0900_Japan_Korea
    
    '''<summary>
    '''Timezone [displayed] [GMT+09:30]  Australia (CT).
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+09:30_Australia_(CT)")>  _
    GMT0930_Australia_CT
    
    '''<summary>
    '''Timezone [displayed] [GMT+10:00]  Australia (ET).
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+10:00_Australia_(ET)")>  _
    GMT1000_Australia_ET
    
    '''<summary>
    '''Timezone [displayed] [GMT+10:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+10:30")>  _
    GMT10301
    
    '''<summary>
    '''Timezone [displayed] [GMT+11:00]  Central Pacific.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+11:00_Central_Pacific")>  _
    GMT1100_Central_Pacific
    
    '''<summary>
    '''Timezone [displayed] [GMT+11:30].
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+11:30")>  _
    GMT11301
    
    '''<summary>
    '''Timezone [displayed] [GMT+12:00]  New Zealand Fiji.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+12:00_New_Zealand_Fiji")>  _
    GMT1200_New_Zealand_Fiji
    
    '''<summary>
    '''Timezone [displayed] [GMT+13:00]  Tonga.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+13:00_Tonga")>  _
    GMT1300_Tonga
    
    '''<summary>
    '''Timezone [displayed] [GMT+14:00]  Western Samoa.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+14:00_Western_Samoa")>  _
    GMT1400_Western_Samoa
    
    '''<summary>
    '''Timezone [displayed] [GMT+02:00]  Israel.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+02:00_Israel")>  _
    GMT0200_Israel
    
    '''<summary>
    '''Timezone [displayed] [GMT+03:00]  Russia.
    '''</summary>
    <System.Xml.Serialization.XmlEnumAttribute("GMT+03:00_Russia")>  _
    GMT0300_Russia
End Enum

''' <summary>
''' Serialized by member name, since no member carries XmlEnumAttribute; the four names are the only
''' strings XmlSerializer will accept for this type when reading a response. Values run from 0 to 3
''' in declaration order, so OnSpecificDayOfMonth is what an unset field holds.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum TimezoneRuleFormat
    
    ''' <summary>
    ''' Value 0 and therefore the default; a rule built without choosing a format goes out as this
    ''' one.
    ''' </summary>
    OnSpecificDayOfMonth
    
    ''' <summary>
    ''' Value 1. The name alone is the wire text, so any spelling change here must match the service
    ''' schema exactly.
    ''' </summary>
    OnLastWeekdayOfMonth
    
    ''' <summary>
    ''' Value 2; its position, not its name, decides the integer seen by any code that casts the
    ''' enum to Integer.
    ''' </summary>
    OnFirstWeekdayOnOrAfterDay
    
    ''' <summary>
    ''' Value 3, the highest. Under Option Strict Off an Integer such as 4 converts to this type
    ''' without complaint, but XmlSerializer refuses to write a value that matches no member.
    ''' </summary>
    OnLastWeekdayOnOrBeforeDay
End Enum

''' <summary>
''' One value set, 0 to 9 in declaration order, mixes protocol-style names, the levels Low through
''' Very_High, and Disabled. Numeric comparison orders the levels Low &lt; Normal &lt; High &lt;
''' Very_High (5 to 8) but gives no meaningful ranking between those and the other members. Only the
''' 802.1p member needs XmlEnumAttribute; every other member is written by its own name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum TrafficPriority
    
    ''' <summary>
    ''' Value 0, so it is the default for an unset TrafficPriority; it is written as the literal
    ''' name.
    ''' </summary>
    SVP
    
    ''' <summary>
    ''' The wire text 802.1p starts with a digit and contains a dot, so the member gets a legal
    ''' identifier and the attribute restores the real string. Code comparing against serialized
    ''' text must use "802.1p", not "Item8021p".
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("802.1p")>  _
    Item8021p
    
    ''' <summary>
    ''' Value 2; only the first letter is a capital, and the serializer matches that case exactly
    ''' when reading.
    ''' </summary>
    Diffserv
    
    ''' <summary>
    ''' Value 3; the serialized text is all capitals, exactly as declared.
    ''' </summary>
    TOS
    
    ''' <summary>
    ''' Value 4, placed between the protocol-style names and Low, so numerically it sits below every
    ''' level.
    ''' </summary>
    Disabled
    
    ''' <summary>
    ''' Value 5, the bottom of the four-step level range that ends at Very_High.
    ''' </summary>
    Low
    
    ''' <summary>
    ''' Value 6. For example, CType(TrafficPriority.Low + 1, TrafficPriority) is Normal, which holds
    ''' only because the levels are declared consecutively.
    ''' </summary>
    Normal
    
    ''' <summary>
    ''' Value 7; moving any member above this line would change its number but keep its serialized
    ''' text, High.
    ''' </summary>
    High
    
    ''' <summary>
    ''' Value 8; the underscore is part of the wire string, because no XmlEnumAttribute overrides
    ''' it.
    ''' </summary>
    Very_High
    
    ''' <summary>
    ''' Value 9, the last. It is declared after the levels but is not one of them, so a range check
    ''' of 5 to 8 excludes it.
    ''' </summary>
    IP_QOS
End Enum

''' <summary>
''' Serialized by member name with no attribute overrides. Commit is value 0, so a TransactionClose
''' that is never assigned goes out as Commit rather than Abort, and code that needs Abort has to
''' set it explicitly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum TransactionClose
    
    ''' <summary>
    ''' Value 0 and the default for this type.
    ''' </summary>
    Commit
    
    ''' <summary>
    ''' Value 1 and the only other member, so a test of equality against Commit covers both cases.
    ''' </summary>
    Abort
End Enum

''' <summary>
''' Two choices, serialized by name; Cookie, as value 0, is what an unset field of this type
''' carries.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum TunnelSecurity
    
    Cookie
    
    ''' <summary>
    ''' Value 1; written in capitals exactly as declared, and read back case-sensitively.
    ''' </summary>
    HMAC
End Enum

''' <summary>
''' Every delegate from here to the end has this same signature: a sender typed Object and an
''' AsyncCompletedEventArgs. That args type exposes Error, Cancelled and UserState but no result, so
''' a handler can tell only whether the update finished, failed or was cancelled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccessControllerAddressCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' A handler should test e.Error first; when it is not Nothing the call did not complete normally,
''' and no change on the service side can be assumed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccessControllerPortsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Calling e.RaiseExceptionIfNecessary() throws InvalidOperationException when Cancelled is True,
''' or a TargetInvocationException wrapping Error when Error is set. One line can therefore turn
''' either outcome into an exception.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccessControllerSSLv2LoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' e.UserState returns the object supplied when the call was started. With several calls of the
''' same kind outstanding at once, it is the only way a handler of this type can tell which one
''' finished.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccessControllerSecretCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Because sender is typed Object and Option Strict Off is set, a handler may call members on it
''' through late binding without a cast; a misspelled member then fails only at run time.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccessControllerSecureLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Delegates are multicast: AddHandler can attach several methods, which run in the order attached,
''' and an exception thrown by one stops the later ones from running.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccessControllerStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Sharing a signature does not make these types interchangeable. One method can still be attached
''' through AddressOf to events of several of these types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccountProfileAccessControlStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' VB relaxed delegate conversion lets a method with no parameters be attached through AddressOf to
''' a handler of this type. This helps when only the fact of completion matters, but such a method
''' cannot see Error.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccountProfileBandwidthLevelAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The args carry no data, so a handler that needs the value it just sent must get it through
''' UserState or keep it elsewhere.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccountProfileBooleanAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' If the call is made through SoapHttpClientProtocol, a fault returned by the server reaches the
''' handler as a SoapException in e.Error. Its Detail node holds any service-specific fault content.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccountProfileCustomAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The args give no echo of the number that was written, so the handler cannot confirm the stored
''' value from them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccountProfileIntAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccountProfileNameCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccountProfileStringAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAccountProfileTerminationActionAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Raising an event of this type with Nothing as sender is legal, so handlers that cast sender need
''' to allow for it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateActionIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateActiveDirectoryGroupAccessControlledRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateActiveDirectoryGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateActiveDirectoryGroupNameCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateActiveDirectoryGroupNonAccessControlledRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateActiveDirectoryGroupPushBackPriorityCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateActiveDirectorySettingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' A handler receives the args only after the call has ended; nothing in this signature supports
''' progress reports while the update is running.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAdminAccountCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAdminAuthenticationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAdsPresentationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAllMACLockoutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAuthorizeNetPaymentServiceCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Checking that e.Error Is Nothing is not enough to confirm success, because a cancelled
''' completion can also carry no Error; test Cancelled as well.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateAutomationHTTPServerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateBSSIDAllocationMethodCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateBridgeSpanningTreeProtocolCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateCDPStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateCLIAuthenticationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateCLIInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateCRLInCACompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' A handler that updates a user interface must account for the thread it runs on, which is chosen
''' by whatever raises the event, not by this declaration.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateCertificateUsageCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateClientStationSecurityAllowAnyIPCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateClientStationSecurityCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateClientStationSecurityHttpProxyCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateClientStationSecuritySmtpProxyCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Exceptions thrown inside a handler are not stored in e.Error; they propagate to the code that
''' invoked the delegate.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateControlledAPAuthenticationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateControlledAPClientDataTunnelCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateControlledAPFileAuthenticationListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Handlers run synchronously with the code that raises them, so a slow handler delays whatever
''' that code does next.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateControlledAPLimitCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateControlledAPLocalAuthenticationListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Invoking a variable of this type that holds Nothing throws NullReferenceException. RaiseEvent
''' checks for that itself, but a direct Invoke call does not.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateControlledAPProvisioningCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateControlledAPRADIUSAuthenticationListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateCoordinatedModeConfigRevisionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateCountryCodeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateDHCPRelayCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Because the delegate is a Sub, no value flows back to the raiser. A Function with matching
''' parameters can still be attached through relaxed conversion, and its result is discarded.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateDHCPRelayInternetPortExtensionStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateDHCPRelayRequestListenCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateDHCPServerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UserState is typed Object. Under Option Strict Off, assigning it to a typed variable converts
''' implicitly and throws InvalidCastException at run time if the stored object is of another type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateDHCPServerDiscoveryStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateDNSLogoutSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateDNSServersCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateDWDSGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateDWDSProvisioningGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateDeviceDiscoveryPriorityCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' RemoveHandler with the same AddressOf target detaches a handler. A handler left attached keeps
''' its target object reachable for as long as the event source lives.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateEthernetDHCPClientIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateEthernetDiscoveryProtocolCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateEthernetIPAssignationModeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Shared methods work as targets too; AddressOf on a Shared Sub gives a handler with no instance
''' to keep alive.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateEthernetNATCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateEthernetStaticAddrCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' A two-parameter Sub lambda matches this type, and its parameter types can be inferred from the
''' delegate when it is attached.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateFirewallModeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateFtpServerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateGRECompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The UpdateGRE and UpdateGREName handler types differ by one word yet have identical signatures.
''' Attaching a method to the wrong one compiles and runs, so only the name catches the mix-up.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateGRENameCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateIGMPProxyCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateIPAddressAllocationModeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateIPQosProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateIPQosProfileNameCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateIPSECAuthenticationModeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateIPSECPeerInfoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' All handlers in one invocation list receive the same args instance. A handler that changes the
''' object held in UserState therefore affects every handler that runs after it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateIPSECPolicyCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateIPSECSecurityInfoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateIPSECVLANMappingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateIperfServerStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateL2TPServerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateLEDsOperatingModeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The handler types from here to the end all concern LLDP settings and follow the same
''' Update-plus-setting naming pattern, which makes searching by name the way to find where each is
''' used.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateLLDPAgent802dot3StateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateLLDPAgentBasicTLVsStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateLLDPAgentManagementIPAddressCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateLLDPAgentPortDescriptionStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateLLDPAgentRxStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateLLDPAgentSystemCapabilitiesStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateLLDPAgentSystemDescriptionStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateLLDPAgentSystemNameStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateLLDPAgentTxStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the last of these completion types. Like the rest it is a Sub, so a handler cannot
''' report anything back through the delegate itself.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateLLDPDynamicNameRefreshTimeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
