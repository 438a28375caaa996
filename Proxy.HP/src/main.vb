' Declares the record shapes a SOAP client gets back from a management service: each class holds
' one result entry, and its public properties map by name onto child elements in the XML namespace
' set on the class. An XmlSerializer creates each instance through the implicit parameterless
' constructor, then calls a property setter for each element whose name matches; writing XML calls
' the getters instead. No state is shared between classes or instances, calls need no particular
' order, and no setter checks or converts its value. String members marked nullable can carry an
' explicit nil element, while numeric and Boolean members keep their type's default when their
' element is absent.
Option Strict Off
Option Explicit On

Imports System.Web.Services.Protocols

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetMACLockoutListResponseResult

    ''' <summary>
    ''' Backing store for macAddress. It starts as Nothing and stays Nothing when the response has
    ''' no macAddress element, so callers must allow for Nothing as well as text.
    ''' </summary>
    Private macAddressField As String

    ''' <summary>
    ''' IsNullable makes the serializer write Nothing as an element flagged xsi:nil="true" instead
    ''' of leaving it out, and read such an element back as Nothing. An empty element without the
    ''' flag reads as an empty string, so Nothing and "" mean different things on the wire.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property macAddress() As String
        Get
            ' The class is marked DebuggerStepThrough, so stepping in the debugger passes over
            ' this getter and the other accessors instead of entering them.
            Return Me.macAddressField
        End Get
        Set
            ' Stores the text exactly as received. No check is made on the MAC address format, so
            ' a malformed value reaches callers unchanged.
            Me.macAddressField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetTeamMemberListResponseResult

    ''' <summary>
    ''' Starts as Nothing and stays Nothing if the response lists a team member without this
    ''' element. The name field that follows can be filled while this one is not.
    ''' </summary>
    Private macAddressField As String

    Private nameField As String

    ''' <summary>
    ''' The serializer binds the property name, not the field name, to the XML element. Renaming
    ''' macAddress would stop it from matching the service's element, and it would read as Nothing
    ''' after every call.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property macAddress() As String
        Get
            Return Me.macAddressField
        End Get
        Set
            Me.macAddressField = value
        End Set
    End Property

    ''' <summary>
    ''' XML names are case-sensitive, so this binds only to an element spelled name in lower case;
    ''' an element named Name would be skipped and this would stay Nothing.
    ''' </summary>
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetNetworkProfileListResponseResult

    ''' <summary>
    ''' This is the record's only state. A new instance holds Nothing here until a setter or the
    ''' serializer fills it.
    ''' </summary>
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetWebServerMIMETypeListResponseResult

    ''' <summary>
    ''' Holds the extension text exactly as sent; nothing here adds or strips a leading dot or
    ''' changes its case.
    ''' </summary>
    Private extensionField As String

    ''' <summary>
    ''' Paired with extensionField in the same record. The two are filled independently, so either
    ''' can be Nothing while the other has text.
    ''' </summary>
    Private mimeTypeField As String

    ''' <summary>
    ''' Unlike the two string members above, its property has no IsNullable attribute, so it is
    ''' never written as an xsi:nil element.
    ''' </summary>
    Private textBasedField As EnabledDisabled

    Private hardCodedField As EnabledDisabled

    ''' <summary>
    ''' The square brackets make the identifier exactly the element name extension; they are not
    ''' part of the name, so the serializer still matches the element extension.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [extension]() As String
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property

    ''' <summary>
    ''' Filled independently of extension. The serializer does not check that the text looks like a
    ''' type/subtype pair.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property mimeType() As String
        Get
            Return Me.mimeTypeField
        End Get
        Set
            Me.mimeTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' textBased and hardCoded share the type EnabledDisabled. A value meant for one can be
    ''' assigned to the other with no compiler complaint, so check the property name when copying
    ''' values.
    ''' </summary>
    Public Property textBased() As EnabledDisabled
        Get
            Return Me.textBasedField
        End Get
        Set
            Me.textBasedField = value
        End Set
    End Property

    ''' <summary>
    ''' Read and written like textBased, through its own field. Neither property looks at the other,
    ''' so any combination of the two values can be stored.
    ''' </summary>
    Public Property hardCoded() As EnabledDisabled
        Get
            Return Me.hardCodedField
        End Get
        Set
            Me.hardCodedField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetStationProfilesListResponseResult

    ''' <summary>
    ''' Name of the station profile as text; Nothing if the service sends the element as nil or
    ''' leaves it out.
    ''' </summary>
    Private stationProfileField As String

    ''' <summary>
    ''' Holds the profile's status beside its name. Its property has no IsNullable attribute, unlike
    ''' stationProfile.
    ''' </summary>
    Private profileStatusField As ProfileStatus

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property stationProfile() As String
        Get
            Return Me.stationProfileField
        End Get
        Set
            Me.stationProfileField = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this never touches stationProfile, so a record can have a status without a profile
    ''' name.
    ''' </summary>
    Public Property profileStatus() As ProfileStatus
        Get
            Return Me.profileStatusField
        End Get
        Set
            Me.profileStatusField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetStationProfileIPQosProfilesResponseResult

    ''' <summary>
    ''' Only member of the record. The same property name ipQosProfileName recurs in other result
    ''' classes, but each is a separate type and cannot be assigned to another.
    ''' </summary>
    Private ipQosProfileNameField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipQosProfileName() As String
        Get
            ' Returns whatever text was last stored, or Nothing if nothing was stored.
            Return Me.ipQosProfileNameField
        End Get
        Set
            Me.ipQosProfileNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class Get8021xCertificatesNamesResponseResult

    ''' <summary>
    ''' One certificate name per instance, kept as the raw element text. Nothing is trimmed or
    ''' validated.
    ''' </summary>
    Private certificateNameField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property certificateName() As String
        Get
            Return Me.certificateNameField
        End Get
        Set
            Me.certificateNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetCertificateUsageResponseResult

    ''' <summary>
    ''' A single text value. Nothing here splits it into separate services, so any list packed into
    ''' this text must be parsed by the caller.
    ''' </summary>
    Private certServicesField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property certServices() As String
        Get
            Return Me.certServicesField
        End Get
        Set
            Me.certServicesField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetCertificatesIDsResponseResult

    ''' <summary>
    ''' The certificate identifier is kept as a string, not a number, so leading zeros or non-digit
    ''' characters survive a round trip unchanged.
    ''' </summary>
    Private certIDField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property certID() As String
        Get
            Return Me.certIDField
        End Get
        Set
            Me.certIDField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetRadioProfileResponseResult

    ''' <summary>
    ''' Holds a RestrictedChannel value. Its property has no IsNullable attribute, unlike the string
    ''' members of the other classes here.
    ''' </summary>
    Private restrictedChannelField As RestrictedChannel

    ''' <summary>
    ''' The element name restrictedChannel comes from this property name. Renaming it would break
    ''' binding with the service's XML.
    ''' </summary>
    Public Property restrictedChannel() As RestrictedChannel
        Get
            Return Me.restrictedChannelField
        End Get
        Set
            Me.restrictedChannelField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetRadioRestrictedChannelsResponseResult

    ''' <summary>
    ''' Same shape as GetRadioProfileResponseResult, but a separate class, so an instance of one
    ''' cannot be assigned to the other; copy restrictedChannel across instead.
    ''' </summary>
    Private restrictedChannelField As RestrictedChannel

    Public Property restrictedChannel() As RestrictedChannel
        Get
            Return Me.restrictedChannelField
        End Get
        Set
            Me.restrictedChannelField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetMACListResponseResult

    ''' <summary>
    ''' Address part of a MAC filter entry, stored as text with no format check.
    ''' </summary>
    Private macFilterAddressField As String

    ''' <summary>
    ''' Mask paired with macFilterAddress. Each is nullable on its own, so an entry can arrive with
    ''' an address and a nil mask, or the reverse.
    ''' </summary>
    Private macFilterMaskField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property macFilterAddress() As String
        Get
            Return Me.macFilterAddressField
        End Get
        Set
            Me.macFilterAddressField = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the mask text as given. No masking is applied to macFilterAddress in this class; the
    ''' two values are only held side by side.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property macFilterMask() As String
        Get
            Return Me.macFilterMaskField
        End Get
        Set
            Me.macFilterMaskField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetMACListListResponseResult

    ''' <summary>
    ''' One MAC list name per instance; Nothing when the element is nil or absent.
    ''' </summary>
    Private macListNameField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property macListName() As String
        Get
            Return Me.macListNameField
        End Get
        Set
            Me.macListNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetDiscoveredSCDevicesResponseResult

    ''' <summary>
    ''' Serial number kept as text, so its form is never checked or normalised.
    ''' </summary>
    Private serialNumberField As String

    ''' <summary>
    ''' Stored separately from serialNumber. Nothing here requires the two to differ or to be
    ''' present together.
    ''' </summary>
    Private uniqueIDField As String

    ''' <summary>
    ''' IP address stored as text. It is not parsed, so both IPv4 and other notations pass through
    ''' as sent.
    ''' </summary>
    Private ipAddressField As String

    ''' <summary>
    ''' A Boolean cannot hold Nothing, so a response with no isManager element leaves False here,
    ''' which looks the same as an explicit false from the service.
    ''' </summary>
    Private isManagerField As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serialNumber() As String
        Get
            Return Me.serialNumberField
        End Get
        Set
            Me.serialNumberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property uniqueID() As String
        Get
            Return Me.uniqueIDField
        End Get
        Set
            Me.uniqueIDField = value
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
    ''' When reading, the serializer accepts true, false, 1 or 0 for this element. Any other text
    ''' makes the whole deserialization fail, not just this property.
    ''' </summary>
    Public Property isManager() As Boolean
        Get
            Return Me.isManagerField
        End Get
        Set
            Me.isManagerField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetWebContentFilesResponseResult

    ''' <summary>
    ''' The backing field starts in lower case, but only the property name FileName matters to the
    ''' serializer.
    ''' </summary>
    Private fileNameField As String

    Private fileSizeField As String

    ''' <summary>
    ''' The property name begins with a capital F, so the element must be spelled FileName exactly;
    ''' an element named fileName would not bind.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FileName() As String
        Get
            Return Me.fileNameField
        End Get
        Set
            Me.fileNameField = value
        End Set
    End Property

    ''' <summary>
    ''' The size is kept as text and never parsed. Callers that need a number must convert it
    ''' themselves and handle text that is not numeric.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FileSize() As String
        Get
            Return Me.fileSizeField
        End Get
        Set
            Me.fileSizeField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetSwitchPortMACFilterListResponseResult

    ''' <summary>
    ''' Same single-name shape as GetMACListListResponseResult, but a separate type, so values must
    ''' be copied across member by member.
    ''' </summary>
    Private macListNameField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property macListName() As String
        Get
            Return Me.macListNameField
        End Get
        Set
            Me.macListNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetSflowControllerStatsResponseResult

    ''' <summary>
    ''' Starts at 0, so a response without the element looks the same as one that reports zero
    ''' packets.
    ''' </summary>
    Private totalPacketsReceivedField As UInteger

    ''' <summary>
    ''' UInteger maps to the XML type unsignedInt, so values from 0 to 4294967295 fit. A value such
    ''' as 4294967296, or any negative number in the response, makes deserialization fail.
    ''' </summary>
    Public Property TotalPacketsReceived() As UInteger
        Get
            Return Me.totalPacketsReceivedField
        End Get
        Set
            Me.totalPacketsReceivedField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetDeviceDiscoveryInterfaceListResponseResult

    ''' <summary>
    ''' Holds a PortId value; its property has no IsNullable attribute, unlike the string members.
    ''' </summary>
    Private interfaceField As PortId

    ''' <summary>
    ''' Interface is a reserved word in Visual Basic, so the brackets are needed to declare this
    ''' property. The serializer still matches the element named interface.
    ''' </summary>
    Public Property [interface]() As PortId
        Get
            Return Me.interfaceField
        End Get
        Set
            Me.interfaceField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetVirtualSCIPQosProfilesResponseResult

    ''' <summary>
    ''' Same member as in GetIPQosProfileListResponseResult and
    ''' GetStationProfileIPQosProfilesResponseResult, but each class is its own type.
    ''' </summary>
    Private ipQosProfileNameField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipQosProfileName() As String
        Get
            Return Me.ipQosProfileNameField
        End Get
        Set
            Me.ipQosProfileNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetNetworkAssignationListResponseResult

    ''' <summary>
    ''' Network definition kept as one text value; any structure inside it is not parsed here.
    ''' </summary>
    Private networkDefField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property networkDef() As String
        Get
            Return Me.networkDefField
        End Get
        Set
            Me.networkDefField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetL3MobilitySubnetListResponseResult

    ''' <summary>
    ''' Subnet kept as text. Its notation is not checked, so whatever the service sends is stored as
    ''' it stands.
    ''' </summary>
    Private l3SubnetField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property l3Subnet() As String
        Get
            Return Me.l3SubnetField
        End Get
        Set
            Me.l3SubnetField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetRadioDisabledChannelListResponseResult

    ''' <summary>
    ''' Integer maps to the XML type int. A missing element leaves 0 here, so a channel numbered 0
    ''' cannot be told apart from no channel.
    ''' </summary>
    Private channelField As Integer

    ''' <summary>
    ''' Negative numbers fit this type and are accepted without complaint. Text that is not a whole
    ''' number makes deserialization fail.
    ''' </summary>
    Public Property channel() As Integer
        Get
            Return Me.channelField
        End Get
        Set
            Me.channelField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetProvisioningServiceIPAddressResponseResult

    ''' <summary>
    ''' IP address text, stored as given; Nothing when the element is nil or absent.
    ''' </summary>
    Private ipAddressField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipAddress() As String
        Get
            Return Me.ipAddressField
        End Get
        Set
            Me.ipAddressField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetProvisioningServiceDNSNameResponseResult

    ''' <summary>
    ''' DNS name kept as text, with no case change and no check of its form.
    ''' </summary>
    Private dnsNameField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property dnsName() As String
        Get
            Return Me.dnsNameField
        End Get
        Set
            Me.dnsNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetProvisioningInterfaceConnectivityModeListResponseResult

    ''' <summary>
    ''' Holds a ConnectivityMode value. Its property has no IsNullable attribute, unlike the string
    ''' members here.
    ''' </summary>
    Private connectivityModeField As ConnectivityMode

    Public Property connectivityMode() As ConnectivityMode
        Get
            Return Me.connectivityModeField
        End Get
        Set
            Me.connectivityModeField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetLocalMeshIPQoSProfileListResponseResult

    ''' <summary>
    ''' One profile name per instance; Nothing when the element is nil or absent.
    ''' </summary>
    Private profileNameField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property profileName() As String
        Get
            Return Me.profileNameField
        End Get
        Set
            Me.profileNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetDiscoveredAPStatusResponseResult

    ''' <summary>
    ''' Each of the thirteen members in this record is a string, so every value, whether numeric,
    ''' address or flag, arrives as text and is never converted.
    ''' </summary>
    Private serialNumberField As String

    ''' <summary>
    ''' MAC address of the discovered device, separate from hookMACAddressField below. The two are
    ''' filled independently.
    ''' </summary>
    Private macAddressField As String

    ''' <summary>
    ''' Product name text as sent; no lookup or normalising happens here.
    ''' </summary>
    Private productNameField As String

    ''' <summary>
    ''' Each revision field is plain text, so revisions are compared as strings unless callers parse
    ''' them.
    ''' </summary>
    Private bootRevisionField As String

    Private hardwareRevisionField As String

    Private firmwareRevisionField As String

    ''' <summary>
    ''' Interface name text. Nothing here ties it to any port type.
    ''' </summary>
    Private localInterfaceField As String

    ''' <summary>
    ''' Discovery type kept as text rather than a typed value, so any value the service sends is
    ''' accepted.
    ''' </summary>
    Private discoveryTypeField As String

    ''' <summary>
    ''' Separate from macAddressField, and may be Nothing while the device's own MAC is set.
    ''' </summary>
    Private hookMACAddressField As String

    Private ipAddressField As String

    ''' <summary>
    ''' Netmask text stored beside ipAddressField. Nothing checks that the two form a valid pair.
    ''' </summary>
    Private ipNetmaskField As String

    ''' <summary>
    ''' Independent of ipAddressField; either can be present while the other is Nothing.
    ''' </summary>
    Private hookIPAddressField As String

    ''' <summary>
    ''' Kept as text, not as a Boolean, so any value the service sends passes through without a
    ''' conversion error. Compare it as a string, and allow for Nothing.
    ''' </summary>
    Private isAuthorizedField As String

    ''' <summary>
    ''' Every property in this class carries IsNullable, so each can be sent as an xsi:nil element
    ''' and read back as Nothing on its own.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serialNumber() As String
        Get
            Return Me.serialNumberField
        End Get
        Set
            Me.serialNumberField = value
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
    Public Property productName() As String
        Get
            Return Me.productNameField
        End Get
        Set
            Me.productNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property bootRevision() As String
        Get
            Return Me.bootRevisionField
        End Get
        Set
            Me.bootRevisionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property hardwareRevision() As String
        Get
            Return Me.hardwareRevisionField
        End Get
        Set
            Me.hardwareRevisionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property firmwareRevision() As String
        Get
            Return Me.firmwareRevisionField
        End Get
        Set
            Me.firmwareRevisionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property localInterface() As String
        Get
            Return Me.localInterfaceField
        End Get
        Set
            Me.localInterfaceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property discoveryType() As String
        Get
            Return Me.discoveryTypeField
        End Get
        Set
            Me.discoveryTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property hookMACAddress() As String
        Get
            Return Me.hookMACAddressField
        End Get
        Set
            Me.hookMACAddressField = value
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
    Public Property ipNetmask() As String
        Get
            Return Me.ipNetmaskField
        End Get
        Set
            Me.ipNetmaskField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property hookIPAddress() As String
        Get
            Return Me.hookIPAddressField
        End Get
        Set
            Me.hookIPAddressField = value
        End Set
    End Property

    ''' <summary>
    ''' Reading this yields the raw text, for example "true", or Nothing; it is never turned into
    ''' True or False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property isAuthorized() As String
        Get
            Return Me.isAuthorizedField
        End Get
        Set
            Me.isAuthorizedField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetConfiguredAPListResponseResult

    ''' <summary>
    ''' One AP MAC address per instance, stored as text with no format check.
    ''' </summary>
    Private apMACAddressField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property apMACAddress() As String
        Get
            Return Me.apMACAddressField
        End Get
        Set
            Me.apMACAddressField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetFilteredAPListResponseResult

    ''' <summary>
    ''' Same shape as ControlledNetworkGetConfiguredAPListResponseResult, but the two are distinct
    ''' types, so values must be copied across member by member.
    ''' </summary>
    Private apMACAddressField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property apMACAddress() As String
        Get
            Return Me.apMACAddressField
        End Get
        Set
            Me.apMACAddressField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetVirtualSCBindingListResponseResult

    ''' <summary>
    ''' One profile name per instance; Nothing when the element is nil or absent.
    ''' </summary>
    Private vscProfileNameField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property vscProfileName() As String
        Get
            Return Me.vscProfileNameField
        End Get
        Set
            Me.vscProfileNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class ControlledNetworkGetGroupListResponseResult

    ''' <summary>
    ''' Group name text; the property name grpName is the element name that must match the response.
    ''' </summary>
    Private grpNameField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property grpName() As String
        Get
            Return Me.grpNameField
        End Get
        Set
            Me.grpNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetVirtualSCListResponseResult

    ''' <summary>
    ''' The identifier vscName is used as it stands, and is also the element name the serializer
    ''' matches.
    ''' </summary>
    Private vscNameField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property vscName() As String
        Get
            Return Me.vscNameField
        End Get
        Set
            Me.vscNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetIPQosProfileListResponseResult

    ''' <summary>
    ''' One profile name per instance; Nothing when the element is nil or absent.
    ''' </summary>
    Private ipQosProfileNameField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipQosProfileName() As String
        Get
            Return Me.ipQosProfileNameField
        End Get
        Set
            Me.ipQosProfileNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetDHCPServerDiscoveryAddressResponseResult

    ''' <summary>
    ''' Address kept as text; Nothing when the element is nil or absent.
    ''' </summary>
    Private ipAddressField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipAddress() As String
        Get
            Return Me.ipAddressField
        End Get
        Set
            Me.ipAddressField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetDHCPFixedLeasesResponseResult

    ''' <summary>
    ''' The field name starts with a lower-case m, but the property MACAddress sets the element
    ''' name, which is matched case-sensitively.
    ''' </summary>
    Private mACAddressField As String

    ''' <summary>
    ''' IP address of the fixed lease, stored separately from the MAC address. Nothing links or
    ''' checks the pair.
    ''' </summary>
    Private iPAddressField As String

    ''' <summary>
    ''' Stored as text, so any identifier format passes through unchanged.
    ''' </summary>
    Private uIDField As String

    ''' <summary>
    ''' Binds only to an element spelled MACAddress; a macAddress element, as used by other classes
    ''' here, would not match.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MACAddress() As String
        Get
            Return Me.mACAddressField
        End Get
        Set
            Me.mACAddressField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IPAddress() As String
        Get
            Return Me.iPAddressField
        End Get
        Set
            Me.iPAddressField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UID() As String
        Get
            Return Me.uIDField
        End Get
        Set
            Me.uIDField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 Serializable()>  _
Partial Public Class GetRADIUSServerClientStatisticsResponseResult

    ''' <summary>
    ''' The only string member of this record; every counter that follows is an unsigned integer.
    ''' </summary>
    Private ipAddressField As String

    ''' <summary>
    ''' Each counter starts at 0, so an absent element and a real count of zero look the same after
    ''' reading.
    ''' </summary>
    Private accessRequestField As UInteger

    Private dupAccessRequestsField As UInteger

    Private accessAcceptsField As UInteger

    Private accessRejectsField As UInteger

    ''' <summary>
    ''' The property below sets the element name, spelled exactly as written; changing its spelling
    ''' would stop it from binding and leave this counter at 0.
    ''' </summary>
    Private accessChanllengesField As UInteger

    Private malformedAccessRequestsField As UInteger

    Private badAuthenticatorsField As UInteger

    Private packetsDroppedField As UInteger

    Private unknownTypesField As UInteger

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
    ''' UInteger allows counts from 0 to 4294967295. A larger number, or a negative one, in the
    ''' response makes the whole read fail, not just this property.
    ''' </summary>
    Public Property accessRequest() As UInteger
        Get
            Return Me.accessRequestField
        End Get
        Set
            Me.accessRequestField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of accessRequest. Nothing checks that duplicates stay within the total,
    ''' so any pair of values is kept.
    ''' </summary>
    Public Property dupAccessRequests() As UInteger
        Get
            Return Me.dupAccessRequestsField
        End Get
        Set
            Me.dupAccessRequestsField = value
        End Set
    End Property

    ''' <summary>
    ''' Accepts, rejects and challenges are held separately. Nothing here checks that their sum
    ''' matches accessRequest.
    ''' </summary>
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

    ''' <summary>
    ''' Like the other counters, the setter stores the value without range checks beyond what
    ''' UInteger itself allows.
    ''' </summary>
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

    Public Property packetsDropped() As UInteger
        Get
            Return Me.packetsDroppedField
        End Get
        Set
            Me.packetsDroppedField = value
        End Set
    End Property

    ''' <summary>
    ''' Last counter in the record. The serializer fills each counter only from its own element, so
    ''' a missing one stays at 0 while the rest are set.
    ''' </summary>
    Public Property unknownTypes() As UInteger
        Get
            Return Me.unknownTypesField
        End Get
        Set
            Me.unknownTypesField = value
        End Set
    End Property
End Class
