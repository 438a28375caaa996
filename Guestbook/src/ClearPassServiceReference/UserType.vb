Option Strict On
Option Explicit On


Namespace ClearPassServiceReference
    
    ''' <summary>
    ''' This is the data contract for one guest account as the web service defines the UserType
    ''' type. XmlType places the type in the service's namespace. Serializable allows the fields to
    ''' be serialized by runtime formatters. DebuggerStepThrough makes the debugger step over these
    ''' accessors. GeneratedCode marks the class as produced by a tool, so edits here are replaced
    ''' when the web reference is updated. The class also implements INotifyPropertyChanged, so
    ''' every property change reaches bound screens.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.81.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.amigopod.com/go/GuestManager.wsdl")>  _
    Public Class UserType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds one guest account record as a flat set of values that XmlSerializer converts to
        ''' and from the service's XML, and reports each assignment to any attached listeners. Each
        ''' value lives in a private field behind a public property. The getter returns that field.
        ''' The setter stores the new value and then calls RaisePropertyChanged with the property's
        ''' own name, which raises PropertyChanged to whatever handlers are attached. A String value
        ''' drops out of the XML when it is Nothing. Each Boolean data value and the single Date
        ''' value instead depend on a paired ...Specified property, which the caller must set before
        ''' sending and which the serializer sets when reading. No setter reads or changes any other
        ''' property, so related values must be kept in step by the calling code.
        ''' </summary>
        Private account_activationField As String
        
        ''' <summary>
        ''' Every String field starts as Nothing, and the serializer leaves out a Nothing string. An
        ''' instance built in code therefore sends only the elements the caller has actually
        ''' assigned, and the service never sees the rest.
        ''' </summary>
        Private addressField As String
        
        ''' <summary>
        ''' Kept apart from addressField. The class never joins, copies or compares the two, and
        ''' each one is written as its own element whenever it is not Nothing.
        ''' </summary>
        Private address2Field As String
        
        Private airgroup_device_typeField As String
        
        ''' <summary>
        ''' Each Boolean or Date field has a matching ...FieldSpecified field. A value type cannot
        ''' be Nothing, so the flag is the only way to tell "not present" from "False" or from the
        ''' default date. A False value with a False flag means the element was absent.
        ''' </summary>
        Private airgroup_enableField As Boolean
        
        ''' <summary>
        ''' Every ...FieldSpecified field starts False. Until the caller sets a flag, the matching
        ''' Boolean is not written, even when its value field has been set to True.
        ''' </summary>
        Private airgroup_enableFieldSpecified As Boolean
        
        Private airgroup_sharedField As Boolean
        
        Private airgroup_sharedFieldSpecified As Boolean
        
        Private airgroup_shared_groupField As String
        
        Private airgroup_shared_locationField As String
        
        Private airgroup_shared_roleField As String
        
        Private airgroup_shared_timeField As String
        
        Private airgroup_shared_userField As String
        
        Private airgroup_sharingField As String
        
        Private apgroupField As String
        
        Private apnameField As String
        
        ''' <summary>
        ''' Like the other Boolean value fields, this starts False, which is also what the element
        ''' says when it is sent as false. Only the flag on the next line separates "send false"
        ''' from "send nothing".
        ''' </summary>
        Private auto_send_smsField As Boolean
        
        Private auto_send_smsFieldSpecified As Boolean
        
        Private auto_send_smtpField As Boolean
        
        Private auto_send_smtpFieldSpecified As Boolean
        
        Private auto_update_accountField As Boolean
        
        Private auto_update_accountFieldSpecified As Boolean
        
        Private browser_vendorField As String
        
        Private card_codeField As String
        
        Private card_expiryField As String
        
        Private card_nameField As String
        
        Private card_numberField As String
        
        Private card_typeField As String
        
        Private change_of_authorizationField As Boolean
        
        Private change_of_authorizationFieldSpecified As Boolean
        
        Private cityField As String
        
        Private countryField As String
        
        ''' <summary>
        ''' Holds the text of an integer element. An empty string is written as an empty element
        ''' rather than dropped, and empty text is not a valid xs:integer value. To omit the
        ''' element, leave the field Nothing.
        ''' </summary>
        Private create_timeField As String
        
        Private creator_accept_termsField As Boolean
        
        Private creator_accept_termsFieldSpecified As Boolean
        
        Private current_stateField As String
        
        Private device_platformField As String
        
        Private device_typeField As String
        
        Private do_expireField As String
        
        Private do_register_tokenField As Boolean
        
        Private do_register_tokenFieldSpecified As Boolean
        
        Private dynamic_expire_timeField As String
        
        Private dynamic_is_authorizedField As Boolean
        
        Private dynamic_is_authorizedFieldSpecified As Boolean
        
        Private dynamic_is_expiredField As Boolean
        
        Private dynamic_is_expiredFieldSpecified As Boolean
        
        Private dynamic_session_timeField As String
        
        Private emailField As String
        
        Private enabledField As Boolean
        
        Private enabledFieldSpecified As Boolean
        
        Private endpoint_profile_device_categoryField As String
        
        Private endpoint_profile_device_familyField As String
        
        Private endpoint_profile_device_fingerprintField As String
        
        Private endpoint_profile_device_nameField As String
        
        Private endpoint_profile_device_statusField As String
        
        Private endpoint_profile_hostnameField As String
        
        Private endpoint_profile_ipField As String
        
        Private essidField As String
        
        Private expiration_timeField As String
        
        Private expire_afterField As String
        
        Private expire_postloginField As String
        
        ''' <summary>
        ''' Until assigned this holds Date.MinValue, 0001-01-01 00:00:00. Only
        ''' expire_timeFieldSpecified tells that default apart from a real value.
        ''' </summary>
        Private expire_timeField As Date
        
        ''' <summary>
        ''' Starts False, so expire_timeField is not sent at first, even though as a value type it
        ''' always holds some Date.
        ''' </summary>
        Private expire_timeFieldSpecified As Boolean
        
        Private expire_timezoneField As String
        
        Private expire_usageField As String
        
        Private expired_notify_statusField As String
        
        Private first_nameField As String
        
        Private http_user_agentField As String
        
        ''' <summary>
        ''' Stored as text, so the integer passes through this class digit for digit with no
        ''' parsing. For example, 9223372036854775808, one more than Long.MaxValue, is kept as the
        ''' same nineteen digits and is not rejected or wrapped.
        ''' </summary>
        Private idField As String
        
        Private last_nameField As String
        
        Private macField As String
        
        Private mac_authField As Boolean
        
        Private mac_authFieldSpecified As Boolean
        
        Private mac_auth_pairField As String
        
        Private modify_expire_postloginField As String
        
        Private modify_expire_timeField As String
        
        Private modify_expire_usageField As String
        
        Private modify_passwordField As String
        
        Private modify_start_timeField As String
        
        Private multi_initial_sequenceField As String
        
        Private multi_prefixField As String
        
        Private network_interfaceField As String
        
        Private no_passwordField As Boolean
        
        Private no_passwordFieldSpecified As Boolean
        
        Private no_portalField As Boolean
        
        Private no_portalFieldSpecified As Boolean
        
        Private notesField As String
        
        Private num_accountsField As String
        
        Private pass_serial_numberField As String
        
        ''' <summary>
        ''' An ordinary String field. The class keeps no second copy and never clears it, so the
        ''' value stays in the instance until another assignment replaces it.
        ''' </summary>
        Private passwordField As String
        
        Private password2Field As String
        
        Private password_actionField As String
        
        Private password_action_recurField As String
        
        Private password_last_changeField As String
        
        Private random_passwordField As String
        
        Private random_password_lengthField As String
        
        Private random_password_methodField As String
        
        Private random_password_pictureField As String
        
        Private random_username_lengthField As String
        
        Private random_username_methodField As String
        
        Private random_username_pictureField As String
        
        Private register_tokenField As Boolean
        
        Private register_tokenFieldSpecified As Boolean
        
        Private register_token_confirmedField As String
        
        Private remote_addrField As String
        
        Private reservation_numberField As String
        
        Private role_idField As String
        
        Private role_nameField As String
        
        Private room_numberField As String
        
        Private secret_answerField As String
        
        Private secret_questionField As String
        
        Private simultaneous_useField As String
        
        Private sourceField As String
        
        Private source2Field As String
        
        Private sponsor_emailField As String
        
        Private sponsor_lookupField As String
        
        Private sponsor_nameField As String
        
        Private sponsor_phoneField As String
        
        Private sponsor_profile_nameField As String
        
        Private start_afterField As String
        
        Private start_timeField As String
        
        Private stateField As String
        
        Private user_activityField As String
        
        Private usernameField As String
        
        Private username_authField As Boolean
        
        Private username_authFieldSpecified As Boolean
        
        Private vcnameField As String
        
        Private visitor_accept_termsField As Boolean
        
        Private visitor_accept_termsFieldSpecified As Boolean
        
        Private visitor_carrierField As String
        
        Private visitor_companyField As String
        
        Private visitor_faxField As String
        
        Private visitor_nameField As String
        
        Private visitor_phoneField As String
        
        Private zipField As String
        
        ''' <summary>
        ''' The XML element name is taken from the property name exactly, including underscores and
        ''' case. Renaming a property therefore renames the element the service receives and reads.
        ''' Unqualified form writes child elements without a namespace even though the type itself
        ''' carries the namespace in XmlType. A String left as Nothing is not written at all, since
        ''' no IsNullable is set. This applies to every String property in the class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property account_activation() As String
            Get
                Return Me.account_activationField
            End Get
            Set
                ' The field is assigned before the event is raised. A handler that reads the
                ' property back, as WinForms binding does, then sees the new value. Raising first
                ' would make bound controls show the previous value.
                Me.account_activationField = value
                Me.RaisePropertyChanged("account_activation")
            End Set
        End Property
        
        ''' <summary>
        ''' The getter hands back the stored reference and the setter accepts any string, including
        ''' Nothing or an empty one, with no trimming or length check. Nothing omits the element,
        ''' while an empty string writes &lt;address /&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("address")
            End Set
        End Property
        
        ''' <summary>
        ''' A separate element from address. Assigning either one raises a notification only for its
        ''' own name, so a view bound to both refreshes each field on its own.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property address2() As String
            Get
                Return Me.address2Field
            End Get
            Set
                Me.address2Field = value
                Me.RaisePropertyChanged("address2")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text with no DataType, unlike its Boolean neighbours airgroup_enable and
        ''' airgroup_shared. It has no Specified flag, so whether it is Nothing alone decides
        ''' whether the element is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property airgroup_device_type() As String
            Get
                Return Me.airgroup_device_typeField
            End Get
            Set
                Me.airgroup_device_typeField = value
                Me.RaisePropertyChanged("airgroup_device_type")
            End Set
        End Property
        
        ''' <summary>
        ''' This value reaches the wire only together with airgroup_enableSpecified set to True. On
        ''' writing it appears as "true" or "false". On reading, "1" and "0" are also accepted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property airgroup_enable() As Boolean
            Get
                ' The getter returns the stored value whether or not the flag is set. After a
                ' response is read, False here does not mean the service sent false; check
                ' airgroup_enableSpecified for that.
                Return Me.airgroup_enableField
            End Get
            Set
                ' Storing the value leaves airgroup_enableSpecified as it was. A caller building a
                ' request must set both. The order of the two assignments does not matter, because
                ' neither setter reads the other.
                Me.airgroup_enableField = value
                Me.RaisePropertyChanged("airgroup_enable")
            End Set
        End Property
        
        ''' <summary>
        ''' The XmlSerializer writes airgroup_enable only when this is True, and sets it to True on
        ''' reading when the element was present. XmlIgnore keeps the flag itself off the wire.
        ''' Setting airgroup_enable does not touch this flag, so an assigned value is never sent
        ''' unless this flag is also set. Every other ...Specified property below follows the same
        ''' rule for its partner.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property airgroup_enableSpecified() As Boolean
            Get
                Return Me.airgroup_enableFieldSpecified
            End Get
            Set
                Me.airgroup_enableFieldSpecified = value
                Me.RaisePropertyChanged("airgroup_enableSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A Boolean paired with airgroup_sharedSpecified below. The String properties that follow
        ''' with the airgroup_shared_ prefix are independent elements, and setting them neither sets
        ''' this value nor raises its flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property airgroup_shared() As Boolean
            Get
                Return Me.airgroup_sharedField
            End Get
            Set
                Me.airgroup_sharedField = value
                Me.RaisePropertyChanged("airgroup_shared")
            End Set
        End Property
        
        ''' <summary>
        ''' The flag for airgroup_shared. Setting it back to False before a second send drops the
        ''' element but keeps the stored Boolean, so the same value can be sent again later just by
        ''' setting the flag to True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property airgroup_sharedSpecified() As Boolean
            Get
                Return Me.airgroup_sharedFieldSpecified
            End Get
            Set
                Me.airgroup_sharedFieldSpecified = value
                Me.RaisePropertyChanged("airgroup_sharedSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text, sent only when it is not Nothing. Nothing ties it to airgroup_shared, so it
        ''' can go out while airgroup_shared itself is left off the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property airgroup_shared_group() As String
            Get
                Return Me.airgroup_shared_groupField
            End Get
            Set
                Me.airgroup_shared_groupField = value
                Me.RaisePropertyChanged("airgroup_shared_group")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property airgroup_shared_location() As String
            Get
                Return Me.airgroup_shared_locationField
            End Get
            Set
                Me.airgroup_shared_locationField = value
                Me.RaisePropertyChanged("airgroup_shared_location")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property airgroup_shared_role() As String
            Get
                Return Me.airgroup_shared_roleField
            End Get
            Set
                Me.airgroup_shared_roleField = value
                Me.RaisePropertyChanged("airgroup_shared_role")
            End Set
        End Property
        
        ''' <summary>
        ''' Despite the name, this has no integer DataType, so any text assigned, whatever its
        ''' layout, is written unchanged, and no time format is checked here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property airgroup_shared_time() As String
            Get
                Return Me.airgroup_shared_timeField
            End Get
            Set
                Me.airgroup_shared_timeField = value
                Me.RaisePropertyChanged("airgroup_shared_time")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property airgroup_shared_user() As String
            Get
                Return Me.airgroup_shared_userField
            End Get
            Set
                Me.airgroup_shared_userField = value
                Me.RaisePropertyChanged("airgroup_shared_user")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text. As a String it needs no Specified flag, unlike airgroup_shared, and Nothing
        ''' alone omits it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property airgroup_sharing() As String
            Get
                Return Me.airgroup_sharingField
            End Get
            Set
                Me.airgroup_sharingField = value
                Me.RaisePropertyChanged("airgroup_sharing")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text. When a response is read, an element the service did not send leaves this
        ''' Nothing, because the serializer calls setters only for elements it finds.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property apgroup() As String
            Get
                Return Me.apgroupField
            End Get
            Set
                Me.apgroupField = value
                Me.RaisePropertyChanged("apgroup")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property apname() As String
            Get
                Return Me.apnameField
            End Get
            Set
                Me.apnameField = value
                Me.RaisePropertyChanged("apname")
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with auto_send_smsSpecified. Setting this to True without the flag sends nothing,
        ''' so the stored True then has no effect on the request.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property auto_send_sms() As Boolean
            Get
                Return Me.auto_send_smsField
            End Get
            Set
                Me.auto_send_smsField = value
                Me.RaisePropertyChanged("auto_send_sms")
            End Set
        End Property
        
        ''' <summary>
        ''' When it reads an auto_send_sms element, the serializer sets this flag to True through
        ''' the setter. That raises a notification for this name as well as for auto_send_sms,
        ''' though a freshly deserialized instance has no handlers attached yet.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property auto_send_smsSpecified() As Boolean
            Get
                Return Me.auto_send_smsFieldSpecified
            End Get
            Set
                Me.auto_send_smsFieldSpecified = value
                Me.RaisePropertyChanged("auto_send_smsSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same flag rule as auto_send_sms, but the two are independent. One can be
        ''' sent as true while the other is left out entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property auto_send_smtp() As Boolean
            Get
                Return Me.auto_send_smtpField
            End Get
            Set
                Me.auto_send_smtpField = value
                Me.RaisePropertyChanged("auto_send_smtp")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property auto_send_smtpSpecified() As Boolean
            Get
                Return Me.auto_send_smtpFieldSpecified
            End Get
            Set
                Me.auto_send_smtpFieldSpecified = value
                Me.RaisePropertyChanged("auto_send_smtpSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A Boolean value whose presence on the wire is governed by auto_update_accountSpecified
        ''' below, not by the value itself. With the flag False, True and False here produce
        ''' identical XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property auto_update_account() As Boolean
            Get
                Return Me.auto_update_accountField
            End Get
            Set
                Me.auto_update_accountField = value
                Me.RaisePropertyChanged("auto_update_account")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property auto_update_accountSpecified() As Boolean
            Get
                Return Me.auto_update_accountFieldSpecified
            End Get
            Set
                Me.auto_update_accountFieldSpecified = value
                Me.RaisePropertyChanged("auto_update_accountSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no DataType. Both accessors simply pass the value through, so any format
        ''' rule for it has to be applied by the caller before assigning.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property browser_vendor() As String
            Get
                Return Me.browser_vendorField
            End Get
            Set
                Me.browser_vendorField = value
                Me.RaisePropertyChanged("browser_vendor")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no DataType, so whatever characters are assigned, including leading zeros
        ''' or spaces, are written unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property card_code() As String
            Get
                Return Me.card_codeField
            End Get
            Set
                Me.card_codeField = value
                Me.RaisePropertyChanged("card_code")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text rather than a Date, so no date format is applied or checked. The caller
        ''' decides the layout of the text, and the service receives it exactly as stored.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property card_expiry() As String
            Get
                Return Me.card_expiryField
            End Get
            Set
                Me.card_expiryField = value
                Me.RaisePropertyChanged("card_expiry")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property card_name() As String
            Get
                Return Me.card_nameField
            End Get
            Set
                Me.card_nameField = value
                Me.RaisePropertyChanged("card_name")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text. It is separate from card_code, card_expiry, card_name and card_type, and no
        ''' setter checks that these five are filled in together.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property card_number() As String
            Get
                Return Me.card_numberField
            End Get
            Set
                Me.card_numberField = value
                Me.RaisePropertyChanged("card_number")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property card_type() As String
            Get
                Return Me.card_typeField
            End Get
            Set
                Me.card_typeField = value
                Me.RaisePropertyChanged("card_type")
            End Set
        End Property
        
        ''' <summary>
        ''' A Boolean governed by change_of_authorizationSpecified. After a read, an absent element
        ''' leaves both this value and its flag at their defaults, which for a new instance are
        ''' False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property change_of_authorization() As Boolean
            Get
                Return Me.change_of_authorizationField
            End Get
            Set
                Me.change_of_authorizationField = value
                Me.RaisePropertyChanged("change_of_authorization")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property change_of_authorizationSpecified() As Boolean
            Get
                Return Me.change_of_authorizationFieldSpecified
            End Get
            Set
                Me.change_of_authorizationFieldSpecified = value
                Me.RaisePropertyChanged("change_of_authorizationSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text. Every setter raises the event unconditionally, so copying a whole record into
        ''' a bound instance property by property raises one notification per property, city
        ''' included.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("city")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no list of allowed values applied here. Any string, including an empty
        ''' one, is written as an element, and only Nothing leaves it out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        
        ''' <summary>
        ''' The schema type is xs:integer, which has no upper bound, so the value is held as text
        ''' rather than as a numeric type. This class stores whatever string is assigned and does no
        ''' numeric check, so any arithmetic means parsing it first. Nothing omits the element.
        ''' Every String property below marked with DataType "integer" follows the same rule.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property create_time() As String
            Get
                ' Returns the stored text unparsed. A caller that needs a number must convert it,
                ' and should be ready for Nothing when the response had no create_time element.
                Return Me.create_timeField
            End Get
            Set
                Me.create_timeField = value
                Me.RaisePropertyChanged("create_time")
            End Set
        End Property
        
        ''' <summary>
        ''' A Boolean with its own flag. It is independent of visitor_accept_terms near the end of
        ''' the class, so setting one leaves the other and both flags unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property creator_accept_terms() As Boolean
            Get
                Return Me.creator_accept_termsField
            End Get
            Set
                Me.creator_accept_termsField = value
                Me.RaisePropertyChanged("creator_accept_terms")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property creator_accept_termsSpecified() As Boolean
            Get
                Return Me.creator_accept_termsFieldSpecified
            End Get
            Set
                Me.creator_accept_termsFieldSpecified = value
                Me.RaisePropertyChanged("creator_accept_termsSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text, and a separate element from state further down. Each property maps to its own
        ''' element name, so filling one never fills the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property current_state() As String
            Get
                Return Me.current_stateField
            End Get
            Set
                Me.current_stateField = value
                Me.RaisePropertyChanged("current_state")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property device_platform() As String
            Get
                Return Me.device_platformField
            End Get
            Set
                Me.device_platformField = value
                Me.RaisePropertyChanged("device_platform")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text. This is a separate element from airgroup_device_type and from the
        ''' endpoint_profile_device_ properties, and assigning it changes none of them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property device_type() As String
            Get
                Return Me.device_typeField
            End Get
            Set
                Me.device_typeField = value
                Me.RaisePropertyChanged("device_type")
            End Set
        End Property
        
        ''' <summary>
        ''' This is integer text like create_time. Nothing omits the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property do_expire() As String
            Get
                Return Me.do_expireField
            End Get
            Set
                Me.do_expireField = value
                Me.RaisePropertyChanged("do_expire")
            End Set
        End Property
        
        ''' <summary>
        ''' A Boolean paired with do_register_tokenSpecified. In this class it has no link to
        ''' register_token, which has its own value and flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property do_register_token() As Boolean
            Get
                Return Me.do_register_tokenField
            End Get
            Set
                Me.do_register_tokenField = value
                Me.RaisePropertyChanged("do_register_token")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property do_register_tokenSpecified() As Boolean
            Get
                Return Me.do_register_tokenFieldSpecified
            End Get
            Set
                Me.do_register_tokenFieldSpecified = value
                Me.RaisePropertyChanged("do_register_tokenSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' This is integer text. It is a separate element from expire_time and does not change when
        ''' expire_time is set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property dynamic_expire_time() As String
            Get
                Return Me.dynamic_expire_timeField
            End Get
            Set
                Me.dynamic_expire_timeField = value
                Me.RaisePropertyChanged("dynamic_expire_time")
            End Set
        End Property
        
        ''' <summary>
        ''' A stored Boolean with its own flag. Like the other dynamic_ properties it is an ordinary
        ''' read-write member, so the class never works it out from any other value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property dynamic_is_authorized() As Boolean
            Get
                Return Me.dynamic_is_authorizedField
            End Get
            Set
                Me.dynamic_is_authorizedField = value
                Me.RaisePropertyChanged("dynamic_is_authorized")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dynamic_is_authorizedSpecified() As Boolean
            Get
                Return Me.dynamic_is_authorizedFieldSpecified
            End Get
            Set
                Me.dynamic_is_authorizedFieldSpecified = value
                Me.RaisePropertyChanged("dynamic_is_authorizedSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored, not derived. Nothing here compares expire_time or dynamic_expire_time with the
        ''' clock to set this value; it changes only when assigned or read from a response.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property dynamic_is_expired() As Boolean
            Get
                Return Me.dynamic_is_expiredField
            End Get
            Set
                Me.dynamic_is_expiredField = value
                Me.RaisePropertyChanged("dynamic_is_expired")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dynamic_is_expiredSpecified() As Boolean
            Get
                Return Me.dynamic_is_expiredFieldSpecified
            End Get
            Set
                Me.dynamic_is_expiredFieldSpecified = value
                Me.RaisePropertyChanged("dynamic_is_expiredSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' This is integer text and is left out when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property dynamic_session_time() As String
            Get
                Return Me.dynamic_session_timeField
            End Get
            Set
                Me.dynamic_session_timeField = value
                Me.RaisePropertyChanged("dynamic_session_time")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no format check. It is a separate element from sponsor_email, and no
        ''' setter copies one into the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("email")
            End Set
        End Property
        
        ''' <summary>
        ''' If enabledSpecified is False the element is omitted, so an enabled value of False is not
        ''' transmitted at all. Whatever the service assumes then applies instead of the value held
        ''' here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property enabled() As Boolean
            Get
                Return Me.enabledField
            End Get
            Set
                Me.enabledField = value
                Me.RaisePropertyChanged("enabled")
            End Set
        End Property
        
        ''' <summary>
        ''' Set this to True whenever enabled has to reach the service, including when the value to
        ''' send is False. For example, enabled = False with this flag True writes
        ''' &lt;enabled&gt;false&lt;/enabled&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property enabledSpecified() As Boolean
            Get
                Return Me.enabledFieldSpecified
            End Get
            Set
                Me.enabledFieldSpecified = value
                Me.RaisePropertyChanged("enabledSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The endpoint_profile_ properties from here through endpoint_profile_ip are independent
        ''' free-text elements. The class fills none of them itself; each holds only what was
        ''' assigned or read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property endpoint_profile_device_category() As String
            Get
                Return Me.endpoint_profile_device_categoryField
            End Get
            Set
                Me.endpoint_profile_device_categoryField = value
                Me.RaisePropertyChanged("endpoint_profile_device_category")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property endpoint_profile_device_family() As String
            Get
                Return Me.endpoint_profile_device_familyField
            End Get
            Set
                Me.endpoint_profile_device_familyField = value
                Me.RaisePropertyChanged("endpoint_profile_device_family")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text of any length. No size limit or character check is applied before it is stored
        ''' or written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property endpoint_profile_device_fingerprint() As String
            Get
                Return Me.endpoint_profile_device_fingerprintField
            End Get
            Set
                Me.endpoint_profile_device_fingerprintField = value
                Me.RaisePropertyChanged("endpoint_profile_device_fingerprint")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property endpoint_profile_device_name() As String
            Get
                Return Me.endpoint_profile_device_nameField
            End Get
            Set
                Me.endpoint_profile_device_nameField = value
                Me.RaisePropertyChanged("endpoint_profile_device_name")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property endpoint_profile_device_status() As String
            Get
                Return Me.endpoint_profile_device_statusField
            End Get
            Set
                Me.endpoint_profile_device_statusField = value
                Me.RaisePropertyChanged("endpoint_profile_device_status")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property endpoint_profile_hostname() As String
            Get
                Return Me.endpoint_profile_hostnameField
            End Get
            Set
                Me.endpoint_profile_hostnameField = value
                Me.RaisePropertyChanged("endpoint_profile_hostname")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text, not parsed as an address, so any string is accepted and written unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property endpoint_profile_ip() As String
            Get
                Return Me.endpoint_profile_ipField
            End Get
            Set
                Me.endpoint_profile_ipField = value
                Me.RaisePropertyChanged("endpoint_profile_ip")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text. An empty string is written as an empty essid element, while Nothing leaves it
        ''' out, so the two are not interchangeable when building a request.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property essid() As String
            Get
                Return Me.essidField
            End Get
            Set
                Me.essidField = value
                Me.RaisePropertyChanged("essid")
            End Set
        End Property
        
        ''' <summary>
        ''' This is plain text with no integer DataType. It is distinct from expire_time, which is a
        ''' Date, and from expire_after, which is integer text. Each is its own element, and setting
        ''' one leaves the others unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property expiration_time() As String
            Get
                Return Me.expiration_timeField
            End Get
            Set
                Me.expiration_timeField = value
                Me.RaisePropertyChanged("expiration_time")
            End Set
        End Property
        
        ''' <summary>
        ''' This is integer text, and Nothing omits the element. Setting it does not affect
        ''' expire_time or expire_timeSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property expire_after() As String
            Get
                ' Returns the raw integer text. For example, assigning "3600" writes
                ' <expire_after>3600</expire_after> and reads back as the same four characters,
                ' not as a number.
                Return Me.expire_afterField
            End Get
            Set
                Me.expire_afterField = value
                Me.RaisePropertyChanged("expire_after")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer text, like expire_after. Its counterpart modify_expire_postlogin further down is
        ''' plain text, and the two are separate elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property expire_postlogin() As String
            Get
                Return Me.expire_postloginField
            End Get
            Set
                Me.expire_postloginField = value
                Me.RaisePropertyChanged("expire_postlogin")
            End Set
        End Property
        
        ''' <summary>
        ''' This is the only property typed as Date, and it is written as xs:dateTime. The Kind of
        ''' the assigned value sets the offset in the text: Utc gives a trailing Z, Local gives the
        ''' machine's offset, and Unspecified gives no offset. A value read back with an offset
        ''' comes back as local time. Nothing is sent unless expire_timeSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property expire_time() As Date
            Get
                ' After a read, check expire_timeSpecified before using this. With the flag False,
                ' the value is whatever the instance already held, not anything taken from the
                ' response.
                Return Me.expire_timeField
            End Get
            Set
                ' The Date is stored with its Kind unchanged. Any conversion to Utc or Local has
                ' to happen before assignment, because the setter does none.
                Me.expire_timeField = value
                Me.RaisePropertyChanged("expire_time")
            End Set
        End Property
        
        ''' <summary>
        ''' This must be set to True before sending, or expire_time is left out no matter what date
        ''' it holds. On reading it is True only when the response contained an expire_time element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property expire_timeSpecified() As Boolean
            Get
                Return Me.expire_timeFieldSpecified
            End Get
            Set
                Me.expire_timeFieldSpecified = value
                Me.RaisePropertyChanged("expire_timeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text kept apart from expire_time. Setting it does not change the Kind or value of
        ''' expire_time, so the two can disagree unless the caller keeps them aligned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property expire_timezone() As String
            Get
                Return Me.expire_timezoneField
            End Get
            Set
                Me.expire_timezoneField = value
                Me.RaisePropertyChanged("expire_timezone")
            End Set
        End Property
        
        ''' <summary>
        ''' This is integer text, stored as assigned with no range check.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property expire_usage() As String
            Get
                Return Me.expire_usageField
            End Get
            Set
                Me.expire_usageField = value
                Me.RaisePropertyChanged("expire_usage")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer text despite the word "status" in its name. The characters assigned are stored
        ''' as they are, with no mapping to named values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property expired_notify_status() As String
            Get
                Return Me.expired_notify_statusField
            End Get
            Set
                Me.expired_notify_statusField = value
                Me.RaisePropertyChanged("expired_notify_status")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text, separate from last_name and visitor_name. No setter builds one from the
        ''' others, so a full name has to be assigned to each element the service expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property first_name() As String
            Get
                Return Me.first_nameField
            End Get
            Set
                Me.first_nameField = value
                Me.RaisePropertyChanged("first_name")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text stored unchanged, with no length limit applied.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property http_user_agent() As String
            Get
                Return Me.http_user_agentField
            End Get
            Set
                Me.http_user_agentField = value
                Me.RaisePropertyChanged("http_user_agent")
            End Set
        End Property
        
        ''' <summary>
        ''' id is integer text. Keeping it as a String means a value beyond the range of Integer or
        ''' Long still round-trips without loss.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property last_name() As String
            Get
                Return Me.last_nameField
            End Get
            Set
                Me.last_nameField = value
                Me.RaisePropertyChanged("last_name")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text. No address format is parsed or normalised, so letter case and separators are
        ''' sent exactly as assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property mac() As String
            Get
                Return Me.macField
            End Get
            Set
                Me.macField = value
                Me.RaisePropertyChanged("mac")
            End Set
        End Property
        
        ''' <summary>
        ''' A Boolean with mac_authSpecified as its flag. Sending it does not require mac or
        ''' mac_auth_pair to be set, and setting those does not raise this flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property mac_auth() As Boolean
            Get
                Return Me.mac_authField
            End Get
            Set
                Me.mac_authField = value
                Me.RaisePropertyChanged("mac_auth")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property mac_authSpecified() As Boolean
            Get
                Return Me.mac_authFieldSpecified
            End Get
            Set
                Me.mac_authFieldSpecified = value
                Me.RaisePropertyChanged("mac_authSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' This is integer text, while mac above is plain text. The class keeps no link between the
        ''' two values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property mac_auth_pair() As String
            Get
                Return Me.mac_auth_pairField
            End Get
            Set
                Me.mac_auth_pairField = value
                Me.RaisePropertyChanged("mac_auth_pair")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text, even though expire_postlogin is integer text. They are separate elements,
        ''' and neither setter touches the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property modify_expire_postlogin() As String
            Get
                Return Me.modify_expire_postloginField
            End Get
            Set
                Me.modify_expire_postloginField = value
                Me.RaisePropertyChanged("modify_expire_postlogin")
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike expire_after and the other integer-typed fields, this is untyped text, so the
        ''' serializer applies no integer DataType to it. The same is true of the other modify_
        ''' properties.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property modify_expire_time() As String
            Get
                Return Me.modify_expire_timeField
            End Get
            Set
                Me.modify_expire_timeField = value
                Me.RaisePropertyChanged("modify_expire_time")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property modify_expire_usage() As String
            Get
                Return Me.modify_expire_usageField
            End Get
            Set
                Me.modify_expire_usageField = value
                Me.RaisePropertyChanged("modify_expire_usage")
            End Set
        End Property
        
        ''' <summary>
        ''' A plain-text element separate from password and password2. Assigning it changes neither
        ''' of them, and the class never compares it with them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property modify_password() As String
            Get
                Return Me.modify_passwordField
            End Get
            Set
                Me.modify_passwordField = value
                Me.RaisePropertyChanged("modify_password")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text, whereas start_time further down is integer text. The two are written
        ''' independently.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property modify_start_time() As String
            Get
                Return Me.modify_start_timeField
            End Get
            Set
                Me.modify_start_timeField = value
                Me.RaisePropertyChanged("modify_start_time")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer text. multi_prefix below is free text, and nothing in this class combines the
        ''' two into a username or any other value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property multi_initial_sequence() As String
            Get
                Return Me.multi_initial_sequenceField
            End Get
            Set
                Me.multi_initial_sequenceField = value
                Me.RaisePropertyChanged("multi_initial_sequence")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property multi_prefix() As String
            Get
                Return Me.multi_prefixField
            End Get
            Set
                Me.multi_prefixField = value
                Me.RaisePropertyChanged("multi_prefix")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no check against any list of interface names.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property network_interface() As String
            Get
                Return Me.network_interfaceField
            End Get
            Set
                Me.network_interfaceField = value
                Me.RaisePropertyChanged("network_interface")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property no_password() As Boolean
            Get
                Return Me.no_passwordField
            End Get
            Set
                Me.no_passwordField = value
                Me.RaisePropertyChanged("no_password")
            End Set
        End Property
        
        ''' <summary>
        ''' no_password is sent only while this is True. Setting no_password to True alone does not
        ''' put it on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property no_passwordSpecified() As Boolean
            Get
                Return Me.no_passwordFieldSpecified
            End Get
            Set
                Me.no_passwordFieldSpecified = value
                Me.RaisePropertyChanged("no_passwordSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A Boolean with the usual Specified flag. It is sent independently of no_password, so
        ''' either can go out without the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property no_portal() As Boolean
            Get
                Return Me.no_portalField
            End Get
            Set
                Me.no_portalField = value
                Me.RaisePropertyChanged("no_portal")
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer sets this to True on reading a no_portal element. Set it by hand before
        ''' sending, or the stored no_portal value stays local.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property no_portalSpecified() As Boolean
            Get
                Return Me.no_portalFieldSpecified
            End Get
            Set
                Me.no_portalFieldSpecified = value
                Me.RaisePropertyChanged("no_portalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no length limit applied here. Only Nothing omits the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property notes() As String
            Get
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
                Me.RaisePropertyChanged("notes")
            End Set
        End Property
        
        ''' <summary>
        ''' This is integer text. Any count limit is applied outside this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property num_accounts() As String
            Get
                Return Me.num_accountsField
            End Get
            Set
                Me.num_accountsField = value
                Me.RaisePropertyChanged("num_accounts")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text, not integer-typed despite the word "number" in its name, so non-digit
        ''' characters are sent unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property pass_serial_number() As String
            Get
                Return Me.pass_serial_numberField
            End Get
            Set
                Me.pass_serial_numberField = value
                Me.RaisePropertyChanged("pass_serial_number")
            End Set
        End Property
        
        ''' <summary>
        ''' The value is written as element text exactly as assigned, with no transformation here.
        ''' The change notification carries only the property name, not the value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
                Me.RaisePropertyChanged("password")
            End Set
        End Property
        
        ''' <summary>
        ''' This is a separate element from password. Nothing in this class compares the two values.
        ''' Assigning either one raises only its own change notification.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property password2() As String
            Get
                Return Me.password2Field
            End Get
            Set
                Me.password2Field = value
                Me.RaisePropertyChanged("password2")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text. It is separate from password_action_recur below; neither setter reads or
        ''' changes the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property password_action() As String
            Get
                Return Me.password_actionField
            End Get
            Set
                Me.password_actionField = value
                Me.RaisePropertyChanged("password_action")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property password_action_recur() As String
            Get
                Return Me.password_action_recurField
            End Get
            Set
                Me.password_action_recurField = value
                Me.RaisePropertyChanged("password_action_recur")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer text. It is not updated when password is assigned, because no setter touches
        ''' another property's field.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property password_last_change() As String
            Get
                Return Me.password_last_changeField
            End Get
            Set
                Me.password_last_changeField = value
                Me.RaisePropertyChanged("password_last_change")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text. It is not generated here; random_password_length, random_password_method and
        ''' random_password_picture below are stored values only and drive no logic in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property random_password() As String
            Get
                Return Me.random_passwordField
            End Get
            Set
                Me.random_passwordField = value
                Me.RaisePropertyChanged("random_password")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer text. It is never compared with the length of password or random_password.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property random_password_length() As String
            Get
                Return Me.random_password_lengthField
            End Get
            Set
                Me.random_password_lengthField = value
                Me.RaisePropertyChanged("random_password_length")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property random_password_method() As String
            Get
                Return Me.random_password_methodField
            End Get
            Set
                Me.random_password_methodField = value
                Me.RaisePropertyChanged("random_password_method")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property random_password_picture() As String
            Get
                Return Me.random_password_pictureField
            End Get
            Set
                Me.random_password_pictureField = value
                Me.RaisePropertyChanged("random_password_picture")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer text, stored as assigned. It is not applied to username or
        ''' random_username_picture anywhere in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property random_username_length() As String
            Get
                Return Me.random_username_lengthField
            End Get
            Set
                Me.random_username_lengthField = value
                Me.RaisePropertyChanged("random_username_length")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property random_username_method() As String
            Get
                Return Me.random_username_methodField
            End Get
            Set
                Me.random_username_methodField = value
                Me.RaisePropertyChanged("random_username_method")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property random_username_picture() As String
            Get
                Return Me.random_username_pictureField
            End Get
            Set
                Me.random_username_pictureField = value
                Me.RaisePropertyChanged("random_username_picture")
            End Set
        End Property
        
        ''' <summary>
        ''' A Boolean governed by register_tokenSpecified below. It is unrelated here to
        ''' do_register_token and to register_token_confirmed.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property register_token() As Boolean
            Get
                Return Me.register_tokenField
            End Get
            Set
                Me.register_tokenField = value
                Me.RaisePropertyChanged("register_token")
            End Set
        End Property
        
        ''' <summary>
        ''' This works like airgroup_enableSpecified. register_token is written only while this is
        ''' True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property register_tokenSpecified() As Boolean
            Get
                Return Me.register_tokenFieldSpecified
            End Get
            Set
                Me.register_tokenFieldSpecified = value
                Me.RaisePropertyChanged("register_tokenSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Although the name sits beside the Boolean register_token, this is integer text rather
        ''' than a Boolean, and it has no Specified flag. Nothing leaves it out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property register_token_confirmed() As String
            Get
                Return Me.register_token_confirmedField
            End Get
            Set
                Me.register_token_confirmedField = value
                Me.RaisePropertyChanged("register_token_confirmed")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text. The class does not fill it from the current connection; it holds only what
        ''' was assigned or read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property remote_addr() As String
            Get
                Return Me.remote_addrField
            End Get
            Set
                Me.remote_addrField = value
                Me.RaisePropertyChanged("remote_addr")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text, not integer-typed, so leading zeros and letters are kept as assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property reservation_number() As String
            Get
                Return Me.reservation_numberField
            End Get
            Set
                Me.reservation_numberField = value
                Me.RaisePropertyChanged("reservation_number")
            End Set
        End Property
        
        ''' <summary>
        ''' role_id is integer text and role_name is free text. Both are sent independently, and
        ''' nothing in this class keeps them consistent with each other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property role_id() As String
            Get
                Return Me.role_idField
            End Get
            Set
                Me.role_idField = value
                Me.RaisePropertyChanged("role_id")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property role_name() As String
            Get
                Return Me.role_nameField
            End Get
            Set
                Me.role_nameField = value
                Me.RaisePropertyChanged("role_name")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property room_number() As String
            Get
                Return Me.room_numberField
            End Get
            Set
                Me.room_numberField = value
                Me.RaisePropertyChanged("room_number")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text, separate from secret_question below. No setter checks that both are set, or
        ''' neither.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property secret_answer() As String
            Get
                Return Me.secret_answerField
            End Get
            Set
                Me.secret_answerField = value
                Me.RaisePropertyChanged("secret_answer")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property secret_question() As String
            Get
                Return Me.secret_questionField
            End Get
            Set
                Me.secret_questionField = value
                Me.RaisePropertyChanged("secret_question")
            End Set
        End Property
        
        ''' <summary>
        ''' This is integer text. The class keeps it as a string, so it is parsed before any
        ''' comparison.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property simultaneous_use() As String
            Get
                Return Me.simultaneous_useField
            End Get
            Set
                Me.simultaneous_useField = value
                Me.RaisePropertyChanged("simultaneous_use")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text, separate from source2. Each is written as its own element whenever it is not
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property source() As String
            Get
                Return Me.sourceField
            End Get
            Set
                Me.sourceField = value
                Me.RaisePropertyChanged("source")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property source2() As String
            Get
                Return Me.source2Field
            End Get
            Set
                Me.source2Field = value
                Me.RaisePropertyChanged("source2")
            End Set
        End Property
        
        ''' <summary>
        ''' The sponsor_ properties from here through sponsor_profile_name are independent free-text
        ''' elements, with no check that they describe the same sponsor.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property sponsor_email() As String
            Get
                Return Me.sponsor_emailField
            End Get
            Set
                Me.sponsor_emailField = value
                Me.RaisePropertyChanged("sponsor_email")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property sponsor_lookup() As String
            Get
                Return Me.sponsor_lookupField
            End Get
            Set
                Me.sponsor_lookupField = value
                Me.RaisePropertyChanged("sponsor_lookup")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property sponsor_name() As String
            Get
                Return Me.sponsor_nameField
            End Get
            Set
                Me.sponsor_nameField = value
                Me.RaisePropertyChanged("sponsor_name")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property sponsor_phone() As String
            Get
                Return Me.sponsor_phoneField
            End Get
            Set
                Me.sponsor_phoneField = value
                Me.RaisePropertyChanged("sponsor_phone")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property sponsor_profile_name() As String
            Get
                Return Me.sponsor_profile_nameField
            End Get
            Set
                Me.sponsor_profile_nameField = value
                Me.RaisePropertyChanged("sponsor_profile_name")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer text. No setter checks it against start_time, expire_after or any other timing
        ''' value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property start_after() As String
            Get
                Return Me.start_afterField
            End Get
            Set
                Me.start_afterField = value
                Me.RaisePropertyChanged("start_after")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer text, unlike the plain-text modify_start_time. An empty string still writes an
        ''' empty element, so leave it Nothing to omit it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")>  _
        Public Property start_time() As String
            Get
                Return Me.start_timeField
            End Get
            Set
                Me.start_timeField = value
                Me.RaisePropertyChanged("start_time")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text, and a separate element from current_state.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property state() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("state")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text, stored and written unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property user_activity() As String
            Get
                Return Me.user_activityField
            End Get
            Set
                Me.user_activityField = value
                Me.RaisePropertyChanged("user_activity")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text. The random_username_ properties do not fill it in, and the setter accepts
        ''' Nothing, which omits the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
                Me.RaisePropertyChanged("username")
            End Set
        End Property
        
        ''' <summary>
        ''' A Boolean with username_authSpecified as its flag. It is independent of mac_auth, so
        ''' both, either or neither can be sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property username_auth() As Boolean
            Get
                Return Me.username_authField
            End Get
            Set
                Me.username_authField = value
                Me.RaisePropertyChanged("username_auth")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property username_authSpecified() As Boolean
            Get
                Return Me.username_authFieldSpecified
            End Get
            Set
                Me.username_authFieldSpecified = value
                Me.RaisePropertyChanged("username_authSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no DataType, stored and written as assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property vcname() As String
            Get
                Return Me.vcnameField
            End Get
            Set
                Me.vcnameField = value
                Me.RaisePropertyChanged("vcname")
            End Set
        End Property
        
        ''' <summary>
        ''' A Boolean paired with visitor_accept_termsSpecified below. Setting this to True alone
        ''' puts nothing on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property visitor_accept_terms() As Boolean
            Get
                Return Me.visitor_accept_termsField
            End Get
            Set
                Me.visitor_accept_termsField = value
                Me.RaisePropertyChanged("visitor_accept_terms")
            End Set
        End Property
        
        ''' <summary>
        ''' visitor_accept_terms is written only while this is True. A False value with this flag
        ''' False is indistinguishable on the wire from the element being absent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property visitor_accept_termsSpecified() As Boolean
            Get
                Return Me.visitor_accept_termsFieldSpecified
            End Get
            Set
                Me.visitor_accept_termsFieldSpecified = value
                Me.RaisePropertyChanged("visitor_accept_termsSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The visitor_ properties from here through visitor_phone are independent free-text
        ''' elements, and none is derived from another.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property visitor_carrier() As String
            Get
                Return Me.visitor_carrierField
            End Get
            Set
                Me.visitor_carrierField = value
                Me.RaisePropertyChanged("visitor_carrier")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property visitor_company() As String
            Get
                Return Me.visitor_companyField
            End Get
            Set
                Me.visitor_companyField = value
                Me.RaisePropertyChanged("visitor_company")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property visitor_fax() As String
            Get
                Return Me.visitor_faxField
            End Get
            Set
                Me.visitor_faxField = value
                Me.RaisePropertyChanged("visitor_fax")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property visitor_name() As String
            Get
                Return Me.visitor_nameField
            End Get
            Set
                Me.visitor_nameField = value
                Me.RaisePropertyChanged("visitor_name")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text, separate from sponsor_phone. No digit or format check is applied.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property visitor_phone() As String
            Get
                Return Me.visitor_phoneField
            End Get
            Set
                Me.visitor_phoneField = value
                Me.RaisePropertyChanged("visitor_phone")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text, so any leading zeros or letters are kept exactly as assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property zip() As String
            Get
                Return Me.zipField
            End Get
            Set
                Me.zipField = value
                ' As in every setter, the name passed here is a literal that matches the property.
                ' Renaming zip means changing this string too, or bound controls stop refreshing
                ' for it.
                Me.RaisePropertyChanged("zip")
            End Set
        End Property
        
        ''' <summary>
        ''' Implementing INotifyPropertyChanged lets a WinForms BindingSource or a data-bound
        ''' control refresh when any property here is assigned in code. Visual Basic creates the
        ''' PropertyChangedEvent field used by RaisePropertyChanged from this declaration.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter calls this after it stores the new value. It raises the event on every
        ''' assignment, even when the new value equals the old one, so a handler that writes the
        ''' same value back will run again. The name passed in must match the property name exactly,
        ''' because WinForms binding looks properties up by that string. A misspelt name raises no
        ''' error; the bound control just never refreshes. Passing Nothing or an empty string tells
        ''' binding clients that all properties changed. It is Protected so a derived class can
        ''' raise the event for its own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden field Visual Basic creates behind the
            ' PropertyChanged event. Copying it to a local before the test means that if another
            ' thread detaches the last handler between the test and the call, the call still has a
            ' delegate to invoke and no null reference occurs. The copy holds the handler list as
            ' it was at this moment, so a handler removed just afterwards can still get this one
            ' notification.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing and no event is raised. The setters still
            ' store their values, so the object works without any binding, for example while a
            ' newly created instance is being filled.
            If (Not (handler) Is Nothing) Then
                ' Handlers run synchronously on the thread that assigned the property, before the
                ' setter returns. Because the field is already updated, an exception thrown by a
                ' handler leaves out of the setter with the new value kept.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
