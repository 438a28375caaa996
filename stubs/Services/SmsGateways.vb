' Stands in for the SMS gateways whose address the Utilities library takes from its settings:
' PSWinCom SMSService (/pswin/SMSService.asmx, SendSingleMessage), Sendega Content
' (/sendega/Content.asmx, Send), InteleSMS SMS gateway (/intelesms/SMSgateway.asmx, SendSMS with an
' Authorizer header) and telefonkatalogen bedrift SendSms (/telefonkatalogen/SendSms, rpc sendsms);
' and for those whose address SmsClass writes itself (their host names pointed at 127.0.0.1 by
' tools/services): NetCom (GET https://firebolt.netcom.no/sms/send, HTTP Basic credentials), Eniro
' InTouch (GET https://admin.intouch.no/smsgateway/sendSms), Front Pling (GET
' http://www.pling.as/psk/push.php, text in ISO-8859-1) and the SolmeRa WCF service
' (http://sms.solmera.net/SMSService.svc, SendSMS). These refuse a request without the caller's
' credentials. Each message taken is recorded (provider, recipient, sender, text): GET /sms lists
' them, one line each, and the stand-in prints each to its output.
Imports System.Collections.Specialized
Imports System.Text
Imports System.Web

Public Module SmsGateways
    Private ReadOnly oMessages As New List(Of String)

    Public Function Handle(oRequest As HttpRequest) As HttpResponse
        Dim oEnv As XElement = Soap.Envelope(oRequest)
        Dim sOperation As String = Soap.Operation(oEnv)
        Dim sId As String = Guid.NewGuid.ToString
        Select Case oRequest.Path.Split("/"c)(1).ToLowerInvariant & "/" & sOperation
            Case "pswin/SendSingleMessage"
                Record("PSWinCom", Soap.Value(oEnv, "ReceiverNumber"), Soap.Value(oEnv, "SenderNumber"), Soap.Value(oEnv, "Text"))
                Return Soap.Reply("<SendSingleMessageResponse xmlns=""http://pswin.com/SOAP/Submit/SMS""><SendSingleMessageResult><Code>200</Code><Description>OK</Description><Reference>" & sId & "</Reference></SendSingleMessageResult></SendSingleMessageResponse>")
            Case "sendega/Send"
                Record("Sendega", Soap.Value(oEnv, "destination"), Soap.Value(oEnv, "sender"), Soap.Value(oEnv, "content"))
                Return Soap.Reply("<SendResponse xmlns=""http://smsc.sendega.com/Content""><SendResult><MessageID>" & sId & "</MessageID><ErrorMessage /><ErrorNumber>0</ErrorNumber><Success>true</Success></SendResult></SendResponse>")
            Case "intelesms/SendSMS"
                If Soap.Value(oEnv, "CustomerID") Is Nothing Then
                    Return Soap.Reply("<SendSMSResponse xmlns=""intelesms.services""><SendSMSResult><StatusCode>401</StatusCode><StatusDescription>Authorizer header missing</StatusDescription></SendSMSResult></SendSMSResponse>")
                End If
                Record("InteleSMS", Soap.Value(oEnv, "DestinationAddress"), Soap.Value(oEnv, "OriginatorAddress"), Soap.Value(oEnv, "UserData"))
                Return Soap.Reply("<SendSMSResponse xmlns=""intelesms.services""><SendSMSResult><StatusCode>0</StatusCode><StatusDescription>OK</StatusDescription><ExtraInfo>" & sId & "</ExtraInfo></SendSMSResult></SendSMSResponse>")
            Case "telefonkatalogen/sendsms"
                Record("telefonkatalogen", Soap.Value(oEnv, "cellular"), Soap.Value(oEnv, "sender"), Soap.Value(oEnv, "msg"))
                Return Soap.Reply("<sendsmsResponse><body>" & Soap.Esc("<result>1 SMS messages added to queue</result>") & "</body></sendsmsResponse>")
            Case "smsservice.svc/SendSMS"
                Dim sCode As String = "200", sText As String = "OK"
                If String.IsNullOrEmpty(Soap.Value(oEnv, "user")) OrElse String.IsNullOrEmpty(Soap.Value(oEnv, "password")) Then
                    sCode = "401" : sText = "Ugyldig bruker eller passord"
                Else
                    Record("SolmeRa", Soap.Value(oEnv, "reciever"), "", Soap.Value(oEnv, "msgText"))
                End If
                Return Soap.Reply("<SendSMSResponse xmlns=""http://tempuri.org/""><SendSMSResult xmlns:a=""http://schemas.datacontract.org/2004/07/Guestbook.SMSService""><a:ResponseCode>" & sCode & "</a:ResponseCode><a:ResponseMessage>" & sText & "</a:ResponseMessage></SendSMSResult></SendSMSResponse>")
        End Select
        Return Soap.Fault("Client", "Operation " & sOperation & " is not supported at " & oRequest.Path)
    End Function

    ''' <summary>The gateways asked with GET, the message in the query: NetCom, Eniro and Front.</summary>
    Public Function HandleGet(oRequest As HttpRequest) As HttpResponse
        Dim sPath As String = oRequest.Path.ToLowerInvariant
        ' Front sends the text in ISO-8859-1, the others in UTF-8
        Dim q As NameValueCollection = HttpUtility.ParseQueryString(oRequest.Query, If(sPath = "/psk/push.php", Encoding.Latin1, Encoding.UTF8))
        Select Case sPath
            Case "/sms/send"
                Dim sAuth As String = oRequest.Header("Authorization")
                Dim sLogin() As String = If(sAuth.StartsWith("Basic ", StringComparison.OrdinalIgnoreCase), Encoding.UTF8.GetString(Convert.FromBase64String(sAuth.Substring(6).Trim)), "").Split(":"c)
                If sLogin.Length < 2 OrElse sLogin(0) = "" OrElse sLogin(1) = "" Then
                    Dim oRefused = HttpResponse.Xml(401, "<response><status>401</status><error>Ugyldig brukernavn eller passord</error></response>")
                    oRefused.Headers("WWW-Authenticate") = "Basic realm=""NetCom SMS"""
                    Return oRefused
                End If
                Record("NetCom", q("number"), "", q("message"))
                Return HttpResponse.Xml(200, "<response><status>200</status><id>" & Guid.NewGuid.ToString & "</id></response>")
            Case "/smsgateway/sendsms"
                If String.IsNullOrEmpty(q("userName")) OrElse String.IsNullOrEmpty(q("password")) Then
                    Return HttpResponse.Xml(200, "<response><result>0 SMS messages added to queue</result><errorMessage>Ugyldig brukernavn eller passord</errorMessage></response>")
                End If
                Record("Eniro", q("targetNumbers"), q("sender"), q("sms"))
                Return HttpResponse.Xml(200, "<response><result>1 SMS messages added to queue</result></response>")
            Case "/psk/push.php"
                ' Front's status codes: 0 sent, 8 serviceid missing, 13 wrong password
                Dim sRef As String = Guid.NewGuid.ToString("N")
                If String.IsNullOrEmpty(q("serviceid")) Then Return HttpResponse.Text(200, "status=8,refno=" & sRef)
                If String.IsNullOrEmpty(q("password")) Then Return HttpResponse.Text(200, "status=13,refno=" & sRef)
                Record("Front", q("phoneno"), q("fromid"), q("txt"))
                Return HttpResponse.Text(200, "status=0,refno=" & sRef)
        End Select
        Return HttpResponse.Text(404, "Not found: " & oRequest.Path)
    End Function

    Private Sub Record(sProvider As String, sRecipient As String, sSender As String, sText As String)
        Dim sLine As String = String.Join(vbTab, sProvider, sRecipient, sSender, If(sText, "").Replace("\", "\\").Replace(vbCr, "\r").Replace(vbLf, "\n").Replace(vbTab, "\t"))
        SyncLock oMessages
            oMessages.Add(sLine)
        End SyncLock
        Console.WriteLine("SMS " & sLine)
    End Sub

    ''' <summary>GET /sms: "provider&lt;TAB&gt;recipient&lt;TAB&gt;sender&lt;TAB&gt;text" per message, oldest first.</summary>
    Public Function List() As HttpResponse
        SyncLock oMessages
            Return HttpResponse.Text(200, String.Concat(oMessages.Select(Function(m) m & vbLf)))
        End SyncLock
    End Function
End Module
