Imports System.ServiceModel

Namespace SolmeRaSMSService

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="SolmeRaSMSService.ISMSService")>  _
    Public Interface ISMSService

        ''' <remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISMSService/SendSMS", ReplyAction:="http://tempuri.org/ISMSService/SendSMSResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(System.ServiceModel.FaultException), Action:="http://tempuri.org/ISMSService/SendSMSFaultExceptionFault", Name:="FaultException", [Namespace]:="http://schemas.datacontract.org/2004/07/System.ServiceModel")>  _
        Function SendSMS(ByVal userDTO As UserDTO, ByVal smsDTO As SMSMessageDTO) As ResultValue

        ''' <remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISMSService/SendSMSList", ReplyAction:="http://tempuri.org/ISMSService/SendSMSListResponse"), System.ServiceModel.FaultContractAttribute(GetType(System.ServiceModel.FaultException), Action:="http://tempuri.org/ISMSService/SendSMSListFaultExceptionFault", Name:="FaultException", [Namespace]:="http://schemas.datacontract.org/2004/07/System.ServiceModel")>  _
        Function SendSMSList(ByVal userDTO As UserDTO, ByVal smsDTOs() As SMSMessageDTO) As ResultValue()

    End Interface

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="SolmeRaSMSService.IUserService")>  _
    Public Interface IUserService

        ''' <remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserService/Login", ReplyAction:="http://tempuri.org/IUserService/LoginResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(System.ServiceModel.FaultException), Action:="http://tempuri.org/IUserService/LoginFaultExceptionFault", Name:="FaultException", [Namespace]:="http://schemas.datacontract.org/2004/07/System.ServiceModel")>  _
        Function Login(ByVal user As UserDTO) As UserDTO

        ''' <remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserService/CheckLogin", ReplyAction:="http://tempuri.org/IUserService/CheckLoginResponse"),
         System.ServiceModel.FaultContractAttribute(GetType(System.ServiceModel.FaultException), Action:="http://tempuri.org/IUserService/CheckLoginFaultExceptionFault", Name:="FaultException", [Namespace]:="http://schemas.datacontract.org/2004/07/System.ServiceModel")>
        Function CheckLogin(ByVal user As UserDTO) As ResultValue

    End Interface

End Namespace
