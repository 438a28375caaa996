' Defines the enumerations used as XML-serialized values in one SOAP namespace, plus the
' event-handler delegates raised when asynchronous service calls finish. XmlSerializer writes each
' enum member as its name, unless an XmlEnumAttribute supplies different text. That is how
' DayOfMonth's Item1 to Item31 travel as "1" to "31", since identifiers cannot start with a digit.
' Each delegate receives only the sender and an AsyncCompletedEventArgs. A handler can read Error,
' Cancelled and UserState, but no returned data. Option Strict and Option Explicit turn implicit
' narrowing conversions and undeclared variables into compile errors throughout.
Option Strict On
Option Explicit On



''' <summary>
''' Every member is written to XML by its own name. XmlEnumAttribute overrides that name where the
''' wire text holds characters a Visual Basic identifier cannot, such as parentheses, apostrophes or
''' periods. For example, VIRGIN_ISLANDS_BRITISH is sent as "VIRGIN_ISLANDS_(BRITISH)" and ST_HELENA
''' as "ST._HELENA". [DEFAULT] is bracketed because Default is a keyword. Reading back any text that
''' matches no member or override makes XmlSerializer throw. The integer values are implicit and
''' follow declaration order: [DEFAULT] is 0 and WORLD is 1. Inserting or reordering members
''' therefore changes the numbers without changing the XML text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.SerializableAttribute()>  _
Public Enum CountryCode
    
    '''<remarks/>
    [DEFAULT]
    
    '''<remarks/>
    WORLD
    
    '''<remarks/>
    AFGHANISTAN
    
    '''<remarks/>
    ALBANIA
    
    '''<remarks/>
    ANTARCTICA
    
    '''<remarks/>
    ALGERIA
    
    '''<remarks/>
    AMERICAN_SAMOA
    
    '''<remarks/>
    ANDORRA
    
    '''<remarks/>
    ANGOLA
    
    '''<remarks/>
    ANTIGUA_AND_BARBUDA
    
    '''<remarks/>
    AZERBAIJAN
    
    '''<remarks/>
    ARGENTINA
    
    '''<remarks/>
    AUSTRALIA
    
    '''<remarks/>
    AUSTRIA
    
    '''<remarks/>
    BAHAMAS
    
    '''<remarks/>
    BAHRAIN
    
    '''<remarks/>
    BANGLADESH
    
    '''<remarks/>
    ARMENIA
    
    '''<remarks/>
    BARBADOS
    
    '''<remarks/>
    BELGIUM
    
    '''<remarks/>
    BERMUDA
    
    '''<remarks/>
    BHUTAN
    
    '''<remarks/>
    BOLIVIA
    
    '''<remarks/>
    BOSNIA_AND_HERZEGOWINA
    
    '''<remarks/>
    BOTSWANA
    
    '''<remarks/>
    BOUVET_ISLAND
    
    '''<remarks/>
    BRAZIL
    
    '''<remarks/>
    BELIZE
    
    '''<remarks/>
    BRITISH_INDIAN_OCEAN_TERRITORY
    
    '''<remarks/>
    SOLOMON_ISLANDS
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("VIRGIN_ISLANDS_(BRITISH)")>  _
    VIRGIN_ISLANDS_BRITISH
    
    '''<remarks/>
    BRUNEI_DARUSSALAM
    
    '''<remarks/>
    BULGARIA
    
    '''<remarks/>
    MYANMAR
    
    '''<remarks/>
    BURUNDI
    
    '''<remarks/>
    BELARUS
    
    '''<remarks/>
    CAMBODIA
    
    '''<remarks/>
    CAMEROON
    
    '''<remarks/>
    CANADA
    
    '''<remarks/>
    CAPE_VERDE
    
    '''<remarks/>
    CAYMAN_ISLANDS
    
    '''<remarks/>
    CENTRAL_AFRICAN_REPUBLIC
    
    '''<remarks/>
    SRI_LANKA
    
    '''<remarks/>
    CHAD
    
    '''<remarks/>
    CHILE
    
    '''<remarks/>
    CHINA
    
    '''<remarks/>
    TAIWAN
    
    '''<remarks/>
    CHRISTMAS_ISLAND
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("COCOS_(KEELING)_ISLANDS")>  _
    COCOS_KEELING_ISLANDS
    
    '''<remarks/>
    COLOMBIA
    
    '''<remarks/>
    COMOROS
    
    '''<remarks/>
    MAYOTTE
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("People's_Republic_of_CONGO")>  _
    Peoples_Republic_of_CONGO
    
    '''<remarks/>
    Democratic_Republic_of_CONGO
    
    '''<remarks/>
    COOK_ISLANDS
    
    '''<remarks/>
    COSTA_RICA
    
    '''<remarks/>
    CROATIA
    
    '''<remarks/>
    CUBA
    
    '''<remarks/>
    CYPRUS
    
    '''<remarks/>
    CZECH_REPUBLIC
    
    '''<remarks/>
    BENIN
    
    '''<remarks/>
    DENMARK
    
    '''<remarks/>
    DOMINICA
    
    '''<remarks/>
    DOMINICAN_REPUBLIC
    
    '''<remarks/>
    ECUADOR
    
    '''<remarks/>
    EL_SALVADOR
    
    '''<remarks/>
    EQUATORIAL_GUINEA
    
    '''<remarks/>
    ETHIOPIA
    
    '''<remarks/>
    ERITREA
    
    '''<remarks/>
    ESTONIA
    
    '''<remarks/>
    FAROE_ISLANDS
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("FALKLAND_ISLANDS_(MALVINAS)")>  _
    FALKLAND_ISLANDS_MALVINAS
    
    '''<remarks/>
    SOUTH_GEORGIA_AND_THE_SOUTH_SANDWICH_ISLANDS
    
    '''<remarks/>
    FIJI
    
    '''<remarks/>
    FINLAND
    
    '''<remarks/>
    METROPOLITAN_FRANCE
    
    '''<remarks/>
    FRANCE
    
    '''<remarks/>
    FRENCH_GUIANA
    
    '''<remarks/>
    FRENCH_POLYNESIA
    
    '''<remarks/>
    FRENCH_SOUTHERN_TERRITORIES
    
    '''<remarks/>
    DJIBOUTI
    
    '''<remarks/>
    GABON
    
    '''<remarks/>
    GEORGIA
    
    '''<remarks/>
    GAMBIA
    
    '''<remarks/>
    PALESTINIAN_TERRITORY
    
    '''<remarks/>
    GERMANY
    
    '''<remarks/>
    GHANA
    
    '''<remarks/>
    GIBRALTAR
    
    '''<remarks/>
    KIRIBATI
    
    '''<remarks/>
    GREECE
    
    '''<remarks/>
    GREENLAND
    
    '''<remarks/>
    GRENADA
    
    '''<remarks/>
    GUADELOUPE
    
    '''<remarks/>
    GUAM
    
    '''<remarks/>
    GUATEMALA
    
    '''<remarks/>
    GUINEA
    
    '''<remarks/>
    GUYANA
    
    '''<remarks/>
    HAITI
    
    '''<remarks/>
    HEARD_AND_MC_DONALD_ISLANDS
    
    '''<remarks/>
    VATICAN
    
    '''<remarks/>
    HONDURAS
    
    '''<remarks/>
    HONG_KONG
    
    '''<remarks/>
    HUNGARY
    
    '''<remarks/>
    ICELAND
    
    '''<remarks/>
    INDIA
    
    '''<remarks/>
    INDONESIA
    
    '''<remarks/>
    IRAN
    
    '''<remarks/>
    IRAQ
    
    '''<remarks/>
    IRELAND
    
    '''<remarks/>
    ISRAEL
    
    '''<remarks/>
    ITALY
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("COTE_D'IVOIRE")>  _
    COTE_DIVOIRE
    
    '''<remarks/>
    JAMAICA
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("JAPAN_(J52)")>  _
    JAPAN_J52
    
    '''<remarks/>
    KAZAKHSTAN
    
    '''<remarks/>
    JORDAN
    
    '''<remarks/>
    KENYA
    
    '''<remarks/>
    NORTH_KOREA
    
    '''<remarks/>
    SOUTH_KOREA
    
    '''<remarks/>
    KUWAIT
    
    '''<remarks/>
    KYRGYZSTAN
    
    '''<remarks/>
    LAO
    
    '''<remarks/>
    LEBANON
    
    '''<remarks/>
    LESOTHO
    
    '''<remarks/>
    LATVIA
    
    '''<remarks/>
    LIBERIA
    
    '''<remarks/>
    LIBYA
    
    '''<remarks/>
    LIECHTENSTEIN
    
    '''<remarks/>
    LITHUANIA
    
    '''<remarks/>
    LUXEMBOURG
    
    '''<remarks/>
    MACAU
    
    '''<remarks/>
    MADAGASCAR
    
    '''<remarks/>
    MALAWI
    
    '''<remarks/>
    MALAYSIA
    
    '''<remarks/>
    MALDIVES
    
    '''<remarks/>
    MALI
    
    '''<remarks/>
    MALTA
    
    '''<remarks/>
    MARTINIQUE
    
    '''<remarks/>
    MAURITANIA
    
    '''<remarks/>
    MAURITIUS
    
    '''<remarks/>
    MEXICO
    
    '''<remarks/>
    MONACO
    
    '''<remarks/>
    MONGOLIA
    
    '''<remarks/>
    REPUBLIC_OF_MOLDOVA
    
    '''<remarks/>
    MONTSERRAT
    
    '''<remarks/>
    MOROCCO
    
    '''<remarks/>
    MOZAMBIQUE
    
    '''<remarks/>
    OMAN
    
    '''<remarks/>
    NAMIBIA
    
    '''<remarks/>
    NAURU
    
    '''<remarks/>
    NEPAL
    
    '''<remarks/>
    NETHERLANDS
    
    '''<remarks/>
    NETHERLANDS_ANTILLES
    
    '''<remarks/>
    ARUBA
    
    '''<remarks/>
    NEW_CALEDONIA
    
    '''<remarks/>
    VANUATU
    
    '''<remarks/>
    NEW_ZEALAND
    
    '''<remarks/>
    NICARAGUA
    
    '''<remarks/>
    NIGER
    
    '''<remarks/>
    NIGERIA
    
    '''<remarks/>
    NIUE
    
    '''<remarks/>
    NORFOLK_ISLAND
    
    '''<remarks/>
    NORWAY
    
    '''<remarks/>
    NORTHERN_MARIANA_ISLANDS
    
    '''<remarks/>
    UNITED_STATES_MINOR_OUTLYING_ISLANDS
    
    '''<remarks/>
    MICRONESIA
    
    '''<remarks/>
    MARSHALL_ISLANDS
    
    '''<remarks/>
    PALAU
    
    '''<remarks/>
    PAKISTAN
    
    '''<remarks/>
    PANAMA
    
    '''<remarks/>
    PAPUA_NEW_GUINEA
    
    '''<remarks/>
    PARAGUAY
    
    '''<remarks/>
    PERU
    
    '''<remarks/>
    PHILIPPINES
    
    '''<remarks/>
    PITCAIRN
    
    '''<remarks/>
    POLAND
    
    '''<remarks/>
    PORTUGAL
    
    '''<remarks/>
    GUINEA_BISSAU
    
    '''<remarks/>
    EAST_TIMOR
    
    '''<remarks/>
    PUERTO_RICO
    
    '''<remarks/>
    QATAR
    
    '''<remarks/>
    REUNION
    
    '''<remarks/>
    ROMANIA
    
    '''<remarks/>
    RUSSIAN_FEDERATION
    
    '''<remarks/>
    RWANDA
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("ST._HELENA")>  _
    ST_HELENA
    
    '''<remarks/>
    SAINT_KITTS_AND_NEVIS
    
    '''<remarks/>
    ANGUILLA
    
    '''<remarks/>
    SAINT_LUCIA
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("ST._PIERRE_AND_MIQUELON")>  _
    ST_PIERRE_AND_MIQUELON
    
    '''<remarks/>
    SAINT_VINCENT_AND_THE_GRENADINES
    
    '''<remarks/>
    SAN_MARINO
    
    '''<remarks/>
    SAO_TOME_AND_PRINCIPE
    
    '''<remarks/>
    SAUDI_ARABIA
    
    '''<remarks/>
    SENEGAL
    
    '''<remarks/>
    SEYCHELLES
    
    '''<remarks/>
    SIERRA_LEONE
    
    '''<remarks/>
    SINGAPORE
    
    '''<remarks/>
    SLOVAKIA
    
    '''<remarks/>
    VIET_NAM
    
    '''<remarks/>
    SLOVENIA
    
    '''<remarks/>
    SOMALIA
    
    '''<remarks/>
    SOUTH_AFRICA
    
    '''<remarks/>
    ZIMBABWE
    
    '''<remarks/>
    SPAIN
    
    '''<remarks/>
    WESTERN_SAHARA
    
    '''<remarks/>
    SUDAN
    
    '''<remarks/>
    SURINAME
    
    '''<remarks/>
    SVALBARD_AND_JAN_MAYEN_ISLANDS
    
    '''<remarks/>
    SWAZILAND
    
    '''<remarks/>
    SWEDEN
    
    '''<remarks/>
    SWITZERLAND
    
    '''<remarks/>
    SYRIA
    
    '''<remarks/>
    TAJIKISTAN
    
    '''<remarks/>
    THAILAND
    
    '''<remarks/>
    TOGO
    
    '''<remarks/>
    TOKELAU
    
    '''<remarks/>
    TONGA
    
    '''<remarks/>
    TRINIDAD_AND_TOBAGO
    
    '''<remarks/>
    UNITED_ARAB_EMIRATES
    
    '''<remarks/>
    TUNISIA
    
    '''<remarks/>
    TURKEY
    
    '''<remarks/>
    TURKMENISTAN
    
    '''<remarks/>
    TURKS_AND_CAICOS_ISLANDS
    
    '''<remarks/>
    TUVALU
    
    '''<remarks/>
    UGANDA
    
    '''<remarks/>
    UKRAINE
    
    '''<remarks/>
    MACEDONIA
    
    '''<remarks/>
    EGYPT
    
    '''<remarks/>
    UNITED_KINGDOM
    
    '''<remarks/>
    TANZANIA
    
    '''<remarks/>
    UNITED_STATES
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("VIRGIN_ISLANDS_(U.S.)")>  _
    VIRGIN_ISLANDS_US
    
    '''<remarks/>
    BURKINA_FASO
    
    '''<remarks/>
    URUGUAY
    
    '''<remarks/>
    UZBEKISTAN
    
    '''<remarks/>
    VENEZUELA
    
    '''<remarks/>
    WALLIS_AND_FUTUNA_ISLANDS
    
    '''<remarks/>
    SAMOA
    
    '''<remarks/>
    YEMEN
    
    '''<remarks/>
    YUGOSLAVIA
    
    '''<remarks/>
    ZAMBIA
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("JAPAN_(W52_AND_W53_AND_802_11J)")>  _
    JAPAN_W52_AND_W53_AND_802_11J
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("JAPAN_(W52_AND_W53_AND_J52_AND_802_11J)")>  _
    JAPAN_W52_AND_W53_AND_J52_AND_802_11J
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("JAPAN_(J52_AND_802_11J)")>  _
    JAPAN_J52_AND_802_11J
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("UNITED_KINGDOM_(5_8GHZ_LICENSED)")>  _
    UNITED_KINGDOM_5_8GHZ_LICENSED
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("JAPAN_(W52_AND_W53_AND_W56)")>  _
    JAPAN_W52_AND_W53_AND_W56
    
    '''<remarks/>
    DEBUG
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum DWDSMode
    
    '''<remarks/>
    Slave
    
    '''<remarks/>
    Master
    
    '''<remarks/>
    Alternate_Master
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum DWDSPossiblePeerMode
    
    '''<remarks/>
    Peer
    
    '''<remarks/>
    Master
    
    '''<remarks/>
    Slave
    
    '''<remarks/>
    Alternative_Master
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum DWDSType
    
    '''<remarks/>
    [Static]
    
    '''<remarks/>
    Dynamic
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum DayOfMonth
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("1")>  _
    Item1
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("2")>  _
    Item2
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("3")>  _
    Item3
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("4")>  _
    Item4
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("5")>  _
    Item5
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("6")>  _
    Item6
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("7")>  _
    Item7
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("8")>  _
    Item8
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("9")>  _
    Item9
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("10")>  _
    Item10
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("11")>  _
    Item11
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("12")>  _
    Item12
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("13")>  _
    Item13
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("14")>  _
    Item14
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("15")>  _
    Item15
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("16")>  _
    Item16
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("17")>  _
    Item17
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("18")>  _
    Item18
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("19")>  _
    Item19
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("20")>  _
    Item20
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("21")>  _
    Item21
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("22")>  _
    Item22
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("23")>  _
    Item23
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("24")>  _
    Item24
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("25")>  _
    Item25
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("26")>  _
    Item26
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("27")>  _
    Item27
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("28")>  _
    Item28
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("29")>  _
    Item29
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("30")>  _
    Item30
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("31")>  _
    Item31
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeactivateLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAccountProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAccountProfileCustomAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteActiveDirectoryGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAgentTablesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllAccountProfileCustomAttributesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllAccountProfilesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllActiveDirectoryGroupsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllDWDSIPQoSProfilesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllDeviceDiscoveryInterfacesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllGREsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllIPQosProfilesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllIPRoutesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllMACListsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllMACLockoutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllManagementInterfaceAddressRestrictionsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllManagementInterfaceAuthorizedAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllNATStaticMappingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllNetworkProfilesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllPersistentGREIPRoutesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllProvisioningDNSServersCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllProvisioningServiceDNSCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllProvisioningServiceIPAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllRADIUSProfilesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllRADIUSRealmsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllRADIUSServerClientAuthorizationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllRemoteLogsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllSNMPTrapDestinationsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllSNMPUsersCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllSubscriptionPlansCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllSubsectionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllSwitchPortMACFilterListsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllTeamMembersCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllTimeServersCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllUserAccountAccessControlledAccountProfileRestrictionsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllUserAccountAccessControlledVirtualSCRestrictionsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllUserAccountsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllVLANsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllVirtualSCIPFiltersCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllVirtualSCIPQosProfilesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllVirtualSCIngressMappingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllVirtualSCMACFiltersCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllVirtualSCsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteAllWebServerMIMETypesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteCRLFromCACompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteCertificateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteDHCPFixedLeaseCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteDHCPServerDiscoveryAddressCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteDeviceDiscoveryInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteEthernetAlternateIPCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteGRECompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteIPQosProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteIPRouteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteIPSECPolicyCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteL3MobilitySubnetCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteLocalConfigAccessListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteLocalConfigDNATServerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteLocalConfigMACAddressAccessListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteLocalMeshProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteLocalMeshProfileDynamicPortCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub DeleteMACListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
