' Stands in for the vendor's licence web service (WCF ILicenseService over basicHttpBinding, SOAP 1.1)
' at /license/LicenseService.svc. It never hands out a key: GetLicense and UpdateLicense always
' answer a LicenseValue that refuses (ResponseCode 400 when no licence code is sent, else 401).
Public Module LicenseService
    Private Const ContractNs As String = "http://tempuri.org/"
    Private Const ValueNs As String = "http://schemas.datacontract.org/2004/07/Guestbook.LicenseService"

    Public Function Handle(oRequest As HttpRequest) As HttpResponse
        Dim oEnv As XElement = Soap.Envelope(oRequest)
        Dim sOperation As String = Soap.Operation(oEnv)
        If Soap.Action(oRequest) <> "http://tempuri.org/ILicenseService/" & sOperation OrElse (sOperation <> "GetLicense" AndAlso sOperation <> "UpdateLicense") Then
            Return Soap.Fault("Client", "The message with Action '" & Soap.Action(oRequest) & "' cannot be processed at the receiver.")
        End If
        Dim sCode As String = Soap.Value(oEnv, "licensecode")
        Dim iResponse As Integer = If(String.IsNullOrEmpty(sCode), 400, 401)
        Dim sMessage As String = If(iResponse = 400, "Ingen lisenskode mottatt.", "Lisenskoden er ikke registrert hos leverandøren.")
        Console.WriteLine(sOperation & " refused (" & iResponse & ") for licence code '" & sCode & "'")
        Return Soap.Reply("<" & sOperation & "Response xmlns=""" & ContractNs & """><" & sOperation & "Result xmlns:a=""" & ValueNs & """ xmlns:i=""http://www.w3.org/2001/XMLSchema-instance"">" &
                          "<a:CompanyName i:nil=""true""/><a:LicenseCode i:nil=""true""/><a:ResponseCode>" & iResponse & "</a:ResponseCode>" &
                          "<a:ResponseMessage>" & Soap.Esc(sMessage) & "</a:ResponseMessage></" & sOperation & "Result></" & sOperation & "Response>")
    End Function
End Module
