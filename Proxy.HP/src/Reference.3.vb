' Defines plain data holders for the result records that a SOAP management API returns, one class
' per kind of result. Each class keeps its values in private backing fields and exposes them
' through public read/write properties that hold no logic, so whatever is assigned is exactly what
' is read back. XmlSerializer creates each object with the implicit parameterless constructor and
' fills it by assigning properties from the matching response elements; it writes them out the
' same way. The class attributes set the XML namespace. The property attributes decide how a
' Nothing string appears in the XML.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The XmlType namespace puts this type in the service's XML namespace, and elements are matched
''' against that exact string when a response is read, so editing it stops any of these values from
''' binding. Serializable lets runtime formatters copy the private fields directly, which makes
''' field names part of that format. DebuggerStepThrough makes the debugger skip the one-line
''' accessors, and DesignerCategory("code") keeps the designer from treating the class as a
''' component.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetAuthenticatedUsersResponseResult
    Inherits Object
    
    ''' <summary>
    ''' Reference fields start as Nothing and value-type fields start at zero, so a fresh instance
    ''' shows no data until the serializer or a caller assigns it.
    ''' </summary>
    Private userNameField As String
    
    ''' <summary>
    ''' An address kept as text exactly as received; nothing here parses it or checks its form.
    ''' </summary>
    Private ipAddressField As String
    
    ''' <summary>
    ''' The duration stays a string, so the class never interprets its units or format, and any
    ''' arithmetic needs the caller to parse it first.
    ''' </summary>
    Private sessionDurationField As String
    
    ''' <summary>
    ''' Like sessionDuration, idleTime is raw text, and the two are not related or checked against
    ''' each other here.
    ''' </summary>
    Private idleTimeField As String
    
    Private ssidField As String
    
    Private groupNameField As String
    
    Private calledStationIdField As String
    
    ''' <summary>
    ''' Enum-typed value. XmlSerializer maps the element text to an enum member by name, and text
    ''' that matches no member makes deserialization throw for the whole response, not just this
    ''' field.
    ''' </summary>
    Private radioPhyTypeField As RadioPhyType
    
    Private downstreamVLANIdField As String
    
    ''' <summary>
    ''' ULong counters hold 0 to 18446744073709551615. A negative number in the XML fails conversion
    ''' rather than wrapping, and an absent element reads as 0.
    ''' </summary>
    Private bytesSentField As ULong
    
    ''' <summary>
    ''' This is independent of bytesSent; the class keeps no total and never sums the two
    ''' directions.
    ''' </summary>
    Private bytesReceivedField As ULong
    
    ''' <summary>
    ''' The dropped counts are separate fields, and nothing here subtracts them from the sent or
    ''' received totals. For 1000 bytes sent with 20 dropped, the object simply holds 1000 and 20,
    ''' and any combining is the caller's job.
    ''' </summary>
    Private droppedBytesSentField As ULong
    
    Private droppedBytesReceivedField As ULong
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property userName() As String
        Get
            ' XmlSerializer uses the property name, userName, as the element name because no
            ' ElementName is given, so renaming the property changes the expected element and the
            ' value would silently stay Nothing.
            Return Me.userNameField
        End Get
        Set
            ' Any value is accepted, including Nothing. Because IsNullable is true, Nothing is
            ' written as an empty element marked xsi:nil="true" rather than being left out.
            Me.userNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipAddress() As String
        Get
            Return Me.ipAddressField
        End Get
        Set
            Me.ipAddressField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property sessionDuration() As String
        Get
            Return Me.sessionDurationField
        End Get
        Set
            Me.sessionDurationField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property idleTime() As String
        Get
            Return Me.idleTimeField
        End Get
        Set
            Me.idleTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ssid() As String
        Get
            Return Me.ssidField
        End Get
        Set
            Me.ssidField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property groupName() As String
        Get
            Return Me.groupNameField
        End Get
        Set
            Me.groupNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property calledStationId() As String
        Get
            Return Me.calledStationIdField
        End Get
        Set
            Me.calledStationIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property radioPhyType() As RadioPhyType
        Get
            ' This is a value type with no IsNullable setting, so it is always written. If the
            ' element is missing on read, the field keeps enum value zero, which cannot be told
            ' apart from a value that was actually sent.
            Return Me.radioPhyTypeField
        End Get
        Set
            Me.radioPhyTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property downstreamVLANId() As String
        Get
            Return Me.downstreamVLANIdField
        End Get
        Set
            Me.downstreamVLANIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property bytesSent() As ULong
        Get
            Return Me.bytesSentField
        End Get
        Set
            ' The setter has no range or consistency check beyond what the ULong type allows.
            Me.bytesSentField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property bytesReceived() As ULong
        Get
            Return Me.bytesReceivedField
        End Get
        Set
            Me.bytesReceivedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property droppedBytesSent() As ULong
        Get
            Return Me.droppedBytesSentField
        End Get
        Set
            Me.droppedBytesSentField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property droppedBytesReceived() As ULong
        Get
            Return Me.droppedBytesReceivedField
        End Get
        Set
            Me.droppedBytesReceivedField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetWirelessAssociatedClientResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This record describes one wireless client. Strings are nullable elements; the enums and
    ''' Integer readings are always-present value types.
    ''' </summary>
    Private clientMACAddrField As String
    
    Private ipAddressField As String
    
    Private hostNameField As String
    
    ''' <summary>
    ''' The VLAN identifier is text, not a number, so "10" and "010" count as different values.
    ''' </summary>
    Private vlanIdField As String
    
    Private ssidField As String
    
    ''' <summary>
    ''' Enum field; unknown element text fails the whole deserialization, and a missing element
    ''' leaves enum value zero.
    ''' </summary>
    Private authorizedField As AuthorizedState
    
    ''' <summary>
    ''' This is kept separate from authorized; the class does not tie one state to the other.
    ''' </summary>
    Private authenticationField As AuthenticationState
    
    ''' <summary>
    ''' A time kept as an unparsed string; nothing here sorts or compares it as a date.
    ''' </summary>
    Private associationTimeField As String
    
    ''' <summary>
    ''' Signal, noise and snr are signed 32-bit integers, so negative readings fit. Each is stored
    ''' on its own, so setting one never updates the others.
    ''' </summary>
    Private signalField As Integer
    
    Private noiseField As Integer
    
    ''' <summary>
    ''' snr is filled only from its own element, never calculated from signal and noise, so a
    ''' response without it reads as 0 even when the other two are set.
    ''' </summary>
    Private snrField As Integer
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property clientMACAddr() As String
        Get
            ' Returns the MAC text exactly as stored. Equality checks on it are plain string
            ' comparisons, so they are sensitive to case and separators unless the caller
            ' normalizes both sides.
            Return Me.clientMACAddrField
        End Get
        Set
            Me.clientMACAddrField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipAddress() As String
        Get
            Return Me.ipAddressField
        End Get
        Set
            Me.ipAddressField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property hostName() As String
        Get
            Return Me.hostNameField
        End Get
        Set
            Me.hostNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property vlanId() As String
        Get
            Return Me.vlanIdField
        End Get
        Set
            Me.vlanIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ssid() As String
        Get
            Return Me.ssidField
        End Get
        Set
            Me.ssidField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property authorized() As AuthorizedState
        Get
            ' No IsNullable here, because an enum is a value type and cannot carry xsi:nil in this
            ' mapping.
            Return Me.authorizedField
        End Get
        Set
            Me.authorizedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property authentication() As AuthenticationState
        Get
            Return Me.authenticationField
        End Get
        Set
            Me.authenticationField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property associationTime() As String
        Get
            Return Me.associationTimeField
        End Get
        Set
            Me.associationTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property signal() As Integer
        Get
            ' The getter returns the stored number with no unit conversion or scaling.
            Return Me.signalField
        End Get
        Set
            Me.signalField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property noise() As Integer
        Get
            Return Me.noiseField
        End Get
        Set
            Me.noiseField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property snr() As Integer
        Get
            Return Me.snrField
        End Get
        Set
            Me.snrField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetManagementInterfaceAuthorizedAccessResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This is a single-value result. A missing element and an xsi:nil element both read back as
    ''' Nothing, while an empty element &lt;interfaceName/&gt; reads as an empty string, so callers
    ''' can tell those cases apart.
    ''' </summary>
    Private interfaceNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property interfaceName() As String
        Get
            Return Me.interfaceNameField
        End Get
        Set
            ' Assigning an empty string writes an empty element; assigning Nothing writes a
            ' nil-marked one.
            Me.interfaceNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetManagementInterfaceAddressRestrictionResponseResult
    Inherits Object
    
    Private ipAddressField As String
    
    Private ipMaskField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipAddress() As String
        Get
            Return Me.ipAddressField
        End Get
        Set
            Me.ipAddressField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetRADIUSAuthenticationRealmResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This holds one realm name as received; nullable, so Nothing round-trips as a nil element.
    ''' </summary>
    Private realmNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property realmName() As String
        Get
            Return Me.realmNameField
        End Get
        Set
            Me.realmNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetLocalConfigDNATServerListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' A single server entry kept as text; any host or address inside it is not resolved or checked
    ''' here.
    ''' </summary>
    Private dnatServerField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property dnatServer() As String
        Get
            Return Me.dnatServerField
        End Get
        Set
            Me.dnatServerField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetLocalConfigMACAddressAccessListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' The MAC address is kept in whatever text form arrived, so duplicates that differ only in
    ''' case or separator are not detected by this class.
    ''' </summary>
    Private macAddressField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property macAddress() As String
        Get
            Return Me.macAddressField
        End Get
        Set
            Me.macAddressField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetLocalConfigAccessListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' position is an Integer with no nullable flag, so it is always serialized. An entry missing
    ''' the element reads back as 0, which is indistinguishable from a real position 0.
    ''' </summary>
    Private positionField As Integer
    
    ''' <summary>
    ''' The list text sits beside position and is not parsed or split here.
    ''' </summary>
    Private accessListField As String
    
    '''<remarks/>
    Public Property position() As Integer
        Get
            Return Me.positionField
        End Get
        Set
            ' Any Integer is accepted, including negatives, because nothing checks the range.
            Me.positionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property accessList() As String
        Get
            Return Me.accessListField
        End Get
        Set
            Me.accessListField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This holds one name per instance. The class keeps no collection of its own, so several names
    ''' arrive as several instances.
    ''' </summary>
    Private vscNameField As String
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This mirrors the virtual SC name holder but is a separate XML type, so instances of one do
    ''' not deserialize as the other.
    ''' </summary>
    Private profileNameField As String
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This has the same shape as the non-access-controlled vscName holder. XmlSerializer still
    ''' treats the two classes as distinct types in this namespace.
    ''' </summary>
    Private vscNameField As String
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' profileName is a single nullable string, kept as is with no lookup against any known
    ''' profile.
    ''' </summary>
    Private profileNameField As String
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetActiveDirectoryGroupListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This holds one group name. Order among several results depends on the order of the response
    ''' elements, not on anything in this class.
    ''' </summary>
    Private groupNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property groupName() As String
        Get
            Return Me.groupNameField
        End Get
        Set
            Me.groupNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetActiveDirectoryGroupResponseResult
    Inherits Object
    
    ''' <summary>
    ''' The effective attribute is a single opaque string that this class neither splits nor
    ''' decodes.
    ''' </summary>
    Private effectiveAttributeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property effectiveAttribute() As String
        Get
            Return Me.effectiveAttributeField
        End Get
        Set
            Me.effectiveAttributeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetActiveDirectoryGroupPriorityListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This has the same single-field shape as the group list holder; any priority order comes only
    ''' from the sequence of instances, since no rank field exists.
    ''' </summary>
    Private groupNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property groupName() As String
        Get
            Return Me.groupNameField
        End Get
        Set
            Me.groupNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetSubscriptionPlanListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' One plan name per instance; a Nothing value writes a nil element instead of dropping the
    ''' entry.
    ''' </summary>
    Private planNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property planName() As String
        Get
            Return Me.planNameField
        End Get
        Set
            Me.planNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetUserAccountStatusResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This account status record mixes nullable strings with Boolean and Integer value types that
    ''' are always written.
    ''' </summary>
    Private usernameField As String
    
    ''' <summary>
    ''' Boolean flags default to False, so a flag missing from the XML reads the same as an explicit
    ''' false. XmlSerializer accepts true, false, 1 or 0 as input.
    ''' </summary>
    Private isAccountExpiredField As Boolean
    
    ''' <summary>
    ''' The property and element name is used exactly as spelled; it must match the response element
    ''' character for character or the flag stays False.
    ''' </summary>
    Private isOnlineTimeExaustedField As Boolean
    
    ''' <summary>
    ''' This flag is stored on its own; the class does not work it out from firstLogin or any other
    ''' field.
    ''' </summary>
    Private isTimeSinceFirstLoginExpiredField As Boolean
    
    ''' <summary>
    ''' A snapshot of the flag at response time. The object never re-evaluates it, so the value can
    ''' go stale while the instance is held.
    ''' </summary>
    Private isTimeCurrentlyOutsideValidPeriodOfDayField As Boolean
    
    ''' <summary>
    ''' This flag and isValidityPeriodEnded are separate fields, and nothing prevents both from
    ''' being True at once.
    ''' </summary>
    Private isValidityPeriodNotBegunField As Boolean
    
    Private isValidityPeriodEndedField As Boolean
    
    ''' <summary>
    ''' The first login time is raw text, so comparing it with expiration needs parsing by the
    ''' caller.
    ''' </summary>
    Private firstLoginField As String
    
    ''' <summary>
    ''' Signed Integer, so a negative value is kept as sent; it is not clamped at zero and not
    ''' linked to isOnlineTimeExausted.
    ''' </summary>
    Private remainingOnlineTimeField As Integer
    
    ''' <summary>
    ''' This is independent of remainingOnlineTime; the two are never compared or combined here.
    ''' </summary>
    Private remainingSessionTimeField As Integer
    
    ''' <summary>
    ''' Expiration text is nullable, so Nothing and an empty string round-trip differently, as nil
    ''' versus an empty element.
    ''' </summary>
    Private expirationField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property username() As String
        Get
            Return Me.usernameField
        End Get
        Set
            Me.usernameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property isAccountExpired() As Boolean
        Get
            ' Each of the six flags is read on its own, and the class never combines them, so any
            ' overall verdict on the account has to be worked out by the caller.
            Return Me.isAccountExpiredField
        End Get
        Set
            Me.isAccountExpiredField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property isOnlineTimeExausted() As Boolean
        Get
            Return Me.isOnlineTimeExaustedField
        End Get
        Set
            Me.isOnlineTimeExaustedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property isTimeSinceFirstLoginExpired() As Boolean
        Get
            Return Me.isTimeSinceFirstLoginExpiredField
        End Get
        Set
            Me.isTimeSinceFirstLoginExpiredField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property isTimeCurrentlyOutsideValidPeriodOfDay() As Boolean
        Get
            Return Me.isTimeCurrentlyOutsideValidPeriodOfDayField
        End Get
        Set
            Me.isTimeCurrentlyOutsideValidPeriodOfDayField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property isValidityPeriodNotBegun() As Boolean
        Get
            Return Me.isValidityPeriodNotBegunField
        End Get
        Set
            Me.isValidityPeriodNotBegunField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property isValidityPeriodEnded() As Boolean
        Get
            Return Me.isValidityPeriodEndedField
        End Get
        Set
            Me.isValidityPeriodEndedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property firstLogin() As String
        Get
            Return Me.firstLoginField
        End Get
        Set
            Me.firstLoginField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property remainingOnlineTime() As Integer
        Get
            Return Me.remainingOnlineTimeField
        End Get
        Set
            Me.remainingOnlineTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property remainingSessionTime() As Integer
        Get
            Return Me.remainingSessionTimeField
        End Get
        Set
            Me.remainingSessionTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property expiration() As String
        Get
            Return Me.expirationField
        End Get
        Set
            Me.expirationField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetUserAccountNonAccessControlledVirtualSCRestrictionListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' One virtual SC name per instance, stored without checking that such a name exists.
    ''' </summary>
    Private vscNameField As String
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetUserAccountNonAccessControlledAccountProfileRestrictionListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This element is named accountProfileName, unlike the profileName used by the group holders,
    ''' so the two shapes are not interchangeable in XML.
    ''' </summary>
    Private accountProfileNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property accountProfileName() As String
        Get
            Return Me.accountProfileNameField
        End Get
        Set
            Me.accountProfileNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetUserAccountAccessControlledVirtualSCRestrictionListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This has the same shape as the user non-access-controlled vscName holder but is a distinct
    ''' XML type.
    ''' </summary>
    Private vscNameField As String
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetUserAccountAccessControlledAccountProfileRestrictionListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' A single nullable profile name; setting Nothing still writes an element, marked nil.
    ''' </summary>
    Private accountProfileNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property accountProfileName() As String
        Get
            Return Me.accountProfileNameField
        End Get
        Set
            Me.accountProfileNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetUserAccountListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This holds one username per instance; nothing here checks whether names are unique.
    ''' </summary>
    Private usernameField As String
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetUserAccountResponseResult
    Inherits Object
    
    ''' <summary>
    ''' effectiveAttribute is kept as one opaque string, the same as in the group record.
    ''' </summary>
    Private effectiveAttributeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property effectiveAttribute() As String
        Get
            Return Me.effectiveAttributeField
        End Get
        Set
            Me.effectiveAttributeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetAccountProfileCustomAttributeListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This describes one custom attribute entry. Name and value are nullable text, while the
    ''' state, vendor, type and format are value types that are always written.
    ''' </summary>
    Private attributeNameField As String
    
    ''' <summary>
    ''' Enum field; text that matches none of its members fails deserialization, and a missing
    ''' element leaves enum value zero.
    ''' </summary>
    Private vsaStateField As EnabledDisabled
    
    ''' <summary>
    ''' The vendor number is a signed Integer, so values above 2147483647 cannot be held, and an
    ''' absent element reads as 0.
    ''' </summary>
    Private vendorIdField As Integer
    
    ''' <summary>
    ''' Byte holds 0 to 255. An XML value such as 256 or -1 cannot convert, and deserialization of
    ''' the whole response fails.
    ''' </summary>
    Private attributeTypeField As Byte
    
    ''' <summary>
    ''' This format enum is stored apart from attributeValue; nothing checks that the value text
    ''' fits the chosen format.
    ''' </summary>
    Private attributeFormatField As RADIUSAttributeFormat
    
    ''' <summary>
    ''' The value stays as text whatever attributeFormat says, so something like "42" is not
    ''' converted to a number here.
    ''' </summary>
    Private attributeValueField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property attributeName() As String
        Get
            Return Me.attributeNameField
        End Get
        Set
            Me.attributeNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property vsaState() As EnabledDisabled
        Get
            Return Me.vsaStateField
        End Get
        Set
            Me.vsaStateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property vendorId() As Integer
        Get
            Return Me.vendorIdField
        End Get
        Set
            Me.vendorIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property attributeType() As Byte
        Get
            ' Returns the stored byte unchanged; the type keeps it within 0 to 255.
            Return Me.attributeTypeField
        End Get
        Set
            Me.attributeTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property attributeFormat() As RADIUSAttributeFormat
        Get
            Return Me.attributeFormatField
        End Get
        Set
            Me.attributeFormatField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property attributeValue() As String
        Get
            Return Me.attributeValueField
        End Get
        Set
            Me.attributeValueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetAccountProfileListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' One profile name per instance, nullable, with no further checks.
    ''' </summary>
    Private profileNameField As String
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetRADIUSServerClientAuthorizationListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' The address and netmask are independent strings, exactly as in the IP filter and address
    ''' restriction holders, but this pair uses the element name ipNetmask rather than ipMask.
    ''' </summary>
    Private ipAddressField As String
    
    ''' <summary>
    ''' Netmask text is stored verbatim; a mismatch with ipAddress is not detected.
    ''' </summary>
    Private ipNetmaskField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipAddress() As String
        Get
            Return Me.ipAddressField
        End Get
        Set
            Me.ipAddressField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipNetmask() As String
        Get
            Return Me.ipNetmaskField
        End Get
        Set
            Me.ipNetmaskField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetRADIUSProfileListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This holds a single name as received; nothing here checks that it refers to an existing
    ''' entry.
    ''' </summary>
    Private radiusNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property radiusName() As String
        Get
            Return Me.radiusNameField
        End Get
        Set
            Me.radiusNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetVirtualSCLocalUsersListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' One username per instance, with the same shape as the account list holder but a distinct XML
    ''' type.
    ''' </summary>
    Private usernameField As String
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetVirtualSCIngressMappingResponseResult
    Inherits Object
    
    ''' <summary>
    ''' The interface name is text and is not checked against any interface known to the program.
    ''' </summary>
    Private interfaceNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property interfaceName() As String
        Get
            Return Me.interfaceNameField
        End Get
        Set
            Me.interfaceNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetVirtualSCMACFiltersResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This element is named macAddr, unlike macAddress in the access list holder, so the two
    ''' classes bind to different element names.
    ''' </summary>
    Private macAddrField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property macAddr() As String
        Get
            Return Me.macAddrField
        End Get
        Set
            Me.macAddrField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetVirtualSCIPFiltersResponseResult
    Inherits Object
    
    ''' <summary>
    ''' The address is kept as text beside ipMask; the pair is not validated or reduced to a
    ''' network.
    ''' </summary>
    Private ipAddressField As String
    
    ''' <summary>
    ''' The mask is stored as received, with the same element name as the address restriction holder
    ''' but in a separate type.
    ''' </summary>
    Private ipMaskField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ipAddress() As String
        Get
            Return Me.ipAddressField
        End Get
        Set
            Me.ipAddressField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetEthernetAlternateIPResponseResult
    Inherits Object
    
    ''' <summary>
    ''' This holds one alternate address as raw text; there is no parsing, so both IPv4 and other
    ''' forms pass through unchanged.
    ''' </summary>
    Private ipAddressField As String
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Class GetGREListResponseResult
    Inherits Object
    
    ''' <summary>
    ''' One name per instance; this nullable string is the record's only element.
    ''' </summary>
    Private greNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property greName() As String
        Get
            Return Me.greNameField
        End Get
        Set
            Me.greNameField = value
        End Set
    End Property
End Class
