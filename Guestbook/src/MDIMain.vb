' Runs the guestbook's main MDI window. The Load handler checks for updates, asks for a login,
' upgrades the database, validates the licence and loads every settings table, recording any
' failure in bErrorOnLoad and sLoadError instead of stopping. On the first activation, Activated
' reads those flags and the licence status to pick the first child form: the error, licence, setup
' or in-list form. ShowMe docks each child form, and the toolbar and menu handlers route through
' it. The rest handles evacuation (print, Excel file, FTP upload on a worker thread, SMS and
' e-mail), barcode input, the info screen and timed Active Directory synchronisation.
Option Explicit On
Imports LANBETEC.Guestbook.Utilities

Public Class MDIMain
    Private iLastButtonIndex As Integer
    Private bFirstTime As Boolean
    ''' <summary>
    ''' Load sets this flag together with sLoadError and returns early. Activated reads it on the
    ''' first activation and shows subfrmError with the message.
    ''' </summary>
    Public bErrorOnLoad As Boolean
    Public bDemo As Boolean
    Public sLoadError As String
    Public bPrepareDatabase As Boolean
    Public bPrepareDatabaseRemovePrinterName As Boolean
    ''' <summary>
    ''' Public flag; when set, the next activation returns to subfrmIn and clears the flag.
    ''' </summary>
    Public bComesFromSelfService As Boolean = False
    ''' <summary>
    ''' Holds the evacuation-file upload thread, so the evacuation handler can tell whether an
    ''' upload is still running.
    ''' </summary>
    Protected ftpThread As System.Threading.Thread
    Private iSecondsSinceLast As Integer
    Private iMinuteSinceLast As Integer
    Private iMinuteToNextLicenceCheck As Integer
    ''' <summary>
    ''' Holds the licence. Load, the serial-port handler and the retry paths fill it lazily when it
    ''' is still Nothing, and the later licence checks and Paint read it.
    ''' </summary>
    Private lk As LicenceKey

#Region "Menu functions"
    <STAThread()> _
    Public Shared Sub Main()
    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, ToolStripMenuItem30.Click
        Me.Close()
    End Sub
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
    End Sub
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
    End Sub
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
    End Sub
    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click, ToolStripMenuItem16.Click, ToolStripMenuItem39.Click

        ' The three menu items share this handler, so the clicked item's Checked state decides
        ' whether the toolbar is visible.
        MainToolStrip.Visible = CType(sender, ToolStripMenuItem).Checked

    End Sub
    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click, ToolStripMenuItem17.Click, ToolStripMenuItem40.Click

        MainStatusStrip.Visible = CType(sender, ToolStripMenuItem).Checked

    End Sub
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click, ToolStripMenuItem21.Click, ToolStripMenuItem44.Click
        'Close all child forms of the parent.
        Dim ChildForm As System.Windows.Forms.Form
        ' Closing a child can remove it from MdiChildren, but the For Each runs over the array
        ' that MdiChildren returned when the loop began.
        For Each ChildForm In MyBase.MdiChildren
            ChildForm.Close()
        Next
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click, ToolStripMenuItem27.Click

        AboutBox.ShowDialog(Me)
    End Sub

#End Region

#Region "Other handlers"
    ''' <summary>
    ''' This form is considered the main form.
    ''' Sequence:
    '''    if the form is loaded first time  MDIMain_Load is called.
    '''    if bErrorOnLoad is true then the subfrmError form is shown to indicate there is a problem and the program cannot load.
    '''    Ok then we check the license; if it is unregistered or expired the subfrmLicence form is shown.
    '''            on the first start the subfrmSetup form is shown
    '''            Else we show the subfrmIn form.
    ''' </summary>
    ''' <remarks>If there is any error it is reported and bErrorOnLoad is set</remarks>
    ' Shown too: under Mono a main form whose Load shows a dialog is never activated.
    Private Sub MDIMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.Shown
        Try

            ' Activated fires on every focus change and Shown fires once, so this flag makes the
            ' start routing run once. Each branch clears the flag after showing its form.
            If Me.bFirstTime Then
                'MDIMain_Load() is handling the first load of the application
                'if there is a problem we show subfrmError and set the label lblErr with the error that occured.

                If bErrorOnLoad Then
                    ' These are subfrmIn's timers; stopping them keeps the in-list from ticking
                    ' behind the error screen.
                    subfrmIn.tmrSecond.Enabled = False
                    subfrmIn.tmrCheckOut.Enabled = False
                    HandleError(sLoadError, 0, "", 0, False)
                    ' Stops FormClosing from writing settings, so a start that failed to load does
                    ' not overwrite the stored settings.
                    My.Application.SaveMySettingsOnExit = False
                    subfrmError.lblErr.Text = sLoadError
                    ShowMe(subfrmError, sender)
                    bFirstTime = False

                Else 'no error on load

                    ' bGuestBookOnly is set by the "-r" argument in Load. In that mode the main
                    ' window is hidden and the self-service form, which Load already opened, is
                    ' the user's window.
                    If Not bGuestBookOnly Then


                        ' The licence gate comes before the first-start check, so an unregistered
                        ' or expired key sends the user to the licence form even on a first start.
                        If lk.Status = License.KeyStatus.UNREGISTERED Or lk.Status() = License.KeyStatus.EXPIRED Then
                            ShowMe(subfrmLicence, sender)
                            bFirstTime = False
                        ElseIf My.Settings.FirstStart Then
                            'if we start the app first time then we show the subfrmSetup form.
                            ShowMe(subfrmSetup, sender)
                            ' Cleared straight after showing setup, so the setup form appears on
                            ' the very first start and not again.
                            My.Settings.FirstStart = False
                            bFirstTime = False
                        Else
                            'Ok normal start (not first time and no errors at load) show the subfrmIn form
                            ShowMe(subfrmIn, sender)
                            bFirstTime = False
                        End If
                    Else
                        bFirstTime = False
                        Me.Visible = False
                        Me.Hide()


                    End If

                End If
            Else
                If bComesFromSelfService Then
                    ShowMe(subfrmIn, sender)
                    bFirstTime = False
                    bComesFromSelfService = False
                End If

            End If
        Catch ex As Exception
            ' Activated's errors also set bErrorOnLoad, but bFirstTime may already be false by
            ' then, so no error form follows from this.
            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "mdiMain.Activated()") & Environment.NewLine & ex.Message)
            Me.bErrorOnLoad = True
            HandleError(ex.Message, 0, "mdiMain.Activated()")
        End Try
        ' This runs after the Try on every activation, so the self-service button follows the
        ' current company count even when routing failed.
        If colCompanies.Count = 0 Then
            tsbSelfService.Enabled = False
        Else
            tsbSelfService.Enabled = True
        End If

    End Sub

    Private Sub MDIMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'on closing (exit) of the application this event happens.
        tmrLicense.Stop()
        ' The early-exit paths in Load and the load-error path in Activated clear this, so
        ' settings are written back only after a start that got past them.
        If My.Application.SaveMySettingsOnExit Then
            Try
                ' Database settings are saved before the ini settings, inside one Try, so if the
                ' first save throws, the second is skipped.
                DataAccess.SettingsDAC.Save(globalsettings)

                Types.Settings.Save()
            Catch ex As Exception
                MsgBox(My.Resources.ERR_DB_APPSETTINGS_SAVEERROR & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If

    End Sub


#End Region

    Private Sub MDIMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Process keydown event for form, mostly to use the function keys on the keyboard
        Dim CurKey As Keys
        If e.KeyCode = Keys.ShiftKey And e.KeyCode >= 100 Then
        Else
            CurKey = e.KeyCode

        End If
        ' Every key except Left is passed on to frmext.HandleKeyDown before the Escape handling
        ' below.
        If e.KeyCode <> Keys.Left Then

            frmext.HandleKeyDown(sender, e)

        End If

        If e.KeyCode = Keys.Escape Then
            Dim bOpen As Boolean = False

            ' Matching by Name finds any open frmInfo, including the instances Info_Click creates
            ' with New. Escape closes the first match and resets the Info button to match
            ' Info_Click's toggle.
            For Each ChildForm As System.Windows.Forms.Form In My.Application.OpenForms
                If ChildForm.Name Is My.Forms.frmInfo.Name Then
                    btnInfo.Text = "Start Info"

                    ChildForm.Close()
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Private Sub MDIMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If an update is found, or if the check itself throws, the application closes before
            ' the login is shown, without saving settings.
            If AutoUpdate.CheckForUpdate() Then
                My.Forms.frmSplash.UpdateStatus("Avslutter...")
                My.Forms.frmSplash.Close()
                My.Application.SaveMySettingsOnExit = False
                Me.Close()
                Application.Exit()
                Exit Sub
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, "Startup.CheckForUpdate()")
            My.Application.SaveMySettingsOnExit = False
            Me.Close()
            Application.Exit()
            Exit Sub
        End Try

        Try

            My.Forms.frmSplash.UpdateStatus(My.Resources.MSG_LOGIN)

            Dim loginForm As frmLogin = New frmLogin
            ' Cancelling or failing the login ends the application; none of the loading below
            ' runs.
            If loginForm.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                My.Forms.frmSplash.Close()
                My.Application.SaveMySettingsOnExit = False
                Me.Close()
                Application.Exit()
                Exit Sub
            End If

            Main()
            ' Settings.ini is optional. A load failure is logged, and start-up goes on with the
            ' defaults SetupDefaults sets.
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Settings.ini") Then
                Try
                    Types.Settings.Load()
                Catch ex As Exception
                    HandleError(ex.Message, 0, "mdiMain.LoadIni()")
                End Try
            End If

            ' Set before any step that can fail, so Activated's first-run routing happens even
            ' when a later step exits early with bErrorOnLoad set.
            bFirstTime = True
            SetupDefaults()
            bErrorOnLoad = False
            bPrepareDatabase = False
            bPrepareDatabaseRemovePrinterName = False
            bDemo = True

            My.Forms.frmSplash.UpdateStatus(My.Resources.MSG_LICENSE_CHECK)
            Dim sSerial As String = ""
            Dim sCompany As String = ""

            Dim iDbVersion As Integer = 0


            ' The stored schema version feeds UpdateDatabase. If the upgrade fails, the
            ' application closes instead of going on against an old schema.
            iDbVersion = CheckVersion()

            My.Forms.frmSplash.UpdateStatus(My.Resources.MSG_UPDATE_DB)
            Try
                DataAccess.UpdateDAC.UpdateDatabase(iDbVersion)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                HandleError(ex.ToString, 0, "DataAccess.UpdateDAC.UpdateDatabase()", 1)
                My.Application.SaveMySettingsOnExit = False
                Me.Close()
                Application.Exit()
                Exit Sub
            End Try

            ' License
            Try

                ' The licence is read from the database only when lk is still empty; the object
                ' created with New is replaced at once by GetLicense's result.
                If lk Is Nothing Then
                    lk = New LicenceKey
                    lk = DataAccess.LicenseDAC.GetLicense
                End If

                If Not lk Is Nothing Then

                    ' A first ValidateKey exception is retried once. An exception from the second
                    ' call reaches the Catch clauses below.
                    Try
                        lk.ValidateKey()
                    Catch
                        lk.ValidateKey()
                    End Try
                Else
                    ' With no licence in the database, the error is recorded for Activated and
                    ' loading stops. The Finally below still sets the Info button.
                    sLoadError = PMSG(My.Resources.ERR_DB_CHECKLICENSE, sFileDb)
                    bErrorOnLoad = True
                    Exit Sub

                End If
            Catch ex2 As LicenseKeyException

                ' A LicenseKeyException is shown and loading goes on. Any other exception is
                ' rethrown to the outer Catch, which records it as a load error.
                MsgBox(ex2.Message)

            Catch ex As Exception
                Throw
            Finally
                If lk IsNot Nothing AndAlso lk.HasInfo Then
                    btnInfo.Enabled = True
                Else
                    btnInfo.Enabled = False
                End If
            End Try


            'Load stuff from database

            My.Forms.frmSplash.UpdateStatus(My.Resources.MSG_LOADING_FIELDS)
            ' Each loading step below follows one rule: on failure it records the message (with
            ' the loader's LastError where there is one) and returns, so later steps are skipped
            ' and Activated shows the error form.
            If Not fh.LoadFields() Then
                sLoadError = PMSG(My.Resources.ERR_DB_FIELD_READERROR, "") & Environment.NewLine & fh.LastError
                bErrorOnLoad = True
                Exit Sub
            End If

            My.Forms.frmSplash.UpdateStatus(My.Resources.MSG_LOADING_LNG)
            If Not fh.LoadLocalCultures() Then
                sLoadError = PMSG(My.Resources.ERR_DB_LNG_READERROR, "") & Environment.NewLine & fh.LastError
                bErrorOnLoad = True
                Exit Sub
            End If
            My.Forms.frmSplash.UpdateStatus(My.Resources.MSG_LOADING_SETTINGS)
            ' Companies must be loaded here because the self-service check in Activated and the
            ' "-r" handling below both use colCompanies.
            If colCompanies.LoadCompanies() Is Nothing Then
                sLoadError = PMSG(My.Resources.ERR_DB_COMPANY_READERROR, "") & Environment.NewLine & colCompanies.LastError
                bErrorOnLoad = True
                Exit Sub
            End If
            If Not lngH.LoadLocalCultures() Then
                sLoadError = PMSG(My.Resources.ERR_DB_LNG_READERROR, "") & Environment.NewLine & lngH.LastError
                bErrorOnLoad = True
                Exit Sub
            End If
            'load arrangement
            If Not DataAccess.ArrangementDAC.Load() Then
                sLoadError = PMSG(My.Resources.ERR_DB_ARR_READERROR, "") & Environment.NewLine & DataAccess.ArrangementDAC.Lasterror
                bErrorOnLoad = True
                Return
            End If

            'load application settings
            globalsettings = DataAccess.SettingsDAC.Load()
            ' globalsettings must be loaded before ShowSelfService runs in the command-line loop,
            ' which reads its self-service password and language.
            If globalsettings Is Nothing Then
                sLoadError = PMSG(My.Resources.ERR_DB_APPSETTINGS_READERROR, "") & Environment.NewLine & DataAccess.SettingsDAC.LastError
                bErrorOnLoad = True
                Return
            End If
            'load labelsettings
            If Not lbls.LoadLabelSettings() Then
                sLoadError = PMSG(My.Resources.ERR_DB_APPSETTINGS_READERROR, "") & Environment.NewLine & lbls.LastError
                bErrorOnLoad = True
                Return
            End If

            'load alert settings
            If Not DataAccess.AlertsDAC.LoadSettings() Then
                sLoadError = PMSG(My.Resources.ERR_DB_APPSETTINGS_READERROR, "") & Environment.NewLine & DataAccess.AlertsDAC.LastError
                bErrorOnLoad = True
                Return
            End If

            'load barcode settings
            If Not DataAccess.BarcodeDAC.LoadSettings() Then
                sLoadError = PMSG(My.Resources.ERR_DB_APPSETTINGS_READERROR, "") & Environment.NewLine & DataAccess.BarcodeDAC.LastError
                bErrorOnLoad = True
                Exit Sub
            End If

            'Load Location Settings (rooms)

            DataAccess.LocationDAC.Load()

            'load printer templates
            If Not subfrmSetup.LoadTemplates() Then
                sLoadError = PMSG(My.Resources.ERR_DB_APPSETTINGS_READERROR, "")
                bErrorOnLoad = True
                Exit Sub
            End If

            'load info screen settings
            lInfoFields = DataAccess.InfoDAC.Load
            If lInfoFields Is Nothing Then
                sLoadError = PMSG(My.Resources.ERR_DB_APPSETTINGS_READERROR, "")
                bErrorOnLoad = True
                Exit Sub
            End If
            'Init the WLAN and GuestNet proxy
            Try
                ' Failures while setting up the WLAN/GuestNet proxy are swallowed, so a missing or
                ' faulty proxy does not stop start-up.
                If lk.HasGuestNet Then
                    Dim guestNetSettings As Proxy.Types.GuestNetHP
                    guestNetSettings = DataAccess.GuestNetDAC.LoadSettings()
                    Proxy.WLAN.Initialize(guestNetSettings)
                End If

            Catch
            End Try

            'Synchronize companies active directory
            Try
                ' The Try wraps the whole loop, so an exception while synchronising one company
                ' skips the companies after it. The error is logged and start-up goes on.
                For Each company As Types.Company In colCompanies.Values
                    If company.Synchronize Then

                        Dim adSync As ADSynchronizer = New ADSynchronizer()
                        adSync.Synchronize(company)
                    End If
                Next
            Catch ex As Exception
                HandleError("ADSynkronisering: " & ex.Message, 0, ex.Source, 1)
            End Try


            My.Forms.subfrmSetup.UpdatePrinterList()

            ' The timers start only after all settings have loaded, since their handlers use
            ' alertActions and colCompanies.
            tmrExcludeList.Enabled = True
            tmrExcludeList.Start()
            tmrLicense.Enabled = True
            tmrLicense.Start()


            Dim newKey As String = ""
            Dim newCompany As String = ""

            Try
                ' newKey stays empty when GetNewLicense throws, so the registration block below is
                ' skipped.
                lk.GetNewLicense()
                newKey = lk.Key
                newCompany = lk.Company

            Catch ex As LicenseKeyException

                Dim msg As String = ex.Message
                ' The exception message carries a status code. "400" and "401" are logged (401
                ' also shows a message box); any other code is ignored here.
                Select Case msg
                    Case "400"
                        HandleError("Finner ingen gyldig lisenskode", 400, "MDIMain.Load().GetNewLicense()")
                    Case "401"
                        MsgBox(PMSG("Lisenskode er allerede lastet ned og i bruk!#" & _
                              "Vennligst kontakt SolmeRa AS for ny lisenskode!", ""))
                        HandleError("Lisenskode er allerede lastet ned og i bruk", 401, "MDIMain.Load().GetNewLicense()")
                End Select
            Catch ex2 As Exception
                HandleError(ex2.Message, 0, "MDIMain.Load().GetNewLicense()")

            End Try

            ' A newly fetched key is stored first and then read back and validated, so lk holds
            ' the registered copy from the database.
            If Not newKey = "" Then
                'OK we got a new license.

                Dim newLicense As LicenceKey = New LicenceKey(newKey)
                newLicense.Company = newCompany
                DataAccess.LicenseDAC.RegisterLicense(newLicense)
                lk = DataAccess.LicenseDAC.GetLicense()
                If Not lk Is Nothing Then
                    Try
                        lk.ValidateKey()
                    Catch
                        lk.ValidateKey()
                    End Try
                Else
                    sLoadError = PMSG(My.Resources.ERR_DB_CHECKLICENSE, sFileDb)
                    bErrorOnLoad = True
                    Exit Sub

                End If

            End If


            '##############License
            If Not bErrorOnLoad And Not (lk.Status = License.KeyStatus.EXPIRED Xor lk.Status() = License.KeyStatus.UNREGISTERED) Then
                For Each sArg As String In My.Application.CommandLineArgs
                    ' Each argument sets bGuestBookOnly, so the value left after the loop comes
                    ' from the last argument. Self-service opens at the moment "-r" is met, or the
                    ' window stays visible when there are no companies.
                    If Trim(LCase(sArg)) = "-r" Then
                        bGuestBookOnly = True
                        If bGuestBookOnly Then
                            If colCompanies.Count = 0 Then
                                MsgBox(My.Resources.APP_MSG_REGISTER_COMPANY, MsgBoxStyle.Information)
                                Me.Visible = True
                                Me.Show()
                            Else
                                ShowSelfService(Me)
                            End If
                        End If
                    Else
                        bGuestBookOnly = False

                    End If
                Next


            End If

            ' Warns during the two weeks before expiry. For example, with expiry 10 days away, the
            ' date is before today + 14 and after today, so the message shows DateDiff = 10. On
            ' the expiry day itself the second test fails, and no warning is shown.
            If (lk.Expire < Now().AddDays(14).Date) And (lk.Expire > Date.Now.Date) Then
                MsgBox(PMSG(My.Resources.LICENCE_EXPIRES, CStr(DateDiff(DateInterval.Day, Now.Date, lk.Expire))))
            End If
            If lk.Status = License.KeyStatus.EXPIRED Then
                MsgBox(PMSG(My.Resources.LICENCE_EXPIRED, ""))

            End If

        Catch ex As Exception
            ' Any exception not handled above becomes a load error, so Activated shows subfrmError
            ' instead of a half-loaded window.
            sLoadError = ex.Message
            bErrorOnLoad = True
            HandleError(ex.Message, 0, "mdiMain.Load()")
        End Try

    End Sub

    Private Sub unCheck_mnuButtons()
        Dim ctl As System.Windows.Forms.ToolStripItem
        ' Only ToolStripButtons are unchecked; other toolbar items are skipped. Each navigation
        ' handler calls this before checking its own button, so a single button stays checked.
        For Each ctl In MainToolStrip.Items
            If Not ctl.GetType Is GetType(ToolStripButton) Then
            Else
                CType(ctl, ToolStripButton).Checked = False


            End If


        Next
    End Sub


#Region "Form Functions"

    Public Sub ShowMe(ByRef theform As Form, ByRef sender As Object)
        Try
            ' Nothing happens when the requested form is already the active child.
            If theform IsNot Me.ActiveMdiChild Then
                Dim matchForm As Form
                For Each matchForm In MyBase.MdiChildren
                    Dim ty As Type = matchForm.GetType
                    ' An existing child is matched by comparing its type name with the requested
                    ' form's Name, and the matching child is activated with the title updated.
                    If ty.Name = theform.Name Then
                        Me.Text = My.Resources.APPLICATION_TITLE & " - " & matchForm.Text()
                        matchForm.Activate()

                    End If
                Next
                ' If the form is still not active after that search, it becomes a docked,
                ' fill-size child of this window and is shown.
                If theform IsNot Me.ActiveMdiChild Then
                    theform.MdiParent = Me
                    theform.Dock = DockStyle.Fill
                    Me.Text = My.Resources.APPLICATION_TITLE & " - " & theform.Text()
                    theform.Show()

                End If

            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, "Main:ShowMe()")
        End Try

    End Sub
    ''' <summary>
    ''' Called from Load for "-r", from the self-service button and from Activated's routes. With
    ''' valid fields it toggles the form: if self-service is open it is closed, otherwise it is
    ''' opened.
    ''' </summary>
    Public Sub ShowSelfService(ByVal sender As Object)

        'reset language
        fh.ResetValues("no")

        'must be at least 1 guest type and field selected!
        If (fh.iInUseCount > 0) And (fh.iVisibleCount > 0) Then
            Dim bOpen As Boolean = False
            ' An open self-service form is closed and disposed, and bOpen stops it from being
            ' reopened below. That makes a second call close the kiosk.
            For Each ChildForm As System.Windows.Forms.Form In My.Application.OpenForms
                If ChildForm.Name = My.Forms.frmSelfService.Name Then
                    bOpen = True
                    ChildForm.Close()
                    ChildForm.Dispose()
                    Exit For
                End If
            Next
            If globalsettings.SelfServicePassword Then
                My.Forms.frmSelfService.sPassword = globalsettings.SelfServicePasswordValue
            Else
                My.Forms.frmSelfService.sPassword = ""
            End If

            ' With no startup language stored, self-service falls back to "no", the same code
            ' passed to ResetValues above.
            If globalsettings.SelfServiceStartupLng Is Nothing Then
                frmSelfService.CurrentLanguage = "no"
            Else
                frmSelfService.CurrentLanguage = globalsettings.SelfServiceStartupLng
            End If

            If bOpen = False Then
                My.Forms.frmSelfService.StartPosition = FormStartPosition.Manual
                Dim i As Integer = 0
                For Each Display As Screen In Screen.AllScreens
                    ' The form covers the bounds of the screen whose device name matches the
                    ' SelfScreen setting. If several match, the last one wins; if none matches,
                    ' the form keeps its default location.
                    If Tools.GetScreenDeviceName(Display) = My.Settings.SelfScreen Then

                        My.Forms.frmSelfService.Location = Display.Bounds.Location
                        My.Forms.frmSelfService.Size = Display.Bounds.Size
                    End If
                Next
                My.Forms.frmSelfService.Show(Me)
            End If
        Else
            MsgBox(PMSG(My.Resources.ERR_APP_NOFIELDSSELECTED, ""), MsgBoxStyle.OkOnly)

            ShowMe(My.Forms.subfrmField, sender)
            Exit Sub
        End If
    End Sub


    Private Sub Info_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim frm As Guestbook.frmInfo
        frm = New frmInfo
        Dim bOpen As Boolean = False
        ' Works as a toggle. If an info form is open, it is closed, the fresh instance is disposed
        ' unused, and the button goes back to "Start Info". Otherwise the new form opens full-size
        ' on the InfoScreen display.
        For Each ChildForm As System.Windows.Forms.Form In My.Application.OpenForms
            If ChildForm.Name = My.Forms.frmInfo.Name Then
                bOpen = True
                ChildForm.Close()
                frm.Dispose()
                btnInfo.Text = "Start Info"
                Exit For
            End If
        Next
        If bOpen = False Then

            frm.StartPosition = FormStartPosition.Manual
            Dim i As Integer = 0
            For Each Display As Screen In Screen.AllScreens
                If Tools.GetScreenDeviceName(Display) = My.Settings.InfoScreen Then
                    frm.Location = Display.Bounds.Location
                    frm.Size = Display.Bounds.Size

                End If

            Next
            btnInfo.Text = "Stop Info"
            frm.Show(Me)
        End If

    End Sub

    Private Sub btnShowInList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowInList.Click, tsbShowInList.Click
        unCheck_mnuButtons()
        tsbShowInList.Checked = True
        ShowMe(My.Forms.subfrmIn, sender)
    End Sub

    Private Sub btnShowLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowLog.Click, tsbShowSearch.Click
        unCheck_mnuButtons()

        tsbShowSearch.Checked = True
        ShowMe(My.Forms.subfrmLog, sender)
    End Sub

    Private Sub btnShowFields_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowFields.Click, tsbShowFields.Click
        unCheck_mnuButtons()
        tsbShowFields.Checked = True
        ShowMe(My.Forms.subfrmField, sender)
    End Sub

    Private Sub btnShowSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowSetup.Click, OptionsToolStripMenuItem.Click, tsbShowSetup.Click, ToolStripMenuItem19.Click, ToolStripMenuItem42.Click
        unCheck_mnuButtons()
        tsbShowSetup.Checked = True
        ShowMe(My.Forms.subfrmSetup, sender)
    End Sub

    Private Sub mnuLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLicense.Click, tsmLicense.Click
        unCheck_mnuButtons()
        ShowMe(My.Forms.subfrmLicence, sender)
    End Sub

    Private Sub btnSelfService_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSelfService.Click, btnSelfService.Click
        ' Every MDI child is closed before self-service opens.
        For Each ChildForm As System.Windows.Forms.Form In MdiChildren
            ChildForm.Close()
        Next

        ShowSelfService(Me)
    End Sub

    Private Sub btnEvacuate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbEvacuation.Click, btnEvacuate.Click
        Try


            ' Evacuation only runs after a Yes. Printing, the file, SMS and e-mail each sit in
            ' their own Try, so a failure in one step is logged and the later steps still run.
            If MsgBox("Er du sikker på at du vil evakuere bygning?", MsgBoxStyle.YesNo, "Evakuering") = MsgBoxResult.Yes Then
                inH.LoadEntries(1)

                tsbEvacuation.Checked() = False
                'Print in list

                Try
                    If My.Settings.EvakPrint Then
                        ' An empty id list with inH passes the entries just loaded by LoadEntries.
                        PrintListByIds(New List(Of String), inH, 0, False)
                    End If
                Catch ex As Exception
                    HandleError(ex.Message, 0, ex.TargetSite.ToString, 1)
                End Try


                'Save to file
                Dim res As String
                Try
                    'Save in Excel
                    If My.Settings.SaveEvacFile Then
                        ' The Excel file at EvakFilePath is what the FTP upload and the e-mail
                        ' attachment below both use. Both depend on SaveEvacFile for that file to
                        ' be written.
                        res = SaveToExcel(globalsettings.EvakFilePath, inH, True, False)

                        If My.Settings.UploadFtp Then
                            If Not My.Settings.UploadFtp Then
                            Else

                                ' An upload still alive is left alone rather than
                                ' starting a second one.
                                If Me.ftpThread Is Nothing Then
                                    ' A new upload thread starts only when no thread exists or the
                                    ' previous one has finished. A running upload is left alone
                                    ' rather than starting a second one.
                                    ftpThread = New System.Threading.Thread(AddressOf UploadFileUsingFTP)
                                    ftpThread.Start()
                                ElseIf ftpThread.IsAlive Then
                                    'Just leave it

                                Else
                                    ftpThread = New System.Threading.Thread(AddressOf UploadFileUsingFTP)
                                    ftpThread.Start()
                                End If
                            End If
                        End If
                    End If

                Catch ex As Exception
                    HandleError(ex.Message, 0, ex.TargetSite.ToString, 1)
                End Try



                'Send alert and make sure alert dont send message to users leaving.

                Try
                    Dim alert As Types.AlertProc = New Types.AlertProc
                    ' Visitor and employee SMS are controlled by separate alert settings. Each
                    ' reads its recipients at send time: the current in-list and the employee
                    ' table.
                    If alertActions.SendEvacuationSMSToVisitor() Then

                        alert.SendSMSEvacuationMessageToVisitors(inH.EntryList, False)

                    End If
                    If alertActions.SendEvacuationSMSToEmployee() Then
                        Dim employees As List(Of Types.Employee) = DataAccess.EmployeeDAC.GetList
                        alert.SendEvacuationSMSToEmployees(employees, False)
                    End If
                Catch ex As Exception
                    HandleError(ex.Message, 0, ex.TargetSite.ToString, 1)
                End Try

                'Send email.

                Try
                    If My.Settings.EvakSendMail Then

                        Dim anEmailClient As LANBETEC.Guestbook.Utilities.Mail.MailClient = _
                            New LANBETEC.Guestbook.Utilities.Mail.MailClient(globalsettings.EvacuationMailTo, _
                                              globalsettings.EvacuationMailFrom, _
                                              globalsettings.EvacuationMailSubject, _
                                              globalsettings.EvacuationMailMessage, globalsettings.EvacuationSMTP)

                        anEmailClient.Username = alertActions.MailUsername()
                        anEmailClient.Password = alertActions.MailPassword()
                        anEmailClient.Domain = alertActions.MailDomain()
                        ' The evacuation file is attached only when this run saved it; otherwise a
                        ' plain mail is sent.
                        If My.Settings.SaveEvacFile Then
                            anEmailClient.AttachmentPath = globalsettings.EvakFilePath
                            LANBETEC.Guestbook.Utilities.Mail.MailClient.SendMailWithAttachment(anEmailClient)
                        Else
                            LANBETEC.Guestbook.Utilities.Mail.MailClient.SendMail(anEmailClient)
                        End If

                    End If
                Catch ex As Exception
                    HandleError(ex.Message, 0, ex.TargetSite.ToString, 1)
                End Try



                MsgBox(PMSG(My.Resources.EVACUATION_MSG, ""), MsgBoxStyle.OkOnly)
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, "Evacuate()")
            MsgBox(My.Resources.ERR_DB_INLIST_READERROR, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnShowHistory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowRooms.Click, tsbShowHistory.Click
        unCheck_mnuButtons()
        btnShowRooms.Checked = True
        ShowMe(My.Forms.subfrmRoom, sender)
    End Sub

#End Region

    Private Sub tmrSecond_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrExcludeList.Tick

        If Not ExcludeAlertList Is Nothing Then
            ' Runs on the exclude-list timer and passes the configured number of minutes to
            ' RemoveByTimer, which prunes ExcludeAlertList.
            ExcludeAlertList.RemoveByTimer(alertActions.AlertExcludeMinutes)

        End If

    End Sub

    Private Sub tmrBarcode_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBarcode.Tick
        Try
            ' The timer is disabled before the input is handled, so each tick handles the recorded
            ' barcode once, even when handling is slow.
            tmrBarcode.Enabled = False

            Types.Barcodes.HandleBarcodeAdminInput(barcodeAdmin.sRecordedBarcode)
        Catch ex As Exception
            HandleError(ex.Message, , ex.Source)
        End Try
        tmrBarcode.Stop()
    End Sub

    Private Sub btnEmployees_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmployees.Click, tsbShowEmployee.Click
        unCheck_mnuButtons()
        tsbShowEmployee.Checked = True
        ShowMe(My.Forms.subfrmEmployee, sender)
    End Sub

    Private Sub btnShowLanguages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowLanguages.Click, tsbShowLanguage.Click
        unCheck_mnuButtons()
        tsbShowLanguage.Checked = True

        ShowMe(My.Forms.subfrmLanguage, sender)


    End Sub

    ''' <summary>
    ''' The serial port raises DataReceived on a worker thread, not the UI thread, so everything
    ''' here runs off the UI thread.
    ''' </summary>
    Private Sub spBarcode_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles spBarcode.DataReceived
        'Get the data from the serial port
        If lk Is Nothing Then
            lk = New LicenceKey
            lk = DataAccess.LicenseDAC.GetLicense
            If Not lk Is Nothing Then
                Try
                    lk.ValidateKey()
                Catch
                    lk.ValidateKey()
                End Try
            End If
        End If
        ' Barcode data is read and handled only when the licence includes barcode support.
        ' ReadExisting returns whatever is buffered, which CleanBarcode then cleans before it is
        ' handled.
        If lk.HasBarcode Then
            If spBarcode.IsOpen = False Then
                spBarcode.Open()
            End If
            Dim srecodedData As String = spBarcode.ReadExisting

            Types.Barcodes.HandleBarcodeAdminInput(Tools.CleanBarcode(srecodedData))


        End If

    End Sub
    Private Sub tsmHelpContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmHelpContent.Click
        Process.Start(Application.StartupPath & "\hlp\AlsaTec.chm")
    End Sub
    Private Sub tsmHelpIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmHelpIndex.Click

    End Sub
    Private Sub tsmHelpSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmHelpSearch.Click

    End Sub

    Private Sub LeggTilBrukerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeggTilBrukerToolStripMenuItem.Click
        Dim adduser As frmAddUser = New frmAddUser()
        adduser.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Runs on ftpThread, started by the evacuation handler. It copies the evacuation file into a
    ''' "tmp" folder under the application directory, creating the folder when needed, and uploads
    ''' that copy with the FTP settings.
    ''' </summary>
    Public Sub UploadFileUsingFTP()
        Try

            ' The file saved at globalsettings.EvakFilePath.
            Dim evacPath As String = globalsettings.EvakFilePath
            Dim fi As IO.FileInfo = New IO.FileInfo(evacPath)

            Dim sFtpPath As String = My.Application.Info.DirectoryPath & "\tmp"

            Try
                If IO.Directory.Exists(sFtpPath) Then
                    ' The copy overwrites an earlier file of the same name, so each evacuation
                    ' uploads the newest file.
                    IO.File.Copy(evacPath, sFtpPath & "\" & fi.Name, True)
                Else
                    IO.Directory.CreateDirectory(sFtpPath)
                    IO.File.Copy(evacPath, sFtpPath & "\" & fi.Name, True)
                End If
            Catch ex As Exception
                HandleError(ex.Message, 0, "UploadFileUsingFTP()")
            End Try


            Dim ftp As LANBETEC.Guestbook.Utilities.FTP.FTPclient = New LANBETEC.Guestbook.Utilities.FTP.FTPclient(My.Settings.FtpAddress, My.Settings.FtpUsername, My.Settings.FtpPassword)
            Try
                ' Delete errors are shown but do not stop the upload attempt that follows.
                If ftp.FtpFileExists(sFtpPath & "\" & fi.Name) Then
                    ftp.FtpDelete(sFtpPath & "\" & fi.Name)
                End If

            Catch ex3 As Exception
                MsgBox(ex3.Message)
            End Try
            Try
                ftp.Upload(sFtpPath & "\" & fi.Name, "")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Finally
            Try
                ' The thread aborts itself at the end. The ThreadAbortException this raises is
                ' caught, and other errors are logged. The handle stays set but no longer alive,
                ' so the next evacuation starts a new thread.
                ftpThread.Abort()
            Catch ex As Threading.ThreadAbortException
                'This is intended!


            Catch ex2 As Exception
                HandleError(ex2.Message, 0, "UploadFTP")
            End Try

        End Try
    End Sub

    Private Shared Function FindAForm(ByVal obj As Form) As Form
        ' Returns the open form with the same Name only when it is the same instance as obj;
        ' otherwise it returns Nothing.
        If obj Is My.Application.OpenForms(obj.Name) Then
            Return My.Application.OpenForms(obj.Name)
        End If
        Return Nothing
    End Function

    Private Sub MDIMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Re-reads the licence's Info flag on every repaint. Any exception, such as lk still
            ' being Nothing, is ignored.
            btnInfo.Enabled = lk.HasInfo()
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Runs on the licence timer started in Load and stopped in FormClosing. It checks each
    ''' company's daily Active Directory synchronisation time.
    ''' </summary>
    Private Sub tmrLicense_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLicense.Tick
        'Synchronize companies active directory
        Try
            For Each company As Types.Company In colCompanies.Values
                If company.SynchronizeDaily Then
                    If company.SynchronizeAt < Now() Then
                        Dim adSync As ADSynchronizer = New ADSynchronizer()
                        adSync.Synchronize(company)


                        ' The next run keeps the time of day and moves the date to tomorrow. For
                        ' example, a company set for 02:30 that the timer reaches at 09:00 today
                        ' is synchronised now and next set for 02:30 tomorrow, however many days
                        ' were missed. Saving makes the new time persist.
                        company.SynchronizeAt = New Date(Now.AddDays(1).Year, Now.AddDays(1).Month, Now.AddDays(1).Day, company.SynchronizeAt.Hour, company.SynchronizeAt.Minute, company.SynchronizeAt.Second)
                        colCompanies.Save(company)
                    End If
                End If
            Next
        Catch ex As Exception
            HandleError("ADSynkronisering: " & ex.Message, 0, ex.Source, 1)
        End Try
    End Sub
End Class
