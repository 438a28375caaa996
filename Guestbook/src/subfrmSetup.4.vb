' Applies the licence limits to the setup form each time it is activated, and saves the setup data
' when the user closes it. The Activated handler loads the licence key once into lk. On that and
' every later activation it reads lk to enable, hide or relabel each licensed feature area. It
' then merges the form's menu into the main MDI menu. The FormClosing handler writes companies,
' global settings and user settings back when the user closes the form.
Option Explicit On

Partial Public Class subfrmSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Activated runs again whenever the form regains focus, so each step here must be safe to
    ''' repeat.
    ''' </summary>
    Private Sub subfrmSetup_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Verify user license
        If lk Is Nothing Then
            lk = New LANBETEC.Guestbook.Utilities.LicenceKey
            ' The object created on the line above is replaced by whatever GetLicense returns.
            lk = DataAccess.LicenseDAC.GetLicense
            If lk IsNot Nothing Then
                Try
                    lk.ValidateKey()
                Catch
                    ' If the first ValidateKey call throws, it is called once more, and an
                    ' exception from that second call leaves the handler.
                    lk.ValidateKey()
                End Try
            End If
        End If

        'Block different functionality based on the user license
        If Not lk.HasBarcode Then
            grpBarcodeAdmin.Enabled = False
            grpBarcodeSelfService.Enabled = False
            grpBarcodeSound.Enabled = False
            chkBarcodeAlignMid.Enabled = False
            chkParkingBarcodeAlignMid.Enabled = False
            cbBarVertical.Enabled = False
            cbParkingBarVert.Enabled = False
            btnResetBarcodes.Enabled = False
            lblBarcodeInfo.Text = PMSG(My.Resources.LICENCE_LABEL_BARCODES_NOTALLOWED)
        Else
            lblBarcodeInfo.Text = PMSG(My.Resources.LICENCE_LABEL_BARCODES_ALLOWED)
        End If

        ' The port automation group is tied to the barcode licence, not to a separate flag.
        If lk.HasBarcode Then     'if this applications uses port automation
            Dim vComPorts As String
            grpPortAutomation.Visible = True
            grpPortAutomation.Enabled = True
            cboComPort.Items.Clear()
            ' Instance() supplies the shared Communication object, which selectCOM then uses to
            ' list the available COM ports.
            usbcomm = Communication.Instance()
            usbcomm.Communication_Set(300, 8)
            '---------------------------------------------------
            ' Selecting the Com Ports to save to the subfrmSetup Table
            '---------------------------------------------------
            For Each vComPorts In usbcomm.selectCOM()
                cboComPort.Items.Add(vComPorts)
            Next
            ' Sorting is turned on after filling the list, and only then is the saved port
            ' selected, so the selection is matched against the final item list.
            cboComPort.Sorted = True
            cboComPort.SelectedItem = globalsettings.ComPort

            ' The stored provider value is used directly as a list index, so it must fall within
            ' the range of cboPortSystem's items.
            cboPortSystem.SelectedIndex = globalsettings.PortautomationProvider


        Else
            grpPortAutomation.Visible = False
            grpPortAutomation.Enabled = False
        End If

        grpButtonDetails.Enabled = lk.HasPaths
        grpButtons.Enabled = lk.HasPaths

        lblCompanyLicenseInfo.Text = PMSG(My.Resources.LICENCE_LABEL_IDENTITIES_ALLOWED, lk.NumOfCompanies)
        ' A licence for zero or one company disables the company-specific image and button
        ' options.
        If lk.NumOfCompanies <= 1 Then
            grpSelfImage.Enabled = False
            chkUseCompanyButtons.Enabled = False
        Else
            grpSelfImage.Enabled = True
            chkUseCompanyButtons.Enabled = True
        End If

        txtCompanySelector.Enabled = (lk.NumOfCompanies > 1)
        btnCompanySelector.Enabled = (lk.NumOfCompanies > 1)

        ' Hide locations tab if there is only one location
        If lk.NumOfLocations = 1 Then
            ' Removing a tab page that is already absent does nothing, so repeated activations are
            ' harmless.
            setupTabControl.TabPages.Remove(locationTabPage)
            cbLocation.Enabled = False
            cbLocation.Visible = False
            lblLocation.Visible = False
            companyGroupBox.Top = TabControl1.Top
        Else
            ' The Contains check stops the page from being inserted twice on repeated activations,
            ' and Insert(4, ...) puts it back at a fixed tab position.
            If Not setupTabControl.TabPages.Contains(locationTabPage) Then
                setupTabControl.TabPages.Insert(4, locationTabPage)
            End If
            cbLocation.Enabled = True
            cbLocation.Visible = True
            lblLocation.Visible = True
            companyGroupBox.Top = cbLocation.Top + 30
            lblLocInfo.Text = PMSG(My.Resources.LICENCE_LABEL_LOCATIONS_ALLOWED, lk.NumOfLocations)
            ' For example, with 3 licensed locations and 3 rows in LocationBindingSource, 3 <= 3,
            ' so adding a location is blocked.
            If lk.NumOfLocations <= LocationBindingSource.Count Then
                btnNewLoc.Enabled = False
            Else
                btnNewLoc.Enabled = True
            End If
        End If

        If lk.HasSMS = False Then
            'SMS not licensed
            grpSMS.Enabled = False
            grpSMSEvac.Enabled = False
            grpSMSGuestnet.Enabled = False
            grpSMSGuestnet.Visible = False
            lblAlertInfo.Text = PMSG(My.Resources.LICENCE_LABEL_SMS_NOTALLOWED)
        Else
            'SMS licensed
            grpSMS.Enabled = True
            grpSMSEvac.Enabled = True
            grpSMSGuestnet.Enabled = False
            grpSMSGuestnet.Visible = False
            lblAlertInfo.Text = PMSG(My.Resources.LICENCE_LABEL_SMS_ALLOWED)

        End If

        ' The arrangement tab is removed in every case, while the flag below still sets the
        ' enabled state and text of its controls.
        setupTabControl.TabPages.Remove(arrangementTabPage)

        'Hide arrangements if the licence does not include it 
        'or database is on an MS Access Version
        If bLicenceArrangementsEnabled = False Then

            grpArrSettings.Enabled = False
            grpArrAvailable.Enabled = False
            grpArrDateTime.Enabled = False
            lblArrMessage.Text = PMSG(My.Resources.LICENCE_LABEL_ARRANGEMENT_NOTALLOWED)
        Else

            grpArrSettings.Enabled = True
            grpArrAvailable.Enabled = True
            grpArrDateTime.Enabled = True
            lblArrMessage.Text = PMSG(My.Resources.LICENCE_LABEL_ARRANGEMENT_ALLOWED)

        End If

        'Hide setup for profiling if the license does not include it
        If lk.HasInfo = True Then

            grpInfoFields.Enabled = True
            grpInfoSetup.Enabled = True

        Else
            grpInfoFields.Enabled = False
            grpInfoSetup.Enabled = False

        End If


        ' subfrmField raises this flag after a field edit. The fields are reloaded here and the
        ' flag is cleared, so one change causes one reload.
        If subfrmField.bFieldAddedOrChanged Then
            bLoadingFields = True
            LoadLabelFieldData()
            LoadComboBoxValuesAndDescriptions()
            subfrmField.bFieldAddedOrChanged = False

        End If


        If lk.HasGuestNet = True Then

            lblRadiusInfo.Text = PMSG(My.Resources.LICENSE_LABEL_GUEST_ALLOWED)
            ' The GuestNet provider value is used as the list index, the same way the port
            ' provider is used.
            cboGuestNetProvider.SelectedIndex = guest.Provider
        Else
            lblRadiusInfo.Text = PMSG(My.Resources.LICENSE_LABEL_GUEST_NOTALLOWED)
        End If

        If lk.HasPaths() Then
            LoadButtons()
            lblButtonInfo.Text = PMSG(My.Resources.LICENSE_LABEL_BUTTON_ALLOWED)
        Else
            lblButtonInfo.Text = PMSG(My.Resources.LICENSE_LABEL_BUTTON_NOT_ALLOWED)
        End If

        grpGuestAccount.Enabled = lk.HasGuestNet
        grpGuestPrint.Enabled = lk.HasGuestNet
        grpGuestNet.Enabled = lk.HasGuestNet

        'Add the submenu to the menustrip and merge it
        'so that it shows up in the top menu and not a seperate menu on its own.
        ToolStripManager.RevertMerge(MDIMain.mnuMain)
        ToolStripManager.Merge(SetupMenu, MDIMain.mnuMain)
    End Sub

    Private Sub frmSetup_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close started by the user saves. Closes with any other CloseReason skip saving.
        If e.CloseReason = CloseReason.UserClosing Then
            Try
                ' The saves run in order: companies, then global settings, then My.Settings. An
                ' exception stops the remaining saves and shows its message.
                colCompanies.SaveCompanies()
                DataAccess.SettingsDAC.Save(globalsettings)
                My.Settings.Save()
            Catch ex As Exception
                MsgBox(My.Resources.ERR_DB_APPSETTINGS_SAVEERROR & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

End Class
