' Holds one user record as a plain XML-serializable data class, with its element namespace fixed
' by the XmlType attribute on the class. Each value sits in a private backing field behind a
' public property whose getter and setter only read or write that field, so nothing is validated,
' converted or derived here. When XmlSerializer writes the object it reads every mapped property
' and emits an unqualified child element. When it reads one back it creates the object and fills
' properties from the matching elements. Each Boolean, and the single Date, has a companion
' Specified flag that decides whether the value is written at all, so callers must set value and
' flag together. Properties typed as xs:integer are kept as text, so the class never parses or
' range-checks them.
Imports Proxy.HP
Imports System.Web.Services.Protocols


Namespace Global.Proxy.Aruba
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.amigopod.com/go/GuestManager.wsdl")> _
    Partial Public Class UserType
        Inherits Object

        ''' <summary>
        ''' Backing string for account_activation. It stays Nothing until assigned, and
        ''' XmlSerializer omits a Nothing string from the output, while an empty string is written
        ''' as an empty element. The service can therefore tell "absent" from "blank".
        ''' </summary>
        Private account_activationField As String

        ''' <summary>
        ''' Free-text backing field. No length or format limit is applied here; whatever the caller
        ''' assigns is what gets serialized.
        ''' </summary>
        Private addressField As String

        ''' <summary>
        ''' Kept separate from addressField, and no code here joins or orders the two lines. A
        ''' caller that fills only address2 sends only that element.
        ''' </summary>
        Private address2Field As String

        ''' <summary>
        ''' A plain string. Unlike the integer-typed members further down, it carries no DataType,
        ''' so any text is acceptable to the serializer mapping.
        ''' </summary>
        Private airgroup_device_typeField As String

        ''' <summary>
        ''' Defaults to False. On its own that default cannot be told apart from "never sent", which
        ''' is why the flag on the next field exists.
        ''' </summary>
        Private airgroup_enableField As Boolean

        ''' <summary>
        ''' Pairs with airgroup_enable only because the names match: XmlSerializer looks for a
        ''' member named after the value plus "Specified". If either name changes, the pairing is
        ''' lost and the Boolean is then written on every serialization.
        ''' </summary>
        Private airgroup_enableFieldSpecified As Boolean

        ''' <summary>
        ''' Same two-field pattern as airgroup_enable. The value is meaningful on the wire only when
        ''' airgroup_sharedFieldSpecified is True.
        ''' </summary>
        Private airgroup_sharedField As Boolean

        ''' <summary>
        ''' Starts False, so a new UserType sends no airgroup_shared element until a caller opts in
        ''' by setting this flag.
        ''' </summary>
        Private airgroup_sharedFieldSpecified As Boolean

        ''' <summary>
        ''' One of several airgroup_shared_* strings. The class does not tie them to airgroup_shared
        ''' being True; each is sent whenever it is non-Nothing.
        ''' </summary>
        Private airgroup_shared_groupField As String

        Private airgroup_shared_locationField As String

        Private airgroup_shared_roleField As String

        ''' <summary>
        ''' Declared as String with no integer DataType, unlike create_time or start_time. Any text
        ''' assigned here is passed through unchanged.
        ''' </summary>
        Private airgroup_shared_timeField As String

        Private airgroup_shared_userField As String

        ''' <summary>
        ''' Independent of the airgroup_shared Boolean above; setting one does not affect the other.
        ''' </summary>
        Private airgroup_sharingField As String

        Private apgroupField As String

        Private apnameField As String

        ''' <summary>
        ''' auto_send_sms and auto_send_smtp below are separate flags, each with its own Specified
        ''' companion, and either, both or neither may be sent.
        ''' </summary>
        Private auto_send_smsField As Boolean

        Private auto_send_smsFieldSpecified As Boolean

        Private auto_send_smtpField As Boolean

        Private auto_send_smtpFieldSpecified As Boolean

        ''' <summary>
        ''' Defaults to False and, like the other Booleans, is only serialized when its Specified
        ''' companion is True.
        ''' </summary>
        Private auto_update_accountField As Boolean

        Private auto_update_accountFieldSpecified As Boolean

        Private browser_vendorField As String

        ''' <summary>
        ''' card_code through card_type are plain strings. They are held in memory and written as
        ''' element text exactly as assigned, with no formatting applied by this class.
        ''' </summary>
        Private card_codeField As String

        Private card_expiryField As String

        Private card_nameField As String

        Private card_numberField As String

        Private card_typeField As String

        ''' <summary>
        ''' Paired with change_of_authorizationFieldSpecified. After deserialization, that flag
        ''' tells whether the service actually returned a value or this is just the default False.
        ''' </summary>
        Private change_of_authorizationField As Boolean

        Private change_of_authorizationFieldSpecified As Boolean

        Private cityField As String

        Private countryField As String

        ''' <summary>
        ''' Text backing an xs:integer property, so this class applies no numeric range and no
        ''' parsing. A value longer than any .NET integer type can still be stored here as text.
        ''' </summary>
        Private create_timeField As String

        Private creator_accept_termsField As Boolean

        Private creator_accept_termsFieldSpecified As Boolean

        ''' <summary>
        ''' Stands apart from stateField further down; the class keeps both and never syncs them.
        ''' </summary>
        Private current_stateField As String

        Private device_platformField As String

        Private device_typeField As String

        ''' <summary>
        ''' Integer-typed on the wire but stored as a String, so a caller must supply digits as
        ''' text, e.g. "1" rather than the number 1.
        ''' </summary>
        Private do_expireField As String

        Private do_register_tokenField As Boolean

        Private do_register_tokenFieldSpecified As Boolean

        ''' <summary>
        ''' dynamic_expire_time and dynamic_session_time are integer-as-text, while
        ''' dynamic_is_authorized and dynamic_is_expired are Booleans with Specified flags. The
        ''' dynamic_* group mixes both representations.
        ''' </summary>
        Private dynamic_expire_timeField As String

        Private dynamic_is_authorizedField As Boolean

        Private dynamic_is_authorizedFieldSpecified As Boolean

        Private dynamic_is_expiredField As Boolean

        Private dynamic_is_expiredFieldSpecified As Boolean

        Private dynamic_session_timeField As String

        Private emailField As String

        ''' <summary>
        ''' The default False here means nothing on the wire unless enabledFieldSpecified is set.
        ''' Reading a deserialized object without checking that flag can mistake "absent" for
        ''' "disabled".
        ''' </summary>
        Private enabledField As Boolean

        Private enabledFieldSpecified As Boolean

        ''' <summary>
        ''' The endpoint_profile_* fields are independent strings with no shared state or validation
        ''' between them.
        ''' </summary>
        Private endpoint_profile_device_categoryField As String

        Private endpoint_profile_device_familyField As String

        Private endpoint_profile_device_fingerprintField As String

        Private endpoint_profile_device_nameField As String

        Private endpoint_profile_device_statusField As String

        Private endpoint_profile_hostnameField As String

        Private endpoint_profile_ipField As String

        Private essidField As String

        ''' <summary>
        ''' A String with no DataType, separate from expire_timeField, which is a Date. The class
        ''' keeps both representations and does not derive one from the other.
        ''' </summary>
        Private expiration_timeField As String

        ''' <summary>
        ''' expire_after, expire_postlogin and expire_usage are all integer-typed text. The class
        ''' stores each as given and never compares or combines them.
        ''' </summary>
        Private expire_afterField As String

        Private expire_postloginField As String

        ''' <summary>
        ''' The only Date member in the class. It defaults to Date.MinValue (year 1, January 1,
        ''' midnight), which is never sent unless expire_timeFieldSpecified is True.
        ''' </summary>
        Private expire_timeField As Date

        ''' <summary>
        ''' Guards expire_time. Without it, every serialized UserType would carry a Date even when
        ''' the caller never assigned one.
        ''' </summary>
        Private expire_timeFieldSpecified As Boolean

        ''' <summary>
        ''' Held as text next to the Date value; nothing in this class applies it to
        ''' expire_timeField or converts between zones.
        ''' </summary>
        Private expire_timezoneField As String

        Private expire_usageField As String

        Private expired_notify_statusField As String

        Private first_nameField As String

        Private http_user_agentField As String

        ''' <summary>
        ''' Integer on the wire, text here. Any comparison of two ids in calling code is a string
        ''' comparison unless the caller parses first, e.g. "9" sorts after "10" as text.
        ''' </summary>
        Private idField As String

        Private last_nameField As String

        ''' <summary>
        ''' mac, mac_auth and mac_auth_pair use three different representations: free text, a
        ''' Boolean with a Specified flag, and integer-as-text.
        ''' </summary>
        Private macField As String

        Private mac_authField As Boolean

        Private mac_authFieldSpecified As Boolean

        Private mac_auth_pairField As String

        ''' <summary>
        ''' The modify_* fields are plain strings without an integer DataType, even where the
        ''' unprefixed counterpart (expire_postlogin, expire_usage) is integer-typed.
        ''' </summary>
        Private modify_expire_postloginField As String

        Private modify_expire_timeField As String

        Private modify_expire_usageField As String

        Private modify_passwordField As String

        Private modify_start_timeField As String

        ''' <summary>
        ''' Integer-as-text paired in name with multi_prefixField, which is free text. The class
        ''' does not combine them into any generated value.
        ''' </summary>
        Private multi_initial_sequenceField As String

        Private multi_prefixField As String

        Private network_interfaceField As String

        ''' <summary>
        ''' no_password and no_portal each need their Specified flag set before their value reaches
        ''' the XML.
        ''' </summary>
        Private no_passwordField As Boolean

        Private no_passwordFieldSpecified As Boolean

        Private no_portalField As Boolean

        Private no_portalFieldSpecified As Boolean

        Private notesField As String

        ''' <summary>
        ''' Integer-as-text, so "0", an empty string and Nothing are all distinct. Only Nothing
        ''' leaves the element out.
        ''' </summary>
        Private num_accountsField As String

        Private pass_serial_numberField As String

        ''' <summary>
        ''' passwordField and password2Field are independent; the class never compares them. Any
        ''' check that the two match must happen before assignment.
        ''' </summary>
        Private passwordField As String

        Private password2Field As String

        Private password_actionField As String

        ''' <summary>
        ''' Free text like password_actionField, with no rule linking the two.
        ''' </summary>
        Private password_action_recurField As String

        ''' <summary>
        ''' Integer-typed text. The class does not update it when passwordField changes.
        ''' </summary>
        Private password_last_changeField As String

        Private random_passwordField As String

        ''' <summary>
        ''' random_password_length and random_username_length are integer-as-text, while the
        ''' matching _method and _picture fields are free strings.
        ''' </summary>
        Private random_password_lengthField As String

        Private random_password_methodField As String

        Private random_password_pictureField As String

        Private random_username_lengthField As String

        Private random_username_methodField As String

        Private random_username_pictureField As String

        ''' <summary>
        ''' Boolean with a Specified flag, whereas register_token_confirmedField is integer-as-text.
        ''' The confirmation is not a Boolean here.
        ''' </summary>
        Private register_tokenField As Boolean

        Private register_tokenFieldSpecified As Boolean

        Private register_token_confirmedField As String

        Private remote_addrField As String

        Private reservation_numberField As String

        ''' <summary>
        ''' role_idField and role_nameField are stored separately, and the class does not keep them
        ''' consistent with each other.
        ''' </summary>
        Private role_idField As String

        Private role_nameField As String

        Private room_numberField As String

        Private secret_answerField As String

        Private secret_questionField As String

        ''' <summary>
        ''' Integer-as-text. A count such as "3" must be supplied as a string.
        ''' </summary>
        Private simultaneous_useField As String

        Private sourceField As String

        ''' <summary>
        ''' Independent of sourceField; both are sent when non-Nothing.
        ''' </summary>
        Private source2Field As String

        ''' <summary>
        ''' The sponsor_* strings have no shared validation and may be set in any combination.
        ''' </summary>
        Private sponsor_emailField As String

        Private sponsor_lookupField As String

        Private sponsor_nameField As String

        Private sponsor_phoneField As String

        Private sponsor_profile_nameField As String

        ''' <summary>
        ''' start_after and start_time are both integer-as-text, while the expiry counterpart
        ''' expire_time is a Date. Start and end are not held in the same type.
        ''' </summary>
        Private start_afterField As String

        Private start_timeField As String

        Private stateField As String

        Private user_activityField As String

        ''' <summary>
        ''' Plain text with no trimming or case handling in this class.
        ''' </summary>
        Private usernameField As String

        ''' <summary>
        ''' The last Boolean pair before the visitor fields; same Specified rule as the others.
        ''' </summary>
        Private username_authField As Boolean

        Private username_authFieldSpecified As Boolean

        Private vcnameField As String

        ''' <summary>
        ''' visitor_accept_terms mirrors creator_accept_terms: each is a separate Boolean with its
        ''' own flag.
        ''' </summary>
        Private visitor_accept_termsField As Boolean

        Private visitor_accept_termsFieldSpecified As Boolean

        Private visitor_carrierField As String

        Private visitor_companyField As String

        Private visitor_faxField As String

        Private visitor_nameField As String

        Private visitor_phoneField As String

        ''' <summary>
        ''' Last backing field; like the other strings it is omitted from output while Nothing.
        ''' </summary>
        Private zipField As String

        ''' <summary>
        ''' Form Unqualified means the element is written without the class's XML namespace, and
        ''' because no ElementName is given the element name equals the property name, e.g.
        ''' &lt;account_activation&gt;. Renaming the property changes the wire name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property account_activation() As String
            Get
                Return Me.account_activationField
            End Get
            Set(ByVal value As String)
                ' Stores the reference as given, with no null check or trimming. Assigning Nothing
                ' removes the element from the next serialization.
                Me.account_activationField = value
            End Set
        End Property

        ''' <summary>
        ''' No ElementName, so the element is named after the property exactly, including lowercase.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set(ByVal value As String)
                Me.addressField = value
            End Set
        End Property

        ''' <summary>
        ''' Same mapping as address; a caller may set one without the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property address2() As String
            Get
                Return Me.address2Field
            End Get
            Set(ByVal value As String)
                Me.address2Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property airgroup_device_type() As String
            Get
                Return Me.airgroup_device_typeField
            End Get
            Set(ByVal value As String)
                Me.airgroup_device_typeField = value
            End Set
        End Property

        ''' <summary>
        ''' Example: airgroup_enable = True with airgroup_enableSpecified left False produces no
        ''' element at all. Both must be set to send
        ''' &lt;airgroup_enable&gt;true&lt;/airgroup_enable&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property airgroup_enable() As Boolean
            Get
                Return Me.airgroup_enableField
            End Get
            Set(ByVal value As Boolean)
                ' Assigning the value does not set airgroup_enableFieldSpecified; the two setters
                ' are independent.
                Me.airgroup_enableField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag itself out of the XML. XmlSerializer reads it when writing to
        ''' decide whether airgroup_enable goes out, and sets it to True when an airgroup_enable
        ''' element is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property airgroup_enableSpecified() As Boolean
            Get
                Return Me.airgroup_enableFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.airgroup_enableFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Like airgroup_enable, the value alone is not enough to send it; airgroup_sharedSpecified
        ''' must also be True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property airgroup_shared() As Boolean
            Get
                Return Me.airgroup_sharedField
            End Get
            Set(ByVal value As Boolean)
                ' Does not touch the Specified flag, so setting False here and leaving the flag
                ' False sends nothing.
                Me.airgroup_sharedField = value
            End Set
        End Property

        ''' <summary>
        ''' Ignored by the serializer as an element, but consulted by it to include or skip
        ''' airgroup_shared.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property airgroup_sharedSpecified() As Boolean
            Get
                Return Me.airgroup_sharedFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.airgroup_sharedFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Plain string element; sent whenever non-Nothing, regardless of airgroup_shared.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property airgroup_shared_group() As String
            Get
                Return Me.airgroup_shared_groupField
            End Get
            Set(ByVal value As String)
                Me.airgroup_shared_groupField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property airgroup_shared_location() As String
            Get
                Return Me.airgroup_shared_locationField
            End Get
            Set(ByVal value As String)
                Me.airgroup_shared_locationField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property airgroup_shared_role() As String
            Get
                Return Me.airgroup_shared_roleField
            End Get
            Set(ByVal value As String)
                Me.airgroup_shared_roleField = value
            End Set
        End Property

        ''' <summary>
        ''' No DataType here, unlike the integer-typed time members such as start_time. Any text is
        ''' accepted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property airgroup_shared_time() As String
            Get
                Return Me.airgroup_shared_timeField
            End Get
            Set(ByVal value As String)
                Me.airgroup_shared_timeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property airgroup_shared_user() As String
            Get
                Return Me.airgroup_shared_userField
            End Get
            Set(ByVal value As String)
                Me.airgroup_shared_userField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of both airgroup_shared and airgroup_enable.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property airgroup_sharing() As String
            Get
                Return Me.airgroup_sharingField
            End Get
            Set(ByVal value As String)
                Me.airgroup_sharingField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property apgroup() As String
            Get
                Return Me.apgroupField
            End Get
            Set(ByVal value As String)
                Me.apgroupField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property apname() As String
            Get
                Return Me.apnameField
            End Get
            Set(ByVal value As String)
                Me.apnameField = value
            End Set
        End Property

        ''' <summary>
        ''' Four combinations matter: value True or False with flag True is sent as written, and
        ''' either value with flag False is not sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property auto_send_sms() As Boolean
            Get
                Return Me.auto_send_smsField
            End Get
            Set(ByVal value As Boolean)
                Me.auto_send_smsField = value
            End Set
        End Property

        ''' <summary>
        ''' After deserialization this is False when the service omitted auto_send_sms, so the
        ''' Boolean's False should then be read as "unknown", not "off".
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property auto_send_smsSpecified() As Boolean
            Get
                Return Me.auto_send_smsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.auto_send_smsFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Own Specified flag; not linked to auto_send_sms.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property auto_send_smtp() As Boolean
            Get
                Return Me.auto_send_smtpField
            End Get
            Set(ByVal value As Boolean)
                Me.auto_send_smtpField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property auto_send_smtpSpecified() As Boolean
            Get
                Return Me.auto_send_smtpFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.auto_send_smtpFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Same Specified rule: assign both the value and auto_update_accountSpecified to transmit
        ''' it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property auto_update_account() As Boolean
            Get
                Return Me.auto_update_accountField
            End Get
            Set(ByVal value As Boolean)
                Me.auto_update_accountField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property auto_update_accountSpecified() As Boolean
            Get
                Return Me.auto_update_accountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Setting this True with the value still at its default sends
                ' <auto_update_account>false</auto_update_account>.
                Me.auto_update_accountFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property browser_vendor() As String
            Get
                Return Me.browser_vendorField
            End Get
            Set(ByVal value As String)
                Me.browser_vendorField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as plain element text with no formatting applied by this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property card_code() As String
            Get
                Return Me.card_codeField
            End Get
            Set(ByVal value As String)
                Me.card_codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property card_expiry() As String
            Get
                Return Me.card_expiryField
            End Get
            Set(ByVal value As String)
                Me.card_expiryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property card_name() As String
            Get
                Return Me.card_nameField
            End Get
            Set(ByVal value As String)
                Me.card_nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property card_number() As String
            Get
                Return Me.card_numberField
            End Get
            Set(ByVal value As String)
                Me.card_numberField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property card_type() As String
            Get
                Return Me.card_typeField
            End Get
            Set(ByVal value As String)
                Me.card_typeField = value
            End Set
        End Property

        ''' <summary>
        ''' Sent only with change_of_authorizationSpecified True. Reading it back without checking
        ''' that flag conflates absent with False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property change_of_authorization() As Boolean
            Get
                Return Me.change_of_authorizationField
            End Get
            Set(ByVal value As Boolean)
                Me.change_of_authorizationField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property change_of_authorizationSpecified() As Boolean
            Get
                Return Me.change_of_authorizationFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.change_of_authorizationFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set(ByVal value As String)
                Me.cityField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
            End Set
        End Property

        ''' <summary>
        ''' DataType "integer" maps the String to xs:integer, so the text should hold a whole number
        ''' such as "1700". The class stores whatever string is assigned without checking it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property create_time() As String
            Get
                Return Me.create_timeField
            End Get
            Set(ByVal value As String)
                Me.create_timeField = value
            End Set
        End Property

        ''' <summary>
        ''' Paired by name with creator_accept_termsSpecified; the serializer finds the pair only
        ''' through that exact name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property creator_accept_terms() As Boolean
            Get
                Return Me.creator_accept_termsField
            End Get
            Set(ByVal value As Boolean)
                Me.creator_accept_termsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property creator_accept_termsSpecified() As Boolean
            Get
                Return Me.creator_accept_termsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.creator_accept_termsFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Plain string, not linked to the state property.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property current_state() As String
            Get
                Return Me.current_stateField
            End Get
            Set(ByVal value As String)
                Me.current_stateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property device_platform() As String
            Get
                Return Me.device_platformField
            End Get
            Set(ByVal value As String)
                Me.device_platformField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property device_type() As String
            Get
                Return Me.device_typeField
            End Get
            Set(ByVal value As String)
                Me.device_typeField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-typed String; no conversion happens in the getter or setter.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property do_expire() As String
            Get
                Return Me.do_expireField
            End Get
            Set(ByVal value As String)
                Me.do_expireField = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean paired with do_register_tokenSpecified, distinct from register_token further
        ''' down.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property do_register_token() As Boolean
            Get
                Return Me.do_register_tokenField
            End Get
            Set(ByVal value As Boolean)
                Me.do_register_tokenField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property do_register_tokenSpecified() As Boolean
            Get
                Return Me.do_register_tokenFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.do_register_tokenFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' xs:integer carried as text. Arithmetic on it requires the caller to parse first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property dynamic_expire_time() As String
            Get
                Return Me.dynamic_expire_timeField
            End Get
            Set(ByVal value As String)
                Me.dynamic_expire_timeField = value
            End Set
        End Property

        ''' <summary>
        ''' Only meaningful when dynamic_is_authorizedSpecified is True; otherwise the False default
        ''' is just the absence of data.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property dynamic_is_authorized() As Boolean
            Get
                Return Me.dynamic_is_authorizedField
            End Get
            Set(ByVal value As Boolean)
                Me.dynamic_is_authorizedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property dynamic_is_authorizedSpecified() As Boolean
            Get
                Return Me.dynamic_is_authorizedFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.dynamic_is_authorizedFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule as dynamic_is_authorized; the two Booleans are independent of each other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property dynamic_is_expired() As Boolean
            Get
                Return Me.dynamic_is_expiredField
            End Get
            Set(ByVal value As Boolean)
                Me.dynamic_is_expiredField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property dynamic_is_expiredSpecified() As Boolean
            Get
                Return Me.dynamic_is_expiredFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.dynamic_is_expiredFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-as-text, like dynamic_expire_time.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property dynamic_session_time() As String
            Get
                Return Me.dynamic_session_timeField
            End Get
            Set(ByVal value As String)
                Me.dynamic_session_timeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set(ByVal value As String)
                Me.emailField = value
            End Set
        End Property

        ''' <summary>
        ''' Example: enabled = False with enabledSpecified = False sends nothing, so the service
        ''' sees no change. With enabledSpecified = True it sends
        ''' &lt;enabled&gt;false&lt;/enabled&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property enabled() As Boolean
            Get
                Return Me.enabledField
            End Get
            Set(ByVal value As Boolean)
                Me.enabledField = value
            End Set
        End Property

        ''' <summary>
        ''' Set to True by XmlSerializer whenever an enabled element is read, even if its text is
        ''' false.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property enabledSpecified() As Boolean
            Get
                Return Me.enabledFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.enabledFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The endpoint_profile_* properties are plain strings, each sent when non-Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property endpoint_profile_device_category() As String
            Get
                Return Me.endpoint_profile_device_categoryField
            End Get
            Set(ByVal value As String)
                Me.endpoint_profile_device_categoryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property endpoint_profile_device_family() As String
            Get
                Return Me.endpoint_profile_device_familyField
            End Get
            Set(ByVal value As String)
                Me.endpoint_profile_device_familyField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property endpoint_profile_device_fingerprint() As String
            Get
                Return Me.endpoint_profile_device_fingerprintField
            End Get
            Set(ByVal value As String)
                Me.endpoint_profile_device_fingerprintField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property endpoint_profile_device_name() As String
            Get
                Return Me.endpoint_profile_device_nameField
            End Get
            Set(ByVal value As String)
                Me.endpoint_profile_device_nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property endpoint_profile_device_status() As String
            Get
                Return Me.endpoint_profile_device_statusField
            End Get
            Set(ByVal value As String)
                Me.endpoint_profile_device_statusField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property endpoint_profile_hostname() As String
            Get
                Return Me.endpoint_profile_hostnameField
            End Get
            Set(ByVal value As String)
                Me.endpoint_profile_hostnameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property endpoint_profile_ip() As String
            Get
                Return Me.endpoint_profile_ipField
            End Get
            Set(ByVal value As String)
                Me.endpoint_profile_ipField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property essid() As String
            Get
                Return Me.essidField
            End Get
            Set(ByVal value As String)
                Me.essidField = value
            End Set
        End Property

        ''' <summary>
        ''' Free text, whereas expire_time is a Date. Assigning one does not change the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property expiration_time() As String
            Get
                Return Me.expiration_timeField
            End Get
            Set(ByVal value As String)
                Me.expiration_timeField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-typed text; no unit or range is enforced here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property expire_after() As String
            Get
                Return Me.expire_afterField
            End Get
            Set(ByVal value As String)
                Me.expire_afterField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property expire_postlogin() As String
            Get
                Return Me.expire_postloginField
            End Get
            Set(ByVal value As String)
                Me.expire_postloginField = value
            End Set
        End Property

        ''' <summary>
        ''' The only property mapped to xs:dateTime. The serializer formats the Date itself, and the
        ''' separate expire_timezone string is not applied to it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property expire_time() As Date
            Get
                Return Me.expire_timeField
            End Get
            Set(ByVal value As Date)
                ' Assigning a Date does not set expire_timeSpecified, so without that flag the
                ' value stays off the wire.
                Me.expire_timeField = value
            End Set
        End Property

        ''' <summary>
        ''' When False, the Date.MinValue default is never written. When True, whatever Date is held
        ''' is sent, including MinValue if none was assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property expire_timeSpecified() As Boolean
            Get
                Return Me.expire_timeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.expire_timeFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Plain string carried beside expire_time; no conversion links them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property expire_timezone() As String
            Get
                Return Me.expire_timezoneField
            End Get
            Set(ByVal value As String)
                Me.expire_timezoneField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-as-text, like expire_after and expire_postlogin.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property expire_usage() As String
            Get
                Return Me.expire_usageField
            End Get
            Set(ByVal value As String)
                Me.expire_usageField = value
            End Set
        End Property

        ''' <summary>
        ''' xs:integer held as text, so a status code is compared as a string unless the caller
        ''' parses it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property expired_notify_status() As String
            Get
                Return Me.expired_notify_statusField
            End Get
            Set(ByVal value As String)
                Me.expired_notify_statusField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property first_name() As String
            Get
                Return Me.first_nameField
            End Get
            Set(ByVal value As String)
                Me.first_nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property http_user_agent() As String
            Get
                Return Me.http_user_agentField
            End Get
            Set(ByVal value As String)
                Me.http_user_agentField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-typed String. "007" and "7" are different strings here even though they denote
        ''' the same integer.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set(ByVal value As String)
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property last_name() As String
            Get
                Return Me.last_nameField
            End Get
            Set(ByVal value As String)
                Me.last_nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property mac() As String
            Get
                Return Me.macField
            End Get
            Set(ByVal value As String)
                Me.macField = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean with its own Specified flag, independent of the mac text and mac_auth_pair.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property mac_auth() As Boolean
            Get
                Return Me.mac_authField
            End Get
            Set(ByVal value As Boolean)
                Me.mac_authField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property mac_authSpecified() As Boolean
            Get
                Return Me.mac_authFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.mac_authFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-typed, unlike mac_auth, which is a Boolean; the two are not converted into each
        ''' other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property mac_auth_pair() As String
            Get
                Return Me.mac_auth_pairField
            End Get
            Set(ByVal value As String)
                Me.mac_auth_pairField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property modify_expire_postlogin() As String
            Get
                Return Me.modify_expire_postloginField
            End Get
            Set(ByVal value As String)
                Me.modify_expire_postloginField = value
            End Set
        End Property

        ''' <summary>
        ''' Plain string with no DataType, even though expire_after next to it is integer-typed.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property modify_expire_time() As String
            Get
                Return Me.modify_expire_timeField
            End Get
            Set(ByVal value As String)
                Me.modify_expire_timeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property modify_expire_usage() As String
            Get
                Return Me.modify_expire_usageField
            End Get
            Set(ByVal value As String)
                Me.modify_expire_usageField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property modify_password() As String
            Get
                Return Me.modify_passwordField
            End Get
            Set(ByVal value As String)
                Me.modify_passwordField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property modify_start_time() As String
            Get
                Return Me.modify_start_timeField
            End Get
            Set(ByVal value As String)
                Me.modify_start_timeField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-as-text; any numbering derived from it happens outside this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property multi_initial_sequence() As String
            Get
                Return Me.multi_initial_sequenceField
            End Get
            Set(ByVal value As String)
                Me.multi_initial_sequenceField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property multi_prefix() As String
            Get
                Return Me.multi_prefixField
            End Get
            Set(ByVal value As String)
                Me.multi_prefixField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property network_interface() As String
            Get
                Return Me.network_interfaceField
            End Get
            Set(ByVal value As String)
                Me.network_interfaceField = value
            End Set
        End Property

        ''' <summary>
        ''' no_password needs no_passwordSpecified set before it is serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property no_password() As Boolean
            Get
                Return Me.no_passwordField
            End Get
            Set(ByVal value As Boolean)
                Me.no_passwordField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property no_passwordSpecified() As Boolean
            Get
                Return Me.no_passwordFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.no_passwordFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' no_portal follows the same Specified rule and is not linked to no_password.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property no_portal() As Boolean
            Get
                Return Me.no_portalField
            End Get
            Set(ByVal value As Boolean)
                Me.no_portalField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property no_portalSpecified() As Boolean
            Get
                Return Me.no_portalFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.no_portalFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property notes() As String
            Get
                Return Me.notesField
            End Get
            Set(ByVal value As String)
                Me.notesField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-as-text. Nothing, "", and "0" serialize differently: omitted, empty element, and
        ''' a zero.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property num_accounts() As String
            Get
                Return Me.num_accountsField
            End Get
            Set(ByVal value As String)
                Me.num_accountsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property pass_serial_number() As String
            Get
                Return Me.pass_serial_numberField
            End Get
            Set(ByVal value As String)
                Me.pass_serial_numberField = value
            End Set
        End Property

        ''' <summary>
        ''' Held and serialized as plain element text exactly as assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set(ByVal value As String)
                Me.passwordField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored independently of password; nothing here checks that the two match.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property password2() As String
            Get
                Return Me.password2Field
            End Get
            Set(ByVal value As String)
                Me.password2Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property password_action() As String
            Get
                Return Me.password_actionField
            End Get
            Set(ByVal value As String)
                Me.password_actionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property password_action_recur() As String
            Get
                Return Me.password_action_recurField
            End Get
            Set(ByVal value As String)
                Me.password_action_recurField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-typed text, not updated when password changes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property password_last_change() As String
            Get
                Return Me.password_last_changeField
            End Get
            Set(ByVal value As String)
                Me.password_last_changeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property random_password() As String
            Get
                Return Me.random_passwordField
            End Get
            Set(ByVal value As String)
                Me.random_passwordField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-as-text. A length such as "8" must be given as a string, and no bound is
        ''' applied.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property random_password_length() As String
            Get
                Return Me.random_password_lengthField
            End Get
            Set(ByVal value As String)
                Me.random_password_lengthField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property random_password_method() As String
            Get
                Return Me.random_password_methodField
            End Get
            Set(ByVal value As String)
                Me.random_password_methodField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property random_password_picture() As String
            Get
                Return Me.random_password_pictureField
            End Get
            Set(ByVal value As String)
                Me.random_password_pictureField = value
            End Set
        End Property

        ''' <summary>
        ''' Same integer-as-text mapping as random_password_length.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property random_username_length() As String
            Get
                Return Me.random_username_lengthField
            End Get
            Set(ByVal value As String)
                Me.random_username_lengthField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property random_username_method() As String
            Get
                Return Me.random_username_methodField
            End Get
            Set(ByVal value As String)
                Me.random_username_methodField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property random_username_picture() As String
            Get
                Return Me.random_username_pictureField
            End Get
            Set(ByVal value As String)
                Me.random_username_pictureField = value
            End Set
        End Property

        ''' <summary>
        ''' Only sent with register_tokenSpecified True, independently of do_register_token.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property register_token() As Boolean
            Get
                Return Me.register_tokenField
            End Get
            Set(ByVal value As Boolean)
                Me.register_tokenField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property register_tokenSpecified() As Boolean
            Get
                Return Me.register_tokenFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.register_tokenFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' xs:integer as text, not a Boolean, despite register_token being one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property register_token_confirmed() As String
            Get
                Return Me.register_token_confirmedField
            End Get
            Set(ByVal value As String)
                Me.register_token_confirmedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property remote_addr() As String
            Get
                Return Me.remote_addrField
            End Get
            Set(ByVal value As String)
                Me.remote_addrField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property reservation_number() As String
            Get
                Return Me.reservation_numberField
            End Get
            Set(ByVal value As String)
                Me.reservation_numberField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-typed text stored independently of role_name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property role_id() As String
            Get
                Return Me.role_idField
            End Get
            Set(ByVal value As String)
                Me.role_idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property role_name() As String
            Get
                Return Me.role_nameField
            End Get
            Set(ByVal value As String)
                Me.role_nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property room_number() As String
            Get
                Return Me.room_numberField
            End Get
            Set(ByVal value As String)
                Me.room_numberField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property secret_answer() As String
            Get
                Return Me.secret_answerField
            End Get
            Set(ByVal value As String)
                Me.secret_answerField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property secret_question() As String
            Get
                Return Me.secret_questionField
            End Get
            Set(ByVal value As String)
                Me.secret_questionField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-as-text. A limit such as "2" is stored as given, with no check here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property simultaneous_use() As String
            Get
                Return Me.simultaneous_useField
            End Get
            Set(ByVal value As String)
                Me.simultaneous_useField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property source() As String
            Get
                Return Me.sourceField
            End Get
            Set(ByVal value As String)
                Me.sourceField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property source2() As String
            Get
                Return Me.source2Field
            End Get
            Set(ByVal value As String)
                Me.source2Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property sponsor_email() As String
            Get
                Return Me.sponsor_emailField
            End Get
            Set(ByVal value As String)
                Me.sponsor_emailField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property sponsor_lookup() As String
            Get
                Return Me.sponsor_lookupField
            End Get
            Set(ByVal value As String)
                Me.sponsor_lookupField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property sponsor_name() As String
            Get
                Return Me.sponsor_nameField
            End Get
            Set(ByVal value As String)
                Me.sponsor_nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property sponsor_phone() As String
            Get
                Return Me.sponsor_phoneField
            End Get
            Set(ByVal value As String)
                Me.sponsor_phoneField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property sponsor_profile_name() As String
            Get
                Return Me.sponsor_profile_nameField
            End Get
            Set(ByVal value As String)
                Me.sponsor_profile_nameField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-typed like start_time. Neither is a Date, unlike expire_time.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property start_after() As String
            Get
                Return Me.start_afterField
            End Get
            Set(ByVal value As String)
                Me.start_afterField = value
            End Set
        End Property

        ''' <summary>
        ''' Text holding an xs:integer. Comparing it with expire_time requires the caller to convert
        ''' one side first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> _
        Public Property start_time() As String
            Get
                Return Me.start_timeField
            End Get
            Set(ByVal value As String)
                Me.start_timeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property state() As String
            Get
                Return Me.stateField
            End Get
            Set(ByVal value As String)
                Me.stateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property user_activity() As String
            Get
                Return Me.user_activityField
            End Get
            Set(ByVal value As String)
                Me.user_activityField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property username() As String
            Get
                Return Me.usernameField
            End Get
            Set(ByVal value As String)
                Me.usernameField = value
            End Set
        End Property

        ''' <summary>
        ''' Sent only when username_authSpecified is True; unrelated to mac_auth.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property username_auth() As Boolean
            Get
                Return Me.username_authField
            End Get
            Set(ByVal value As Boolean)
                Me.username_authField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property username_authSpecified() As Boolean
            Get
                Return Me.username_authFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.username_authFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property vcname() As String
            Get
                Return Me.vcnameField
            End Get
            Set(ByVal value As String)
                Me.vcnameField = value
            End Set
        End Property

        ''' <summary>
        ''' Paired with visitor_accept_termsSpecified; separate from creator_accept_terms.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property visitor_accept_terms() As Boolean
            Get
                Return Me.visitor_accept_termsField
            End Get
            Set(ByVal value As Boolean)
                Me.visitor_accept_termsField = value
            End Set
        End Property

        ''' <summary>
        ''' Set by the serializer when the element is read, so after a response it says whether the
        ''' service returned this field.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property visitor_accept_termsSpecified() As Boolean
            Get
                Return Me.visitor_accept_termsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.visitor_accept_termsFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The visitor_* properties are plain strings, each omitted while Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property visitor_carrier() As String
            Get
                Return Me.visitor_carrierField
            End Get
            Set(ByVal value As String)
                Me.visitor_carrierField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property visitor_company() As String
            Get
                Return Me.visitor_companyField
            End Get
            Set(ByVal value As String)
                Me.visitor_companyField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property visitor_fax() As String
            Get
                Return Me.visitor_faxField
            End Get
            Set(ByVal value As String)
                Me.visitor_faxField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property visitor_name() As String
            Get
                Return Me.visitor_nameField
            End Get
            Set(ByVal value As String)
                Me.visitor_nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property visitor_phone() As String
            Get
                Return Me.visitor_phoneField
            End Get
            Set(ByVal value As String)
                Me.visitor_phoneField = value
            End Set
        End Property

        ''' <summary>
        ''' Last mapped element. As with every string property here, Nothing omits it and an empty
        ''' string sends an empty &lt;zip&gt; element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property zip() As String
            Get
                Return Me.zipField
            End Get
            Set(ByVal value As String)
                Me.zipField = value
            End Set
        End Property
    End Class

End Namespace
