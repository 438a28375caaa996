' Defines three data contracts for an SMS service. UserDTO holds identity and credential values,
' SMSMessageDTO holds a message with receiver, text and order time, and ResultValue holds a
' response code and message. All three use the same pattern: private backing fields, DataMember
' properties whose setters store a value and raise PropertyChanged only when it differs, and an
' ExtensionData slot that keeps XML members the contract does not declare. The DataContract Name
' and Namespace settings fix the wire names, so renaming a class or property changes nothing on
' the wire except where DataMember takes its name from the property.
Namespace SolmeRaSMSService
    
    ''' <summary>
    ''' The DataContract Name pins the wire name to UserDTO regardless of the class name, and
    ''' Serializable also lets the fields be handled by formatters based on Serializable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserDTO", [Namespace]:="http://schemas.datacontract.org/2004/07/Guestbook.SMSService.Co"& _ 
        "ntracts"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class UserDTO
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DataContractSerializer fills this through IExtensibleDataObject with elements the
        ''' contract does not declare and writes them back on serialization, so unknown members
        ''' survive a round trip. NonSerialized excludes the slot from Serializable-based
        ''' formatting.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets Serializable-based formatters read streams that lack this field,
        ''' leaving it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IPAddressv4Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IPAddressv6Field As String
        
        ''' <summary>
        ''' An Integer cannot be Nothing, so when companyId is absent from the payload it stays 0
        ''' and cannot be told apart from an explicit 0; the same holds for departmentId.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private companyIdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private departmentIdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private passwordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tokenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private userField As String
        
        ''' <summary>
        ''' Unlike the data members, setting this raises no PropertyChanged, and Browsable false
        ''' hides it from property grids.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name or Order given, the element is named after the property and
        ''' DataContractSerializer orders members by ordinal string comparison. IPAddressv4
        ''' therefore precedes companyId, because 'I' (73) sorts before 'c' (99).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IPAddressv4() As String
            Get
                Return Me.IPAddressv4Field
            End Get
            Set
                ' String setters compare by reference, not content, so assigning an equal but
                ' separately built string still raises PropertyChanged. Assigning the stored
                ' instance, or Nothing when the field is already Nothing, raises nothing.
                If (Object.ReferenceEquals(Me.IPAddressv4Field, value) <> true) Then
                    Me.IPAddressv4Field = value
                    Me.RaisePropertyChanged("IPAddressv4")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IPAddressv6() As String
            Get
                Return Me.IPAddressv6Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.IPAddressv6Field, value) <> true) Then
                    Me.IPAddressv6Field = value
                    Me.RaisePropertyChanged("IPAddressv6")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property companyId() As Integer
            Get
                Return Me.companyIdField
            End Get
            Set
                ' Integer Equals compares values, so setting 7 when 7 is stored raises no event.
                If (Me.companyIdField.Equals(value) <> true) Then
                    Me.companyIdField = value
                    Me.RaisePropertyChanged("companyId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property departmentId() As Integer
            Get
                Return Me.departmentIdField
            End Get
            Set
                If (Me.departmentIdField.Equals(value) <> true) Then
                    Me.departmentIdField = value
                    Me.RaisePropertyChanged("departmentId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                If (Object.ReferenceEquals(Me.passwordField, value) <> true) Then
                    Me.passwordField = value
                    Me.RaisePropertyChanged("password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property token() As String
            Get
                Return Me.tokenField
            End Get
            Set
                If (Object.ReferenceEquals(Me.tokenField, value) <> true) Then
                    Me.tokenField = value
                    Me.RaisePropertyChanged("token")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property user() As String
            Get
                Return Me.userField
            End Get
            Set
                If (Object.ReferenceEquals(Me.userField, value) <> true) Then
                    Me.userField = value
                    Me.RaisePropertyChanged("user")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised synchronously on the thread that runs the setter, after the new value is stored,
        ''' so handlers reading the property see it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so no null check is needed, and
        ''' being Protected lets subclasses raise it for their own property names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' ResultValue's contract namespace differs from the namespace that UserDTO and SMSMessageDTO
    ''' share, so payloads must use this namespace for its members to be read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResultValue", [Namespace]:="http://schemas.datacontract.org/2004/07/Guestbook.SMSService"& _ 
        ""),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ResultValue
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Stays 0 when the response omits ResponseCode, which cannot be told apart from a reported
        ''' 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResponseCodeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResponseMessageField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ResponseCode() As Integer
            Get
                Return Me.ResponseCodeField
            End Get
            Set
                ' Value comparison, so writing the same code twice raises PropertyChanged once at
                ' most.
                If (Me.ResponseCodeField.Equals(value) <> true) Then
                    Me.ResponseCodeField = value
                    Me.RaisePropertyChanged("ResponseCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ResponseMessage() As String
            Get
                Return Me.ResponseMessageField
            End Get
            Set
                ' Reference comparison, as with the other string members, so an equal text in a
                ' new instance still raises the event.
                If (Object.ReferenceEquals(Me.ResponseMessageField, value) <> true) Then
                    Me.ResponseMessageField = value
                    Me.RaisePropertyChanged("ResponseMessage")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Shares its contract namespace with UserDTO, and has no member that links a message to a user
    ''' object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SMSMessageDTO", [Namespace]:="http://schemas.datacontract.org/2004/07/Guestbook.SMSServ"& _ 
        "ice.Contracts"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SMSMessageDTO
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Like DID, an Integer that stays 0 when missing from the payload.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private msgTextField As String
        
        ''' <summary>
        ''' When absent this stays at the default Date value, Date.MinValue, since Date cannot be
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private orderTimeField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private recieverField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CID() As Integer
            Get
                Return Me.CIDField
            End Get
            Set
                If (Me.CIDField.Equals(value) <> true) Then
                    Me.CIDField = value
                    Me.RaisePropertyChanged("CID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DID() As Integer
            Get
                Return Me.DIDField
            End Get
            Set
                If (Me.DIDField.Equals(value) <> true) Then
                    Me.DIDField = value
                    Me.RaisePropertyChanged("DID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property msgText() As String
            Get
                Return Me.msgTextField
            End Get
            Set
                If (Object.ReferenceEquals(Me.msgTextField, value) <> true) Then
                    Me.msgTextField = value
                    Me.RaisePropertyChanged("msgText")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property orderTime() As Date
            Get
                Return Me.orderTimeField
            End Get
            Set
                ' Date Equals compares ticks only and ignores Kind, so replacing a Local value
                ' with a Utc value of equal ticks raises no event and keeps the old Kind.
                If (Me.orderTimeField.Equals(value) <> true) Then
                    Me.orderTimeField = value
                    Me.RaisePropertyChanged("orderTime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property reciever() As String
            Get
                Return Me.recieverField
            End Get
            Set
                ' Reference comparison, so only a different instance or a change to or from
                ' Nothing raises the event.
                If (Object.ReferenceEquals(Me.recieverField, value) <> true) Then
                    Me.recieverField = value
                    Me.RaisePropertyChanged("reciever")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run inside each changing setter, and an exception they throw leaves the new
        ''' value already stored.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so subclasses can raise change notifications; the event argument carries only
        ''' the property name, not the old or new value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
