' Data-contract types for a response and resources in one shared namespace. baseERSResponse holds
' a link, a list of messages and an operation string. ersResponse is its concrete subtype, and
' baseResource holds a link plus description, id and name. Constructors pre-create links and the
' message list, so new objects never start with those fields empty.
Imports Proxy.HP
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Global.Proxy.Proxy.Cisco.ISE.ers
''' <summary>
''' Adds no members. It is the concrete type to deserialize into, because baseERSResponse is
''' MustInherit and cannot be created directly.
''' </summary>
<DataContractAttribute([Namespace]:="ers.ise.cisco.com", Name:="ersResponse")>  _
Public Class ersResponse
    Inherits baseERSResponse
End Class

''' <summary>
''' XmlInclude lets XmlSerializer write and read an ersResponse wherever a member is typed as
''' baseERSResponse.
''' </summary>
<DataContractAttribute([Namespace]:="ers.ise.cisco.com", Name:="baseERSResponse")>  _
<XmlIncludeAttribute(GetType(ersResponse))>  _
Public MustInherit Class baseERSResponse
    
    Private linkField As hyperLink
    
    Private messagesField As List(Of baseResponseMessage)
    
    Private operationField As String
    
    ''' <summary>
    ''' Starts with an empty message list and a blank link, so callers can add messages or set link
    ''' fields without a null check. DataContractSerializer does not run constructors when
    ''' deserializing, so after reading, these fields are Nothing if their elements were absent.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.messagesField = New List(Of baseResponseMessage)()
        Me.linkField = New hyperLink()
    End Sub
    
    <DataMemberAttribute()>  _
    Public Property link() As hyperLink
        Get
            Return Me.linkField
        End Get
        Set
            Me.linkField = value
        End Set
    End Property
    
    ''' <summary>
    ''' With XmlSerializer, two messages are written as an unqualified messages element holding two
    ''' message elements. IsNullable False means Nothing entries are left out, not written as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
     DataMemberAttribute(),  _
     System.Xml.Serialization.XmlArrayItemAttribute("message", IsNullable:=false)>  _
    Public Property messages() As List(Of baseResponseMessage)
        Get
            Return Me.messagesField
        End Get
        Set
            ' The setter accepts Nothing, which replaces the list the constructor created.
            Me.messagesField = value
        End Set
    End Property
    
    <DataMemberAttribute()>  _
    Public Property operation() As String
        Get
            Return Me.operationField
        End Get
        Set
            Me.operationField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds rel, href and type strings. All three are Nothing until set, since the constructor assigns
''' nothing.
''' </summary>
<DataContractAttribute([Namespace]:="ers.ise.cisco.com", Name:="hyperLink")>  _
Public Class hyperLink
    
    Private relField As String
    
    Private hrefField As String
    
    Private typeField As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <DataMemberAttribute()>  _
    Public Property rel() As String
        Get
            Return Me.relField
        End Get
        Set
            Me.relField = value
        End Set
    End Property
    
    <DataMemberAttribute()>  _
    Public Property href() As String
        Get
            Return Me.hrefField
        End Get
        Set
            Me.hrefField = value
        End Set
    End Property
    
    <DataMemberAttribute()>  _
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
''' One message in a response: title, stackTrace, code and type, each Nothing until set.
''' </summary>
<DataContractAttribute([Namespace]:="ers.ise.cisco.com", Name:="baseResponseMessage")>  _
Public Class baseResponseMessage
    
    Private titleField As String
    
    Private stackTraceField As String
    
    Private codeField As String
    
    Private typeField As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <DataMemberAttribute()>  _
    Public Property title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    <DataMemberAttribute()>  _
    Public Property stackTrace() As String
        Get
            Return Me.stackTraceField
        End Get
        Set
            Me.stackTraceField = value
        End Set
    End Property
    
    <DataMemberAttribute()>  _
    Public Property code() As String
        Get
            Return Me.codeField
        End Get
        Set
            Me.codeField = value
        End Set
    End Property
    
    <DataMemberAttribute()>  _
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
''' Not derived from baseERSResponse, so it keeps its own link, which the constructor pre-creates.
''' Description, id and name stay Nothing until assigned.
''' </summary>
<DataContractAttribute([Namespace]:="ers.ise.cisco.com", Name:="baseResource")>  _
Public Class baseResource
    
    Private linkField As hyperLink
    
    Private descriptionField As String
    
    Private idField As String
    
    Private nameField As String
    
    Public Sub New()
        MyBase.New
        Me.linkField = New hyperLink()
    End Sub
    
    <DataMemberAttribute()>  _
    Public Property link() As hyperLink
        Get
            Return Me.linkField
        End Get
        Set
            Me.linkField = value
        End Set
    End Property
    
    <DataMemberAttribute()>  _
    Public Property description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    <DataMemberAttribute()>  _
    Public Property id() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    <DataMemberAttribute()>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
End Class

End Namespace
