Imports System.Net
Imports System.Reflection
Imports Guestbook
Imports Guestbook.Types
Imports Guestbook.DataAccess
Imports LANBETEC.Guestbook.Utilities

''' <summary>
''' Visitor self-registration at the kiosk, checking in/out by scanning the label
''' barcode and the kiosk function buttons that text someone, driven through the program's own
''' handlers on the database fixture. The SMS goes to the gateway stand-in on 127.0.0.1:8090.
''' </summary>
<Collection("Database")>
Public Class KioskTests

    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

#Region " Helpers "

    ''' <summary>
    ''' A company of its own at the kiosk's location "1", with at least one other beside it so the
    ''' kiosk asks the visitor to choose.
    ''' </summary>
    Private Shared Function KioskCompany() As Company
        Guestbook.My.MySettings.Default.Location = "1"
        Dim oCompany As Company = NewCompany("Kiosk " & Guid.NewGuid.ToString("N").Substring(0, 6))
        If LocationDAC.Location("1").Companies.Count < 2 Then
            colCompanies.Save(New Company With {.ID = Guid.NewGuid.ToString, .Name = "Nabo AS", .Location = "1"})
            colCompanies.LoadCompanies()
            LocationDAC.Load()
        End If
        Return colCompanies(oCompany.ID)
    End Function

    ''' <summary>
    ''' The kiosk as the toolbar opens it; then the licence state goes on its own field and the
    ''' kiosk gets ready for the next visitor, as it does after each message.
    ''' </summary>
    Private Shared Function OpenKiosk(ByVal lk As LicenceKey) As frmSelfService
        Dim frm As New frmSelfService
        ' With no valid key in the database the licence check says so in a message box.
        CloseDialogs(Sub() frm.Show())
        GiveInputFocus(frm)
        GetType(frmSelfService).GetField("lk", Flags).SetValue(frm, lk)
        GetType(frmSelfService).GetMethod("GetReadyForNewEntry", Flags).Invoke(frm, Nothing)
        Return frm
    End Function

    ''' <summary>
    ''' Xvfb runs no window manager, so no window becomes active and SendKeys (which the kiosk's
    ''' keyboard uses) finds no target. This gives the kiosk the X input focus, as a window manager
    ''' does when the kiosk opens.
    ''' </summary>
    Private Shared Sub GiveInputFocus(ByVal frm As Form)
        Application.DoEvents()
        Dim tX11 As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11")
        If tX11 Is Nothing Then Exit Sub
        Const StaticFlags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Static
        Dim hDisplay As IntPtr = CType(tX11.GetField("DisplayHandle", StaticFlags).GetValue(Nothing), IntPtr)
        If hDisplay = IntPtr.Zero Then Exit Sub
        Dim mFocus As MethodInfo = tX11.GetMethod("XSetInputFocus", StaticFlags)
        mFocus.Invoke(Nothing, {hDisplay, frm.Handle, [Enum].ToObject(mFocus.GetParameters()(2).ParameterType, 2), IntPtr.Zero})
        Application.DoEvents()
    End Sub

    ''' <summary>Touches the kiosk keyboard's keys one by one.</summary>
    Private Shared Sub Type(ByVal frm As frmSelfService, ByVal sText As String)
        For Each c As Char In sText
            CType(frm.KeyBoard1.Controls("key" & Char.ToUpper(c)), System.Windows.Forms.Button).PerformClick()
            Application.DoEvents()
        Next
    End Sub

    Private Shared Function Visits(ByVal sColumn As String, ByVal sValue As String) As DataRow()
        Using cmd As New SqlClient.SqlCommand("select * from VisitInfo where " & sColumn & " = @V", ConnectionManager.GetConnection)
            cmd.Parameters.AddWithValue("@V", sValue)
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader())
            cmd.Connection.Close()
            Return dt.Rows.Cast(Of DataRow).ToArray
        End Using
    End Function

    Private Shared Function VisitStatus(ByVal sId As String) As Integer
        Return CInt(Visits("Id", sId).Single()("Status"))
    End Function

    Private Shared Function ReceivedSms() As String
        Using wc As New WebClient With {.Encoding = Text.Encoding.UTF8}
            Return wc.DownloadString("http://127.0.0.1:8090/sms")
        End Using
    End Function

    ''' <summary>A checked-in visit at a kiosk company, with the label barcode the program makes.</summary>
    Private Shared Function VisitInBuilding() As Entry
        Dim oVisit As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = 1, .InDate = Now.AddHours(-1), .CompanyId = KioskCompany().ID,
                                      .Value1 = "Per Skanner", .Barcode = Barcodes.CreateBarcode()}
        Assert.True(VisitsDAC.SaveEntry(oVisit))
        Return oVisit
    End Function

    ''' <summary>
    ''' Kiosk settings for a touch screen with the program's own keyboard and company buttons, as
    ''' the set-up screen stores them; Restore gives the old ones back.
    ''' </summary>
    Private Class KioskSettings
        Private ReadOnly bTouch As Boolean = globalsettings.TouchScreen
        Private ReadOnly bSelector As Boolean = globalsettings.ButtonSelector
        Private ReadOnly bRecognition As Boolean = globalsettings.Recognition
        Private ReadOnly oKeyboard As KeyBoardType = globalsettings.OnScreenKeyboard

        Sub New(Optional ByVal bRecognize As Boolean = False)
            globalsettings.TouchScreen = True
            globalsettings.OnScreenKeyboard = KeyBoardType.Gjestebok
            Guestbook.My.MySettings.Default.KeyboardGjestebok = True
            globalsettings.ButtonSelector = True
            globalsettings.Recognition = bRecognize
        End Sub

        Sub Restore()
            globalsettings.TouchScreen = bTouch
            globalsettings.OnScreenKeyboard = oKeyboard
            Guestbook.My.MySettings.Default.KeyboardGjestebok = False
            globalsettings.ButtonSelector = bSelector
            globalsettings.Recognition = bRecognition
        End Sub
    End Class

