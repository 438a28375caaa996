' Stands in for the outside web services the guest book talks to, all on 127.0.0.1: the wireless
' controllers (HP SOAP /hp/SOAP, ClearPass SOAP /clearpass/soap, Cisco ISE ERS /ers/config/guestuser
' over HTTPS), the SMS gateways (/pswin, /sendega, /intelesms, /telefonkatalogen) and the licence
' service (/license/LicenseService.svc); and the hosts whose address the code writes itself, asked on
' ports 80 and 443 under their own names: the SMS gateways NetCom (/sms/send), Eniro
' (/smsgateway/sendSms), Front (/psk/push.php) and SolmeRa (/SMSService.svc), Sendega's account
' order (/createaccount.asp) and its address lookup (/), and the update server (/filer/). Tests read
' back what they were sent: GET /accounts/hp, /accounts/clearpass, /accounts/ise, /accounts/sendega
' and GET /sms.
' Usage: ServicesStandIn [--http PORT]... [--https PORT... --cert FILE.pem] [--updates DIR]
'   --http     plain HTTP port (default 8090), may be given more than once
'   --https    HTTPS port (8443 for Cisco ISE, 443), served with the certificate and private key in
'              FILE.pem, may be given more than once
'   --updates  the folder the update server serves
Imports System.Security.Cryptography.X509Certificates

Module Program
    Function Main(args As String()) As Integer
        Dim lHttp As New List(Of Integer)
        Dim lHttps As New List(Of Integer)
        Dim sCert As String = Nothing
        For i As Integer = 0 To args.Length - 1
            Select Case args(i)
                Case "--http" : i += 1 : lHttp.Add(CInt(args(i)))
                Case "--https" : i += 1 : lHttps.Add(CInt(args(i)))
                Case "--cert" : i += 1 : sCert = args(i)
                Case "--updates" : i += 1 : UpdateServer.Folder = args(i)
                Case Else
                    Console.Error.WriteLine("usage: [--http PORT]... [--https PORT... --cert FILE.pem] [--updates DIR]")
                    Return 2
            End Select
        Next
        If lHttps.Count > 0 AndAlso sCert Is Nothing Then Console.Error.WriteLine("--https needs --cert FILE.pem") : Return 2
        If lHttp.Count = 0 Then lHttp.Add(8090)

        For Each iHttp As Integer In lHttp
            Call New HttpServer(iHttp, Nothing, AddressOf Route).Start()
            Console.WriteLine("HTTP on 127.0.0.1:" & iHttp)
        Next
        For Each iHttps As Integer In lHttps
            Call New HttpServer(iHttps, X509Certificate2.CreateFromPemFile(sCert), AddressOf Route).Start()
            Console.WriteLine("HTTPS on 127.0.0.1:" & iHttps)
        Next
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
        Return 0
    End Function

    Private Function Route(oRequest As HttpRequest) As HttpResponse
        Dim sPath As String = oRequest.Path.ToLowerInvariant
        If oRequest.Method = "GET" AndAlso sPath.StartsWith("/accounts/") Then Return AccountStore.List(sPath.Substring(10))
        If oRequest.Method = "GET" AndAlso sPath = "/sms" Then Return SmsGateways.List()
        If sPath.StartsWith("/ers/config/guestuser") Then Return CiscoIse.Handle(oRequest)
        If oRequest.Method = "GET" AndAlso (sPath = "/sms/send" OrElse sPath = "/smsgateway/sendsms" OrElse sPath = "/psk/push.php") Then Return SmsGateways.HandleGet(oRequest)
        If oRequest.Method = "GET" AndAlso sPath = "/createaccount.asp" Then Return SmsOrder.CreateAccount(oRequest)
        If oRequest.Method = "GET" AndAlso sPath = "/" Then Return SmsOrder.Address(oRequest)
        If oRequest.Method = "GET" AndAlso sPath.StartsWith("/filer/") Then Return UpdateServer.Handle(oRequest)
        If oRequest.Method <> "POST" Then Return HttpResponse.Text(404, "Not found: " & oRequest.Path)
        If sPath = "/hp/soap" Then Return HpController.Handle(oRequest)
        If sPath = "/clearpass/soap" Then Return ClearPass.Handle(oRequest)
        If sPath = "/license/licenseservice.svc" Then Return LicenseService.Handle(oRequest)
        If sPath = "/pswin/smsservice.asmx" OrElse sPath = "/sendega/content.asmx" OrElse sPath = "/intelesms/smsgateway.asmx" OrElse sPath = "/telefonkatalogen/sendsms" OrElse sPath = "/smsservice.svc" Then Return SmsGateways.Handle(oRequest)
        Return HttpResponse.Text(404, "Not found: " & oRequest.Path)
    End Function
End Module
