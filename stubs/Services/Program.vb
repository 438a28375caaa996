' Stands in for the outside web services the guest book talks to, all on 127.0.0.1: the wireless
' controllers (HP SOAP /hp/SOAP, ClearPass SOAP /clearpass/soap, Cisco ISE ERS /ers/config/guestuser
' over HTTPS), the SMS gateways (/pswin, /sendega, /intelesms, /telefonkatalogen) and the licence
' service (/license/LicenseService.svc). Tests read back what they were sent: GET /accounts/hp,
' /accounts/clearpass, /accounts/ise and GET /sms.
' Usage: ServicesStandIn [--http PORT] [--https PORT --cert FILE.pem]
'   --http   plain HTTP port (default 8090)
'   --https  HTTPS port (8443 for Cisco ISE), served with the certificate and private key in FILE.pem
Imports System.Security.Cryptography.X509Certificates

Module Program
    Function Main(args As String()) As Integer
        Dim iHttp As Integer = 8090
        Dim iHttps As Integer = 0
        Dim sCert As String = Nothing
        For i As Integer = 0 To args.Length - 1
            Select Case args(i)
                Case "--http" : i += 1 : iHttp = CInt(args(i))
                Case "--https" : i += 1 : iHttps = CInt(args(i))
                Case "--cert" : i += 1 : sCert = args(i)
                Case Else
                    Console.Error.WriteLine("usage: [--http PORT] [--https PORT --cert FILE.pem]")
                    Return 2
            End Select
        Next
        If iHttps <> 0 AndAlso sCert Is Nothing Then Console.Error.WriteLine("--https needs --cert FILE.pem") : Return 2

        Call New HttpServer(iHttp, Nothing, AddressOf Route).Start()
        Console.WriteLine("HTTP on 127.0.0.1:" & iHttp)
        If iHttps <> 0 Then
            Call New HttpServer(iHttps, X509Certificate2.CreateFromPemFile(sCert), AddressOf Route).Start()
            Console.WriteLine("HTTPS on 127.0.0.1:" & iHttps)
        End If
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
        Return 0
    End Function

    Private Function Route(oRequest As HttpRequest) As HttpResponse
        Dim sPath As String = oRequest.Path.ToLowerInvariant
        If oRequest.Method = "GET" AndAlso sPath.StartsWith("/accounts/") Then Return AccountStore.List(sPath.Substring(10))
        If oRequest.Method = "GET" AndAlso sPath = "/sms" Then Return SmsGateways.List()
        If sPath.StartsWith("/ers/config/guestuser") Then Return CiscoIse.Handle(oRequest)
        If oRequest.Method <> "POST" Then Return HttpResponse.Text(404, "Not found: " & oRequest.Path)
        If sPath = "/hp/soap" Then Return HpController.Handle(oRequest)
        If sPath = "/clearpass/soap" Then Return ClearPass.Handle(oRequest)
        If sPath = "/license/licenseservice.svc" Then Return LicenseService.Handle(oRequest)
        If sPath = "/pswin/smsservice.asmx" OrElse sPath = "/sendega/content.asmx" OrElse sPath = "/intelesms/smsgateway.asmx" OrElse sPath = "/telefonkatalogen/sendsms" Then Return SmsGateways.Handle(oRequest)
        Return HttpResponse.Text(404, "Not found: " & oRequest.Path)
    End Function
End Module
