' Carries license data between the application and a remote license service over WCF. LicenseDTO
' is the request payload: callers fill it in and pass it to LicenseServiceClient.GetLicense or
' UpdateLicense. The client forwards it unchanged through its channel and returns the service's
' LicenseValue reply. Both data types are written and read by the DataContractSerializer under
' their contract names. Members that the local types do not declare are kept in ExtensionData, so
' an object that is received and sent back still carries them. Each data-member setter writes its
' field and raises PropertyChanged only when the new value differs from the stored one.
Imports System.Runtime.Serialization

Namespace LicenseService
    
    ''' <summary>
    ''' Request payload for both service operations. The DataContract Name and Namespace, not the VB
    ''' class name, decide the XML names the service sees. The class can therefore be renamed
    ''' freely, but changing these arguments changes the wire format. Serializable additionally lets
    ''' instances pass through the runtime formatters, which use the fields rather than the
    ''' properties.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="LicenseDTO", [Namespace]:="http://schemas.datacontract.org/2004/07/Guestbook.LicenseService.Contracts"),  _
     System.SerializableAttribute()>  _
    Public Class LicenseDTO
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members received from the service that have no matching property here.
        ''' NonSerialized keeps this field out of binary and SOAP formatter output, so it survives
        ''' only DataContractSerializer round trips.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField on this and the following backing fields lets a runtime formatter read a
        ''' stream that lacks any of them. A missing field keeps its type default (0, Nothing, False
        ''' or DateTime.MinValue) instead of making deserialization fail.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private cidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private companynameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private didField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private licensecodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private newlicensecodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private programversionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private updatedatabaseField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private validfromField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private validtoField As Date
        
        ''' <summary>
        ''' Browsable(false) hides this member from property grids. Unlike the data members, its
        ''' setter neither compares values nor raises PropertyChanged.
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
        ''' Value-type members are compared with Equals, so assigning the current value does
        ''' nothing. For example, with cid holding 5, setting 5 again raises no event, while setting
        ''' 6 stores it and raises "cid".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property cid() As Integer
            Get
                Return Me.cidField
            End Get
            Set
                If (Me.cidField.Equals(value) <> true) Then
                    Me.cidField = value
                    Me.RaisePropertyChanged("cid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property companyname() As String
            Get
                Return Me.companynameField
            End Get
            Set
                ' Strings are compared by reference, not by content. An equal string held in a
                ' different instance therefore counts as a change and raises the event. Assigning
                ' the same instance, or Nothing over Nothing, does not.
                If (Object.ReferenceEquals(Me.companynameField, value) <> true) Then
                    Me.companynameField = value
                    Me.RaisePropertyChanged("companyname")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property did() As Integer
            Get
                Return Me.didField
            End Get
            Set
                If (Me.didField.Equals(value) <> true) Then
                    Me.didField = value
                    Me.RaisePropertyChanged("did")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The licence code and the new code are separate members, so a caller can set both in one
        ''' request; the setters do not check one against the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property licensecode() As String
            Get
                Return Me.licensecodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.licensecodeField, value) <> true) Then
                    Me.licensecodeField = value
                    Me.RaisePropertyChanged("licensecode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property newlicensecode() As String
            Get
                Return Me.newlicensecodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.newlicensecodeField, value) <> true) Then
                    Me.newlicensecodeField = value
                    Me.RaisePropertyChanged("newlicensecode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property programversion() As String
            Get
                Return Me.programversionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.programversionField, value) <> true) Then
                    Me.programversionField = value
                    Me.RaisePropertyChanged("programversion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property updatedatabase() As Boolean
            Get
                Return Me.updatedatabaseField
            End Get
            Set
                If (Me.updatedatabaseField.Equals(value) <> true) Then
                    Me.updatedatabaseField = value
                    Me.RaisePropertyChanged("updatedatabase")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' DateTime.Equals compares ticks only. A new value that differs from the stored one only
        ''' in its Kind is treated as unchanged, so it is neither stored nor announced.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property validfrom() As Date
            Get
                Return Me.validfromField
            End Get
            Set
                If (Me.validfromField.Equals(value) <> true) Then
                    Me.validfromField = value
                    Me.RaisePropertyChanged("validfrom")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property validto() As Date
            Get
                Return Me.validtoField
            End Get
            Set
                If (Me.validtoField.Equals(value) <> true) Then
                    Me.validtoField = value
                    Me.RaisePropertyChanged("validto")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive the property's own name exactly as written in the setters, e.g.
        ''' "validto", which lets data binding match it to the property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Runs the handlers synchronously on the thread that called the setter. With no
        ''' subscribers, RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply returned by both operations, placed in a different contract namespace from LicenseDTO.
    ''' It exposes CompanyName and LicenseCode together with a ResponseCode and ResponseMessage pair
    ''' read from the service's answer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="LicenseValue", [Namespace]:="http://schemas.datacontract.org/2004/07/Guestbook.LicenseService"),  _
     System.SerializableAttribute()>  _
    Public Class LicenseValue
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LicenseCodeField As String
        
        ''' <summary>
        ''' If the reply has no ResponseCode element, the field keeps 0, and the setter never runs
        ''' during DataContractSerializer reads.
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
        Public Property CompanyName() As String
            Get
                Return Me.CompanyNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CompanyNameField, value) <> true) Then
                    Me.CompanyNameField = value
                    Me.RaisePropertyChanged("CompanyName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LicenseCode() As String
            Get
                Return Me.LicenseCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LicenseCodeField, value) <> true) Then
                    Me.LicenseCodeField = value
                    Me.RaisePropertyChanged("LicenseCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ResponseCode() As Integer
            Get
                Return Me.ResponseCodeField
            End Get
            Set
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
    ''' Proxy over ClientBase. Each constructor hands its arguments straight to the base, which
    ''' builds the channel from a named configuration endpoint or from the given binding and
    ''' address. An instance owns its channel and should be closed or disposed after use. Once the
    ''' channel has faulted, further calls throw and a new instance is needed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class LicenseServiceClient
        Inherits System.ServiceModel.ClientBase(Of LicenseService.ILicenseService)
        Implements LicenseService.ILicenseService
        
        ''' <summary>
        ''' Uses the single endpoint configured for this contract; the base constructor throws if
        ''' configuration holds none or several.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The address passed here overrides the configured one, while the binding and behaviors
        ''' still come from the named endpoint.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry: binding and address are supplied entirely by the caller.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Synchronous call. It blocks until the reply arrives or the binding's timeout expires,
        ''' and faults or communication failures surface as exceptions. The DTO is serialized as it
        ''' stands, so every member the service needs must be set beforehand. The first access to
        ''' Channel opens the channel implicitly.
        ''' </summary>
        Public Function UpdateLicense(ByVal licenseDTO As LicenseService.LicenseDTO) As LicenseService.LicenseValue Implements LicenseService.ILicenseService.UpdateLicense
            Return MyBase.Channel.UpdateLicense(licenseDTO)
        End Function
        
        ''' <summary>
        ''' Same message shape and result type as UpdateLicense; only the operation invoked on the
        ''' channel differs.
        ''' </summary>
        Public Function GetLicense(ByVal licenseDTO As LicenseService.LicenseDTO) As LicenseService.LicenseValue Implements LicenseService.ILicenseService.GetLicense
            Return MyBase.Channel.GetLicense(licenseDTO)
        End Function
    End Class
End Namespace
