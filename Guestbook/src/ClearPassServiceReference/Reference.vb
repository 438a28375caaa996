' Defines XML-serializable data types for a SOAP guest-management service: a result holding an
' error code, a message and an identifier, and an empty type with no content. Each property keeps
' its value in a private backing field. Each setter stores the value and then raises
' PropertyChanged with the property's own name, so bound views refresh whenever a value is
' assigned, whether by code or by XmlSerializer filling the object through its public setters.
' Option Strict Off permits late binding and implicit narrowing conversions in this file.
Option Strict Off
Option Explicit On

Namespace ClearPassServiceReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.81.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.amigopod.com/go/GuestManager.wsdl")>  _
    Partial Public Class IdResultType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields hold the raw element text; they start as Nothing until the serializer or
        ''' a caller assigns them.
        ''' </summary>
        Private errorField As String
        
        Private messageField As String
        
        Private idField As String
        
        ''' <summary>
        ''' The schema integer type is unbounded, so the value is kept as a String; any size of
        ''' number survives without overflow. Unqualified form means the element is written without
        ''' a namespace prefix.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                ' The event name must match the property name exactly, including its lowercase
                ' spelling, or bindings on this property will not refresh.
                Me.RaisePropertyChanged("error")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("message")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property
        
        ''' <summary>
        ''' VB generates a hidden PropertyChangedEvent delegate field for this event, which
        ''' RaisePropertyChanged reads below.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means a handler detached between the Nothing
            ' check and the call cannot leave the invocation pointing at Nothing.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.81.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.amigopod.com/go/GuestManager.wsdl")>  _
    Partial Public Class EmptyType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' EmptyType has no properties, so nothing in this class raises the event; it only
        ''' satisfies the interface for an element with no content.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