#End Region

#Region " Kiosk registration "

    <Fact>
    Public Sub Kiosk_VisitorRegistersThemselves()
        LoadFields()
        Dim oCompany As Company = KioskCompany()
        Dim oSettings As New KioskSettings
        Dim sFirm As String = "Firma " & Guid.NewGuid.ToString("N")
        Dim frm As frmSelfService = Nothing
        Try
            frm = OpenKiosk(ValidLicence())
            ' English, then the company's button, then the name on the screen keyboard.
            CType(frm.hbbBottom.Controls("en"), System.Windows.Forms.Button).PerformClick()
            Assert.Equal("en", frmSelfService.CurrentLanguage)
            CType(frm.pnlMain.Controls("CompanyPanel").Controls(oCompany.ID), System.Windows.Forms.Button).PerformClick()
            Assert.True(frm.CoolText1.Visible)
            Type(frm, "KARI")
            Assert.Equal("Kari", frm.CoolText1.txt.Text)
            frm.NextButton.PerformClick()
            ' The last field, typed and finished with Enter.
            Assert.Equal(2, fh.Fields(frm.CurrentField).StoreIndex)
            frm.CoolText1.txt.Text = sFirm
            frm.CoolText1_Finished()
            Assert.True(frm.CoolMessage1.Visible)
            Assert.Equal("Thank you for registering!", frm.CoolMessage1.MsgPanel.Text)
        Finally
            If frm IsNot Nothing Then frm.Dispose()
            oSettings.Restore()
        End Try

        Dim row As DataRow = Assert.Single(Visits("Value2", sFirm))
        Assert.Equal("Kari", row("Value1"))
        Assert.Equal(1, CInt(row("Status")))
        Assert.Equal(oCompany.ID, row("CompanyId"))
        Assert.False(IsDBNull(row("InDate")))
        Assert.False(IsDBNull(row("Barcode")))
    End Sub

    ''' <summary>
    ''' A field in use as Ja/Nei asks its question at the kiosk: the question's box shows the
    ''' field's text in dark letters on its white ground.
    ''' </summary>
    <Fact>
    Public Sub Kiosk_YesNoFieldShowsItsQuestion()
        LoadFields()
        With fh.Fields.First(Function(f) f.StoreIndex = 5)
            .IsInUse = True
            .FieldType = FieldDataTypes.YesNo
        End With
        Dim oCompany As Company = KioskCompany()
        Dim oSettings As New KioskSettings
        Dim frm As frmSelfService = Nothing
        Try
            frm = OpenKiosk(ValidLicence())
            CType(frm.pnlMain.Controls("CompanyPanel").Controls(oCompany.ID), System.Windows.Forms.Button).PerformClick()
            For Each sValue As String In {"Kari", "Firma"}
                frm.CoolText1.txt.Text = sValue
                frm.CoolText1_Finished()
            Next
            Assert.True(frm.CoolQuest1.Visible)
            Dim pnl As CustomPanel = frm.CoolQuest1.QuestPanel
            Assert.Equal("Felt 5", pnl.Text)
            Using bmp As New Drawing.Bitmap(pnl.Width, pnl.Height)
                pnl.DrawToBitmap(bmp, pnl.ClientRectangle)
                Assert.Contains(Enumerable.Range(0, bmp.Width * bmp.Height), Function(i) bmp.GetPixel(i Mod bmp.Width, i \ bmp.Width).GetBrightness() < 0.3)
            End Using
        Finally
            If frm IsNot Nothing Then frm.Dispose()
            oSettings.Restore()
            LoadFields()
        End Try
    End Sub

    ''' <summary>
    ''' The kiosk's date box gives a date typed with a time as that date and its hours and minutes.
    ''' </summary>
    <Fact>
    Public Sub Kiosk_DateWithATimeKeepsItsTime()
        Using oDate As New CoolDate
            oDate.txt.Text = "2024-03-15 14:30"
            Assert.Equal(CStr(New Date(2024, 3, 15)) & " " & New Date(2024, 3, 15, 14, 30, 0).ToString("HH:mm"), oDate.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Kiosk_ReturningVisitorIsFoundAndRegisteredAgain()
        LoadFields()
        Dim oCompany As Company = KioskCompany()
        Dim sName As String = "Ola " & Guid.NewGuid.ToString("N").Substring(0, 10)
        Dim oEarlier As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = 2, .InDate = Now.AddDays(-7), .OutDate = Now.AddDays(-7).AddHours(2),
                                        .CompanyId = oCompany.ID, .Value1 = sName, .Value2 = "Fjellet AS"}
        Assert.True(VisitsDAC.SaveEntry(oEarlier))
        Dim oSettings As New KioskSettings(bRecognize:=True)
        Dim frm As frmSelfService = Nothing
        Try
            frm = OpenKiosk(ValidLicence())
            CType(frm.pnlMain.Controls("CompanyPanel").Controls(oCompany.ID), System.Windows.Forms.Button).PerformClick()
            frm.CoolText1.txt.Text = sName
            frm.NextButton.PerformClick()
            ' The earlier visit is offered; Next (OK) takes its answers.
            Assert.True(frm.CoolSearchList1.Visible)
            Assert.Equal(sName, frm.CoolSearchList1.lvSearch.Items(0).Text)
            frm.NextButton.PerformClick()
            Assert.False(frm.CoolSearchList1.Visible)
            Assert.Equal("Fjellet AS", frm.CoolText1.txt.Text)
            frm.NextButton.PerformClick()
        Finally
            If frm IsNot Nothing Then frm.Dispose()
            oSettings.Restore()
        End Try

        Dim rows As DataRow() = Visits("Value1", sName)
        Assert.Equal(2, rows.Length)
        Assert.Equal(2, CInt(rows.Single(Function(r) CStr(r("Id")) = oEarlier.Id)("Status")))
        Dim oAgain As DataRow = rows.Single(Function(r) CStr(r("Id")) <> oEarlier.Id)
        Assert.Equal(1, CInt(oAgain("Status")))
        Assert.Equal("Fjellet AS", oAgain("Value2"))
        Assert.Equal(oCompany.ID, oAgain("CompanyId"))
    End Sub

#End Region

#Region " Leaving the kiosk "

    ''' <summary>
    ''' The kiosk started with -r (bGuestBookOnly, as MDIMain_Load sets it), left with the exit
    ''' password: its closing calls Application.Exit, which raises the closing once more, and that
    ''' one calls it no further. The kiosk, put first among the open forms, cancels the exit's
    ''' closing, so the exit stops there and the runner's other forms stay open; a further exit
    ''' is stopped by a throw.
    ''' </summary>
    <Fact>
    Public Sub KioskStartedWithR_ExitPasswordEndsTheProgramOnce()
        LoadFields()
        KioskCompany()
        Dim bPassword As Boolean = globalsettings.SelfServicePassword
        Dim sPassword As String = globalsettings.SelfServicePasswordValue
        globalsettings.SelfServicePassword = True
        globalsettings.SelfServicePasswordValue = "Slutt"
        bGuestBookOnly = True
        Dim iClosings As Integer
        Dim frm As frmSelfService = Nothing
        Try
            frm = OpenKiosk(ValidLicence())
            Dim lForms As ArrayList = CType(GetType(ReadOnlyCollectionBase).GetProperty("InnerList", Flags).GetValue(Application.OpenForms), ArrayList)
            lForms.Remove(frm)
            lForms.Insert(0, frm)
            AddHandler frm.Closing, Sub(s, e)
                                        iClosings += 1
                                        e.Cancel = (iClosings = 2)
                                        If iClosings > 2 Then Throw New InvalidOperationException("Application.Exit again")
                                    End Sub
            ' Escape asks for the password; it is typed and Next pressed. Each closing reads the
            ' stored key again, whose check says in a message box that it is not valid.
            GetType(frmSelfService).GetMethod("frmSelfService_KeyDown", Flags).Invoke(frm, {frm, New KeyEventArgs(Keys.Escape)})
            frm.CoolPass1.txt.Text = "Slutt"
            CloseDialogs(Sub() frm.NextButton.PerformClick())
            ' The password's closing and the one Application.Exit raised.
            Assert.Equal(2, iClosings)
            Assert.True(frm.IsDisposed)
        Finally
            If frm IsNot Nothing Then frm.Dispose()
            bGuestBookOnly = False
            globalsettings.SelfServicePassword = bPassword
            globalsettings.SelfServicePasswordValue = sPassword
        End Try
    End Sub

