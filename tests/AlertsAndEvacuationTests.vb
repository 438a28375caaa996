Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports System.Windows.Forms
Imports Guestbook
Imports Guestbook.Types
Imports Guestbook.DataAccess
Imports LANBETEC.Guestbook.Utilities

''' <summary>
''' Alerts (mail and SMS to the host employee on registration and on check-in, and the exclusion
''' list that stops a repeated alert) and evacuation (from the reception toolbar: list of
''' visitors on site, Excel file, FTP upload, SMS to visitors and employees, mail with the file).
''' Mail goes to the SMTP server on 127.0.0.1:25 (files in /tmp/guestbook-mail/new), SMS to the
''' Sendega stand-in on 127.0.0.1:8090 or to the gateway of the provider chosen (GET /sms); the
''' FTP server is a pyftpdlib (/usr/bin/python3 -m pyftpdlib, Debian python3-pyftpdlib) the
''' evacuation test starts itself.
''' </summary>
<Collection("Database")>
Public Class AlertsAndEvacuationTests
    Implements IDisposable

    Private Const MailDir As String = "/tmp/guestbook-mail/new"

    ''' <summary>
    ''' Alerts off again, so the other tests' visits alert nobody.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        With alertActions
            .SendMailOnRegistration = False
            .SendMailOnCheckIn = False
            .SendSMSOnRegistration = False
            .SendSMSOnCheckIn = False
            .AlertExcludeMinutes = 0
            .SendEvacuationSMSToVisitor = False
            .SendEvacuationSMSToEmployee = False
        End With
        AlertsDAC.SaveAlerts(alertActions)
        AlertsDAC.LoadSettings()
    End Sub

#Region " Alerts and evacuation "

    <Fact>
    Public Sub Registration_AlertsTheHostByMailAndSms()
        Dim sTag As String = Guid.NewGuid.ToString("N")
        Dim oHost As Employee = NewHost(sTag, "912 34 567")
        UseAlerts(sTag, 0)

        ' As subfrmLog.DoNewEmptyCopy does once the registration dialog has saved the visit.
        Dim oVisit As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .InDate = Now,
                                      .Value1 = "Kari Nordmann", .EmployeeId = oHost.Id}
        oVisit.VisitEmployee = EmployeeDAC.GetEmployee(oVisit.EmployeeId)
        Dim ap As New AlertProc(oVisit)
        Dim lDialogs As List(Of String) = CloseDialogs(Sub()
                                                           ap.DoMailAlertsOnRegistration()
                                                           ap.DoSMSAlertsOnRegistration()
                                                       End Sub, DialogResult.Yes)

        Assert.Empty(lDialogs)
        Dim lMails As List(Of String) = Mails(oHost.MailAddress)
        Assert.Single(lMails)
        Assert.Contains("From: resepsjon@example.com", lMails(0))
        Assert.Equal("Du har besøk av Kari Nordmann " & sTag, Parts(lMails(0))(0).Value)
        Assert.Equal({String.Join(vbTab, "Sendega", "4791234567", "Resepsjon", "Kari Nordmann venter i resepsjonen " & sTag)},
                     Sms(sTag))
    End Sub

    ''' <summary>
    ''' The SMS providers whose gateway address the code writes itself, each stored as the set-up
    ''' screen stores the chosen provider: the host's alert reaches that gateway and counts as sent.
    ''' </summary>
    <Theory>
    <InlineData("NetCom", "4791234570", "")>
    <InlineData("Eniro", "91234570", "Resepsjon")>
    <InlineData("Front", "91234570", "Resepsjon")>
    <InlineData("SolmeRa", "91234570", "")>
    Public Sub Registration_AlertsTheHostThroughEachProvider(sProvider As String, sRecipient As String, sSender As String)
        Dim sTag As String = Guid.NewGuid.ToString("N")
        Dim oHost As Employee = NewHost(sTag, "91234570")
        UseAlerts(sTag, 0)
        alertActions.Provider = sProvider
        AlertsDAC.SaveAlerts(alertActions)
        Assert.True(AlertsDAC.LoadSettings())
        Dim oVisit As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .Value1 = "Kari Nordmann", .EmployeeId = oHost.Id}
        oVisit.VisitEmployee = EmployeeDAC.GetEmployee(oVisit.EmployeeId)
        ' SolmeRa's WCF binding is read from the configuration, as in the program
        ServicesTests.KeepAppConfig()

        Assert.Empty(CloseDialogs(Sub() Call New AlertProc(oVisit).DoSMSAlertsOnRegistration(), DialogResult.Yes))
        Assert.Equal({String.Join(vbTab, sProvider, sRecipient, sSender, "Kari Nordmann venter i resepsjonen " & sTag)}, Sms(sTag))
    End Sub

    <Fact>
    Public Sub CheckInOnTheLog_AlertsTheHostOnceWithinExcludeMinutes()
        Dim sTag As String = Guid.NewGuid.ToString("N")
        Dim oHost As Employee = NewHost(sTag, "+47 412 34 567")
        UseAlerts(sTag, 30)
        ' Two visitors of this morning come back to the same host at a company of this location, one
        ' after the other.
        Dim oCompany As Company = NewCompany("Firma " & sTag)
        Dim oFirst As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.Departed, .InDate = Now.AddHours(-2), .OutDate = Now.AddHours(-1),
                                      .Value1 = "Ola Først", .CompanyId = oCompany.ID, .EmployeeId = oHost.Id, .Barcode = Barcodes.CreateBarcode()}
        Dim oSecond As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.Departed, .InDate = Now.AddHours(-2), .OutDate = Now.AddHours(-1),
                                       .Value1 = "Per Andre", .CompanyId = oCompany.ID, .EmployeeId = oHost.Id, .Barcode = Barcodes.CreateBarcode()}
        Assert.True(VisitsDAC.SaveEntry(oFirst))
        Assert.True(VisitsDAC.SaveEntry(oSecond))

        Dim frm As New subfrmLog()
        ' A form that is never shown gets no BindingContext under Mono, and its grid no rows.
        frm.BindingContext = New BindingContext
        Dim bAskPrint As Boolean = Global.Guestbook.My.MySettings.Default.WriteLabelManual
        Global.Guestbook.My.MySettings.Default.WriteLabelManual = False
        Dim lDialogs As New List(Of String)
        Try
            lDialogs = CloseDialogs(Sub()
                                        frm.GetType().GetMethod("subfrmLog_Load", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {frm, EventArgs.Empty})
                                        ' The licence state a valid key with SMS leaves.
                                        frm.GetType().GetField("lk", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(frm, ValidLicence(bSms:=True))
                                        For Each oVisit As Entry In {oFirst, oSecond}
                                            frm.ReloadList(New Types.Search)
                                            Dim grid As DataGridView = CType(frm.GetType().GetProperty("ListDataGridView", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(frm, Nothing), DataGridView)
                                            grid.ClearSelection()
                                            grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Id").Value) = oVisit.Id).Selected = True
                                            frm.GetType().GetMethod("mnuCheckIn_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {frm, EventArgs.Empty})
                                        Next
                                    End Sub, DialogResult.Yes)
        Finally
            Global.Guestbook.My.MySettings.Default.WriteLabelManual = bAskPrint
            frm.Dispose()
        End Try

        Assert.Empty(lDialogs)
        ' Both are checked in as new visits; only the first arrival is told to the host.
        Dim inList As New Collections.EntryHolder
        Assert.True(inList.LoadEntries(Entry.State.OnSite))
        Assert.Equal({"Ola Først", "Per Andre"}, inList.Entries.Values.Where(Function(v) v.VisitEmployee IsNot Nothing AndAlso v.VisitEmployee.Id = oHost.Id).Select(Function(v) v.Value1).OrderBy(Function(n) n))
        Dim lMails As List(Of String) = Mails(oHost.MailAddress)
        Assert.Single(lMails)
        Assert.Equal("Du har besøk av Ola Først " & sTag, Parts(lMails(0))(0).Value)
        Assert.Equal({String.Join(vbTab, "Sendega", "4741234567", "Resepsjon", "Ola Først venter i resepsjonen " & sTag)},
                     Sms(sTag))
        ' The minute timer keeps the host on the list until ExcludeMinutes have passed.
        ExcludeAlertList.RemoveByTimer(alertActions.AlertExcludeMinutes)
        Assert.True(ExcludeAlertList.Contains(oHost))
    End Sub

    <Fact>
    Public Sub Evacuation_ListsSavesUploadsTextsAndMailsEveryoneOnSite()
        Dim sTag As String = Guid.NewGuid.ToString("N")
        Dim sDir As String = Path.Combine(Path.GetTempPath, "hevac-" & sTag)
        Dim sFtpDir As String = Path.Combine(sDir, "ftp")
        Directory.CreateDirectory(sFtpDir)
        Dim iPort As Integer = FreePort()
        Dim oFtp As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3",
            String.Format("-m pyftpdlib -i 127.0.0.1 -p {0} -d {1} -w -u evak -P hemmelig", iPort, sFtpDir)) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        oFtp.BeginOutputReadLine()
        oFtp.BeginErrorReadLine()

        ' Evacuation settings as the set-up screen keeps them; alerts as AlertsDAC loads them.
        UseAlerts(sTag, 0)
        alertActions.SendEvacuationSMSToVisitor = True
        alertActions.SendEvacuationSMSToEmployee = True
        alertActions.SMSEvacuationMessage = "Forlat bygningen " & sTag
        Dim sFile As String = Path.Combine(sDir, "Evakuering.xlsx")
        Dim sMailTo As String = "beredskap-" & sTag & "@example.com"
        globalsettings.EvakFilePath = sFile
        globalsettings.EvacuationMailTo = sMailTo
        globalsettings.EvacuationMailFrom = "resepsjon@example.com"
        globalsettings.EvacuationMailSubject = "Evakuering"
        globalsettings.EvacuationMailMessage = "Listen over alle i bygningen er vedlagt."
        globalsettings.EvacuationSMTP = "127.0.0.1"
        Dim oSettings = Global.Guestbook.My.MySettings.Default
        oSettings.EvakPrint = False
        oSettings.SaveEvacFile = True
        oSettings.UploadFtp = True
        oSettings.FtpAddress = "ftp://127.0.0.1:" & iPort & "/"
        oSettings.FtpUsername = "evak"
        oSettings.FtpPassword = "hemmelig"
        oSettings.EvakSendMail = True
        ' The visitor's own mobile number is asked in field 3.
        Dim oMobileField As Field = fh.Fields.Cast(Of Field).Single(Function(f) f.StoreIndex = 3)
        Dim iType As Short = oMobileField.FieldType, bInUse As Boolean = oMobileField.IsInUse
        oMobileField.FieldType = EC_FIELDTYPE.Mobilephonenumber
        oMobileField.IsInUse = True

        Dim oEmployee As Employee = NewHost(sTag, "98765432")
        Dim oCompany As Company = NewCompany("Firma " & sTag)
        Dim sOnSite As String = "Kari " & sTag, sLandline As String = "Lise " & sTag, sLeft As String = "Ola " & sTag
        Assert.True(VisitsDAC.SaveEntry(New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .InDate = Now, .CompanyId = oCompany.ID, .Value1 = sOnSite, .Value3 = "+47 912 00 001"}))
        Assert.True(VisitsDAC.SaveEntry(New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .InDate = Now, .CompanyId = oCompany.ID, .Value1 = sLandline, .Value3 = "22 00 00 01"}))
        Assert.True(VisitsDAC.SaveEntry(New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.Departed, .InDate = Now, .OutDate = Now, .CompanyId = oCompany.ID, .Value1 = sLeft, .Value3 = "912 00 002"}))

        Dim frm As New MDIMain()
        Dim lDialogs As List(Of String)
        Try
            WaitForPort(iPort)
            lDialogs = CloseDialogs(Sub()
                                        frm.GetType().GetMethod("btnEvacuate_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {frm, EventArgs.Empty})
                                        Dim oUpload As Threading.Thread = CType(frm.GetType().GetField("ftpThread", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), Threading.Thread)
                                        If oUpload IsNot Nothing Then oUpload.Join(30000)
                                    End Sub, DialogResult.Yes)
        Finally
            oMobileField.FieldType = iType
            oMobileField.IsInUse = bInUse
            oSettings.Reload()
            frm.Dispose()
            oFtp.Kill()
            oFtp.WaitForExit()
        End Try

        ' Confirmed, and the closing message.
        Assert.Equal(2, lDialogs.Count)
        Assert.Contains("Er du sikker på at du vil evakuere bygning?", lDialogs(0))
        Assert.Contains(PMSG(Global.Guestbook.My.Resources.EVACUATION_MSG, ""), lDialogs(1))
        ' The list of visitors still on site, saved, uploaded and mailed as the same file.
        Dim dtList As DataTable = Excel.Excel2010.ExcelFile.ReadAsDataTable(sFile)
        Dim lNames As List(Of String) = dtList.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList
        Assert.Contains(sOnSite, lNames)
        Assert.Contains(sLandline, lNames)
        Assert.DoesNotContain(sLeft, lNames)
        Assert.Equal(File.ReadAllBytes(sFile), File.ReadAllBytes(Path.Combine(sFtpDir, "Evakuering.xlsx")))
        Dim lMails As List(Of String) = Mails(sMailTo)
        Assert.Single(lMails)
        Dim oAttachment = Parts(lMails(0)).Single(Function(p) p.Key.Contains("Evakuering.xlsx"))
        Assert.Equal(File.ReadAllBytes(sFile), Convert.FromBase64String(oAttachment.Value))
        ' SMS to the visitor on site with a mobile number and to the employee; none to a landline
        ' or to a visitor who has left.
        Dim lSms As String() = Sms(sTag)
        Assert.Contains(String.Join(vbTab, "Sendega", "4791200001", "Resepsjon", "Forlat bygningen " & sTag), lSms)
        Assert.Contains(String.Join(vbTab, "Sendega", "4798765432", "Resepsjon", "Forlat bygningen " & sTag), lSms)
        Assert.DoesNotContain(lSms, Function(l) l.Contains("4722000001") OrElse l.Contains("4791200002"))
        Directory.Delete(sDir, True)
    End Sub

    ''' <summary>
    ''' The kiosk's evacuation button (shown by "Vis evakueringsknappen"), the kiosk password and
    ''' Next: each employee gets the SMS once and the evacuation mail goes out once.
    ''' </summary>
    <Fact>
    Public Sub Evacuation_AtTheKioskTextsAndMailsOnce()
        Dim sTag As String = Guid.NewGuid.ToString("N")
        UseAlerts(sTag, 0)
        alertActions.SendEvacuationSMSToEmployee = True
        alertActions.SMSEvacuationMessage = "Forlat bygningen " & sTag
        Dim sMailTo As String = "beredskap-" & sTag & "@example.com"
        With globalsettings
            .EvakFilePath = Path.Combine(Path.GetTempPath, "kevac-" & sTag & ".xlsx")
            .EvacuationMailTo = sMailTo
            .EvacuationMailFrom = "kiosk@example.com"
            .EvacuationSMTP = "127.0.0.1"
        End With
        Dim oSettings = Global.Guestbook.My.MySettings.Default
        With oSettings
            .DisplayEvacButton = True
            .EvakPrint = False
            .SaveEvacFile = True
            .UploadFtp = False
            .EvakSendMail = True
        End With
        NewHost(sTag, "98765433")

        Dim frm As New frmSelfService
        Try
            ' With no valid key in the database the kiosk's licence check says so in a message box.
            CloseDialogs(Sub() frm.Show())
            frm.btnEvacuate.PerformClick()
            frm.CoolPass1.txt.Text = globalsettings.SelfServicePasswordValue
            frm.NextButton.PerformClick()
            CType(GetType(frmSelfService).GetField("EvacuationThread", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), Threading.Thread).Join(30000)
        Finally
            oSettings.Reload()
            frm.Dispose()
        End Try

        Assert.Single(Mails(sMailTo))
        Assert.Single(Sms(sTag), Function(l) l.Contains("4798765433"))
        File.Delete(globalsettings.EvakFilePath)
    End Sub

#End Region

#Region " Rules "

    <Fact>
    Public Sub PreRegistration_SendsTheHostNoMail()
        Dim sTag As String = Guid.NewGuid.ToString("N")
        Dim oHost As Employee = NewHost(sTag, "912 34 568")
        UseAlerts(sTag, 0)
        Dim oVisit As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.PRENotPresent, .Value1 = "Kari Nordmann", .EmployeeId = oHost.Id}
        oVisit.VisitEmployee = EmployeeDAC.GetEmployee(oVisit.EmployeeId)

        Dim lDialogs As List(Of String) = CloseDialogs(Sub() Call New AlertProc(oVisit).DoMailAlertsOnRegistration(), DialogResult.Yes)

        Assert.Empty(lDialogs)
        Assert.Empty(Mails(oHost.MailAddress))
    End Sub

    <Fact>
    Public Sub MailFailure_IsShownAndTheSmsStillGoes()
        Dim sTag As String = Guid.NewGuid.ToString("N")
        Dim oHost As Employee = NewHost(sTag, "912 34 569")
        UseAlerts(sTag, 0)
        ' A server address that cannot be reached.
        alertActions.SMTPServer = "127.0.0.1:1"
        Dim oVisit As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .Value1 = "Kari Nordmann", .EmployeeId = oHost.Id}
        oVisit.VisitEmployee = EmployeeDAC.GetEmployee(oVisit.EmployeeId)
        Dim ap As New AlertProc(oVisit)

        Dim lDialogs As List(Of String) = CloseDialogs(Sub()
                                                           ap.DoMailAlertsOnCheckIn()
                                                           ap.DoSMSAlertsOnCheckIn()
                                                       End Sub, DialogResult.Yes)

        Assert.Single(lDialogs)
        Assert.Contains(Global.Guestbook.My.Resources.ERR_MAIL_SEND, lDialogs(0))
        Assert.Single(Sms(sTag))
    End Sub

#End Region

#Region " Support "

    ''' <summary>
    ''' An employee with an address and number of its own, saved as the employee screen saves it.
    ''' </summary>
    Private Shared Function NewHost(ByVal sTag As String, ByVal sMobile As String) As Employee
        Dim oHost As New Employee With {.Id = Guid.NewGuid.ToString, .Name = "Vert " & sTag, .Mobile = sMobile,
                                        .MailAddress = "vert-" & sTag & "@example.com"}
        EmployeeDAC.Save(oHost)
        Return oHost
    End Function

    ''' <summary>
    ''' Mail and SMS on registration and check-in, stored in the Alerts row and read back as
    ''' MDIMain_Load reads it. The texts carry the tag so each test finds its own messages.
    ''' </summary>
    Friend Shared Sub UseAlerts(ByVal sTag As String, ByVal iExcludeMinutes As Integer)
        Dim sName As String = fh.Fields.Cast(Of Field).Single(Function(f) f.StoreIndex = 1).Name
        With alertActions
            .SMTPServer = "127.0.0.1"
            .MailSender = "resepsjon@example.com"
            .MailSubject = "Besøk"
            .MailMessage = "Du har besøk av [" & sName & "] " & sTag
            .SendMailOnRegistration = True
            .SendMailOnCheckIn = True
            .Provider = "Sendega"
            .CID = "1234"
            .Password = "passord"
            .SMSSender = "Resepsjon"
            .SMSMessage = "[" & sName & "] venter i resepsjonen " & sTag
            .SendSMSOnRegistration = True
            .SendSMSOnCheckIn = True
            .AlertExcludeMinutes = iExcludeMinutes
            .SendEvacuationSMSToVisitor = False
            .SendEvacuationSMSToEmployee = False
        End With
        AlertsDAC.SaveAlerts(alertActions)
        Assert.True(AlertsDAC.LoadSettings())
    End Sub

    ''' <summary>The mail files delivered to sTo.</summary>
    Friend Shared Function Mails(ByVal sTo As String) As List(Of String)
        Return Directory.GetFiles(MailDir).Select(Function(f) File.ReadAllText(f).Replace(vbCrLf, vbLf)).
            Where(Function(m) m.Contains(vbLf & "X-RcptTo: " & sTo & vbLf)).ToList
    End Function

    ''' <summary>
    ''' The parts of a mail (one for a plain mail), each as its headers and its body, a base64 body
    ''' of text decoded and an attachment left in base64.
    ''' </summary>
    Private Shared Function Parts(ByVal sMail As String) As List(Of KeyValuePair(Of String, String))
        Dim lParts As New List(Of KeyValuePair(Of String, String))
        Dim sHead As String = sMail.Substring(0, sMail.IndexOf(vbLf & vbLf))
        Dim sBody As String = sMail.Substring(sHead.Length + 2)
        Dim m As RegularExpressions.Match = RegularExpressions.Regex.Match(sHead, "boundary=""?([^"";\n]+)")
        If Not m.Success Then
            lParts.Add(New KeyValuePair(Of String, String)(sHead, sBody))
        Else
            For Each sPart As String In sBody.Split({"--" & m.Groups(1).Value}, StringSplitOptions.None).Skip(1)
                If Not sPart.Contains(vbLf & vbLf) Then Continue For
                lParts.Add(New KeyValuePair(Of String, String)(sPart.Substring(0, sPart.IndexOf(vbLf & vbLf)), sPart.Substring(sPart.IndexOf(vbLf & vbLf) + 2)))
            Next
        End If
        Return lParts.Select(Function(p) New KeyValuePair(Of String, String)(p.Key,
            If(Not p.Key.Contains("base64"), p.Value.Trim,
               If(p.Key.Contains("attachment"), p.Value.Replace(vbLf, "").Trim, Encoding.UTF8.GetString(Convert.FromBase64String(p.Value.Trim)))))).ToList
    End Function

    ''' <summary>The SMS the gateway stand-ins took whose text carries the tag.</summary>
    Friend Shared Function Sms(ByVal sTag As String) As String()
        Using wc As New WebClient With {.Encoding = Encoding.UTF8}
            Return wc.DownloadString("http://127.0.0.1:8090/sms").Split(ChrW(10)).Where(Function(l) l.Contains(sTag)).ToArray
        End Using
    End Function

    Private Shared Function FreePort() As Integer
        Dim oListener As New TcpListener(IPAddress.Loopback, 0)
        oListener.Start()
        Dim iPort As Integer = CType(oListener.LocalEndpoint, IPEndPoint).Port
        oListener.Stop()
        Return iPort
    End Function

    Private Shared Sub WaitForPort(ByVal iPort As Integer)
        For i As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", iPort)
                    Exit Sub
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Throw New TimeoutException("FTP server on port " & iPort & " did not start")
    End Sub

#End Region

End Class
