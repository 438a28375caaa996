' Data contracts for three kinds of reply body: a paged search result, a list of changed fields
' and server version information. The classes hold no logic, so a serializer fills and reads them
' only through their properties. DataContract and DataMember mark every member for
' DataContractSerializer, and the list in searchResult also carries XmlSerializer attributes, so
' which attributes apply depends on the serializer the caller picks. Constructors create lists and
' links up front for code that builds instances, but DataContractSerializer runs no constructor,
' so a deserialized object holds only what the payload carried.
Imports Proxy.HP
#Region " Imports "

Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.Schema

#End Region

Namespace Global.Proxy.Proxy.Cisco.ISE.ers
    
    ''' <summary>
    ''' No DataMember sets an Order, so DataContractSerializer writes and expects the members
    ''' alphabetically: nextPage, previousPage, resources, total.
    ''' </summary>
    <DataContract(Name:="searchResult", [Namespace]:="ers.ise.cisco.com")>  _
    Public Class searchResult
        
        Private nextPageField As Global.Proxy.Proxy.Cisco.ISE.identity.hyperLink
        
        Private previousPageField As Global.Proxy.Proxy.Cisco.ISE.identity.hyperLink
        
        ''' <summary>
        ''' Items are typed as the identity base class, so a derived resource such as an endpoint or
        ''' internal user can stand in the list without a separate list per kind.
        ''' </summary>
        Private resourcesField As List(Of Global.Proxy.Proxy.Cisco.ISE.identity.baseResource)
        
        ''' <summary>
        ''' Nothing ties this to resources.Count; it holds whatever the payload or caller set, so
        ''' one page can list fewer items than the total.
        ''' </summary>
        Private totalField As Integer
        
        ''' <summary>
        ''' Creating the list and both links here lets a caller add items or set link fields on a
        ''' new instance without null checks.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.resourcesField = New List(Of Global.Proxy.Proxy.Cisco.ISE.identity.baseResource)
            Me.previousPageField = New Global.Proxy.Proxy.Cisco.ISE.identity.hyperLink
            Me.nextPageField = New Global.Proxy.Proxy.Cisco.ISE.identity.hyperLink
        End Sub
        
        <DataMember()>  _
        Public Property nextPage() As Global.Proxy.Proxy.Cisco.ISE.identity.hyperLink
            Get
                Return Me.nextPageField
            End Get
            Set
                Me.nextPageField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property previousPage() As Global.Proxy.Proxy.Cisco.ISE.identity.hyperLink
            Get
                Return Me.previousPageField
            End Get
            Set
                Me.previousPageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Under XmlSerializer the list becomes an unqualified resources element wrapping one
        ''' unqualified resource element per item, and a Nothing item is skipped rather than written
        ''' as nil; DataContractSerializer ignores these attributes.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.Xml.Serialization.XmlArrayItemAttribute("resource", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false),  _
         DataMember()>  _
        Public Property resources() As List(Of Global.Proxy.Proxy.Cisco.ISE.identity.baseResource)
            Get
                Return Me.resourcesField
            End Get
            Set
                Me.resourcesField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property total() As Integer
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps a list of field changes under its own contract name, with no fields beyond the list.
    ''' </summary>
    <DataContract(Name:="updatedFieldsList", [Namespace]:="ers.ise.cisco.com")>  _
    Public Class updatedFieldsList
        
        Private updatedFieldField As List(Of updatedField)
        
        ''' <summary>
        ''' A new instance starts with an empty list, so Add works at once; a deserialized one may
        ''' hold Nothing if the payload lacked the member.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.updatedFieldField = New List(Of updatedField)
        End Sub
        
        <DataMember()>  _
        Public Property updatedField() As List(Of updatedField)
            Get
                Return Me.updatedFieldField
            End Get
            Set
                Me.updatedFieldField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One changed field as three free strings; nothing checks that field is set or that the two
    ''' values differ.
    ''' </summary>
    <DataContract(Name:="updatedField", [Namespace]:="ers.ise.cisco.com")>  _
    Public Class updatedField
        
        Private newValueField As String
        
        Private oldValueField As String
        
        Private fieldField As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <DataMember()>  _
        Public Property newValue() As String
            Get
                Return Me.newValueField
            End Get
            Set
                Me.newValueField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property oldValue() As String
            Get
                Return Me.oldValueField
            End Get
            Set
                Me.oldValueField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property field() As String
            Get
                Return Me.fieldField
            End Get
            Set
                Me.fieldField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Versions stay as raw strings; the class neither parses nor compares them.
    ''' </summary>
    <DataContract(Name:="versionInfo", [Namespace]:="ers.ise.cisco.com")>  _
    Public Class versionInfo
        
        Private currentServerVersionField As String
        
        Private linkField As Global.Proxy.Proxy.Cisco.ISE.identity.hyperLink
        
        ''' <summary>
        ''' A single String rather than a list, so any splitting of several versions is left to the
        ''' caller.
        ''' </summary>
        Private supportedVersionsField As String
        
        ''' <summary>
        ''' Only the link is created up front; the two version strings start as Nothing until set or
        ''' read in.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.linkField = New Global.Proxy.Proxy.Cisco.ISE.identity.hyperLink
        End Sub
        
        <DataMember()>  _
        Public Property currentServerVersion() As String
            Get
                Return Me.currentServerVersionField
            End Get
            Set
                Me.currentServerVersionField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property link() As Global.Proxy.Proxy.Cisco.ISE.identity.hyperLink
            Get
                Return Me.linkField
            End Get
            Set
                Me.linkField = value
            End Set
        End Property
        
        <DataMember()>  _
        Public Property supportedVersions() As String
            Get
                Return Me.supportedVersionsField
            End Get
            Set
                Me.supportedVersionsField = value
            End Set
        End Property
    End Class
End Namespace
