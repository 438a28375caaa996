' Stands in for the SMS gateways whose address the Utilities library takes from its settings:
' PSWinCom SMSService (/pswin/SMSService.asmx, SendSingleMessage), Sendega Content
' (/sendega/Content.asmx, Send), InteleSMS SMS gateway (/intelesms/SMSgateway.asmx, SendSMS with an
' Authorizer header) and telefonkatalogen bedrift SendSms (/telefonkatalogen/SendSms, rpc sendsms).
' Each message taken is recorded (provider, recipient, sender, text): GET /sms lists them, one line
' each, and the stand-in prints each to its output.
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
        End Select
        Return Soap.Fault("Client", "Operation " & sOperation & " is not supported at " & oRequest.Path)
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
