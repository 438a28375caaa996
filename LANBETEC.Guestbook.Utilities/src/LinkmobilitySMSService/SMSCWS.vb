' Declares the WCF service contract for a remote SOAP SMS endpoint in the given XML namespace,
' with operations to send, look up and get the version. Each operation takes a generated request
' message type and returns the matching response message type. Callers get an implementation
' through a WCF client or channel configured under the contract's ConfigurationName.
Namespace LinkmobilitySMSService
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
	 System.ServiceModel.ServiceContractAttribute([Namespace]:="http://ws.protocolmanager.smsc/", ConfigurationName:="LinkmobilitySMSService.SMSCWS")>  _
	Public Interface SMSCWS
		
		''' <summary>
		''' An empty Action with ReplyAction "*" leaves the SOAPAction unset and accepts any reply
		''' action. XmlSerializer formatting with SupportFaults lets SOAP faults be deserialized.
		''' </summary>
		<System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
		 System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
		Function send(ByVal request As sendRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> sendResponse
		
		<System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
		 System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
		Function lookup(ByVal request As lookupRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> lookupResponse
		
		<System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
		 System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
		Function getVersion(ByVal request As getVersionRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getVersionResponse
	End Interface
	
End Namespace
