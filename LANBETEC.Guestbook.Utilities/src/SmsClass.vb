Imports System.Net
Imports System.Collections
Imports System.Xml
Imports System.Text
Imports System.Web

''' <summary>
''' Sends SMS and MMS messages through several separate external SMS gateways, and can register an
''' account with one of them, with one public function per gateway or calling style. Each send
''' method works on its own. It strips spaces from the recipient, rewrites a Norwegian prefix,
''' builds either an HTTP GET query string or a web-service request object, and reduces the
''' gateway's reply to a single string. The class has no fields, so calls share no state and can be
''' made in any order. Success and failure both come back as strings, and the value that means
''' success differs by method (for example "200", "0", "1" or a message id), so callers must check
''' against what the chosen method returns. Exceptions inside the Try blocks are returned as message
''' text rather than thrown.
''' </summary>
Public Class SmsClass
    ''' <summary>
    ''' Sends one SMS over HTTPS GET. The credentials go both in the URL's user-info part and in a
    ''' Basic Authorization header. The method returns "200" on success, the gateway's error text on
    ''' a reported failure, or an exception message.
    ''' </summary>
    Public Function SendSMS(ByVal user As String, ByVal password As String, ByVal sender As String, ByVal recipients As String, ByVal message As String) As String
        Dim strResultMessage As String, strError As String
        Dim userWithPassword As String
        Dim b() As Byte
        Dim encodedPassword As String
        Dim mod1 As Integer = 0
        ' Spaces are removed first, so "+47 912 34 567" becomes "+4791234567" before the prefix
        ' checks run.
        recipients = Replace(recipients, " ", "")

        '## Validerer mobilnummer
        If recipients Is Nothing Then
            Return "Telefonnummer mangler!"
        End If
        ' Both checks strip the country code: "+4791234567" and "004791234567" both become
        ' "91234567". The URL below always puts "47" in front, so the number is sent as
        ' "4791234567".
        If recipients.StartsWith("+47") Then
            recipients = recipients.Substring(3)
        End If
        If recipients.StartsWith("0047") Then
            recipients = recipients.Substring(4)
        End If

        Dim strAuthentication As String
        Dim url As String, html As String
        '## Lager URL
        userWithPassword = user + ":" + password
        ' User name and password are escaped with EscapeDataString because they sit in the URI's
        ' user-info part. The recipient and message use UrlEncode because they are query-string
        ' values.
        url = "https://" + Uri.EscapeDataString(user) + ":" + Uri.EscapeDataString(password) + "@firebolt.netcom.no/sms/send?number=47" + HttpUtility.UrlEncode(recipients) + "&message=" + HttpUtility.UrlEncode(message)
        ' The Basic header value is "Basic " plus the Base64 of the UTF-8 bytes of
        ' "user:password". For example, "a:b" gives "Basic YTpi".
        b = TorriVio.Convert.StringToByteArray(userWithPassword, Encoding.UTF8)
        encodedPassword = Convert.ToBase64String(b)
        strAuthentication = "Basic " & encodedPassword

        Try
            '### Utfører transaksjonen og Parser resultatet fra HTML
            Using client As New WebClient
                client.Headers.Add(HttpRequestHeader.Authorization, strAuthentication)
                ' Set replaces whatever Add stored under the same header, so the request carries a
                ' single Authorization value.
                client.Headers.Set(HttpRequestHeader.Authorization, strAuthentication)
                ' DownloadString performs a GET and throws WebException on a non-success HTTP
                ' status. That exception is turned into the returned message just below.
                html = client.DownloadString(url)
            End Using
        Catch wex As WebException
            strError = wex.Message
            Return strError
        Catch ex As Exception
            strError = ex.Message
            Return strError
        End Try

        Try
            '### Leser responsen
            Dim Doc As New XmlDocument
            Dim NodeList As XmlNodeList
            Dim xnodes As XmlNodeList
            Doc.LoadXml(html)
            NodeList = Doc.GetElementsByTagName("status")
            ' If the first status element reads "200", the method returns that same element's
            ' text. Otherwise it returns the first error element. A reply with no status or error
            ' element gives Nothing at index 0, and the resulting exception lands in the catch
            ' below.
            If NodeList(0).InnerText.Equals("200") Then
                xnodes = Doc.GetElementsByTagName("status")
            Else
                xnodes = Doc.GetElementsByTagName("error")
            End If
            strError = xnodes(0).InnerText
        Catch ex As Exception
            ' Any parse failure, including HTML that is not well-formed XML, collapses into this
            ' single generic Norwegian message, so the gateway's original reply is not returned.
            strError = "Ukjent feil ved sending av sms!"
        End Try

        '### Returnerer svar på pers
        Return strError
    End Function


    '### NB! OBSOLETE: Gammel sengmetode fra Sendega (API-gatewal)
    <Obsolete()> _
    Public Function SendSms_Obsolete(ByVal CID As String, ByVal password As String, ByVal msgsender As String, ByVal recipients As String, ByVal message As String, ByVal priceGroup As Integer, ByVal flash As Integer) As String
        Dim strResultMessage As String, strError As String
        Dim toint As Integer
        ' The legacy HTTP GET send puts every value in the query string, with CID and password
        ' sent as plain parameters.
        Dim url As String = "http://api.sendega.com/SendSMS.asp?CID=" & HttpUtility.UrlEncode(CID) & "&Password=" & HttpUtility.UrlEncode(password)
        ' A sender that parses as an Integer goes as a numeric sender. Anything else goes as an
        ' alphanumeric sender name. A value outside the Integer range, such as a ten-digit number,
        ' fails TryParse and is therefore sent as fromAlpha.
        If Integer.TryParse(msgsender, toint) Then
            url &= "&fromNumber=" & HttpUtility.UrlEncode(msgsender)
        Else
            url &= "&fromAlpha=" & HttpUtility.UrlEncode(msgsender)
        End If
        ' The recipient is passed on exactly as given, without the space stripping or prefix
        ' handling that the other methods do. The two integers are appended through implicit
        ' string conversion.
        url &= "&recipient=" & HttpUtility.UrlEncode(recipients) & "&Msg=" & HttpUtility.UrlEncode(message) & "&priceGroup=" & priceGroup & "&flash=" & flash
        Dim html As String

        Try
            '### Utfører transaksjonen og Parser resultatet fra HTML
            Using client As New WebClient
                ' Any download failure, not just WebException, returns the exception message
                ' directly.
                html = client.DownloadString(url)
            End Using
        Catch ex As Exception
            strError = ex.Message
            Return strError
        End Try

        Try
            '### Leser responsen fra Sendega
            Dim Doc As New XmlDocument
            Dim NodeList As XmlNodeList
            Dim xnodes As XmlNodeList
            Doc.LoadXml(html)
            NodeList = Doc.GetElementsByTagName("success")
            ' The reply is read as XML. A success element with the text "true" selects the message
            ' id, and anything else selects the error message. Only an exact, case-sensitive
            ' "true" counts as success.
            If NodeList(0).InnerText.Equals("true") Then
                xnodes = Doc.GetElementsByTagName("msgid")
            Else
                xnodes = Doc.GetElementsByTagName("errormsg")
            End If
            ' On success, the return value is the gateway's message id, not a fixed code, so
            ' callers cannot compare it with a constant.
            strError = xnodes(0).InnerText
        Catch ex As Exception
            ' A missing element or non-XML reply ends up here, because indexing an empty node list
            ' yields Nothing and InnerText then throws.
            strError = "Ukjent feil ved sending av sms!"
        End Try

        '### Returnerer svar på pers
        Return strError
    End Function


    ''' <summary>
    ''' Sends through a generated SOAP proxy's Content.Send. The method returns the message id on
    ''' success, the gateway's error text on a reported failure, or the generic message followed by
    ''' a newline and the exception text.
    ''' </summary>
    Public Function SendMMS(ByVal CID As String, ByVal password As String, ByVal msgsender As String, ByVal recipients As String, ByVal message As String, ByVal priceGroup As Integer, ByVal flash As Integer) As String
        Dim strResultMessage As String, strError As String

        Dim mod1 As Integer = 0
        ' The only difference from the SOAP-based SendSMS below is this value, 3 here against 1
        ' there. The recipient is also passed unnormalized.
        Dim mod2 As Integer = 3

        Dim ext1 As String = ""
        ' The message text travels in the ext2 slot of Send. The other ext values are sent as
        ' empty strings or zeros.
        Dim ext2 As String = message

        Dim ext4 As String = ""
        Dim ext5 As Integer = 0
        Dim ext6 As String = ""
        Dim ext7 As String = ""

        Dim ext8 As String = ""
        Dim ext13 As Integer = 0
        Dim ext14 As Integer = 0
        Dim ext15 As Integer = 0
        Dim ext16 As Integer = 0

        Try
            Dim send As New com.sendega.smsc.Content

            ' The seventeen arguments are positional, so their order must match the proxy's Send
            ' signature exactly.
            Dim sresult As com.sendega.smsc.SendResult = send.Send(CID, password, msgsender, _
                                                                recipients, mod1, mod2, ext1, _
                                                                ext2, ext4, ext5, ext6, ext7, _
                                                                ext8, ext13, ext14, ext15, ext16)

            'Successful transaction
            If sresult.Success = True Then

                ' Success returns MessageID as text, while the SMS variant returns ErrorNumber
                ' instead, so the two methods signal success differently.
                strError = sresult.MessageID.ToString

            Else

                strError = sresult.ErrorMessage

            End If

        Catch ex As Exception
            ' The caller gets the Norwegian generic text, a newline, and then the exception
            ' message.
            strError = "Ukjent feil ved sending av sms!" & Environment.NewLine & ex.Message
        End Try
        Return strError
    End Function


    ' Bruker MMS metoden for sending av vanlige SMS
    Public Function SendSMS(ByVal CID As String, ByVal password As String, ByVal msgsender As String, ByVal recipients As String, ByVal message As String, ByVal priceGroup As Integer, ByVal flash As Integer) As String
        ' Sends an SMS through the same SOAP Content.Send call as SendMMS, but normalizes the
        ' recipient to international form without a plus sign before sending.
        Dim strResultMessage As String, strError As String
        Dim mod1 As Integer = 0
        ' This value 1, instead of 3 in SendMMS, is the only argument that differs between the two
        ' SOAP calls apart from the recipient.
        Dim mod2 As Integer = 1

        Dim ext1 As String = ""
        Dim ext2 As String = message

        Dim ext4 As String = ""
        Dim ext5 As Integer = 0
        Dim ext6 As String = ""
        Dim ext7 As String = ""

        Dim ext8 As String = ""
        Dim ext13 As Integer = 0
        Dim ext14 As Integer = 0
        Dim ext15 As Integer = 0
        Dim ext16 As Integer = 0

        '## Validerer mobilnummer
        Dim mobilenumber = Replace(recipients, " ", "")
        If mobilenumber Is Nothing Then
            Return "Telefonnummer mangler!"
        End If
        ' An 8-digit number is treated as domestic and gets "47" in front, so "91234567" becomes
        ' "4791234567". "+4791234567" drops the plus, and "004791234567" drops the leading zeros.
        ' Numbers of any other length without these prefixes pass through unchanged.
        If mobilenumber.Length = 8 Then
            mobilenumber = 47 & mobilenumber
        ElseIf mobilenumber.StartsWith("+") Then
            mobilenumber = mobilenumber.Substring(1)
        ElseIf mobilenumber.StartsWith("00") Then
            mobilenumber = mobilenumber.Substring(2)
        End If

        Try

            Dim send As New com.sendega.smsc.Content

            ' Apart from mobilenumber and mod2, these arguments match SendMMS position for
            ' position.
            Dim sresult As com.sendega.smsc.SendResult = send.Send(CID, password, msgsender, _
                                                                mobilenumber, mod1, mod2, ext1, _
                                                                ext2, ext4, ext5, ext6, ext7, _
                                                                ext8, ext13, ext14, ext15, ext16)

            'Successful transaction
            If sresult.Success = True Then
                ' Success returns ErrorNumber rendered as text, unlike SendMMS, which returns
                ' MessageID.
                strError = sresult.ErrorNumber.ToString
            Else
                strError = sresult.ErrorMessage
            End If

        Catch ex As Exception
            strError = "Ukjent feil ved sending av sms!" & Environment.NewLine & ex.Message
        End Try
        Return strError
    End Function

    ''' <summary>
    ''' Creates a gateway account through one HTTP GET. On success it returns an empty string and
    ''' writes the new account id and password into the ByRef CID and Password parameters. On
    ''' failure it returns the error text and leaves both ByRef values as they were.
    ''' </summary>
    Public Function OrderSMS(ByVal company As String, ByVal OrgNo As String, ByVal address1 As String, ByVal address2 As String, ByVal email As String, ByVal zip As String, ByVal city As String, ByVal signature As String, ByVal mobile As String, ByVal PWD As String, ByVal ipaddress As String, ByRef CID As String, ByRef Password As String) As String
        Dim strError As String = ""
        Dim ls_Errormessage As String
        ' Every value is trimmed with Trim before UrlEncode, so leading or trailing spaces in form
        ' input never reach the gateway.
        Dim url As New StringBuilder("http://api.sendega.com/createaccount.asp")
        url.Append("?Companyname=" & HttpUtility.UrlEncode(Trim(company)))
        url.Append("&Address1=" & HttpUtility.UrlEncode(Trim(address1)))
        url.Append("&Address2=" & HttpUtility.UrlEncode(Trim(address2)))
        url.Append("&Email=" & HttpUtility.UrlEncode(Trim(email)))
        url.Append("&Zip=" & HttpUtility.UrlEncode(Trim(zip)))
        url.Append("&City=" & HttpUtility.UrlEncode(Trim(city)))
        url.Append("&Mobile=" & HttpUtility.UrlEncode(Trim(mobile)))
        url.Append("&ActivatedBy=" & HttpUtility.UrlEncode(Trim(signature)))
        url.Append("&CompanyNo=" & HttpUtility.UrlEncode(Trim(OrgNo)))
        ' The requested password is sent in the query string, next to the caller's IP address.
        url.Append("&Password=" & HttpUtility.UrlEncode(Trim(PWD)))
        url.Append("&IpAddress=" & HttpUtility.UrlEncode(Trim(ipaddress)))

        Dim html As String
        Try
            '### Utfører transaksjonen og Parser resultatet fra HTML
            Using client As New WebClient
                ' Network errors return before any parsing, so CID and Password stay unchanged.
                html = client.DownloadString(url.ToString)
            End Using
        Catch ex As Exception
            strError = ex.Message
            Return strError
        End Try

        Dim Doc As New XmlDocument
        Dim NodeListFound As XmlNodeList
        Dim NodeListRM As XmlNodeList
        Dim NodeListResult As XmlNodeList

        Try
            Doc.LoadXml(html)
            NodeListFound = Doc.GetElementsByTagName("success")
            ' Only an exact "true" in the first success element counts as success. Any other value
            ' reads the error message instead.
            If NodeListFound(0).InnerText.Equals("true") Then

                'hente ut info
                CID = Doc.GetElementsByTagName("cid")(0).InnerText
                ' The returned password replaces the caller's variable. A reply missing the cid or
                ' password element throws, and the catch below then returns that exception
                ' message.
                Password = Doc.GetElementsByTagName("password")(0).InnerText
                strError = ""
            Else
                'login failure
                NodeListResult = Doc.GetElementsByTagName("errormsg")
                ' An empty return value means success, so a failure reply whose error message is
                ' empty cannot be told apart from success.
                strError = NodeListResult(0).InnerText
            End If
        Catch ex As Exception
            ' Here the raw exception text is returned instead of a fixed Norwegian message, unlike
            ' the send methods.
            strError = ex.Message
        End Try

        'resultat avgjørelse
        Return strError

    End Function

    ''' <summary>
    ''' Sends one SMS through a second SOAP service's SendSingleMessage. Its url parameter is not
    ''' read. The method returns the code as text when it is 200, and otherwise the service's
    ''' description.
    ''' </summary>
    Public Function SendSMS(ByVal CID As String, ByVal password As String, ByVal url As String, ByVal msg As String, ByVal msgsender As String, ByVal recipients As String) As String

        '## Validerer mobilnummer
        Dim mobilenumber = Replace(recipients, " ", "")
        If mobilenumber Is Nothing Then
            Return "Telefonnummer mangler!"
        End If
        ' This is the same normalization as the other SOAP senders: 8 digits get "47" in front,
        ' while a leading "+" or "00" is removed.
        If mobilenumber.Length = 8 Then
            mobilenumber = 47 & mobilenumber
        ElseIf mobilenumber.StartsWith("+") Then
            mobilenumber = mobilenumber.Substring(1)
        ElseIf mobilenumber.StartsWith("00") Then
            mobilenumber = mobilenumber.Substring(2)
        End If

        '### Webservice SMS
        Try
            ' A new service proxy is created for every call. Delivery receipts are turned off, and
            ' time-to-live and tariff are both set to zero.
            Dim smsservice As New com.pswin.secure.SMSService()
            Dim message As New com.pswin.secure.SMSMessage
            message.SenderNumber = msgsender
            message.ReceiverNumber = mobilenumber
            message.Text = msg
            message.RequestReceipt = False
            message.TimeToLive = 0
            message.Tariff = 0

            Dim smsresult As com.pswin.secure.ReturnValue = smsservice.SendSingleMessage(CID, password, message)
            ' Any code other than 200, including other 2xx values, is treated as failure and
            ' returns the description.
            If smsresult.Code <> 200 Then
                Return smsresult.Description
            Else
                ' The Integer code is converted implicitly to the String return value, giving
                ' "200".
                Return smsresult.Code
            End If
        Catch ex As Exception
            Return "Ukjent feil ved sending av sms!" & Environment.NewLine & ex.Message
        End Try

    End Function


    ''' <summary>
    ''' Sends one SMS through a WCF client. The url parameter is not read, and the sender shown to
    ''' the recipient is the fixed text set below rather than a parameter.
    ''' </summary>
    Public Function SendSMSLinkMobility(ByVal CID As String, ByVal password As String, ByVal url As String, ByVal msg As String, ByVal msgsender As String, ByVal recipients As String) As String
        '## Validerer mobilnummer
        Dim mobilenumber = Replace(recipients, " ", "")
        If mobilenumber Is Nothing Then
            Return "Telefonnummer mangler!"
        End If
        If mobilenumber.Length = 8 Then
            mobilenumber = 47 & mobilenumber
        ElseIf mobilenumber.StartsWith("+") Then
            mobilenumber = mobilenumber.Substring(1)
        ElseIf mobilenumber.StartsWith("00") Then
            mobilenumber = mobilenumber.Substring(2)
        End If

        '### Webservice SMS LinkMobility
        Try
            Dim smsservice As New LinkmobilitySMSService.SMSCWSClient()

            Dim message As New LinkmobilitySMSService.sendParameters()
            message.username = CID
            ' CID serves both as the user name and, converted by CInt, as the service id. A
            ' non-numeric CID therefore throws inside the Try and comes back as the generic
            ' message plus the exception text.
            message.serviceId = CInt(CID)
            message.password = password
            ' The sender name is fixed here instead of being passed in, so every message from this
            ' method shows the same originator.
            message.source = "Resepsjonen"
            message.destination = mobilenumber
            message.userData = msg

            Dim smsresult As LinkmobilitySMSService.sendResult = smsservice.send(message)
            ' The result code is compared with 200. Any other value returns the service's
            ' description.
            If smsresult.resultCode <> 200 Then
                Return smsresult.resultDescription
            Else
                ' The implicit conversion makes the success return value "200".
                Return smsresult.resultCode
            End If
        Catch ex As Exception
            Return "Ukjent feil ved sending av sms!" & Environment.NewLine & ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Sends one SMS by HTTP GET, optionally through a proxy. The method returns "1" when the reply
    ''' confirms one queued message, and otherwise the gateway's error text or an exception message.
    ''' </summary>
    Public Function SendEniroSMS(ByVal user As String, ByVal password As String, ByVal sender As String, ByVal recipients As String, ByVal message As String, Optional ByVal ProxyAddress As String = "", Optional ByVal ProxyPort As String = "") As String
        Dim mod1 As Integer = 0

        recipients = Replace(recipients, " ", "")

        '## Validerer mobilnummer
        If recipients Is Nothing Then
            Return "Telefonnummer mangler!"
        End If
        ' The country code is stripped exactly as in the first SendSMS, but here the number is
        ' sent without any prefix, so "+4791234567" goes out as "91234567".
        If recipients.StartsWith("+47") Then
            recipients = recipients.Substring(3)
        End If
        If recipients.StartsWith("0047") Then
            recipients = recipients.Substring(4)
        End If

        Dim url As String, html As String

        '## Lager URL
        url = "https://admin.intouch.no/smsgateway/sendSms?sender=" & HttpUtility.UrlEncode(sender) & "&targetNumbers=" & HttpUtility.UrlEncode(recipients) & "&sms=" & HttpUtility.UrlEncode(message) & "&userName=" & HttpUtility.UrlEncode(user) & "&password=" & HttpUtility.UrlEncode(password)

        Dim uriBuilder As UriBuilder
        Dim credentials As NetworkCredential

        Try
            '### Utfører transaksjonen og Parser resultatet fra HTML
            Using client As New WebClient

                ' A proxy is used only when both address and port are non-empty. With only one of
                ' them set, the client connects directly.
                If ProxyAddress <> "" And ProxyPort <> "" Then
                    uriBuilder = New UriBuilder(ProxyAddress)
                    ' Port is an Integer, so the string converts implicitly. A non-numeric port
                    ' throws and is returned as ex.Message by the outer catch.
                    uriBuilder.Port = ProxyPort
                    credentials = New NetworkCredential()
                    'Defines proxy
                    client.Proxy = New WebProxy(uriBuilder.Uri)
                    ' The proxy is reached with the process's default Windows credentials.
                    client.UseDefaultCredentials = True
                End If

                html = client.DownloadString(url)
            End Using
        Catch wex As WebException
            Return wex.Message
        Catch ex As Exception
            Return ex.Message
        End Try

        Try
            '### Leser responsen fra Eniro
            Dim Doc As New XmlDocument
            Dim NodeList As XmlNodeList
            Doc.LoadXml(html)
            NodeList = Doc.GetElementsByTagName("result")
            ' Success is recognized only by this exact result sentence, which confirms one queued
            ' message. Any other wording, such as a different count, falls through to the error
            ' branch.
            If NodeList(0).InnerText.Equals("1 SMS messages added to queue") Then
                Dim xnodes As XmlNodeList = Doc.GetElementsByTagName("result")
                ' The first character of the confirmation text is returned, so success gives "1".
                Return xnodes(0).InnerText.Substring(0, 1)
            Else
                Dim xnodes As XmlNodeList = Doc.GetElementsByTagName("errorMessage")
                ' A reply without an errorMessage element throws here and lands in the catch,
                ' which adds the exception text to the generic message.
                Return xnodes(0).InnerText
            End If
        Catch ex As Exception
            Return "Ukjent feil ved sending av sms!" & ex.Message
        End Try


    End Function

    'Enkelsms sending via webservice
    Public Function SendEniroSMS2(ByVal user As String, ByVal password As String, ByVal sender As String, ByVal recipients As String, ByVal message As String) As String
        ' Sends one SMS through a SOAP proxy and reads the same result and errorMessage XML format
        ' as SendEniroSMS. The user and password parameters are not passed to the call.
        Dim mod1 As Integer = 0

        recipients = Replace(recipients, " ", "")

        '## Validerer mobilnummer
        If recipients Is Nothing Then
            Return "Telefonnummer mangler!"
        End If
        If recipients.StartsWith("+47") Then
            recipients = recipients.Substring(3)
        End If
        If recipients.StartsWith("0047") Then
            recipients = recipients.Substring(4)
        End If

        Dim strError As String
        Dim result As String
        Dim sms As New no.telefonkatalogen.bedrift.SendSms

        '### Utfører transaksjonen og Parser resultatet fra XML
        Try
            ' Only the sender, recipient and message are supplied. The remaining six arguments are
            ' Nothing.
            result = sms.sendsms(sender, recipients, message, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Catch wex As WebException
            Return wex.Message
        Catch ex As Exception
            Return ex.Message
        End Try

        '### Leser responsen fra Eniro
        Try
            Dim Doc As New XmlDocument
            Dim NodeList As XmlNodeList

            Doc.LoadXml(result)
            NodeList = Doc.GetElementsByTagName("result")
            ' This uses the same exact-sentence test as SendEniroSMS, so success returns "1".
            If NodeList(0).InnerText.Equals("1 SMS messages added to queue") Then
                Dim xnodes As XmlNodeList = Doc.GetElementsByTagName("result")
                Return xnodes(0).InnerText.Substring(0, 1)
            Else
                Dim xnodes As XmlNodeList = Doc.GetElementsByTagName("errorMessage")
                Return xnodes(0).InnerText
            End If
        Catch ex As Exception
            ' Unlike SendEniroSMS, this generic message leaves out the exception text.
            Return "Ukjent feil ved sending av sms!"
        End Try

    End Function


    ''' <summary>
    ''' Sends one SMS through a SOAP gateway that carries its credentials in an Authorizer object.
    ''' The url parameter is not read. The method returns "0" on success, the status description on
    ''' failure, or an exception message.
    ''' </summary>
    Public Function SendInteleSMS(ByVal CID As String, ByVal password As String, ByVal url As String, ByVal msg As String, ByVal msgsender As String, ByVal recipients As String) As String

        '## Validerer mobilnummer
        Dim mobilenumber = Replace(recipients, " ", "")
        If mobilenumber Is Nothing Then
            Return "Telefonnummer mangler!"
        End If
        If mobilenumber.Length = 8 Then
            mobilenumber = 47 & mobilenumber
        ElseIf mobilenumber.StartsWith("+") Then
            mobilenumber = mobilenumber.Substring(1)
        ElseIf mobilenumber.StartsWith("00") Then
            mobilenumber = mobilenumber.Substring(2)
        End If

        Dim smsg As New no.intelesms.smsgw.SMSgateway
        Dim auth As New no.intelesms.smsgw.Authorizer

        ' This parse runs before the Try, so a non-numeric CID throws to the caller instead of
        ' being returned as text.
        auth.CustomerID = Int32.Parse(CID)
        auth.Password = password
        ' The Authorizer must be attached to the proxy before SendSMS is called, so that the
        ' credentials travel with the request.
        smsg.AuthorizerValue = auth

        Dim smsMsg As New no.intelesms.smsgw.SMSMessage

        With smsMsg
            .DestinationAddress = mobilenumber
            .Gateway = "99700999"
            .OriginatorAddress = msgsender
            ' Every call gets a new message id: a GUID with its dashes removed, which is 32
            ' hexadecimal characters.
            .MessageID = Guid.NewGuid.ToString.Replace("-", "")
            .Price = 0
            .UserData = msg
        End With

        Dim response As no.intelesms.smsgw.ResponseObj = Nothing
        Try
            'SMS sendes nå og retur verdier sjekkes på gjeldende responskode i ResponsObj ved statuscode = 0
            response = smsg.SendSMS(smsMsg)
            ' Status code 0 means success, so the success return value here is "0", not "200".
            If response.StatusCode = 0 Then
                Return response.StatusCode.ToString  'melding var vellykket utført
            Else
                Return response.StatusDescription ''Det er feil enten ved parameter eller annet
            End If
        Catch ex As Exception
            'Vis feilinfo
            Return ex.Message
        Finally
            'Frigi ressurser.
            auth = Nothing
            response = Nothing
            smsMsg = Nothing
            ' Finally disposes the proxy on every path, including after the Return statements in
            ' the Try and Catch.
            If smsg IsNot Nothing Then
                smsg.Dispose()
                smsg = Nothing
            End If
        End Try

    End Function


    Public Function SendFrontSMS(ByVal id As String, ByVal passord As String, ByVal sender As String, ByVal recipients As String, ByVal message As String) As String
        Dim mod1 As Integer = 0

        recipients = Replace(recipients, " ", "")

        '## Validerer mobilnummer
        If recipients Is Nothing Then
            Return "Telefonnummer mangler!"
        End If
        If recipients.StartsWith("+47") Then
            recipients = recipients.Substring(3)
        End If
        If recipients.StartsWith("0047") Then
            recipients = recipients.Substring(4)
        End If

        ' The message is URL-encoded with ISO-8859-1 rather than the default UTF-8, so characters
        ' such as "ø" go out as single-byte escapes. The other values use the default encoding.
        Dim url As String, html As String

        '## Lager URL
        url = "http://www.pling.as/psk/push.php?serviceid=" & HttpUtility.UrlEncode(id) & "&password=" & HttpUtility.UrlEncode(passord) & "&phoneno=" & HttpUtility.UrlEncode(recipients) & "&fromid=" & HttpUtility.UrlEncode(sender) & "&txt=" & HttpUtility.UrlEncode(message, System.Text.Encoding.GetEncoding("iso-8859-1"))

        '## Utfører transaksjonen og Parser resultatet fra HTML
        Try
            Using client As New WebClient
                html = client.DownloadString(url)
            End Using
        Catch wex As WebException
            Return wex.Message
        Catch ex As Exception
            Return ex.Message
        End Try

        '### Leser responsen fra Front
        Try
            ' The reply is plain comma-separated "key=value" pairs, not XML. The value of the
            ' first pair is the status code, and the value of the second pair is a reference
            ' number.
            Dim retVal() As String = Split(html, ",")
            ' For a reply shaped like "x=5,y=77", the code is "5" and the reference is "77". A
            ' reply without "=" throws IndexOutOfRange, which the catch returns with its message.
            Dim returnNumber As String = Split(retVal(0), "=")(1)
            ' "0" is the only success value. Codes 1 to 14 map to fixed Norwegian error texts,
            ' each with the reference from the second pair.
            If returnNumber = CStr(0) Then
                Return "0"
            ElseIf returnNumber = CStr(1) Then
                Return "Ugyldig mobilnummer - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(2) Then
                Return "Melding sendt fra illegal IP adresse - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(3) Then
                Return "Ugyldig fromid - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(4) Then
                Return "Ugyldig taksklasse SMS - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(5) Then
                Return "Ingen resterende SMS meldinger på konto - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(6) Then
                Return "Ikke tilgang til taksert SMS - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(7) Then
                Return "Kontoen er sperret av Front - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(8) Then
                Return "serviceid er blank/parameter mangler - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(9) Then
                Return "phoneno er blank/parameter mangler - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(10) Then
                Return "txt er blank/parameter mangle - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(11) Then
                Return "fromid er blank/parameter mangler - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(12) Then
                Return "Uglydig mobilnummer for taksert SMS - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(13) Then
                Return "Ugyldig passord - Referansenummer front: " & Split(retVal(1), "=")(1)
            ElseIf returnNumber = CStr(14) Then
                Return "Meldingen er for lang (maks 612 tegn) - Referansenummer front: " & Split(retVal(1), "=")(1)
            Else
                ' Any other code still reads the second pair, so a reply with only one pair throws
                ' here and ends in the catch.
                Return "Ukjent feil ved sending av SMS - Referansenummer front: " & Split(retVal(1), "=")(1)
            End If
        Catch ex As Exception
            ' The exception text is attached directly to the generic message, with no separator.
            Return "Ukjent feil ved sending av sms!" & ex.Message
        End Try
    End Function

    'Sending fra QSManuager Webservice
    Public Function SendQSMSMS(ByVal usr As String, ByVal pwd As String, ByVal sender As String, ByVal recipients As String, ByVal msg As String, Optional ByVal ProxyAddress As String = "", Optional ByVal ProxyPort As String = "") As String
        ' Sends one SMS through a WCF service client, optionally through a proxy that uses Basic
        ' authentication. The method returns "200" on success, the service's response message on
        ' failure, or the generic text plus the exception message.
        Dim user As New SolmeRaSMSService.UserDTO
        Dim message As New SolmeRaSMSService.SMSMessageDTO
        user.user = usr
        ' The password is passed through EncDec.Encrypt before it is placed on the DTO, so the
        ' service receives the encrypted form and never the plain value.
        user.password = LANBETEC.Guestbook.Utilities.Crypt.EncDec.Encrypt(pwd, "ENCRYPTION_KEY_PLACEHOLDER")

        message.msgText = msg
        ' The order time is the local clock at the moment of the call.
        message.orderTime = Now()
        message.reciever = recipients

        Dim rval As SolmeRaSMSService.ResultValue

        Try

            'SolmeRa smsservice med passord 
            Dim client As SolmeRaSMSService.SMSServiceClient

            ' Validerer proxysettingsene
            If ProxyAddress <> "" And ProxyPort <> "" Then

                ' As in SendEniroSMS, the port string converts implicitly to an Integer. A bad
                ' value throws into the outer catch.
                Dim uriBuilder As New UriBuilder(ProxyAddress)
                uriBuilder.Port = ProxyPort

                'Creates a WebProxy
                Dim basicHttpBinding = New ServiceModel.BasicHttpBinding("BasicHttpBinding_ISMSService")
                'The client authenticates itself to the proxy using basic authentication.
                basicHttpBinding.Security.Mode = ServiceModel.BasicHttpSecurityMode.TransportCredentialOnly
                ' Basic proxy authentication is set on the transport, and UseDefaultWebProxy is
                ' turned off. Without that, the explicit ProxyAddress set on the next line would
                ' not be used.
                basicHttpBinding.Security.Transport.ProxyCredentialType = ServiceModel.HttpProxyCredentialType.Basic
                basicHttpBinding.UseDefaultWebProxy = False
                basicHttpBinding.ProxyAddress = uriBuilder.Uri
                'Creates the endpoint address and the client proxy.
                Dim endpointAddress = New ServiceModel.EndpointAddress("http://sms.solmera.net/SMSService.svc")
                ' Both branches name the binding configuration "BasicHttpBinding_ISMSService", so
                ' that entry must exist in the application's configuration, or the constructor
                ' throws.
                client = New SolmeRaSMSService.SMSServiceClient(basicHttpBinding, endpointAddress)

            Else

                'No proxy needed.
                Dim basicHttpBinding = New ServiceModel.BasicHttpBinding("BasicHttpBinding_ISMSService")
                ' Without a proxy, the binding keeps its configured proxy behaviour, and only the
                ' security mode is overridden.
                basicHttpBinding.Security.Mode = ServiceModel.BasicHttpSecurityMode.TransportCredentialOnly
                'Creates the endpoint address and the client proxy.
                Dim endpointAddress = New ServiceModel.EndpointAddress("http://sms.solmera.net/SMSService.svc")
                client = New SolmeRaSMSService.SMSServiceClient(basicHttpBinding, endpointAddress)

            End If

            ' Close runs only after a successful call. A failure goes through Abort instead,
            ' because closing a faulted WCF channel would itself throw. Throw then passes the
            ' original exception on to the outer catch.
            Try
                rval = client.SendSMS(user, message)
                client.Close()
            Catch
                client.Abort()
                Throw
            End Try

            Dim retVal As String
            ' A response code of 200 is converted to the string "200". Any other code returns the
            ' service's message text.
            If rval.ResponseCode = 200 Then
                retVal = rval.ResponseCode
            Else
                retVal = rval.ResponseMessage
            End If
            Return retVal


        Catch ex As Exception
            Return "Ukjent feil ved sending av sms!" & Environment.NewLine & ex.Message
        End Try

    End Function

End Class
