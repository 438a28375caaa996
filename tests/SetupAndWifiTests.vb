Imports System.Net
Imports System.Reflection
Imports Guestbook
Imports Guestbook.DataAccess
Imports Guestbook.Types
Imports LANBETEC.Guestbook.Utilities

''' <summary>
''' Guest Wi-Fi (an account made and removed as the log screen checks a visit in and out,
''' against the controller stand-ins) and the set-up screen's own save handlers.
''' </summary>
<Collection("Database")>
Public Class SetupAndWifiTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>A valid key's state: SMS, barcode, info and paths, guest Wi-Fi as given.</summary>
    Private Shared Function Licence(bGuestNet As Boolean, iCompanies As Integer, iLocations As Integer) As LicenceKey
        Return ValidLicence(True, True, True, True, bGuestNet, CShort(iCompanies), iLocations)
    End Function

    Private Shared Sub Invoke(o As Object, sMethod As String)
        o.GetType().GetMethod(sMethod, Flags).Invoke(o, New Object() {o, EventArgs.Empty})
    End Sub

    Private Shared Function Scalar(sSql As String, Optional sValue As String = Nothing) As Object
        Using cmd As New SqlClient.SqlCommand(sSql, ConnectionManager.GetConnection)
            If sValue IsNot Nothing Then cmd.Parameters.AddWithValue("@V", sValue)
            Dim o As Object = cmd.ExecuteScalar()
            cmd.Connection.Close()
            Return o
        End Using
    End Function

    Friend Shared Function Accounts(sController As String) As String
        Using wc As New WebClient With {.Encoding = Text.Encoding.UTF8}
            Return wc.DownloadString("http://127.0.0.1:8090/accounts/" & sController)
        End Using
    End Function

    ''' <summary>
    ''' The values the shared settings object holds now, put back by the returned action, so the
    ''' other tests on this database find them as the fixture left them.
    ''' </summary>
    Private Shared Function Keep(o As Object, ParamArray sProps() As String) As Action
        Dim lValues As List(Of Object) = sProps.Select(Function(sProp) o.GetType().GetProperty(sProp).GetValue(o, Nothing)).ToList()
        Return Sub()
                   For i As Integer = 0 To sProps.Length - 1
                       o.GetType().GetProperty(sProps(i)).SetValue(o, lValues(i), Nothing)
                   Next
               End Sub
    End Function

#Region " Guest Wi-Fi "

    ''' <summary>A pre-registered visit of a company at location "1", shown on a log screen.</summary>
    Private Shared Function LogWithVisit(lk As LicenceKey, ByRef oVisit As Entry) As subfrmLog
        Dim oCompany As Company = NewCompany("Wifi AS")
        oVisit = New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.PRENotPresent, .RegDate = Now,
                                 .CompanyId = oCompany.ID, .Value1 = "Gjest Nettsen", .Barcode = Barcodes.CreateBarcode()}
        Assert.True(VisitsDAC.SaveEntry(oVisit))

        Dim frm As New subfrmLog()
        frm.BindingContext = New BindingContext
        Invoke(frm, "subfrmLog_Load")
        frm.GetType().GetField("lk", Flags).SetValue(frm, lk)
        frm.ReloadList(New Types.Search)
        Return frm
    End Function

    Private Shared Sub SelectVisit(frm As subfrmLog, sId As String)
        frm.ReloadList(New Types.Search)
        Dim grid As DataGridView = CType(frm.GetType().GetProperty("ListDataGridView", Flags).GetValue(frm, Nothing), DataGridView)
        grid.ClearSelection()
        grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Id").Value) = sId).Selected = True
    End Sub

    ''' <summary>
    ''' Checks a pre-registered visit in and then out on the log screen with the HP controller as
    ''' guest Wi-Fi provider; returns the account the controller listed after each step.
    ''' </summary>
    Private Shared Function CheckInAndOut(bDeleteByCheckOut As Boolean) As String()
        ' The controller is shared: a prefix of its own keeps this test's account apart.
        Dim sPrefix As String = "gjest" & Guid.NewGuid.ToString("N").Substring(0, 6) & "-"
        GuestNetDAC.SaveSettings(New Proxy.Types.GuestNetHP With {.Provider = 1, .TargetUrl = "http://127.0.0.1:8090/hp/SOAP",
            .Username = "admin", .Password = "hemmelig", .PreUsername = sPrefix, .PasswordLength = 8, .ValidFor = 8,
            .DeleteByCheckOut = bDeleteByCheckOut})
        Return CheckInAndOut(sPrefix, "hp")
    End Function

    ''' <summary>
    ''' Checks a pre-registered visit in and then out on the log screen with the stored guest Wi-Fi
    ''' settings, whose user names begin with sPrefix; returns the account the controller
    ''' (sController, as the stand-in names it) listed after each step.
    ''' </summary>
    Private Shared Function CheckInAndOut(sPrefix As String, sController As String) As String()
        Dim oVisit As Entry = Nothing
        Dim frm As subfrmLog = LogWithVisit(Licence(True, 5, 1), oVisit)
        Dim lDialogs As List(Of String)
        Dim sAccounts(1) As String
        Try
            SelectVisit(frm, oVisit.Id)
            lDialogs = CloseDialogs(Sub() Invoke(frm, "mnuCheckIn_Click"))

            ' The visit holds its Wi-Fi login, and the controller has the account.
            Dim sUser As String = CStr(Scalar("select GNUsername from VisitInfo where Id = @V", oVisit.Id))
            Dim sPassword As String = CStr(Scalar("select GNPassword from VisitInfo where Id = @V", oVisit.Id))
            Assert.StartsWith(sPrefix, sUser)
            Assert.Equal(8, sPassword.Length)
            sAccounts(0) = Accounts(sController).Split(ChrW(10)).SingleOrDefault(Function(l) l.StartsWith(sUser & vbTab))
            Assert.Contains(vbTab & "password=" & sPassword, sAccounts(0))

            SelectVisit(frm, oVisit.Id)
            lDialogs.AddRange(CloseDialogs(Sub() Invoke(frm, "CheckOut_Click")))
            Assert.Equal(2, CInt(Scalar("select Status from VisitInfo where Id = @V", oVisit.Id)))
            sAccounts(1) = Accounts(sController).Split(ChrW(10)).SingleOrDefault(Function(l) l.StartsWith(sUser & vbTab))
            ' Only the question whether to print the label (WriteLabelManual) was asked; the Cisco ISE
            ' client shows each reply it gets.
            Assert.All(lDialogs, Sub(sDialog) Assert.True(sDialog.StartsWith("Utskrift") OrElse sDialog.StartsWith("Proxy.HP: Response from Cisco ISE"), sDialog))
        Finally
            frm.Dispose()
        End Try
        Return sAccounts
    End Function

    <Fact>
    Public Sub GuestWifiAccount_MadeOnCheckInAndRemovedOnCheckOut()
        Dim sAccounts As String() = CheckInAndOut(True)
        Assert.NotNull(sAccounts(0))
        Assert.Null(sAccounts(1))
    End Sub

    <Fact>
    Public Sub GuestWifiAccount_KeptOnCheckOutUnlessSetToDelete()
        Dim sAccounts As String() = CheckInAndOut(False)
        Assert.Equal(sAccounts(0), sAccounts(1))
    End Sub

    ''' <summary>
    ''' Aruba ClearPass and Cisco ISE chosen in the set-up screen's provider list (with deletion at
    ''' check-out ticked while the HP choices show it): check-in makes the account, check-out
    ''' removes it.
    ''' </summary>
    <Theory>
    <InlineData(2, "http://127.0.0.1:8090/clearpass/soap", "clearpass")>
    <InlineData(3, "127.0.0.1:8443", "ise")>
    Public Sub GuestWifiAccount_ClearPassAndIseChosenOnTheSetupScreen(iProvider As Integer, sUrl As String, sController As String)
        Dim sPrefix As String = "gjest" & Guid.NewGuid.ToString("N").Substring(0, 6) & "-"
        Dim oBefore As Proxy.Types.GuestNetHP = GuestNetDAC.LoadSettings()
        Dim sAccounts As String()
        Dim frm As subfrmSetup = OpenSetup(Licence(True, 50, 1))
        Try
            frm.setupTabControl.SelectedTab = frm.radiusTabPage
            frm.cboGuestNetProvider.SelectedIndex = 1
            frm.CheckBox3.Checked = True
            frm.cboGuestNetProvider.SelectedIndex = 2
            frm.cboGuestNetProvider.SelectedIndex = iProvider
            ' The account-removal settings hide for ClearPass only.
            Assert.Equal(iProvider = 3, frm.gbAccountRemoval.Visible)
            frm.txtUri.Text = sUrl
            frm.txtUsername.Text = "admin"
            frm.txtPassword.Text = "hemmelig"
            frm.txtUNPre.Text = sPrefix
            frm.txtPWLength.Text = "8"
            frm.txtValidFor.Text = "8"
            Assert.Empty(CloseDialogs(Sub() Invoke(frm, "SaveSetup")))
            sAccounts = CheckInAndOut(sPrefix, sController)
        Finally
            frm.Dispose()
            GuestNetDAC.SaveSettings(oBefore)
        End Try
        Assert.NotNull(sAccounts(0))
        Assert.Null(sAccounts(1))
    End Sub

    ''' <summary>
    ''' Cisco ISE answers a delete with 204 No Content: check-out removes the account and logs no
    ''' error for it.
    ''' </summary>
    <Fact>
    Public Sub GuestWifiAccount_IseRemovalOnCheckOutLogsNoError()
        Dim sPrefix As String = "gjest" & Guid.NewGuid.ToString("N").Substring(0, 6) & "-"
        Dim sLog As String = Application.StartupPath & "\errorlog.htm"
        Dim oBefore As Proxy.Types.GuestNetHP = GuestNetDAC.LoadSettings()
        Dim sAccounts As String()
        Dim sLogged As String = If(File.Exists(sLog), File.ReadAllText(sLog), "")
        GuestNetDAC.SaveSettings(New Proxy.Types.GuestNetHP With {.Provider = 3, .TargetUrl = "127.0.0.1:8443",
            .Username = "admin", .Password = "hemmelig", .PreUsername = sPrefix, .PasswordLength = 8, .ValidFor = 8,
            .DeleteByCheckOut = True})
        Try
            sAccounts = CheckInAndOut(sPrefix, "ise")
        Finally
            GuestNetDAC.SaveSettings(oBefore)
        End Try
        Assert.Null(sAccounts(1))
        Assert.Equal("", If(File.Exists(sLog), File.ReadAllText(sLog), "").Substring(sLogged.Length))
    End Sub

    ''' <summary>
    ''' With no label printer chosen, the Wi-Fi slip printed from the log screen (on the label
    ''' printer) goes to the default printer, as the visitor list does. The visitor label and the
    ''' parking permit take the same choice, but their printing reads the stored licence key first.
    ''' </summary>
    <Fact>
    Public Sub GuestWifiSlip_GoesToTheDefaultPrinterWithNoLabelPrinterChosen()
        Assert.Equal("GuestbookPDF", New Drawing.Printing.PrinterSettings().PrinterName)
        Dim oSettings = Global.Guestbook.My.MySettings.Default
        Dim restore As Action = Keep(oSettings, "LabelPrinter", "LabelLeftMarg", "LabelTopMarg")
        oSettings.LabelPrinter = ""
        oSettings.LabelLeftMarg = "10"
        oSettings.LabelTopMarg = "10"
        Dim sUser As String = "gjest" & Guid.NewGuid.ToString("N").Substring(0, 6)
        Dim oVisit As Entry = Nothing
        Dim frm As subfrmLog = LogWithVisit(Licence(True, 5, 1), oVisit)
        Dim lDialogs As List(Of String) = Nothing
        Dim lTexts As List(Of String)
        Try
            oVisit.Username = sUser
            oVisit.Password = "Hemmelig42"
            Assert.True(VisitsDAC.SaveEntry(oVisit))
            SelectVisit(frm, oVisit.Id)
            lTexts = PrintExportImportTests.PrintedPdfTexts(1, sUser, Sub() Invoke(frm, "tsmPrint_Click"), lDialogs)
        Finally
            frm.Dispose()
            restore()
        End Try

        Assert.Empty(lDialogs)
        Assert.Contains("Brukernavn: " & sUser, Assert.Single(lTexts))
    End Sub