#End Region

#Region " Barcode scan "

    ''' <summary>
    ''' The info screen keeps the licence it loaded (here the state a valid one with barcodes
    ''' leaves); the Barcode table says what a scan of a visitor who is in does: 2 = check out.
    ''' </summary>
    <Fact>
    Public Sub Barcode_ScanOfAVisitorWhoIsInChecksThemOut()
        Dim oVisit As Entry = VisitInBuilding()
        Dim iOldSelfCheckIn As Short = barcodeActions.SelfCheckIn
        barcodeActions.SelfCheckIn = BARCODE_ACTION_CHECKOUT
        BarcodeDAC.SaveSettings(barcodeActions)
        Dim frm As New frmInfo
        Try
            Assert.True(BarcodeDAC.LoadSettings())
            GetType(frmInfo).GetField("lk", Flags).SetValue(frm, ValidLicence(bBarcode:=True))
            Assert.True(frm.HandleBarcodeInput(oVisit.Barcode))
        Finally
            frm.Dispose()
            barcodeActions.SelfCheckIn = iOldSelfCheckIn
            BarcodeDAC.SaveSettings(barcodeActions)
        End Try

        Assert.Equal(2, VisitStatus(oVisit.Id))
        Assert.Single(Visits("Barcode", oVisit.Barcode))
    End Sub

    ''' <summary>
    ''' Reception and kiosk read the licence from the database at every scan; without a valid key
    ''' there the check fails, the scan is refused with the check's error and the visitor stays in.
    ''' </summary>
    <Fact>
    Public Sub Barcode_ScanIsRefusedWithoutABarcodeLicence()
        LoadFields()
        Dim oVisit As Entry = VisitInBuilding()
        Dim bResult As Boolean = True
        Dim lDialogs As List(Of String) = CloseDialogs(Sub() bResult = Barcodes.HandleBarcodeAdminInput(oVisit.Barcode))
        Assert.False(bResult)
        Assert.Contains("Guestbook: " & PMSG(Global.Guestbook.My.Resources.ERR_UNKNOWN_IN, "modAppTools:HandleBarcodeAdmininput()") & Environment.NewLine & "Feil i lisensnøkkel!", lDialogs)

        Dim frm As frmSelfService = OpenKiosk(ValidLicence(bBarcode:=True))
        Try
            CloseDialogs(Sub() bResult = frm.HandleBarcodeInput(oVisit.Barcode))
            Assert.False(bResult)
            Assert.Equal(PMSG(Global.Guestbook.My.Resources.ERR_UNKNOWN_IN, "HandleBarcodeInput()") & ":" & Environment.NewLine & "Feil i lisensnøkkel!", frm.CoolMessage1.MsgPanel.Text)
        Finally
            frm.Dispose()
        End Try
        Assert.Equal(1, VisitStatus(oVisit.Id))
    End Sub

#End Region

#Region " Function buttons "

    ''' <summary>
    ''' A function button on the kiosk's path screen, saved as the set-up screen saves it, with a
    ''' caption in every language.
    ''' </summary>
    Private Shared Function SaveButton(ByVal sNumber As String, ByVal sMessage As String) As Types.Button
        Dim oButton As New Types.Button With {.Id = Guid.NewGuid.ToString, .Name = "Ring resepsjonen", .DisplayOrder = 1,
                                              .SendSMS = True, .SMSMessage = sMessage, .MobileNumber = sNumber}
        ButtonDAC.Save(New List(Of Types.Button) From {oButton}, New List(Of String))
        ButtonDAC.SaveText(fh.Languages.Select(Function(l) New ButtonText With {.ButtonId = oButton.Id, .Language = l.ID, .Text = "Ring resepsjonen"}).ToList)
        Return oButton
    End Function

    ''' <summary>
    ''' Touches the button on the kiosk (licence with paths and SMS, Sendega as the provider), then
    ''' deletes the button as the set-up screen does.
    ''' </summary>
    Private Shared Sub PressButton(ByVal oButton As Types.Button)
        Dim sProvider As String = alertActions.Provider, sCID As String = alertActions.CID
        Dim sPassword As String = alertActions.Password, sSender As String = alertActions.SMSSender
        alertActions.Provider = "Sendega" : alertActions.CID = "1234" : alertActions.Password = "passord" : alertActions.SMSSender = "Kiosk"
        Dim frm As frmSelfService = Nothing
        Try
            frm = OpenKiosk(ValidLicence(bSms:=True, bPaths:=True))
            Dim btn As Control = frm.pnlMain.Controls("PathPanel").Controls(oButton.Id)
            Assert.Equal("Ring resepsjonen", btn.Text)
            CloseDialogs(Sub() CType(btn, System.Windows.Forms.Button).PerformClick())
            Assert.Equal("SMS er blitt sendt til mottaker!", frm.CoolMessage1.MsgPanel.Text)
        Finally
            If frm IsNot Nothing Then frm.Dispose()
            alertActions.Provider = sProvider : alertActions.CID = sCID : alertActions.Password = sPassword : alertActions.SMSSender = sSender
            ButtonDAC.Save(New List(Of Types.Button), New List(Of String) From {oButton.Id})
        End Try
    End Sub

    <Fact>
    Public Sub FunctionButton_TextsItsNumber()
        LoadFields()
        KioskCompany()
        Dim sMessage As String = "Gjest venter i resepsjonen " & Guid.NewGuid.ToString("N")
        PressButton(SaveButton("+47 912 34 567", sMessage))
        Assert.Contains(String.Join(vbTab, "Sendega", "4791234567", "Kiosk", sMessage) & vbLf, ReceivedSms())
    End Sub

    ''' <summary>
    ''' A button without a number of its own texts the number kept for the kiosk's company (the
    ''' first company of the location while the path screen shows).
    ''' </summary>
    <Fact>
    Public Sub FunctionButton_WithoutOwnNumberTextsTheCompanysNumber()
        LoadFields()
        KioskCompany()
        Dim sMessage As String = "Varelevering ved porten " & Guid.NewGuid.ToString("N")
        Dim oButton As Types.Button = SaveButton("Lager", sMessage)
        Dim sCompany As String = LocationDAC.Location("1").Companies(0).ID
        ButtonDAC.SaveFunctions(New List(Of ButtonCompanyFunction) From {New ButtonCompanyFunction With {.ButtonId = oButton.Id, .CompanyId = sCompany, .PhoneNumber = "41234567"}})
        PressButton(oButton)
        Assert.Contains(String.Join(vbTab, "Sendega", "4741234567", "Kiosk", sMessage) & vbLf, ReceivedSms())
    End Sub

    ''' <summary>
    ''' A path button with a caption in English only: the path screen in the start language still
    ''' shows it, without a caption, and it takes its caption when the visitor picks English.
    ''' </summary>
    <Fact>
    Public Sub FunctionButton_WithACaptionInOneLanguageOnly()
        LoadFields()
        KioskCompany()
        Dim oButton As New Types.Button With {.Id = Guid.NewGuid.ToString, .Name = "Levering", .DisplayOrder = 1}
        ButtonDAC.Save(New List(Of Types.Button) From {oButton}, New List(Of String))
        ButtonDAC.SaveText(New List(Of ButtonText) From {New ButtonText With {.ButtonId = oButton.Id, .Language = "en", .Text = "Delivery"}})
        Dim frm As frmSelfService = Nothing
        Try
            frm = OpenKiosk(ValidLicence(bPaths:=True))
            Assert.NotEqual("en", frmSelfService.CurrentLanguage)
            Dim btn As Control = frm.pnlMain.Controls("PathPanel").Controls(oButton.Id)
            Assert.Equal("", btn.Text)
            Assert.False(frm.CoolMessage1.Visible)
            CType(frm.hbbBottom.Controls("en"), System.Windows.Forms.Button).PerformClick()
            Assert.Equal("Delivery", btn.Text)
        Finally
            If frm IsNot Nothing Then frm.Dispose()
            ButtonDAC.Save(New List(Of Types.Button), New List(Of String) From {oButton.Id})
        End Try
    End Sub

#End Region

End Class
