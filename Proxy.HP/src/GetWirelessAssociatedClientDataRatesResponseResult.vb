Imports System.Xml.Serialization

'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class GetWirelessAssociatedClientDataRatesResponseResult

    ''' <summary>
    ''' This type has the same members, order and XML element names as
    ''' ControlledNetworkGetWirelessAssociatedClientDataRatesResponseResult. The two share no
    ''' base type, so one cannot stand in for the other. Code that handles both has to copy the
    ''' values member by member. Each public property maps to the XML element of its own name.
    ''' Renaming one changes what the serializer reads unless an XmlElementAttribute keeps the
    ''' old name.
    ''' </summary>
    Private stationMACAddrField As String

    ''' <summary>
    ''' Counters are UInteger with no Specified companion, so an absent element cannot be told
    ''' apart from a count of zero. A reply value below 0 or above 4,294,967,295 makes
    ''' deserialization throw InvalidOperationException.
    ''' </summary>
    Private packetsRx1MbpsField As UInteger

    ''' <summary>
    ''' XmlSerializer uses only the public properties, so these private field names never appear in
    ''' the XML. Formatters that honor SerializableAttribute, however, store private fields by name,
    ''' and data saved that way no longer loads after a field is renamed.
    ''' </summary>
    Private packetsRx2MbpsField As UInteger

    ''' <summary>
    ''' The wire name "packetsRx5-5Mbps" contains a hyphen, which a VB identifier cannot, so the
    ''' property maps to it through XmlElementAttribute. If that attribute is removed, this
    ''' counter silently reads as 0.
    ''' </summary>
    Private packetsRx55MbpsField As UInteger

    ''' <summary>
    ''' From here the declared order is 11, then 6, 9, 12, 18, 24, 36, 48 and 54 Mbps, which is not
    ''' ascending. Sort by rate, not by declaration order, when showing the counts in rate order.
    ''' </summary>
    Private packetsRx11MbpsField As UInteger

    Private packetsRx6MbpsField As UInteger

    Private packetsRx9MbpsField As UInteger

    Private packetsRx12MbpsField As UInteger

    Private packetsRx18MbpsField As UInteger

    Private packetsRx24MbpsField As UInteger

    Private packetsRx36MbpsField As UInteger

    Private packetsRx48MbpsField As UInteger

    ''' <summary>
    ''' This is the last of the twelve receive rate counters. At their limits they add up to
    ''' 51,539,607,540, about twelve times the UInteger maximum, so only a ULong or wider total can
    ''' hold every possible sum.
    ''' </summary>
    Private packetsRx54MbpsField As UInteger

    ''' <summary>
    ''' MCS indexes 0 to 15 are sixteen separate properties. Any loop or total over them must
    ''' name each property.
    ''' </summary>
    Private packetsRxMCS0Field As UInteger

    ''' <summary>
    ''' The serializer matches element names by exact, case-sensitive text in the namespace set on
    ''' the type. An element spelled packetsrxmcs1, or placed in another namespace, is treated as
    ''' unknown, and this counter stays at 0.
    ''' </summary>
    Private packetsRxMCS1Field As UInteger

    Private packetsRxMCS2Field As UInteger

    Private packetsRxMCS3Field As UInteger

    Private packetsRxMCS4Field As UInteger

    Private packetsRxMCS5Field As UInteger

    Private packetsRxMCS6Field As UInteger

    Private packetsRxMCS7Field As UInteger

    Private packetsRxMCS8Field As UInteger

    Private packetsRxMCS9Field As UInteger

    Private packetsRxMCS10Field As UInteger

    Private packetsRxMCS11Field As UInteger

    Private packetsRxMCS12Field As UInteger

    Private packetsRxMCS13Field As UInteger

    Private packetsRxMCS14Field As UInteger

    ''' <summary>
    ''' The sixteen receive MCS counters end here. At most they sum to 68,719,476,720, and the full
    ''' receive set of 28 to 120,259,084,260, both inside the ULong range.
    ''' </summary>
    Private packetsRxMCS15Field As UInteger

    ''' <summary>
    ''' The transmit set mirrors the receive set above, member for member.
    ''' </summary>
    Private packetsTx1MbpsField As UInteger

    ''' <summary>
    ''' Receive and transmit counts are kept apart, with 28 properties each. The class offers no
    ''' combined figure, so a caller wanting both directions at 2 Mbps adds them itself. For
    ''' example, 1,000 received and 400 sent gives 1,400.
    ''' </summary>
    Private packetsTx2MbpsField As UInteger

    ''' <summary>
    ''' Bound through XmlElementAttribute to "packetsTx5-5Mbps", the same way as the receive
    ''' counter.
    ''' </summary>
    Private packetsTx55MbpsField As UInteger

    Private packetsTx11MbpsField As UInteger

    Private packetsTx6MbpsField As UInteger

    Private packetsTx9MbpsField As UInteger

    Private packetsTx12MbpsField As UInteger

    Private packetsTx18MbpsField As UInteger

    Private packetsTx24MbpsField As UInteger

    Private packetsTx36MbpsField As UInteger

    Private packetsTx48MbpsField As UInteger

    ''' <summary>
    ''' The transmit rate counters end here. All 56 counters combined can reach at most 56 ×
    ''' 4,294,967,295 = 240,518,168,520.
    ''' </summary>
    Private packetsTx54MbpsField As UInteger

    ''' <summary>
    ''' Summing these UInteger counters with VB integer checks on throws OverflowException past
    ''' 4,294,967,295. For example, 4,000,000,000 + 500,000,000 fails unless the terms are
    ''' converted to ULong first.
    ''' </summary>
    Private packetsTxMCS0Field As UInteger

    Private packetsTxMCS1Field As UInteger

    Private packetsTxMCS2Field As UInteger

    Private packetsTxMCS3Field As UInteger

    Private packetsTxMCS4Field As UInteger

    Private packetsTxMCS5Field As UInteger

    Private packetsTxMCS6Field As UInteger

    Private packetsTxMCS7Field As UInteger

    Private packetsTxMCS8Field As UInteger

    ''' <summary>
    ''' A difference between two readings, later minus earlier, throws OverflowException as UInteger
    ''' when integer checks are on and the later value is smaller, for example 100 − 250. With
    ''' checks off it wraps to 4,294,967,146. Working in Long gives −150 instead.
    ''' </summary>
    Private packetsTxMCS9Field As UInteger

    Private packetsTxMCS10Field As UInteger

    Private packetsTxMCS11Field As UInteger

    Private packetsTxMCS12Field As UInteger

    Private packetsTxMCS13Field As UInteger

    Private packetsTxMCS14Field As UInteger

    ''' <summary>
    ''' With no constructor declared, the compiler provides the public parameterless one that
    ''' XmlSerializer relies on. Declaring only a constructor with parameters would leave the
    ''' serializer unable to create this type.
    ''' </summary>
    Private packetsTxMCS15Field As UInteger

    '''<remarks/>
    <XmlElementAttribute(IsNullable:=True)> _
    Public Property stationMACAddr() As String
        Get
            ' Marked IsNullable, so Nothing is written as an xsi:nil element, and a nil
            ' element reads back as Nothing.
            Return Me.stationMACAddrField
        End Get
        Set(value As String)
            ' Any string is stored as given, with no check that it is a valid address. An empty
            ' string is written as an empty element, not as nil, and reads back as an empty string
            ' rather than Nothing.
            Me.stationMACAddrField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRx1Mbps() As UInteger
        Get
            ' The property has no Specified companion, ShouldSerialize method or
            ' DefaultValueAttribute, so the serializer writes the element every time. A count of 0
            ' is sent as an element containing 0.
            Return Me.packetsRx1MbpsField
        End Get
        Set(value As UInteger)
            ' Deserialization fills the property through this setter. If the setter were removed,
            ' XmlSerializer would ignore the property, and the count would read 0 whatever the
            ' reply held.
            Me.packetsRx1MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRx2Mbps() As UInteger
        Get
            Return Me.packetsRx2MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsRx2MbpsField = value
        End Set
    End Property

    '''<remarks/>
    <XmlElementAttribute("packetsRx5-5Mbps")> _
    Public Property packetsRx55Mbps() As UInteger
        Get
            ' The hyphenated name exists only in the XML. Code, reflection and binding use
            ' packetsRx55Mbps, while a query against the raw reply document must ask for
            ' packetsRx5-5Mbps.
            Return Me.packetsRx55MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsRx55MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRx11Mbps() As UInteger
        Get
            Return Me.packetsRx11MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsRx11MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRx6Mbps() As UInteger
        Get
            Return Me.packetsRx6MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsRx6MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRx9Mbps() As UInteger
        Get
            Return Me.packetsRx9MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsRx9MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRx12Mbps() As UInteger
        Get
            Return Me.packetsRx12MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsRx12MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRx18Mbps() As UInteger
        Get
            Return Me.packetsRx18MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsRx18MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRx24Mbps() As UInteger
        Get
            Return Me.packetsRx24MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsRx24MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRx36Mbps() As UInteger
        Get
            Return Me.packetsRx36MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsRx36MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRx48Mbps() As UInteger
        Get
            Return Me.packetsRx48MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsRx48MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRx54Mbps() As UInteger
        Get
            ' When copying to or from the sibling result type, each pair of properties has the
            ' same type. An assignment such as target.packetsRx54Mbps = source.packetsRx54Mbps
            ' therefore needs no conversion. A member left out of the copy silently stays 0 on the
            ' target.
            Return Me.packetsRx54MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsRx54MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS0() As UInteger
        Get
            ' Because the class is marked DebuggerStepThroughAttribute, the debugger steps over
            ' this accessor rather than into it. Watch the property or its field to see its value.
            Return Me.packetsRxMCS0Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS0Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS1() As UInteger
        Get
            Return Me.packetsRxMCS1Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS1Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS2() As UInteger
        Get
            Return Me.packetsRxMCS2Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS2Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS3() As UInteger
        Get
            Return Me.packetsRxMCS3Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS3Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS4() As UInteger
        Get
            Return Me.packetsRxMCS4Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS4Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS5() As UInteger
        Get
            Return Me.packetsRxMCS5Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS5Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS6() As UInteger
        Get
            Return Me.packetsRxMCS6Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS6Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS7() As UInteger
        Get
            Return Me.packetsRxMCS7Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS7Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS8() As UInteger
        Get
            Return Me.packetsRxMCS8Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS8Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS9() As UInteger
        Get
            Return Me.packetsRxMCS9Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS9Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS10() As UInteger
        Get
            Return Me.packetsRxMCS10Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS10Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS11() As UInteger
        Get
            Return Me.packetsRxMCS11Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS11Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS12() As UInteger
        Get
            Return Me.packetsRxMCS12Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS12Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS13() As UInteger
        Get
            Return Me.packetsRxMCS13Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS13Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS14() As UInteger
        Get
            Return Me.packetsRxMCS14Field
        End Get
        Set(value As UInteger)
            Me.packetsRxMCS14Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsRxMCS15() As UInteger
        Get
            Return Me.packetsRxMCS15Field
        End Get
        Set(value As UInteger)
            ' XmlSerializer builds a fresh instance for every document it reads, and the setters
            ' keep no previous value. A caller that wants the change since the last poll must keep
            ' the older object itself.
            Me.packetsRxMCS15Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTx1Mbps() As UInteger
        Get
            Return Me.packetsTx1MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsTx1MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTx2Mbps() As UInteger
        Get
            Return Me.packetsTx2MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsTx2MbpsField = value
        End Set
    End Property

    '''<remarks/>
    <XmlElementAttribute("packetsTx5-5Mbps")> _
    Public Property packetsTx55Mbps() As UInteger
        Get
            ' A value set here is written under packetsTx5-5Mbps. No element named packetsTx55Mbps
            ' appears in the output.
            Return Me.packetsTx55MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsTx55MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTx11Mbps() As UInteger
        Get
            Return Me.packetsTx11MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsTx11MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTx6Mbps() As UInteger
        Get
            Return Me.packetsTx6MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsTx6MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTx9Mbps() As UInteger
        Get
            Return Me.packetsTx9MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsTx9MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTx12Mbps() As UInteger
        Get
            Return Me.packetsTx12MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsTx12MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTx18Mbps() As UInteger
        Get
            Return Me.packetsTx18MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsTx18MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTx24Mbps() As UInteger
        Get
            Return Me.packetsTx24MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsTx24MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTx36Mbps() As UInteger
        Get
            Return Me.packetsTx36MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsTx36MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTx48Mbps() As UInteger
        Get
            Return Me.packetsTx48MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsTx48MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTx54Mbps() As UInteger
        Get
            ' Equals and GetHashCode are not overridden, so two instances holding identical counts
            ' are unequal by Equals. Comparing readings means checking all 57 properties one by
            ' one.
            Return Me.packetsTx54MbpsField
        End Get
        Set(value As UInteger)
            Me.packetsTx54MbpsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS0() As UInteger
        Get
            Return Me.packetsTxMCS0Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS0Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS1() As UInteger
        Get
            Return Me.packetsTxMCS1Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS1Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS2() As UInteger
        Get
            Return Me.packetsTxMCS2Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS2Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS3() As UInteger
        Get
            Return Me.packetsTxMCS3Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS3Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS4() As UInteger
        Get
            Return Me.packetsTxMCS4Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS4Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS5() As UInteger
        Get
            Return Me.packetsTxMCS5Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS5Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS6() As UInteger
        Get
            Return Me.packetsTxMCS6Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS6Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS7() As UInteger
        Get
            Return Me.packetsTxMCS7Field
        End Get
        Set(value As UInteger)
            ' In VB, / on two UInteger values yields a Double, so 300 / 1,200 gives 0.25. The \
            ' operator truncates the same division to 0. A total used as the divisor should be
            ' built in ULong so that it cannot overflow.
            Me.packetsTxMCS7Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS8() As UInteger
        Get
            Return Me.packetsTxMCS8Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS8Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS9() As UInteger
        Get
            Return Me.packetsTxMCS9Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS9Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS10() As UInteger
        Get
            Return Me.packetsTxMCS10Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS10Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS11() As UInteger
        Get
            Return Me.packetsTxMCS11Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS11Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS12() As UInteger
        Get
            Return Me.packetsTxMCS12Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS12Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS13() As UInteger
        Get
            Return Me.packetsTxMCS13Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS13Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS14() As UInteger
        Get
            Return Me.packetsTxMCS14Field
        End Get
        Set(value As UInteger)
            Me.packetsTxMCS14Field = value
        End Set
    End Property

    '''<remarks/>
    Public Property packetsTxMCS15() As UInteger
        Get
            Return Me.packetsTxMCS15Field
        End Get
        Set(value As UInteger)
            ' Any new element in the reply needs a new public read-write property, named exactly
            ' like the element or carrying XmlElementAttribute with that name. Without one, its
            ' value is dropped during reading.
            Me.packetsTxMCS15Field = value
        End Set
    End Property
End Class
