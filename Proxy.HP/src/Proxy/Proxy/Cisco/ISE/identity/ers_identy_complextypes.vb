' Data contracts for identity resources. baseResource holds a link, description, id and name, and
' Endpoint, profilerProfile, internalUser, identityGroup and endPointGroup each inherit it and add
' their own fields. hyperLink describes a link, and internalUserEntry is one key/value custom
' attribute of an internal user. A search result from the ers namespace holds these objects as
' baseResource items, and the XmlInclude list on baseResource lets XmlSerializer read and write
' the five subclasses in that slot. The classes hold no logic; constructors only create the nested
' link and list so new objects can be filled without null checks.
Imports Proxy.HP
#Region " Imports "

Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports Proxy.Proxy.Cisco.ISE.ers
#End Region

Namespace Global.Proxy.Proxy.Cisco.ISE.identity
    
    ''' <summary>
    ''' DataContractSerializer writes the inherited baseResource members first, then this class's
    ''' members alphabetically, since no Order is set.
    ''' </summary>
    <DataContract(Name:="Endpoint", [Namespace]:="identity.ers.ise.cisco.com")>  _
    Public Class Endpoint
        Inherits baseResource
        
        ''' <summary>
        ''' The id and store fields are plain strings with no format check; a value is kept exactly
        ''' as set or received.
        ''' </summary>
        Private groupIdField As String
        
        Private identityStoreField As String
        
        Private identityStoreIdField As String
        
        Private macField As String
        
        Private portalUserField As String
        
        Private profileIdField As String
        
        ''' <summary>
        ''' Booleans without a Specified partner default to False, so an absent element and an
        ''' explicit False read the same, unlike changePassword and enabled on internalUser.
        ''' </summary>
        Private staticGroupAssignmentField As Boolean
        
        Private staticProfileAssignmentField As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <DataMember()>  _
        Public Property groupId() As String
            Get
                Return Me.groupIdField
            End Get
            Set
                Me.groupIdField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property identityStore() As String
            Get
                Return Me.identityStoreField
            End Get
            Set
                Me.identityStoreField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property identityStoreId() As String
            Get
                Return Me.identityStoreIdField
            End Get
            Set
                Me.identityStoreIdField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property mac() As String
            Get
                Return Me.macField
            End Get
            Set
                Me.macField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property portalUser() As String
            Get
                Return Me.portalUserField
            End Get
            Set
                Me.portalUserField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property profileId() As String
            Get
                Return Me.profileIdField
            End Get
            Set
                Me.profileIdField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property staticGroupAssignment() As Boolean
            Get
                Return Me.staticGroupAssignmentField
            End Get
            Set
                Me.staticGroupAssignmentField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property staticProfileAssignment() As Boolean
            Get
                Return Me.staticProfileAssignmentField
            End Get
            Set
                Me.staticProfileAssignmentField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' XmlInclude names each subclass for XmlSerializer, so an element typed baseResource can carry
    ''' an xsi:type of any of the five and be read back as that subclass; a subclass left off this
    ''' list could not be written in a baseResource slot.
    ''' </summary>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(internalUser)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(endPointGroup)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(profilerProfile)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Endpoint)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(identityGroup)),  _
     DataContract(Name:="baseResource", [Namespace]:="identity.ers.ise.cisco.com")>  _
    Public Class baseResource
        
        Private linkField As hyperLink
        
        Private descriptionField As String
        
        Private idField As String
        
        Private nameField As String
        
        ''' <summary>
        ''' The link is created here so subclasses inherit a non-null link through MyBase.New; after
        ''' DataContractSerializer reads a payload with no link it stays Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.linkField = New hyperLink
        End Sub
        
        <DataMember()>  _
        Public Property link() As hyperLink
            Get
                Return Me.linkField
            End Get
            Set
                Me.linkField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as an opaque string; nothing here checks that it is present or unique across
        ''' resources.
        ''' </summary>
        <DataMember()>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        <DataMember()>  _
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
    ''' Three free strings with no validation, and href is kept as text rather than a Uri. An
    ''' instance with all three Nothing is what the constructors of the other classes put in place
    ''' before data arrives.
    ''' </summary>
    <DataContract(Name:="hyperLink", [Namespace]:="identity.ers.ise.cisco.com")>  _
    Public Class hyperLink
        
        Private relField As String
        
        Private hrefField As String
        
        Private typeField As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <DataMember()>  _
        Public Property rel() As String
            Get
                Return Me.relField
            End Get
            Set
                Me.relField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property href() As String
            Get
                Return Me.hrefField
            End Get
            Set
                Me.hrefField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds only parentId to the base fields; the parent is named by id string, not by a reference
    ''' to another profile object.
    ''' </summary>
    <DataContract(Name:="profilerProfile", [Namespace]:="identity.ers.ise.cisco.com")>  _
    Public Class profilerProfile
        Inherits baseResource
        
        Private parentIdField As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <DataMember()>  _
        Public Property parentId() As String
            Get
                Return Me.parentIdField
            End Get
            Set
                Me.parentIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds user fields to baseResource. changePassword and enabled each have a Specified partner
    ''' that controls whether XmlSerializer writes them, and custom attributes form a list of
    ''' key/value entries.
    ''' </summary>
    <DataContract(Name:="internalUser", [Namespace]:="identity.ers.ise.cisco.com")>  _
    Public Class internalUser
        Inherits baseResource
        
        Private changePasswordField As Boolean
        
        ''' <summary>
        ''' Partner of changePasswordField. With changePassword True but this False, XmlSerializer
        ''' writes no changePassword element at all.
        ''' </summary>
        Private changePasswordFieldSpecified As Boolean
        
        Private customAttributesField As List(Of internalUserEntry)
        
        Private emailField As String
        
        Private enabledField As Boolean
        
        Private enabledFieldSpecified As Boolean
        
        Private firstNameField As String
        
        Private identityGroupsField As String
        
        Private lastNameField As String
        
        Private passwordField As String
        
        Public Sub New()
            MyBase.New
            ' Only the custom attribute list is created; the name, email and password strings
            ' start as Nothing.
            Me.customAttributesField = New List(Of internalUserEntry)
        End Sub
        
        <DataMember()>  _
        Public Property changePassword() As Boolean
            Get
                Return Me.changePasswordField
            End Get
            Set
                Me.changePasswordField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of XmlSerializer output, while XmlSerializer's Specified
        ''' naming pattern reads it to decide whether changePassword is written and sets it when
        ''' changePassword is read. DataContractSerializer has no such pattern and, through
        ''' DataMember, writes the flag as its own element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         DataMember()>  _
        Public Property changePasswordSpecified() As Boolean
            Get
                Return Me.changePasswordFieldSpecified
            End Get
            Set
                Me.changePasswordFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Under XmlSerializer the list becomes an unqualified customAttributes element wrapping
        ''' one unqualified entry element per item, with Nothing items skipped. Nothing keeps keys
        ''' unique, so two entries may share a key.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.Xml.Serialization.XmlArrayItemAttribute("entry", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false),  _
         DataMember()>  _
        Public Property customAttributes() As List(Of internalUserEntry)
            Get
                Return Me.customAttributesField
            End Get
            Set
                Me.customAttributesField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property enabled() As Boolean
            Get
                Return Me.enabledField
            End Get
            Set
                Me.enabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern as changePasswordSpecified: set this to True, or XmlSerializer leaves
        ''' enabled out even when it is True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         DataMember()>  _
        Public Property enabledSpecified() As Boolean
            Get
                Return Me.enabledFieldSpecified
            End Get
            Set
                Me.enabledFieldSpecified = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property firstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as one String, not a list, so any split into several groups is left to callers.
        ''' </summary>
        <DataMember()>  _
        Public Property identityGroups() As String
            Get
                Return Me.identityGroupsField
            End Get
            Set
                Me.identityGroupsField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property lastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One custom attribute of an internal user; key and value are free strings and may be Nothing.
    ''' </summary>
    <DataContract(Name:="internalUserEntry", [Namespace]:="identity.ers.ise.cisco.com")>  _
    Public Class internalUserEntry
        
        Private keyField As String
        
        Private valueField As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <DataMember()>  _
        Public Property key() As String
            Get
                Return Me.keyField
            End Get
            Set
                Me.keyField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds only parent, kept as a string, to the base fields.
    ''' </summary>
    <DataContract(Name:="identityGroup", [Namespace]:="identity.ers.ise.cisco.com")>  _
    Public Class identityGroup
        Inherits baseResource
        
        Private parentField As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <DataMember()>  _
        Public Property parent() As String
            Get
                Return Me.parentField
            End Get
            Set
                Me.parentField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds a single Boolean flag that starts False and stays False when the element is absent.
    ''' </summary>
    <DataContract(Name:="endPointGroup", [Namespace]:="identity.ers.ise.cisco.com")>  _
    Public Class endPointGroup
        Inherits baseResource
        
        Private systemDefinedField As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <DataMember()>  _
        Public Property systemDefined() As Boolean
            Get
                Return Me.systemDefinedField
            End Get
            Set
                Me.systemDefinedField = value
            End Set
        End Property
    End Class
End Namespace
