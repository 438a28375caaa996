Imports System.ServiceModel

Namespace SolmeRaSMSService

    ''' <summary>
    ''' WCF client of the ISMSService contract.
    ''' </summary>
    Public Class SMSServiceClient
        Inherits System.ServiceModel.ClientBase(Of ISMSService)
        Implements ISMSService

        ''' <summary>
        ''' Binding and endpoint come from the caller rather than from a configuration file.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Both operations forward straight to the channel that ClientBase opens on first use;
        ''' communication errors and faults propagate to the caller.
        ''' </summary>
        Public Function SendSMS(ByVal userDTO As UserDTO, ByVal smsDTO As SMSMessageDTO) As ResultValue Implements ISMSService.SendSMS
            Return MyBase.Channel.SendSMS(userDTO, smsDTO)
        End Function

        ''' <summary>
        ''' The array of results is passed back unchanged.
        ''' </summary>
        Public Function SendSMSList(ByVal userDTO As UserDTO, ByVal smsDTOs() As SMSMessageDTO) As ResultValue() Implements ISMSService.SendSMSList
            Return MyBase.Channel.SendSMSList(userDTO, smsDTOs)
        End Function

    End Class

End Namespace
