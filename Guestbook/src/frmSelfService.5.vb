' Runs the full-screen self-service window of the guestbook: its load checks, theming, top image,
' on-screen keyboard handling and the way it closes. Load checks screen size, keyboard and
' license, reads settings, starts the timers and prepares the first entry, and on touch screens
' hides the cursor and makes room for the keyboard. The LightColor and TextColor setters push one
' colour onto many child controls. UseImage and SetBackgroundImage share the current images and
' dispose the ones they replace. FormClosing undoes what Load set up and either returns to MDIMain
' or exits the application.
Imports System.Drawing
Imports System.ComponentModel
Imports Guestbook.DataAccess
Imports Guestbook.Types
Imports System.Data.SqlClient
Imports Guestbook.Data
Imports Guestbook.Data.Bind
Imports LANBETEC.Guestbook.Utilities

Partial Public Class frmSelfService
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the colour in _LightColor and copies it onto the border of each help, text, search,
    ''' question, NDA and message panel, so every boxed area shares one outline colour.
    ''' </summary>
    Property LightColor As Color
        Get
            Return _LightColor
        End Get
        Set(ByVal value As Color)
            _LightColor = value
            CoolChoice1.HelpTextPanel.BorderColor = value
            CoolText1.HelpTextPanel.BorderColor = value
            CoolDate1.HelpTextPanel.BorderColor = value
            CoolNote1.HelpTextPanel.BorderColor = value
            CoolQuest1.HelpTextPanel.BorderColor = value
            CoolSearchList1.cPnlSearch.BorderColor = value
            CoolSearchList1.txtCustomPanel.BorderColor = value
            CoolVisitorImage1.HelpTextPanel.BorderColor = value
            CoolScannedImage1.HelpTextPanel.BorderColor = value
            CoolNDA1.HelpTextPanel.BorderColor = value
            CoolNDA1.MsgPanel.BorderColor = value
            CoolPass1.HelpTextPanel.BorderColor = value
            CoolMessage1.HelpTextPanel.BorderColor = value
            CoolChoice1.txtCustomPanel.BorderColor = value
            CoolText1.txtCustomPanel.BorderColor = value
            CoolDate1.txtCustomPanel.BorderColor = value
            CoolNote1.txtCustomPanel.BorderColor = value
            CoolQuest1.QuestPanel.BorderColor = value
            CoolPass1.txtCustomPanel.BorderColor = value
            CoolMessage1.MsgPanel.BorderColor = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the colour in _TextColor and applies it as the foreground of labels and buttons
    ''' across the form and its child controls.
    ''' </summary>
    Property TextColor As Color
        Get
            Return _TextColor
        End Get
        Set(ByVal value As Color)
            _TextColor = value
            For Each Oneone As Control In KeyBoard1.Controls
                ' The exact type is compared, so a subclass of HoverGradientButton is not
                ' recoloured, and only direct children of KeyBoard1 are visited.
                If Oneone.GetType Is GetType(HoverGradientButton) Then
                    CType(Oneone, HoverGradientButton).ForeColor = value
                End If
            Next
            CoolText1.TextLabel.ForeColor = value
            CoolDate1.TextLabel.ForeColor = value
            CoolNote1.TextLabel.ForeColor = value
            CoolChoice1.TextLabel.ForeColor = value
            CoolChoice1.HelpTextLabel.ForeColor = value
            CoolText1.HelpTextLabel.ForeColor = value
            CoolDate1.HelpTextLabel.ForeColor = value
            CoolNote1.HelpTextLabel.ForeColor = value
            CoolPass1.lblHelpText.ForeColor = value
            CoolMessage1.lblMessage.ForeColor = value
            CoolVisitorImage1.lblHelpText.ForeColor = value
            CoolScannedImage1.lblHelpText.ForeColor = value
            lblCopyRight.ForeColor = value
            lblLink.ForeColor = value
            StepLabel.ForeColor = value
            CoolQuest1.YesButton.ForeColor = value
            CoolQuest1.NoButton.ForeColor = value
            CoolVisitorImage1.TextLabel.ForeColor = value
            CoolVisitorImage1.btnCapture.ForeColor = value
            CoolVisitorImage1.btnReset.ForeColor = value
            CoolScannedImage1.TextLabel.ForeColor = value
            CoolScannedImage1.btnCapture.ForeColor = value
            CoolScannedImage1.btnReset.ForeColor = value
            CoolNDA1.lblText.ForeColor = value
            CoolNDA1.btnOK.ForeColor = value
            CoolNDA1.btnCancel.ForeColor = value
            CoolPass1.lblText.ForeColor = value
            CoolSearchList1.btnOk.ForeColor = value
            CoolSearchList1.btnCancel.ForeColor = value
            CoolSearchList1.lblText.ForeColor = value
            NextButton.ForeColor = value
            btnEvacuate.ForeColor = value
            lblWelcomeText.ForeColor = value
            lblInstructionText.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' Looks for the on-screen keyboard in SysWOW64 first, then system32, and falls back to the
    ''' bare file name, which Process.Start resolves through the search path.
    ''' </summary>
    Private Shared Sub StartOSK()
        Dim sPath As String
        Dim sWinDir As String = Environment.GetEnvironmentVariable("WINDIR")
        sPath = Nothing

        If sPath Is Nothing Then
            sPath = System.IO.Path.Combine(System.IO.Path.Combine(sWinDir, "SysWOW64"), "osk.exe")
            If Not System.IO.File.Exists(sPath) Then
                sPath = Nothing
            End If
        End If

        If sPath Is Nothing Then
            sPath = System.IO.Path.Combine(System.IO.Path.Combine(sWinDir, "system32"), "osk.exe")
            If Not System.IO.File.Exists(sPath) Then
                sPath = Nothing
            End If
        End If

        If sPath Is Nothing Then
            sPath = "osk.exe"
        End If

        Try
            Process.Start(sPath)
        Catch ex As Exception
            ' A failed start is logged through HandleError and not rethrown, so the form keeps
            ' running without a keyboard.
            HandleError(ex.Message, 0, "StartOSK()", 0, False)
        End Try
    End Sub

    Private Shared Sub StartTABTIP()
        Dim sPath As String
        ' Returns at once if a TABTIP process already runs, so a second keyboard is never started.
        Dim oProc As Process() = Process.GetProcessesByName("TABTIP")
        If oProc.Length > 0 Then Exit Sub

        Dim sCommonFiles As String = Environment.GetEnvironmentVariable("CommonProgramFiles")
        sPath = Nothing

        If sPath Is Nothing Then
            sPath = System.IO.Path.Combine(System.IO.Path.Combine(sCommonFiles, "Microsoft Shared\Ink\"), "TabTip.exe")
            If Not System.IO.File.Exists(sPath) Then
                sPath = Nothing
            End If
        End If

        If sPath Is Nothing Then
            ' Removing " (x86)" turns a 32-bit view such as "C:\Program Files (x86)\Common Files"
            ' into "C:\Program Files\Common Files", so the 64-bit TabTip can still be found.
            sPath = System.IO.Path.Combine(System.IO.Path.Combine(Replace(sCommonFiles, " (x86)", ""), "Microsoft Shared\Ink\"), "TabTip.exe")
            If Not System.IO.File.Exists(sPath) Then
                sPath = Nothing
            End If
        End If

        If sPath Is Nothing Then
            sPath = "TabTip.exe"
        End If

        Try
            Process.Start(sPath)
        Catch ex As Exception
            HandleError(ex.Message, 0, "StartTABTIP()", 0, False)
        End Try
    End Sub

    ''' <summary>
    ''' Kills only the first matching process; any other tabtip instances keep running.
    ''' </summary>
    Private Shared Sub StopTABTIP()
        Dim oProc As Process() = Process.GetProcessesByName("tabtip")
        If oProc.Length > 0 Then
            oProc(0).Kill()
        End If
    End Sub

    ''' <summary>
    ''' Copies the values of the row now current into oEntry through oBinder.
    ''' </summary>
    Private Sub oCurrencymanager_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles oCurrencyManager.PositionChanged
        Dim oRow As DataRowView = CType(oCurrencyManager.Current, DataRowView)

        oBinder.SetValues(oEntry, oRow.Row, False)

        ' When auto refresh is on, the timer is stopped, iRefreshWindow set back to zero and the
        ' timer started again, so moving to another row restarts the refresh countdown.
        If bRefreshWindow Then
            tmrResetWindow.Stop()
            iRefreshWindow = 0
            tmrResetWindow.Start()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the entry handler, but fills oEmployee from the current employee row.
    ''' </summary>
    Private Sub oCurrentEmployeeManager_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles oCurrentEmployeeManager.PositionChanged
        Dim oRow As DataRowView = CType(oCurrentEmployeeManager.Current, DataRowView)

        oBinder.SetValues(oEmployee, oRow.Row, False)

        If bRefreshWindow Then
            tmrResetWindow.Stop()
            iRefreshWindow = 0
            tmrResetWindow.Start()
        End If
    End Sub

    ''' <summary>
    ''' Without an image the form falls back to the DarkColor and MidColor theme and shows pnlTop.
    ''' With an image it stretches it, makes the bottom bar and main panel transparent and hides
    ''' pnlTop so the image shows through.
    ''' </summary>
    Protected Overrides Sub OnBackgroundImageChanged(ByVal e As EventArgs)
        MyBase.OnBackgroundImageChanged(e)
        If Me.BackgroundImage Is Nothing Then
            hbbBottom.BackColor = DarkColor
            Me.BackColor = MidColor
            pnlTop.BackColor = DarkColor
            pnlTop.Visible = True
        Else
            Me.BackgroundImageLayout = ImageLayout.Stretch
            hbbBottom.BackColor = Color.Transparent
            pnlMain.BackColor = Color.Transparent
            pnlTop.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' With bOn the logo of the company keyed by sSelectedCompany is shown, and nothing changes if
    ''' that key finds no company. Otherwise the global self-service image and size are used.
    ''' </summary>
    Private Sub SetSelectedCompany(Optional ByVal bOn As Boolean = False)
        If bOn Then
            Dim oComp As Company = colCompanies.Item(sSelectedCompany)
            If Not oComp Is Nothing Then UseImage(True, oComp.LogoSelfService, oComp.SizeMode)
        Else
            UseImage(True, globalsettings.SelfServiceImagePath, globalsettings.SelfServiceImageSize)
        End If
    End Sub

    ''' <summary>
    ''' iSizeMode 0 to 4 choose how CoolTopPictureBox draws the file, and 5 makes it the form
    ''' background instead. Any other value keeps the current SizeMode but still loads the picture
    ''' box.
    ''' </summary>
    Sub UseImage(ByVal bVisible As Boolean, ByVal sFilepath As String, Optional ByVal iSizeMode As Integer = 1)
        Try
            If bVisible Then
                If System.IO.File.Exists(sFilepath) Then
                    '//For these, we need to set the size mode and set the labels invisible
                    Select Case iSizeMode
                        Case 0
                            CoolTopPictureBox.SizeMode = PictureBoxSizeMode.Normal
                        Case -1, 1
                            CoolTopPictureBox.SizeMode = PictureBoxSizeMode.StretchImage
                        Case 2
                            CoolTopPictureBox.SizeMode = PictureBoxSizeMode.AutoSize
                        Case 3
                            CoolTopPictureBox.SizeMode = PictureBoxSizeMode.CenterImage
                        Case 4
                            CoolTopPictureBox.SizeMode = PictureBoxSizeMode.Zoom
                        Case 5
                            SetBackgroundImage(Image.FromFile(sFilepath))
                    End Select
                    ' The welcome labels are hidden because the image takes their place in the top
                    ' area.
                    If iSizeMode <> 5 Then
                        SetBackgroundImage(Nothing)
                        CoolTopPictureBox.Visible = True
                        Dim oOldImage As Image = CoolTopPictureBox.Image
                        CoolTopPictureBox.Image = Image.FromFile(sFilepath)
                        ' The old image is disposed only after the new one is assigned.
                        ' Image.FromFile keeps its file open until disposal, so skipping this
                        ' would hold files and memory.
                        If oOldImage IsNot Nothing Then oOldImage.Dispose()
                        CoolTopPictureBox.Refresh()
                        lblWelcomeText.Visible = False
                        lblInstructionText.Visible = False
                    End If
                Else
                    'no image->use colors and label texts
                    SetBackgroundImage(Nothing)
                    lblWelcomeText.Visible = True
                    lblInstructionText.Visible = True
                    CoolTopPictureBox.Visible = False
                End If
            Else
                ' With bVisible False the theme colours come back and the labels replace the
                ' image, the same state as having no background image.
                SetBackgroundImage(Nothing)
                hbbBottom.BackColor = DarkColor
                Me.BackColor = MidColor
                pnlTop.BackColor = DarkColor
                lblWelcomeText.Visible = True
                lblInstructionText.Visible = True
                CoolTopPictureBox.Visible = False
                pnlTop.Visible = True
            End If
        Catch oStackOEx As StackOverflowException
            HandleError(oStackOEx.Message, 0, "frmSelfService.UseImage()", 1, False)
            ' The message duration falls back to 5 when SelfServiceMessageLength is zero or
            ' negative.
            DisplayMessage(oStackOEx.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
        Catch oMemOEx As OutOfMemoryException
            HandleError(oMemOEx.Message, 0, "frmSelfService.UseImage()", 1, False)
            DisplayMessage(oMemOEx.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
        Catch ex As Exception
            HandleError(ex.Message, 0, "frmSelfService.UseImage()", 1, False)
            DisplayMessage(ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
        End Try
    End Sub

    ''' <summary>
    ''' The old image is disposed only when it differs from the new one, since disposing the image
    ''' just assigned would break painting.
    ''' </summary>
    Private Sub SetBackgroundImage(ByVal oImage As Image)
        Dim oOld As Image = Me.BackgroundImage
        Me.BackgroundImage = oImage
        If oOld IsNot Nothing AndAlso oOld IsNot oImage Then oOld.Dispose()
    End Sub

    ''' <summary>
    ''' Each time the form is activated, keyboard focus goes back to the choice list when it is
    ''' visible.
    ''' </summary>
    Private Sub frmSelfService_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'Focus is given to the lvChoice listview in CoolChoice
        If CoolChoice1.lvChoice.Visible Then
            CoolChoice1.lvChoice.Select()
            CoolChoice1.lvChoice.Focus()
        End If
    End Sub

    Private Sub frmSelvbetjening_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A user close is cancelled unless AllowedClosedown is set; closes for any other reason go
        ' ahead.
        If e.CloseReason = CloseReason.UserClosing AndAlso Not AllowedClosedown Then
            e.Cancel = True
        Else
            ' Any failure while loading or validating the license is swallowed so that closing
            ' always continues.
            Try
                lk = LicenseDAC.GetLicense
                If Not lk Is Nothing Then
                    Try
                        lk.ValidateKey()
                    Catch
                        DirectCast(lk, LANBETEC.Guestbook.Utilities.License).ValidateKey()
                    End Try
                End If
            Catch
            End Try

            If tmrKeyboard.Enabled Then
                tmrKeyboard.Stop()
                tmrKeyboard.Enabled = False
            End If

            tmrExcludelist.Stop()
            tmrExcludelist.Enabled = False
            tmrCheckOut.Stop()
            tmrCheckOut.Enabled = False

            ' These flags mark the application as back in admin mode with the guestbook hidden,
            ' undoing what Load set.
            bAdmin = True
            bGuestbookVisible = False
            If globalsettings.TouchScreen Then
                ' Undoes the Cursor.Hide done in Load for touch screens.
                Cursor.Show()
            End If

            ' In guestbook-only mode there is no main window to return to, so the application
            ' exits instead.
            If Not bGuestBookOnly Then
                MDIMain.bComesFromSelfService = True
                MDIMain.Visible = True
                MDIMain.Show()
            ElseIf e.CloseReason <> CloseReason.ApplicationExitCall Then
                ' Not again from the closing Application.Exit raises, which Mono would repeat without end.
                Application.Exit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Errors in the startup checks are logged and Load goes on; only failed resolution or keyboard
    ''' checks close the form.
    ''' </summary>
    Private Sub frmSelvbetjening_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'check resolution
            If My.Computer.Screen.Bounds.Height < 768 OrElse My.Computer.Screen.Bounds.Width < 1024 Then
                MsgBox(My.Resources.MSG_SELF_RESOLUTION, MsgBoxStyle.Critical, Nothing)
                ' AllowedClosedown is set first so FormClosing does not cancel this close.
                AllowedClosedown = True
                Me.Close()
                Exit Sub
            End If

            'check if Keyboard is loaded if activated
            If My.Settings.KeyboardOSK Then
                ' With the OSK keyboard configured, the form refuses to run unless an OSK process
                ' already exists.
                Dim oProc As Process() = Process.GetProcessesByName("OSK")
                If oProc.Length = 0 Then
                    MsgBox(PMSG(My.Resources.MSG_KEYBOARD_OSK, ""), MsgBoxStyle.Critical, Nothing)
                    AllowedClosedown = True
                    Me.Close()
                    Exit Sub
                End If
            End If

            lk = LicenseDAC.GetLicense
            If Not lk Is Nothing Then
                Try
                    lk.ValidateKey()
                Catch
                    DirectCast(lk, LANBETEC.Guestbook.Utilities.License).ValidateKey()
                End Try
            End If

        Catch ex As Exception
            HandleError(ex.Message, 0, "frmSelvbetjening_Load()", 1, False)
        End Try

        ' VB treats an empty string as equal to Nothing, so both an unset and an empty startup
        ' language become "no".
        If globalsettings.SelfServiceStartupLng = Nothing Then
            globalsettings.SelfServiceStartupLng = "no"
            CurrentLanguage = "no"
        Else
            CurrentLanguage = globalsettings.SelfServiceStartupLng
        End If
        iRefreshTime = globalsettings.SelfServiceRefreshAfter
        ' A refresh time of zero or less turns off the restart of tmrResetWindow in the position
        ' handlers.
        bRefreshWindow = globalsettings.SelfServiceRefreshAfter > 0

        bAdmin = False
        bGuestbookVisible = True

        If bGuestBookOnly Then
            MDIMain.Visible = False
            MDIMain.Hide()
        End If

        ' The top panel takes 27 percent of the working height; for 1080 pixels that is 29160 /
        ' 100 = 291.6, stored as 292, then capped to end 5 pixels above CoolText1.
        pnlTop.Height = My.Computer.Screen.WorkingArea.Height * 27 / 100

        If pnlTop.Height > CoolText1.Top Then pnlTop.Height = CoolText1.Top - 5

        If My.Settings.NDAView <> 0 Then
            CoolNDA1.Top = pnlTop.Height + 5
            CoolNDA1.Left = 5
            ' The NDA control fills the height between top panel and bottom bar, less 10 pixels
            ' for the two 5-pixel gaps.
            CoolNDA1.Height = My.Computer.Screen.WorkingArea.Height - (pnlTop.Height + hbbBottom.Height + 10)
            CoolNDA1.Width = pnlTop.Width - 10
        End If

        btnEvacuate.Visible = My.Settings.DisplayEvacButton

        If ExcludeAlertList Is Nothing Then ExcludeAlertList = New ExcludedEmployeeList

        tmrExcludelist.Enabled = True
        tmrExcludelist.Start()

        tmrCheckOut.Enabled = True
        tmrCheckOut.Start()

        ' oEntry and oBinder are created before the setup calls below, because the position
        ' handlers write into oEntry through oBinder.
        oEntry = New Entry
        oBinder = New DataSourceBinder

        CreateBranding()
        makeLanguageButtons()
        GetReadyForNewEntry()

        If globalsettings.TouchScreen Then

            Cursor.Hide()

            ' Touch screens also need room for the on-screen keyboard, which SetBottomPos
            ' arranges.
            SetBottomPos()
        End If
    End Sub

    ''' <summary>
    ''' Moves the bottom bar above the OSK window, or starts TabTip and its timer; does nothing if
    ''' neither keyboard is configured or no OSK process is found.
    ''' </summary>
    Private Sub SetBottomPos()

        If My.Settings.KeyboardOSK Then

            Dim oProc As Process() = Process.GetProcessesByName("OSK")

            If oProc.Length = 0 Then Exit Sub

            Dim ptr As Integer = oProc(0).MainWindowHandle
            Dim r As New RECT
            GetWindowRect(ptr, r)

            hbbBottom.Dock = DockStyle.None
            ' The bottom bar ends 5 pixels above the top edge of the keyboard window.
            hbbBottom.Top = r.Top - hbbBottom.Height - 5
            hbbBottom.Left = -1
            ' Starting one pixel left and being two pixels wider than the working area lets the
            ' bar overlap both screen edges, hiding its side borders.
            hbbBottom.Width = My.Computer.Screen.WorkingArea.Width + 2

            btnEvacuate.Top = hbbBottom.Top - btnEvacuate.Height - 5

            CoolNDA1.Top = pnlTop.Height + 5
            ' The NDA control is shortened to end 5 pixels above the moved bottom bar.
            CoolNDA1.Height = hbbBottom.Top - (pnlTop.Height + 10)

        ElseIf My.Settings.KeyboardTABTIP Then

            ' TabTip is not started while a visible CompanyPanel is shown in pnlMain.
            If pnlMain.Controls.ContainsKey("CompanyPanel") Then
                If Not pnlMain.Controls.Item("CompanyPanel").Visible Then
                    StartTABTIP()
                End If
            Else
                StartTABTIP()
            End If

            tmrKeyboard.Enabled = True
            tmrKeyboard.Start()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the foreground window handle equals this form's handle.
    ''' </summary>
    Private Function IsActiveWindow() As Boolean
        Dim hwnd = GetForegroundWindow()
        If hwnd.Equals(Me.Handle) Then Return True
        Return hwnd = IntPtr.Zero AndAlso False
    End Function
End Class
