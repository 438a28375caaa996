' Describes the XML messages of an SMS web service. sendParameters and lookupParameters are
' request bodies, and sendResult and lookupResult are the replies. The wrapper classes place each
' body inside a named element in the service namespace: sendRequest, sendResponse, lookupRequest,
' lookupResponse, getVersionRequest and getVersionResponse. The body types are handled by
' XmlSerializer, so element order follows the Order arguments, child elements carry no namespace,
' and string members marked DefaultValue("") are left out while empty. Every property setter
' stores its value and raises PropertyChanged unconditionally, even when the value is unchanged.
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.ServiceModel

Namespace LinkmobilitySMSService
    
    ''' <summary>
    ''' Body of a send message. Field initializers give a new instance its starting values, so only
    ''' the members a caller changes need assigning. Order values 0 to 14 fix the element sequence
    ''' in the XML regardless of the order in which properties are set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.81.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.protocolmanager.smsc/")>  _
    Public Class sendParameters
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Starts as Nothing, in which case no customParameter element is written. When set, each
        ''' array item becomes its own customParameter element directly inside sendParameters, with
        ''' no surrounding list element.
        ''' </summary>
        Private customParameterField() As customParameter
        
        ''' <summary>
        ''' The numeric and Boolean members carry no DefaultValue, so XmlSerializer always writes
        ''' them. An untouched instance therefore sends dcs 0, destinationTON 2, serviceId -1,
        ''' sourceTON 1, useDeliveryReport true, validityTime -1 and vat -1.
        ''' </summary>
        Private dcsField As Integer = 0
        
        ''' <summary>
        ''' String fields start as "" to match their DefaultValue(""), so any string the caller
        ''' never sets is omitted from the XML rather than sent as an empty element.
        ''' </summary>
        Private destinationField As String = ""
        
        Private destinationTONField As Integer = 2
        
        Private passwordField As String = ""
        
        Private serviceIdField As Integer = -1
        
        Private sourceField As String = ""
        
        Private sourceTONField As Integer = 1
        
        Private tariffClassField As String = ""
        
        Private useDeliveryReportField As Boolean = true
        
        Private userDataField As String = ""
        
        Private userDataHeaderField As String = ""
        
        ''' <summary>
        ''' Has neither an initializer nor a DefaultValue, so it starts as Nothing and the element
        ''' is omitted until assigned. Once assigned, any value, even "", is written.
        ''' </summary>
        Private usernameField As String
        
        Private validityTimeField As Long = -1
        
        Private vatField As Double = -1
        
        ''' <summary>
        ''' The setter keeps the caller's array reference. Later edits to that array's items change
        ''' what gets sent without raising PropertyChanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customParameter", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property customParameter() As customParameter()
            Get
                Return Me.customParameterField
            End Get
            Set
                Me.customParameterField = value
                Me.RaisePropertyChanged("customParameter")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting dcs to its current value still raises the event, because these setters never
        ''' compare old and new values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property dcs() As Integer
            Get
                Return Me.dcsField
            End Get
            Set
                Me.dcsField = value
                Me.RaisePropertyChanged("dcs")
            End Set
        End Property
        
        ''' <summary>
        ''' DefaultValue("") makes XmlSerializer skip the element while the value is "". With
        ''' destination "" no destination element appears; with "4712345678" it is written as an
        ''' unqualified destination child. A value of Nothing is also omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public Property destination() As String
            Get
                Return Me.destinationField
            End Get
            Set
                Me.destinationField = value
                Me.RaisePropertyChanged("destination")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property destinationTON() As Integer
            Get
                Return Me.destinationTONField
            End Get
            Set
                Me.destinationTONField = value
                Me.RaisePropertyChanged("destinationTON")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same rule as destination: the element is sent only when the value is neither
        ''' "" nor Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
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
        ''' Always serialized, so an unset instance sends -1 from the initializer rather than
        ''' leaving the element out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property serviceId() As Integer
            Get
                Return Me.serviceIdField
            End Get
            Set
                Me.serviceIdField = value
                Me.RaisePropertyChanged("serviceId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public Property source() As String
            Get
                Return Me.sourceField
            End Get
            Set
                Me.sourceField = value
                Me.RaisePropertyChanged("source")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property sourceTON() As Integer
            Get
                Return Me.sourceTONField
            End Get
            Set
                Me.sourceTONField = value
                Me.RaisePropertyChanged("sourceTON")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public Property tariffClass() As String
            Get
                Return Me.tariffClassField
            End Get
            Set
                Me.tariffClassField = value
                Me.RaisePropertyChanged("tariffClass")
            End Set
        End Property
        
        ''' <summary>
        ''' Because Boolean members are always written, the element carries true unless the caller
        ''' explicitly sets false.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property useDeliveryReport() As Boolean
            Get
                Return Me.useDeliveryReportField
            End Get
            Set
                Me.useDeliveryReportField = value
                Me.RaisePropertyChanged("useDeliveryReport")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public Property userData() As String
            Get
                Return Me.userDataField
            End Get
            Set
                Me.userDataField = value
                Me.RaisePropertyChanged("userData")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public Property userDataHeader() As String
            Get
                Return Me.userDataHeaderField
            End Get
            Set
                Me.userDataHeaderField = value
                Me.RaisePropertyChanged("userDataHeader")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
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
        ''' Long and Double values are written in the culture-independent XML number format. For
        ''' example, vat 0.25 becomes "0.25" and the default -1 becomes "-1", whatever the thread
        ''' culture.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property validityTime() As Long
            Get
                Return Me.validityTimeField
            End Get
            Set
                Me.validityTimeField = value
                Me.RaisePropertyChanged("validityTime")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property vat() As Double
            Get
                Return Me.vatField
            End Get
            Set
                Me.vatField = value
                Me.RaisePropertyChanged("vat")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by every setter in this class, including repeated assignments of the same value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Runs the handlers synchronously on the setter's thread; with no subscribers it does
        ''' nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Key and value pair sent inside sendParameters. Both fields start as "" with
    ''' DefaultValue(""), so an instance left untouched serializes as an empty customParameter
    ''' element with no children. Key is always written before value because of their Order
    ''' arguments.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.81.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.protocolmanager.smsc/")>  _
    Public Class customParameter
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private keyField As String = ""
        
        Private valueField As String = ""
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public Property key() As String
            Get
                Return Me.keyField
            End Get
            Set
                Me.keyField = value
                Me.RaisePropertyChanged("key")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply body of a lookup. resultCode starts at 0 and stays 0 if the reply lacks that element.
    ''' operator and resultDescription stay Nothing when absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.81.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.protocolmanager.smsc/")>  _
    Public Class lookupResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private operatorField As String
        
        Private resultCodeField As Integer = 0
        
        Private resultDescriptionField As String
        
        ''' <summary>
        ''' Bracketed because Operator is a VB keyword. The XML element and the PropertyChanged
        ''' argument are both plain "operator".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [operator]() As String
            Get
                Return Me.operatorField
            End Get
            Set
                Me.operatorField = value
                Me.RaisePropertyChanged("operator")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property resultCode() As Integer
            Get
                Return Me.resultCodeField
            End Get
            Set
                Me.resultCodeField = value
                Me.RaisePropertyChanged("resultCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property resultDescription() As String
            Get
                Return Me.resultDescriptionField
            End Get
            Set
                Me.resultDescriptionField = value
                Me.RaisePropertyChanged("resultDescription")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Body of a lookup message. No member has an initializer or DefaultValue. String members left
    ''' as Nothing are omitted, while serviceId is always written, as 0 if never set. Elements
    ''' appear in the order msisdn, password, serviceId, username.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.81.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.protocolmanager.smsc/")>  _
    Public Class lookupParameters
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private msisdnField As String
        
        Private passwordField As String
        
        Private serviceIdField As Integer
        
        Private usernameField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property msisdn() As String
            Get
                Return Me.msisdnField
            End Get
            Set
                Me.msisdnField = value
                Me.RaisePropertyChanged("msisdn")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
                Me.RaisePropertyChanged("password")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property serviceId() As Integer
            Get
                Return Me.serviceIdField
            End Get
            Set
                Me.serviceIdField = value
                Me.RaisePropertyChanged("serviceId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
                Me.RaisePropertyChanged("username")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply body of a send. Elements missing from the reply leave messageId and resultDescription
    ''' as Nothing and resultCode as 0, so a 0 alone does not show that the element was present.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.81.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.protocolmanager.smsc/")>  _
    Public Class sendResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private messageIdField As String
        
        Private resultCodeField As Integer
        
        Private resultDescriptionField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property messageId() As String
            Get
                Return Me.messageIdField
            End Get
            Set
                Me.messageIdField = value
                Me.RaisePropertyChanged("messageId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property resultCode() As Integer
            Get
                Return Me.resultCodeField
            End Get
            Set
                Me.resultCodeField = value
                Me.RaisePropertyChanged("resultCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property resultDescription() As String
            Get
                Return Me.resultDescriptionField
            End Get
            Set
                Me.resultDescriptionField = value
                Me.RaisePropertyChanged("resultDescription")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped message contract: WCF writes the single body member inside a send wrapper element in
    ''' the service namespace. The field name message becomes the child element's name, so renaming
    ''' the field changes the XML.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="send", WrapperNamespace:="http://ws.protocolmanager.smsc/", IsWrapped:=true)>  _
    Public Class sendRequest
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://ws.protocolmanager.smsc/", Order:=0)>  _
        Public message As sendParameters
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the reference as given. Changes made to the sendParameters object afterwards
        ''' still reach the message built from this request.
        ''' </summary>
        Public Sub New(ByVal message As sendParameters)
            MyBase.New
            Me.message = message
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply is read from the return element inside the sendResponse wrapper into the [return]
    ''' field. That field is left Nothing if the element is missing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="sendResponse", WrapperNamespace:="http://ws.protocolmanager.smsc/", IsWrapped:=true)>  _
    Public Class sendResponse
        
        ''' <summary>
        ''' Bracketed because Return is a VB keyword; the element name on the wire is plain
        ''' "return".
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://ws.protocolmanager.smsc/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As sendResult
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As sendResult)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Same wrapped shape as sendRequest, but the wrapper is lookup and the single child element is
    ''' named parameters after the field.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lookup", WrapperNamespace:="http://ws.protocolmanager.smsc/", IsWrapped:=true)>  _
    Public Class lookupRequest
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://ws.protocolmanager.smsc/", Order:=0)>  _
        Public parameters As lookupParameters
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal parameters As lookupParameters)
            MyBase.New
            Me.parameters = parameters
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the lookupResult read from the return element inside the lookupResponse wrapper.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lookupResponse", WrapperNamespace:="http://ws.protocolmanager.smsc/", IsWrapped:=true)>  _
    Public Class lookupResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://ws.protocolmanager.smsc/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As lookupResult
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As lookupResult)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no body members, so the message consists only of an empty getVersion wrapper element in
    ''' the service namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getVersion", WrapperNamespace:="http://ws.protocolmanager.smsc/", IsWrapped:=true)>  _
    Public Class getVersionRequest
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to getVersion: a single string read from the return element inside the
    ''' getVersionResponse wrapper, left Nothing if that element is absent.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getVersionResponse", WrapperNamespace:="http://ws.protocolmanager.smsc/", IsWrapped:=true)>  _
    Public Class getVersionResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://ws.protocolmanager.smsc/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As String)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
End Namespace
