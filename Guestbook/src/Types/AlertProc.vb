' Sends guestbook alerts by mail, SMS and MMS, either about the one visitor entry an AlertProc
' holds or in bulk to lists of employees, visitors or phone numbers. Every send reads its
' switches, templates, credentials and provider name from the shared alertActions settings. Where
' a template is used, the text is built with MakeMessage, and the SMS call is chosen by matching
' alertActions.Provider against fixed names. An SMS reply that parses as an integer counts as
' success; any other reply, or an exception, is logged through HandleError and then passed to
' DoSMSErrorHandling or DoMailErrorHandling, which may show a message box. The single-entry alerts
' read the entry given to the constructor, while the bulk senders take their recipients as
' arguments.
Namespace Types
''' <summary>
''' Holds one entry and no other state, so one instance can run any of the single-entry alerts for
''' that entry in any order; the caller picks which Do... methods fit a registration or a check-in.
''' </summary>
Friend Class AlertProc

    ''' <summary>
    ''' The visitor entry whose fields, visit status, barcode and visited employee feed every
    ''' single-entry alert; the methods here only read it.
    ''' </summary>
    Private en As Types.Entry

    ''' <summary>
    ''' Every single-entry alert method dereferences the entry passed here.
    ''' </summary>
    Public Sub New(ByVal obj As Types.Entry)
        en = obj
    End Sub

    ''' <summary>
    ''' Leaves en as Nothing, which suits only SendEvacuationSMSToEmployees,
    ''' SendSMSEvacuationMessageToVisitors and SendSMSToNumber, the three public methods that never
    ''' read en.
    ''' </summary>
    Public Sub New()
        en = Nothing
    End Sub

    ''' <summary>
    ''' Mails the visited employee when mail-on-registration is on and VisitStatus is 1. The body is
    ''' the MailMessage template filled from the entry, and the server, sender, subject,
    ''' credentials, domain and SSL flag all come from alertActions.
    ''' </summary>
    Public Sub DoMailAlertsOnRegistration()
        '-Mail at registration
        If alertActions.SendMailOnRegistration = True Then
            ' Status 1 is the only value that sends, so an entry at 0 or any other status gets no
            ' registration mail; this test sits outside the Try.
            If en.VisitStatus = 1 Then
                Try
                    Dim mailmessage As String
                    mailmessage = MakeMessage(alertActions.MailMessage, en)
                    ' A Nothing VisitEmployee raises NullReferenceException here, inside the Try,
                    ' so it is logged and reported instead of reaching the caller.
                    Dim mc As New LANBETEC.Guestbook.Utilities.Mail.MailClient(en.VisitEmployee.MailAddress, alertActions.MailSender, alertActions.MailSubject, mailmessage, alertActions.SMTPServer)
                    mc.Username = alertActions.MailUsername
                    mc.Password = alertActions.MailPassword
                    mc.Domain = alertActions.MailDomain
                    mc.EnableSSL = alertActions.EnableSSL
                    LANBETEC.Guestbook.Utilities.Mail.MailClient.SendMail(mc)
                Catch ex As System.NullReferenceException
                    ' All three Catch branches do the same thing: log under the tag
                    ' Alerts.SendMail() and then hand the message to DoMailErrorHandling.
                    HandleError(ex.Message, 0, "Alerts.SendMail()", 0, False)
                    DoMailErrorHandling(ex.Message)
                Catch ex As ArgumentNullException
                    HandleError(ex.Message, 0, "Alerts.SendMail()", 0, False)
                    DoMailErrorHandling(ex.Message)
                Catch ex As Exception
                    HandleError(ex.Message, 0, "Alerts.SendMail()", 0, False)
                    DoMailErrorHandling(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the registration SMS to the visited employee under the same status-1 rule as the mail.
    ''' The number comes from GetMobilePhoneNumber and the text from the SMSMessage template.
    ''' </summary>
    Public Sub DoSMSAlertsOnRegistration()
        '-SMS at registration
        If alertActions.SendSMSOnRegistration = True Then
            '-Only send SMS first time registered
            If en.VisitStatus = 1 Then
                '-Make SMS message
                Dim SMSmessage As String
                Dim mobile As String
                ' MakeMessage and GetMobilePhoneNumber run before the Try, so exceptions they
                ' raise are not caught by this method.
                SMSmessage = MakeMessage(alertActions.SMSMessage, en)
                mobile = GetMobilePhoneNumber(en.VisitEmployee)

                Dim _retval As Integer
                ' A new SmsClass is made for each call, so no connection or state is kept between
                ' alerts.
                Dim sms As New LANBETEC.Guestbook.Utilities.SmsClass
                Dim retval As String = ""
                Try
                    ' Each provider name selects one SmsClass call with its own argument order;
                    ' some take alertActions.Url, one adds a bearer type and a trailing 0, and one
                    ' adds two empty strings. A name that matches no case, like the case with an
                    ' empty body, leaves retval as "", so TryParse fails and the error path runs
                    ' with an empty message.
                    Select Case alertActions.Provider
                        Case "Sendega"
                            retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage, LANBETEC.Guestbook.Utilities.SmsClass.Bearer.BearerType.SMS, 0)
                        Case "NetCom"
                            retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage)
                        Case "PSWinCom"
                            retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, mobile)
                        Case "Eniro"
                            retval = sms.SendEniroSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage, "", "")
                        Case "SolmeRa"
                            ' SolmeRa is the only provider that gets the global proxy address
                            ' and port.
                            retval = sms.SendQSMSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage, globalsettings.ProxyAddress, globalsettings.ProxyPort)
                        Case "InteleSMS"
                            retval = sms.SendInteleSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, mobile)
                        Case "Telenor"

                        Case "Front"
                            retval = sms.SendFrontSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage)
                    End Select
                    ' Success is judged only by the reply text. A reply of "123" parses and counts
                    ' as sent, while "" or any non-numeric text fails and becomes the message
                    ' passed to HandleError and DoSMSErrorHandling.
                    If Not Integer.TryParse(retval, _retval) Then
                        HandleError(retval, 0, "Alerts.SendSMS()", 0, False)
                        DoSMSErrorHandling(retval)
                    End If
                Catch ex As Exception
                    HandleError(ex.Message, 0, "Alerts.SendSMS()", 0, False)
                    DoSMSErrorHandling(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the entry's barcode to the visited employee. It is gated on the registration SMS
    ''' switch and on VisitStatus 0, not the status 1 that the registration mail and SMS require.
    ''' </summary>
    Public Sub DoMMSAlertsOnRegistration()

        'only send message when visitor is registered (not checked in).
        If alertActions.SendSMSOnRegistration = True Then
            If en.VisitStatus = 0 Then

                Dim bytes() As Byte
                Dim b As New BarcodeLib.Barcode
                Dim sB64Barcode As String
                ' Asterisks are stripped from en.Barcode before BarcodeLib draws it as CODE128 in
                ' black on white, with 0 and 50 passed as the size arguments. This and the
                ' conversion run before the Try, so their errors leave the method.
                Dim img As Image = b.Encode(BarcodeLib.TYPE.CODE128, Replace(en.Barcode, "*", ""), Color.Black, Color.White, 0, 50)
                bytes = LANBETEC.Guestbook.Utilities.TorriVio.Convert.ConvertImageToByteArray(img, System.Drawing.Imaging.ImageFormat.Jpeg)
                ' The image is disposed as soon as its JPEG bytes are taken, since only the byte
                ' array is used afterwards.
                img.Dispose()

                sB64Barcode = System.Convert.ToBase64String(bytes)
                ' Base64 output can contain +, / and =, which UrlEncode escapes; for example
                ' "ab+c=" becomes "ab%2bc%3d". The escaped string is the content every provider
                ' call below receives.
                Dim urlencoded As String = System.Web.HttpUtility.UrlEncode(sB64Barcode)
                Dim _retval As Integer
                Dim sms As New LANBETEC.Guestbook.Utilities.SmsClass
                Dim retval As String = ""
                Try
                    ' Only three provider names send here, and the first uses SendMMS. Any other
                    ' name leaves retval empty and goes to the error path.
                    Select Case alertActions.Provider
                        Case "Sendega"
                            ' The number is en.VisitEmployee.Mobile as stored, not the result of
                            ' GetMobilePhoneNumber used by the SMS alerts.
                            retval = sms.SendMMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, en.VisitEmployee.Mobile, urlencoded, 0, 0)
                        Case "NetCom"
                            retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, en.VisitEmployee.Mobile, urlencoded)
                        Case "PSWinCom"
                            retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.Url, urlencoded, alertActions.SMSSender, en.VisitEmployee.Mobile)
                        Case "Telenor"

                    End Select
                    If Not Integer.TryParse(retval, _retval) Then
                        ' Failures are logged under the SMS tag Alerts.SendSMS(), so MMS and SMS
                        ' errors look the same in the log.
                        HandleError(retval, 0, "Alerts.SendSMS()", 0, False)
                        DoSMSErrorHandling(retval)
                    End If
                Catch ex As Exception
                    HandleError(ex.Message, 0, "Alerts.SendSMS()", 0, False)
                    DoSMSErrorHandling(ex.Message)
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Check-in mail has no VisitStatus test, so it goes out whenever SendMailOnCheckIn is on. It
    ''' uses the same template and mail settings as the registration mail.
    ''' </summary>
    Public Sub DoMailAlertsOnCheckIn()
        '-Mail at check in
        If alertActions.SendMailOnCheckIn = True Then
            Try
                Dim mailmessage As String
                mailmessage = MakeMessage(alertActions.MailMessage, en)
                Dim mc As New LANBETEC.Guestbook.Utilities.Mail.MailClient(en.VisitEmployee.MailAddress, alertActions.MailSender, alertActions.MailSubject, mailmessage, alertActions.SMTPServer)
                mc.Username = alertActions.MailUsername
                mc.Password = alertActions.MailPassword
                mc.Domain = alertActions.MailDomain
                mc.EnableSSL = alertActions.EnableSSL
                LANBETEC.Guestbook.Utilities.Mail.MailClient.SendMail(mc)
            Catch ex As ArgumentNullException
                ' Unlike the registration mail, NullReferenceException has no branch of its own
                ' here; it falls into the general Exception branch, which handles it the same way.
                HandleError(ex.Message, 0, "Alerts.SendMail()", 0, False)
                DoMailErrorHandling(ex.Message)
            Catch ex As Exception
                HandleError(ex.Message, 0, "Alerts.SendMail()", 0, False)
                DoMailErrorHandling(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same provider table and success rule as the registration SMS, without the VisitStatus test.
    ''' The message and number are again built before the Try.
    ''' </summary>
    Public Sub DoSMSAlertsOnCheckIn()
        '-SMS at check in
        If alertActions.SendSMSOnCheckIn = True Then

            Dim SMSmessage As String
            Dim mobile As String
            SMSmessage = MakeMessage(alertActions.SMSMessage, en)
            mobile = GetMobilePhoneNumber(en.VisitEmployee)

            Dim _retval As Integer
            Dim sms As New LANBETEC.Guestbook.Utilities.SmsClass
            Dim retval As String = ""
            Try
                Select Case alertActions.Provider
                    Case "Sendega"
                        retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage, LANBETEC.Guestbook.Utilities.SmsClass.Bearer.BearerType.SMS, 0)
                    Case "NetCom"
                        retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage)
                    Case "PSWinCom"
                        retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, mobile)
                    Case "Eniro"
                        retval = sms.SendEniroSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage, "", "")
                    Case "SolmeRa"
                        retval = sms.SendQSMSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage, globalsettings.ProxyAddress, globalsettings.ProxyPort)
                    Case "InteleSMS"
                        retval = sms.SendInteleSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, mobile)
                    Case "Telenor"

                    Case "Front"
                        retval = sms.SendFrontSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage)
                End Select
                If Not Integer.TryParse(retval, _retval) Then
                    HandleError(retval, 0, "Alerts.SendSMS()", 0, False)
                    DoSMSErrorHandling(retval)
                End If
            Catch ex As Exception
                HandleError(ex.Message, 0, "Alerts.SendSMS()", 0, False)
                DoSMSErrorHandling(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Ignores the MailMessage template and always sends the fixed text with its [Gruppe]
    ''' placeholder, passed through MakeMessage with the entry. It shares the SendMailOnCheckIn
    ''' switch with the single-visitor check-in mail.
    ''' </summary>
    Public Sub DoGroupMailAlertsOnCheckIn()
        '-Mail at check in
        If alertActions.SendMailOnCheckIn = True Then
            Try
                Dim msg As String = MakeMessage("Deltakere fra gruppe [Gruppe] venter i resepsjonen", en)
                Dim mc As New LANBETEC.Guestbook.Utilities.Mail.MailClient(en.VisitEmployee.MailAddress, alertActions.MailSender, alertActions.MailSubject, msg, alertActions.SMTPServer)
                mc.Username = alertActions.MailUsername
                mc.Password = alertActions.MailPassword
                mc.Domain = alertActions.MailDomain
                mc.EnableSSL = alertActions.EnableSSL
                LANBETEC.Guestbook.Utilities.Mail.MailClient.SendMail(mc)
            Catch ex As ArgumentNullException
                ' The tag Alerts.SendGroupMail() keeps group mail failures apart from
                ' single-visitor mail failures in the log.
                HandleError(ex.Message, 0, "Alerts.SendGroupMail()", 0, False)
                DoMailErrorHandling(ex.Message)
            Catch ex As Exception
                HandleError(ex.Message, 0, "Alerts.SendGroupMail()", 0, False)
                DoMailErrorHandling(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Uses the same fixed text and the SendSMSOnCheckIn switch, and sends to
    ''' en.VisitEmployee.Mobile as stored. It handles fewer provider names than the single-visitor
    ''' SMS, and any other name yields an empty reply and an error report.
    ''' </summary>
    Public Sub DoGroupSMSAlertsOnCheckIn()
        '-SMS at check in
        If alertActions.SendSMSOnCheckIn = True Then

            Dim SMSmessage As String
            SMSmessage = MakeMessage("Deltakere fra gruppe [Gruppe] venter i resepsjonen", en)

            Dim _retval As Integer
            Dim sms As New LANBETEC.Guestbook.Utilities.SmsClass
            Dim retval As String = ""
            Try
                Select Case alertActions.Provider
                    Case "Sendega"
                        retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, en.VisitEmployee.Mobile, SMSmessage, LANBETEC.Guestbook.Utilities.SmsClass.Bearer.BearerType.SMS, 0)
                    Case "NetCom"
                        retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, en.VisitEmployee.Mobile, SMSmessage)
                    Case "PSWinCom"
                        retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, en.VisitEmployee.Mobile)
                    Case "Telenor"

                End Select
                If Not Integer.TryParse(retval, _retval) Then
                    HandleError(retval, 0, "Alerts.SendGroupSMS()", 0, False)
                    DoSMSErrorHandling(retval)
                End If
            Catch ex As Exception
                HandleError(ex.Message, 0, "Alerts.SendGroupSMS()", 0, False)
                DoSMSErrorHandling(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows an exclamation box with the ERR_SMS_SEND resource text and, on a new line, the failure
    ''' message. Nothing is shown while bGuestbookVisible is True or when Display is False; callers
    ''' have already logged through HandleError, so this only decides whether the box appears.
    ''' </summary>
    Private Sub DoSMSErrorHandling(ByVal msg As String, Optional ByVal Display As Boolean = True)
        If bGuestbookVisible = True Then
            Exit Sub
        End If

        If Display Then
            Dim txt As String
            txt = My.Resources.ERR_SMS_SEND & Environment.NewLine & msg
            MsgBox(txt, MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Works like the SMS handler but has no Display switch, so the box is suppressed only while
    ''' bGuestbookVisible is True.
    ''' </summary>
    Private Sub DoMailErrorHandling(ByVal msg As String)
        If bGuestbookVisible = True Then
            Exit Sub
        End If

        Dim txt As String
        txt = My.Resources.ERR_MAIL_SEND & Environment.NewLine & msg
        MsgBox(txt, MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Sends the fixed SMSEvacuationMessage, with no MakeMessage step, to each employee whose
    ''' Mobile is non-empty. Each send has its own Try, so one failure does not stop the rest.
    ''' DisplayMsg goes to every error report, so a caller can run the whole batch without boxes.
    ''' </summary>
    Public Sub SendEvacuationSMSToEmployees(ByVal emps As List(Of Employee), Optional ByVal DisplayMsg As Boolean = True)
        'Hämta ut alla ansatte med mobile och skicka till alla.
        If alertActions.SendEvacuationSMSToEmployee = True Then
            Dim SMSmessage As String = alertActions.SMSEvacuationMessage
            Dim retcode As Integer
            Dim sms As New LANBETEC.Guestbook.Utilities.SmsClass

            ' The query is deferred, so the Mobile.Length filter runs while the For Each walks it.
            ' Employees with an empty Mobile are skipped without a report, and duplicates in emps
            ' each get a message.
            Dim emplist = From emp In emps
                          Where emp.Mobile.Length > 0

            For Each emp As Employee In emplist

                Dim retval As String = "", mobile As String

                mobile = GetMobilePhoneNumber(emp)

                Try
                    If alertActions.SendEvacuationSMSToEmployee = True Then
                        ' If the provider name matches no sending case, each employee gives one
                        ' error report, so with DisplayMsg True and the guestbook hidden, ten
                        ' employees show ten boxes.
                        Select Case alertActions.Provider
                            Case "Sendega"
                                retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage, LANBETEC.Guestbook.Utilities.SmsClass.Bearer.BearerType.SMS, 0)
                            Case "Netcom"
                                retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage)
                            Case "PSWinCom"
                                retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, mobile)
                            Case "Eniro"
                                retval = sms.SendEniroSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage, "", "")
                            Case "SolmeRa"
                                retval = sms.SendQSMSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage, globalsettings.ProxyAddress, globalsettings.ProxyPort)
                            Case "InteleSMS"
                                retval = sms.SendInteleSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, mobile)
                            Case "Telenor"

                            Case "Front"
                                retval = sms.SendFrontSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage)
                        End Select
                        If Not Integer.TryParse(retval, retcode) Then
                            HandleError(retval, 0, "Alerts.SendEvacuationSMS()", 0, False)
                            DoSMSErrorHandling(retval, DisplayMsg)
                        End If
                    End If
                Catch ex As Exception
                    HandleError(ex.Message, 0, "Alerts.SendEvacuationSMS()", 0, False)
                    DoSMSErrorHandling(ex.Message, DisplayMsg)
                End Try
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sends the evacuation text to each visitor entry whose mobile field passes the number check
    ''' below. The field is located once from the field layout in fh, and its value is then read
    ''' from every entry.
    ''' </summary>
    Public Sub SendSMSEvacuationMessageToVisitors(ByVal entrylist As IList(Of Entry), Optional ByVal DisplayMsg As Boolean = True)
        If alertActions.SendEvacuationSMSToVisitor = True Then
            Dim SMSmessage As String = alertActions.SMSEvacuationMessage
            Dim mobile As String
            Dim retcode As Integer
            Dim sms As New LANBETEC.Guestbook.Utilities.SmsClass
            Dim retval As String = "", val As String = ""
            Dim mobilefieldnum As Integer = 0
            ' Each visitor has its own Try inside the loop, so an exception on one visitor does
            ' not stop sending to the rest.
            Try
                ' Takes the StoreIndex of the first in-use field of the mobile type. With no such
                ' field, mobilefieldnum stays 0, every entry reads as empty, and no visitor is
                ' texted or reported.
                For Each tmpfield In fh.Fields
                    If tmpfield.FieldType = EC_FIELDTYPE.Mobilephonenumber And tmpfield.IsInUse Then
                        mobilefieldnum = tmpfield.StoreIndex
                        Exit For
                    End If
                Next
                Dim isNumber As Boolean
                For Each e As Entry In entrylist
                    Try
                    val = ""
                    ' StoreIndex 1 to 16 selects Value1 to Value16 of the entry; any other index
                    ' gives an empty string.
                    Select Case mobilefieldnum
                        Case 1
                            val = e.Value1
                        Case 2
                            val = e.Value2
                        Case 3
                            val = e.Value3
                        Case 4
                            val = e.Value4
                        Case 5
                            val = e.Value5
                        Case 6
                            val = e.Value6
                        Case 7
                            val = e.Value7
                        Case 8
                            val = e.Value8
                        Case 9
                            val = e.Value9
                        Case 10
                            val = e.Value10
                        Case 11
                            val = e.Value11
                        Case 12
                            val = e.Value12
                        Case 13
                            val = e.Value13
                        Case 14
                            val = e.Value14
                        Case 15
                            val = e.Value15
                        Case 16
                            val = e.Value16
                        Case Else
                            val = ""
                    End Select

                    ' If turns a Nothing field into "" before Replace. Spaces are then removed and
                    ' a +47 or 0047 prefix is cut: "+47 912 34 567" becomes "+4791234567" and then
                    ' "91234567", and "0047 41234567" becomes "41234567".
                    val = If(val, "").Replace(" ", "")
                    If val.StartsWith("+47") Then val = val.Substring(3)
                    If val.StartsWith("0047") Then val = val.Substring(4)
                    isNumber = False
                    ' Only exactly eight characters starting with 4 or 9 pass. "22123456" (starts
                    ' with 2) and "9123456" (seven characters) are skipped silently, with no error
                    ' report.
                    If val.Length = 8 And (val.StartsWith("4") Or val.StartsWith("9")) Then
                        isNumber = True
                    End If

                    If isNumber Then
                        Select Case alertActions.Provider
                            Case "Sendega"
                                retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, val, SMSmessage, LANBETEC.Guestbook.Utilities.SmsClass.Bearer.BearerType.SMS, 0)
                            Case "Netcom"
                                retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, val, SMSmessage)
                            Case "PSWinCom"
                                retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, val)
                            Case "Eniro"
                                retval = sms.SendEniroSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, val, SMSmessage, "", "")
                            Case "SolmeRa"
                                retval = sms.SendQSMSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, val, SMSmessage, globalsettings.ProxyAddress, globalsettings.ProxyPort)
                            Case "InteleSMS"
                                retval = sms.SendInteleSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, val)
                            Case "Telenor"

                            Case "Front"
                                retval = sms.SendFrontSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, val, SMSmessage)
                        End Select
                        If Not Integer.TryParse(retval, retcode) Then
                            HandleError(retval, 0, "Alerts.SendEvacuationSMS()", 0, False)
                            DoSMSErrorHandling(retval, DisplayMsg)
                        End If
                    End If
                    Catch ex As Exception
                        HandleError(ex.Message, 0, "Alerts.SendEvacuationSMS()", 0, False)
                        DoSMSErrorHandling(ex.Message, DisplayMsg)
                    End Try
                Next
            Catch ex As Exception
                HandleError(ex.Message, 0, "Alerts.SendEvacuationSMS()", 0, False)
                DoSMSErrorHandling(ex.Message, DisplayMsg)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Texts the SMSWifiMessage to the visitor, reading the number from the entry's in-use mobile
    ''' field rather than from the employee. It sends only when that number passes the same
    ''' eight-character check used for visitor evacuation.
    ''' </summary>
    Public Sub SendSMSWifi()
        If alertActions.SMSSendWifi = True Then
            Dim num As Integer = 0
            For Each tmpfield In fh.Fields
                If tmpfield.FieldType = EC_FIELDTYPE.Mobilephonenumber And tmpfield.IsInUse Then
                    num = tmpfield.StoreIndex
                    Exit For
                End If
            Next
            Dim mobile As String = ""
            Select Case num
                Case 1
                    mobile = en.Value1
                Case 2
                    mobile = en.Value2
                Case 3
                    mobile = en.Value3
                Case 4
                    mobile = en.Value4
                Case 5
                    mobile = en.Value5
                Case 6
                    mobile = en.Value6
                Case 7
                    mobile = en.Value7
                Case 8
                    mobile = en.Value8
                Case 9
                    mobile = en.Value9
                Case 10
                    mobile = en.Value10
                Case 11
                    mobile = en.Value11
                Case 12
                    mobile = en.Value12
                Case 13
                    mobile = en.Value13
                Case 14
                    mobile = en.Value14
                Case 15
                    mobile = en.Value15
                Case 16
                    mobile = en.Value16
                Case Else
                    mobile = ""
            End Select

            ' Uses the same normalising as the visitor evacuation loop. With no mobile field,
            ' mobile is "" here and nothing is sent.
            mobile = mobile.Replace(" ", "")
            If mobile.StartsWith("+47") Then mobile = mobile.Substring(3)
            If mobile.StartsWith("0047") Then mobile = mobile.Substring(4)
            Dim isNumber As Boolean = False
            If mobile.Length = 8 And (mobile.StartsWith("4") Or mobile.StartsWith("9")) Then
                isNumber = True
            End If
            If isNumber Then

                Dim SMSmessage As String
                ' The message is built only after the number is known to be valid, so an entry
                ' without a usable number causes no MakeMessage call and no error report.
                SMSmessage = MakeMessage(alertActions.SMSWifiMessage, en)

                Dim _retval As Integer
                Dim sms As New LANBETEC.Guestbook.Utilities.SmsClass
                Dim retval As String = ""
                Try
                    Select Case alertActions.Provider
                        Case "Sendega"
                            retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage, LANBETEC.Guestbook.Utilities.SmsClass.Bearer.BearerType.SMS, 0)
                        Case "Netcom"
                            retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage)
                        Case "PSWinCom"
                            retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, mobile)
                        Case "Eniro"
                            retval = sms.SendEniroSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage, "", "")
                        Case "SolmeRa"
                            retval = sms.SendQSMSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage, globalsettings.ProxyAddress, globalsettings.ProxyPort)
                        Case "InteleSMS"
                            retval = sms.SendInteleSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, mobile)
                        Case "Telenor"

                        Case "Front"
                            retval = sms.SendFrontSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, mobile, SMSmessage)
                    End Select
                    If Not Integer.TryParse(retval, _retval) Then
                        HandleError(retval, 0, "Alerts.SendSMS()", 0, False)
                        DoSMSErrorHandling(retval)
                    End If
                Catch ex As Exception
                    HandleError(ex.Message, 0, "Alerts.SendSMS()", 0, False)
                    DoSMSErrorHandling(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends one given text to each string in numbers after the same space removal, prefix cutting
    ''' and eight-character check as the evacuation senders. No alertActions switch is checked, only
    ''' the provider settings are used. Invalid numbers are skipped silently, and duplicates in the
    ''' list are each sent.
    ''' </summary>
    Public Sub SendSMSToNumber(ByVal message As String, ByVal numbers As List(Of String), Optional ByVal DisplayMsg As Boolean = True)
        Dim SMSmessage As String = message
        Dim retcode As Integer
        Dim sms As New LANBETEC.Guestbook.Utilities.SmsClass
        Dim val As String
        For Each ln In numbers
            val = ln
            Dim retval As String = "", mobile As String = ""

            val = val.Replace(" ", "")
            If val.StartsWith("+47") Then val = val.Substring(3)
            If val.StartsWith("0047") Then val = val.Substring(4)
            Dim isNumber As Boolean = False
            If val.Length = 8 And (val.StartsWith("4") Or val.StartsWith("9")) Then
                isNumber = True
            End If
            If isNumber Then
                Try
                    Select Case alertActions.Provider
                        Case "Sendega"
                            retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, val, SMSmessage, LANBETEC.Guestbook.Utilities.SmsClass.Bearer.BearerType.SMS, 0)
                        Case "Netcom"
                            retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, val, SMSmessage)
                        Case "PSWinCom"
                            retval = sms.SendSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, val)
                        Case "Eniro"
                            retval = sms.SendEniroSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, val, SMSmessage, "", "")
                        Case "SolmeRa"
                            retval = sms.SendQSMSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, val, SMSmessage, globalsettings.ProxyAddress, globalsettings.ProxyPort)
                        Case "InteleSMS"
                            retval = sms.SendInteleSMS(alertActions.CID, alertActions.Password, alertActions.Url, SMSmessage, alertActions.SMSSender, val)
                        Case "Telenor"

                        Case "Front"
                            retval = sms.SendFrontSMS(alertActions.CID, alertActions.Password, alertActions.SMSSender, val, SMSmessage)
                    End Select
                    ' Failures are logged under the evacuation tag Alerts.SendEvacuationSMS(), and
                    ' DisplayMsg decides whether a box is shown.
                    If Not Integer.TryParse(retval, retcode) Then
                        HandleError(retval, 0, "Alerts.SendEvacuationSMS()", 0, False)
                        DoSMSErrorHandling(retval, DisplayMsg)
                    End If
                Catch ex As Exception
                    HandleError(ex.Message, 0, "Alerts.SendEvacuationSMS()", 0, False)
                    DoSMSErrorHandling(ex.Message, DisplayMsg)
                End Try
            End If
        Next
    End Sub


End Class

End Namespace
