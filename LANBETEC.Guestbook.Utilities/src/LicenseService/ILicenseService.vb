Namespace LicenseService
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
	 System.ServiceModel.ServiceContractAttribute(ConfigurationName:="LicenseService.ILicenseService")>  _
	Public Interface ILicenseService
		
		'''<remarks/>
		<System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ILicenseService/UpdateLicense", ReplyAction:="http://tempuri.org/ILicenseService/UpdateLicenseResponse"),  _
		 System.ServiceModel.FaultContractAttribute(GetType(System.ServiceModel.FaultException), Action:="http://tempuri.org/ILicenseService/UpdateLicenseFaultExceptionFault", Name:="FaultException", [Namespace]:="http://schemas.datacontract.org/2004/07/System.ServiceModel")>  _
		Function UpdateLicense(ByVal licenseDTO As LicenseDTO) As LicenseValue

        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ILicenseService/GetLicense", ReplyAction:="http://tempuri.org/ILicenseService/GetLicenseResponse"),
        System.ServiceModel.FaultContractAttribute(GetType(System.ServiceModel.FaultException), Action:="http://tempuri.org/ILicenseService/GetLicenseFaultExceptionFault", Name:="FaultException", [Namespace]:="http://schemas.datacontract.org/2004/07/System.ServiceModel")>
        Function GetLicense(ByVal licenseDTO As LicenseDTO) As LicenseValue

    End Interface
	
End Namespace