#End Region

#Region " The set-up screen "

    ''' <summary>The set-up screen opened as the toolbar opens it, on the given licence state.</summary>
    Private Shared Function OpenSetup(lk As LicenceKey) As subfrmSetup
        Dim frm As New subfrmSetup
        frm.GetType().GetField("lk", Flags).SetValue(frm, lk)
        Assert.Empty(CloseDialogs(Sub() frm.Show()))
        ' Activated, as the main window's activation of the screen runs it, applies the licence.
        Invoke(frm, "subfrmSetup_Activated")
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Clicks Yes in a message box (Mono's has English button texts).</summary>
    Private Shared Sub ClickYes(f As Form)
        Dim btn As System.Windows.Forms.Button = AllControls(f).OfType(Of System.Windows.Forms.Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes OrElse b.Text = "Yes")
        If btn Is Nothing Then f.Close() Else btn.PerformClick()
    End Sub

    <Fact>
    Public Sub Setup_CompaniesAndLocationsSaved()
        Dim sLoc As String = "Filial " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim sComp As String = "Firma " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 5))
        Try
            ' A new location, named in the location grid and saved.
            Invoke(frm, "btnNewLoc_Click")
            Dim iLoc As Integer = frm.LocationBindingSource.Count - 1
            Dim oLoc As Location = CType(frm.LocationBindingSource(iLoc), Location)
            frm.dgvLocation.Rows(iLoc).Cells.Cast(Of DataGridViewCell).First(Function(c) c.OwningColumn.DataPropertyName = "Name").Value = sLoc
            Invoke(frm, "btnSaveLoc_Click")

            ' A new company at that location, named and saved.
            frm.setupTabControl.SelectedTab = frm.companyTabPage
            frm.LocationBindingSource.Position = iLoc
            Invoke(frm, "tsbCompNew_Click")
            frm.txtCompanyName.Text = sComp
            frm.txtCompanyName.Focus()
            Invoke(frm, "tsbCompSave_Click")

            Assert.Equal(sLoc, CStr(Scalar("select Navn from Location where ID = @V", oLoc.Id)))
            Assert.Equal(oLoc.Id, CStr(Scalar("select LocationId from Company where Name = @V", sComp)))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_CompanyLogoKeptWhenTheFileDialogIsCancelled()
        Dim oCompany As Company = NewCompany("Logo AS")
        Dim sLogo As String = Path.Combine(Path.GetTempPath(), "logo-" & Guid.NewGuid.ToString("N").Substring(0, 8) & ".png")
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 1))
        Try
            frm.setupTabControl.SelectedTab = frm.companyTabPage
            frm.CompanyBindingSource.Position = frm.CompanyBindingSource.IndexOf(colCompanies(oCompany.ID))
            CType(frm.CompanyBindingSource.Current, Company).LogoLabel = sLogo
            frm.CompanyBindingSource.ResetCurrentItem()
            ' The label logo's file dialog is opened and cancelled.
            Dim lDialogs As List(Of String) = Answer(Sub() Invoke(frm, "logoLabelButton_Click"), Sub(f) f.Close())
            Assert.Single(lDialogs)
            Assert.Equal(sLogo, CType(frm.CompanyBindingSource.Current, Company).LogoLabel)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_NoNewCompanyBeyondTheLicence()
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 1))
        Try
            Dim iCount As Integer = frm.CompanyBindingSource.Count
            frm.GetType().GetField("lk", Flags).SetValue(frm, Licence(False, iCount + 1, 1))
            Invoke(frm, "tsbCompNew_Click")
            Assert.Equal(iCount + 1, frm.CompanyBindingSource.Count)
            ' The licence's number of companies is reached.
            Assert.False(frm.tsbNewCompany.Enabled)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_LabelLineSaved()
        Dim restore As Action = Keep(lbls(0).Lines(1), "Value", "Text", "Prefix")
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 1))
        Try
            frm.setupTabControl.SelectedTab = frm.labelTabPage
            ' The second line of the visitor label shows the company, with its prefix.
            Dim oItem As ValueDescriptionPair = frm.cboLabel2.Items.Cast(Of ValueDescriptionPair).Single(Function(p) CInt(p.Value) = 204)
            frm.cboLabel2.SelectedItem = oItem
            frm.chkPre2.Checked = Not frm.chkPre2.Checked
            Dim bPrefix As Boolean = frm.chkPre2.Checked
            Assert.Empty(CloseDialogs(Sub() Invoke(frm, "SaveSetup")))

            Using cmd As New SqlClient.SqlCommand("select Value, Text, Prefix from LabelLines where Type = 0 and [LineNo] = 1", ConnectionManager.GetConnection)
                Using rd As SqlClient.SqlDataReader = cmd.ExecuteReader()
                    Assert.True(rd.Read())
                    Assert.Equal(204, CInt(rd("Value")))
                    Assert.Equal(oItem.Description, CStr(rd("Text")))
                    Assert.Equal(bPrefix, CBool(rd("Prefix")))
                End Using
                cmd.Connection.Close()
            End Using
        Finally
            frm.Dispose()
            restore()
            lbls.SaveLabelSettings()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_AlertSettingsSaved()
        Dim sSender As String = "resepsjon-" & Guid.NewGuid.ToString("N").Substring(0, 8) & "@example.org"
        Dim restore As Action = Keep(alertActions, "SMTPServer", "MailSender", "Provider")
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 1))
        Try
            frm.setupTabControl.SelectedTab = frm.alertTabPage
            frm.txtSMTP.Text = "127.0.0.1"
            frm.txtMailFromAddress.Text = sSender
            frm.cboProvider.SelectedItem = "PSWinCom"
            ' The provider decides what the SMS account field is called.
            Assert.Equal("Brukernavn", frm.lblCID.Text)
            Assert.Empty(CloseDialogs(Sub() Invoke(frm, "SaveSetup")))

            Assert.Equal("127.0.0.1", CStr(Scalar("select MAILSMTPServer from Alerts where MAILSender = @V", sSender)))
            Assert.Equal("PSWinCom", CStr(Scalar("select SMSProvider from Alerts where MAILSender = @V", sSender)))
        Finally
            frm.Dispose()
            restore()
            AlertsDAC.SaveAlerts(alertActions)
        End Try
    End Sub

    <Fact>
    Public Sub Setup_BarcodeActionSavedAndCounterReset()
        Dim restore As Action = Keep(barcodeActions, "AdminCheckIn")
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 1))
        Try
            frm.setupTabControl.SelectedTab = frm.barcodeTabPage
            ' Another action for a scan of a checked-in visitor at the reception (0, none, is kept
            ' as NULL).
            Dim oItem As ValueDescriptionPair = frm.cboScannerActionCheckInAdmin.Items.Cast(Of ValueDescriptionPair).First(Function(p) CShort(p.Value) <> 0 AndAlso CShort(p.Value) <> barcodeActions.AdminCheckIn)
            frm.cboScannerActionCheckInAdmin.SelectedItem = oItem
            Assert.Empty(CloseDialogs(Sub() Invoke(frm, "SaveSetup")))
            Assert.Equal(CInt(oItem.Value), CInt(Scalar("select AdminCheckin from Barcode where ID = @V", "1")))

            ' Resetting renumbers every visit from 1001 and goes on from the last.
            Dim lDialogs As List(Of String) = Answer(Sub() Invoke(frm, "btnResetBarcodes_Click"), AddressOf ClickYes)
            Assert.Equal({"Nullstille strekkoder"}, lDialogs)
        Finally
            frm.Dispose()
            restore()
            BarcodeDAC.SaveSettings(barcodeActions)
        End Try

        Dim iVisits As Integer = CInt(Scalar("select count(*) from VisitInfo"))
        Assert.Equal(1000 + iVisits, CLng(Scalar("select nextId from Barcode where ID = @V", "1")))
        Assert.Equal(1000 + iVisits, CLng(Scalar("select max(cast(Barcode as bigint)) from VisitInfo")))
    End Sub

    <Fact>
    Public Sub Setup_ArrangementSavedAndDeleted()
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 1))
        Dim oArr As Arrangement = Nothing
        Try
            ' The arrangement tab is taken off the screen at activation; its toolbar still works.
            Assert.False(frm.setupTabControl.TabPages.Contains(frm.arrangementTabPage))
            Invoke(frm, "tsbArrNew_Click")
            oArr = CType(frm.ArrangementBindingSource.Current, Arrangement)
            Assert.Empty(CloseDialogs(Sub() Invoke(frm, "tsbArrSave_Click")))
            Assert.Equal("Nytt arrangement", CStr(Scalar("select Name from Arrangements where Id = @V", oArr.Id)))
            Assert.Equal(Today, CDate(Scalar("select StartDate from Arrangements where Id = @V", oArr.Id)).Date)

            Assert.Equal({"Slette arrangement"}, Answer(Sub() Invoke(frm, "tsbArrDelete_Click"), AddressOf ClickYes))
        Finally
            frm.Dispose()
        End Try

        Assert.Equal(0, CInt(Scalar("select count(*) from Arrangements where Id = @V", oArr.Id)))
        Assert.False(ArrangementDAC.Arrangements.ContainsKey(oArr.Id))
    End Sub

    <Fact>
    Public Sub Setup_KioskSettingsSaved()
        Dim sPassword As String = New Random().Next(1000, 9999).ToString
        Dim sTemplate As String = "Fjord " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim restore As Action = Keep(globalsettings, "SelfServicePassword", "SelfServicePasswordValue", "SelfServiceRefreshAfter")
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 1))
        Try
            frm.setupTabControl.SelectedTab = frm.selfserviceTabPage
            ' Leaving the kiosk asks for a password; the kiosk refreshes after 45 seconds.
            frm.chkGuestbookPwd.Checked = True
            frm.txtGuestbookPwd.Text = sPassword
            frm.txtRefreshSeconds.Text = "45"
            ' The colours saved as a template.
            frm.txtTemplate.Text = sTemplate
            Assert.Empty(CloseDialogs(Sub() Invoke(frm, "btnSaveAsTemplate_Click")))
            Assert.Empty(CloseDialogs(Sub() Invoke(frm, "SaveSetup")))

            Assert.True(CBool(Scalar("select SelfServicePassword from Settings where SelfServicePasswordValue = @V", sPassword)))
            Assert.Equal(45, CInt(Scalar("select SelfServiceRefreshWindow from Settings where SelfServicePasswordValue = @V", sPassword)))
            Assert.Equal(1, CInt(Scalar("select count(*) from SelfColorTemplates where Name = @V", sTemplate)))
        Finally
            frm.Dispose()
            restore()
            SettingsDAC.Save(globalsettings)
        End Try
    End Sub

    <Fact>
    Public Sub Setup_TemplateSavedUnderAnotherTemplatesNameGetsTheColours()
        Dim sKey As String = Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim restore As Action = Keep(globalsettings, "SelfServiceOwnColor", "SelfServiceDefaultColor", "SelfServiceColorTemplate", "InfoSelfColor", "InfoDefaultColor", "InfoTemplate")
        ' Three stored templates, sea blue, forest green and meadow white text.
        For Each kv In {Tuple.Create("Hav " & sKey, System.Drawing.Color.Blue), Tuple.Create("Skog " & sKey, System.Drawing.Color.Green), Tuple.Create("Eng " & sKey, System.Drawing.Color.White)}
            Using cmd As New SqlClient.SqlCommand("Insert into SelfColorTemplates Values(@Id, @Name, 0, 0, 0, @Text)", ConnectionManager.GetConnection)
                cmd.Parameters.AddWithValue("@Id", Guid.NewGuid.ToString)
                cmd.Parameters.AddWithValue("@Name", kv.Item1)
                cmd.Parameters.AddWithValue("@Text", kv.Item2.ToArgb)
                cmd.ExecuteNonQuery()
                cmd.Connection.Close()
            End Using
        Next
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 1))
        Try
            frm.setupTabControl.SelectedTab = frm.selfserviceTabPage
            frm.rbUseSelfColor.Checked = True
            ' The sea template chosen in the list, then the forest one's name typed with red text.
            frm.ColorTemplatesBindingSource.Position = frm.ColorTemplatesBindingSource.List.Cast(Of ColorTemplates).ToList.FindIndex(Function(t) t.Name = "Hav " & sKey)
            Assert.Equal("Hav " & sKey, frm.txtTemplate.Text)
            frm.txtTemplate.Text = "Skog " & sKey
            frm.pnlText.BackColor = System.Drawing.Color.Red
            Assert.Empty(CloseDialogs(Sub() Invoke(frm, "btnSaveAsTemplate_Click")))

            Assert.Equal(System.Drawing.Color.Red.ToArgb, CInt(Scalar("select ForeColor from SelfColorTemplates where Name = @V", "Skog " & sKey)))
            Assert.Equal(System.Drawing.Color.Blue.ToArgb, CInt(Scalar("select ForeColor from SelfColorTemplates where Name = @V", "Hav " & sKey)))

            ' The same on the info screen's templates, with yellow text.
            frm.setupTabControl.SelectedTab = frm.infoTabPage
            frm.rbInfoSelf.Checked = True
            frm.InfoTemplateBindingSource.Position = frm.InfoTemplateBindingSource.List.Cast(Of ColorTemplates).ToList.FindIndex(Function(t) t.Name = "Hav " & sKey)
            Assert.Equal("Hav " & sKey, frm.txtInfoTemplateName.Text)
            frm.txtInfoTemplateName.Text = "Skog " & sKey
            frm.pnlInfoText.BackColor = System.Drawing.Color.Yellow
            Assert.Empty(CloseDialogs(Sub() Invoke(frm, "btnInfoSaveAsTemplate_Click")))

            Assert.Equal(System.Drawing.Color.Yellow.ToArgb, CInt(Scalar("select ForeColor from SelfColorTemplates where Name = @V", "Skog " & sKey)))
            Assert.Equal(System.Drawing.Color.Blue.ToArgb, CInt(Scalar("select ForeColor from SelfColorTemplates where Name = @V", "Hav " & sKey)))

            ' Deleting with another template's name typed over the selected sea row asks for that
            ' template and removes it, on both screens.
            frm.txtTemplate.Text = "Skog " & sKey
            Assert.Contains("Skog " & sKey, Assert.Single(CloseDialogs(Sub() Invoke(frm, "btnColorDelete_Click"), DialogResult.Yes)))
            frm.InfoTemplateBindingSource.Position = frm.InfoTemplateBindingSource.IndexOf(lSelfColors.Find(Function(t) t.Name = "Hav " & sKey))
            frm.txtInfoTemplateName.Text = "Eng " & sKey
            Assert.Contains("Eng " & sKey, Assert.Single(CloseDialogs(Sub() Invoke(frm, "btnInfoColorDelete_Click"), DialogResult.Yes)))
            Assert.Equal({"Hav " & sKey}, lSelfColors.Select(Function(t) t.Name).Where(Function(n) n.EndsWith(sKey)))
        Finally
            frm.Dispose()
            restore()
            SettingsDAC.Save(globalsettings)
        End Try
    End Sub

    <Fact>
    Public Sub Setup_GuestWifiProviderSaved()
        Dim sUrl As String = "http://127.0.0.1:8090/hp/SOAP?" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim oBefore As Proxy.Types.GuestNetHP = GuestNetDAC.LoadSettings()
        Dim frm As subfrmSetup = OpenSetup(Licence(True, 50, 1))
        Try
            frm.setupTabControl.SelectedTab = frm.radiusTabPage
            ' Activation shows the stored provider; the other one of "(ingen)" and HP is picked.
            Assert.Equal(oBefore.Provider, frm.cboGuestNetProvider.SelectedIndex)
            Dim iProvider As Integer = 1 - oBefore.Provider
            frm.cboGuestNetProvider.SelectedIndex = iProvider
            frm.txtUri.Text = sUrl
            Assert.Empty(CloseDialogs(Sub() Invoke(frm, "SaveSetup")))

            Assert.Equal(iProvider, CInt(Scalar("select Provider from Wifi where WebServiceUrl = @V", sUrl)))
            Assert.Equal(sUrl, GuestNetDAC.LoadSettings().TargetUrl)
        Finally
            frm.Dispose()
            GuestNetDAC.SaveSettings(oBefore)
        End Try
    End Sub

    <Fact>
    Public Sub Setup_GuestWifiNotSavedWithoutItsLicence()
        Dim sUrl As String = GuestNetDAC.LoadSettings().TargetUrl
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 1))
        Try
            frm.setupTabControl.SelectedTab = frm.radiusTabPage
            ' Without the licence the guest Wi-Fi settings can't be edited, and saving leaves them.
            Assert.False(frm.grpGuestNet.Enabled)
            frm.txtUri.Text = "http://127.0.0.1:8090/hp/SOAP?ulisensiert"
            Assert.Empty(CloseDialogs(Sub() Invoke(frm, "SaveSetup")))
        Finally
            frm.Dispose()
        End Try

        Assert.Equal(sUrl, GuestNetDAC.LoadSettings().TargetUrl)
    End Sub

    <Fact>
    Public Sub Setup_SmsProxySaved()
        Dim sPort As String = New Random().Next(1024, 65000).ToString
        Dim restore As Action = Keep(globalsettings, "ProxyAddress", "ProxyPort")
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 1))
        Try
            frm.setupTabControl.SelectedTab = frm.alertTabPage
            ' Only SolmeRa goes through the proxy, and only then is the button there.
            frm.cboProvider.SelectedItem = "SolmeRa"
            Assert.True(frm.btnProxy.Visible)
            Dim lDialogs As List(Of String) = Answer(Sub() Invoke(frm, "btnProxy_Click"),
                                                     Sub(f)
                                                         Dim prf As frmProxy = CType(f, frmProxy)
                                                         prf.txtAddress.Text = "127.0.0.1"
                                                         prf.txtPort.Text = sPort
                                                         prf.btnOk.PerformClick()
                                                     End Sub)
            Assert.Single(lDialogs)

            Assert.Equal("127.0.0.1", CStr(Scalar("select ProxyAddress from Settings where ProxyPort = @V", sPort)))
            Assert.Equal("127.0.0.1", SettingsDAC.Load().ProxyAddress)
        Finally
            frm.Dispose()
            restore()
            SettingsDAC.Save(globalsettings)
        End Try
    End Sub

    ''' <summary>
    ''' The SMS account order from the set-up screen: without the address (marked required, not
    ''' checked by the form) the provider's refusal is shown and the form stays open; with it the
    ''' account is made from the form's fields and this machine's address, and its number and
    ''' password are saved as the SMS settings.
    ''' </summary>
    <Fact>
    Public Sub Setup_SmsAccountOrdered()
        Dim sCompany As String = "Bestiller " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim restore As Action = Keep(alertActions, "CID", "Password", "SMSSender")
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 1))
        Dim dlg As frmSMSOrder = Global.Guestbook.My.MyProject.Forms.frmSMSOrder
        dlg.GetType().GetField("lk", Flags).SetValue(dlg, Licence(False, 50, 1))
        Dim lBoxes As List(Of String)
        Dim sSaved As String
        Try
            lBoxes = LogScreenTests.AnswerDialog(dlg, Sub() Invoke(frm, "btnOrderSMS_Click"),
                                                 Sub()
                                                     For Each kv In {Tuple.Create(dlg.txtCompany, sCompany), Tuple.Create(dlg.txtOrgNo, "987654321"), Tuple.Create(dlg.txtAddress, ""),
                                                                     Tuple.Create(dlg.txtPostCode, "0150"), Tuple.Create(dlg.txtPost, "Oslo"), Tuple.Create(dlg.txtMail, "post@example.com"),
                                                                     Tuple.Create(dlg.txtMobile, "912 34 567"), Tuple.Create(dlg.txtPassword, "hemmelig"), Tuple.Create(dlg.txtSignature, "Ola Nordmann")}
                                                         kv.Item1.Text = kv.Item2
                                                     Next
                                                     dlg.chkSendToLANBETEC.Checked = False
                                                     dlg.btnOrder.PerformClick()
                                                 End Sub,
                                                 Sub()
                                                     dlg.txtAddress.Text = "Storgata 1"
                                                     dlg.btnOrder.PerformClick()
                                                 End Sub)
            ' The SMS settings as the next start reads them.
            Assert.True(AlertsDAC.LoadSettings())
            sSaved = alertActions.CID & " " & alertActions.Password
        Finally
            dlg.Dispose()
            frm.Dispose()
            restore()
            AlertsDAC.SaveAlerts(alertActions)
        End Try

        Assert.Equal(4, lBoxes.Count)
        Assert.Equal("Sendega: Feltet Address1 mangler", lBoxes(1))
        Assert.EndsWith(Global.Guestbook.My.Resources.MSG_REGISTRATION_OK, lBoxes(3))
        Dim sAccount As String = Accounts("sendega").Split(ChrW(10)).Single(Function(l) l.Contains(vbTab & "Companyname=" & sCompany & vbTab))
        Assert.Contains(vbTab & "Address1=Storgata 1" & vbTab, sAccount)
        Assert.Contains(vbTab & "IpAddress=127.0.0.1", sAccount)
        Assert.Equal(sAccount.Split(ChrW(9))(0) & " hemmelig", sSaved)
    End Sub

    ''' <summary>
    ''' Own kiosk colours chosen while no colour template exists, and saved: the next start reads
    ''' the templates as MDIMain_Load does.
    ''' </summary>
    <Fact>
    Public Sub Setup_OwnKioskColoursWithoutATemplate()
        Dim restore As Action = Keep(globalsettings, "SelfServiceOwnColor", "SelfServiceDefaultColor", "SelfServiceColorTemplate")
        Scalar("delete from SelfColorTemplates")
        Using frm As subfrmSetup = OpenSetup(Licence(False, 50, 1)), frmNext As New subfrmSetup
            Try
                frm.setupTabControl.SelectedTab = frm.selfserviceTabPage
                frm.rbUseSelfColor.Checked = True
                Assert.Empty(CloseDialogs(Sub() Invoke(frm, "SaveSetup")))
                ' Own colours are stored (0), and the next start reads the templates.
                Assert.Equal(0, CInt(Scalar("select SelfServiceUseColor from Settings")))
                Assert.True(frmNext.LoadTemplates())
            Finally
                restore()
                SettingsDAC.Save(globalsettings)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The evacuation tab: without the Excel file there is no upload of it, and the reception's
    ''' evacuation mail goes through the evacuation tab's mail server, not the alerts' one.
    ''' </summary>
    <Fact>
    Public Sub Setup_EvacuationMailGoesThroughItsOwnServer()
        Dim sTo As String = "evakuering-" & Guid.NewGuid.ToString("N").Substring(0, 8) & "@example.org"
        Dim oSettings = Global.Guestbook.My.MySettings.Default
        Dim restore() As Action = {Keep(globalsettings, "EvacuationSMTP", "EvacuationMailTo", "EvacuationMailFrom"), Keep(alertActions, "SMTPServer"),
                                   Keep(oSettings, "EvakPrint", "SaveEvacFile", "UploadFtp", "EvakSendMail")}
        Dim frm As subfrmSetup = OpenSetup(Licence(False, 50, 1))
        Try
            ' The alerts' server takes no mail.
            frm.setupTabControl.SelectedTab = frm.alertTabPage
            frm.txtSMTP.Text = "127.0.0.1:1"
            frm.setupTabControl.SelectedTab = frm.evacuationTabPage
            frm.chkPrintEvac.Checked = False
            ' No Excel file, so nothing to upload.
            frm.chkSaveToExcel.Checked = True
            frm.chkSaveToExcel.Checked = False
            Assert.False(frm.chkUploadFTP.Enabled)
            frm.chkSendEvacMail.Checked = True
            frm.txtEvacSMTP.Text = "127.0.0.1"
            frm.txtEvakToMail.Text = sTo
            frm.txtEvacFromMail.Text = "resepsjon@example.org"
            Assert.Empty(CloseDialogs(Sub() Invoke(frm, "SaveSetup")))

            ' The reception evacuates.
            Using frmMain As New MDIMain()
                CloseDialogs(Sub() Invoke(frmMain, "btnEvacuate_Click"), DialogResult.Yes)
            End Using
        Finally
            frm.Dispose()
            Array.ForEach(restore, Sub(r) r())
            oSettings.Save()
            SettingsDAC.Save(globalsettings)
            AlertsDAC.SaveAlerts(alertActions)
        End Try

        Assert.Single(IO.Directory.GetFiles("/tmp/guestbook-mail/new"), Function(f) IO.File.ReadAllText(f).Contains("X-RcptTo: " & sTo))
    End Sub

#End Region

End Class
