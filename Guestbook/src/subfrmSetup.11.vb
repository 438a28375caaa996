' Keeps the setup form's controls and stored settings in step with the user's choices, and offers
' two hardware checks: a directory (LDAP) connection test and a serial port test.
' LoadComboBoxValuesAndDescriptions binds the lookup combo boxes to value/description lists and
' selects each stored value. It ends by clearing bLoadingFields. Until then, the guarded handlers
' (cboGuestNetProvider, cboFirstSizeMode) update only the display and skip writing to settings.
' Check box changes go to the current item of SettingsBindingSource or CompanyBindingSource. Other
' values go straight into globalsettings or the guest object.
#Region " Imports "

Imports System.DirectoryServices
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports System.Threading
Imports System.Runtime.InteropServices

#End Region

Partial Public Class subfrmSetup
    Inherits System.Windows.Forms.Form

#Region " Methods "

#Region " Form handling "

    Private Sub cboProvider_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProvider.SelectedIndexChanged
        ' Labels and enabled fields follow the provider: only the first three groups take a sender
        ' name, and only SolmeRa shows the proxy button. A provider text not listed leaves the
        ' controls as they were.
        Select Case cboProvider.Text
            Case "Sendega", "InteleSMS"
                Me.lblCID.Text = "CID"
                Me.lblSMSSender.Enabled = True
                Me.txtSMSSender.Enabled = True
                Me.btnProxy.Visible = False
            Case "PSWinCom"
                Me.lblCID.Text = "Brukernavn"
                Me.lblSMSSender.Enabled = True
                Me.txtSMSSender.Enabled = True
                Me.btnProxy.Visible = False
            Case "Front"
                Me.lblCID.Text = "ServiceId"
                Me.lblSMSSender.Enabled = True
                Me.txtSMSSender.Enabled = True
                Me.btnProxy.Visible = False
            Case "NetCom", "Telenor", "Eniro"
                Me.lblCID.Text = "Brukernavn"
                Me.lblSMSSender.Enabled = False
                Me.txtSMSSender.Enabled = False
                Me.btnProxy.Visible = False
            Case "SolmeRa"
                Me.lblCID.Text = "Brukernavn"
                Me.lblSMSSender.Enabled = False
                Me.txtSMSSender.Enabled = False
                Me.btnProxy.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Builds nine value/description lists, binds each to its combo box, then scans the bound items
    ''' for the one whose Value equals the saved setting. If no item matches, the selection stays
    ''' wherever binding left it. The method must run with bLoadingFields already set, because
    ''' clearing it at the end is what lets the guarded handlers start saving changes.
    ''' </summary>
    Private Sub LoadComboBoxValuesAndDescriptions()
        ' Values here are compared with My.Settings.UpdateListValue, so a saved value missing from
        ' this list selects no matching entry.
        Dim tempListUpdate As New ArrayList
        tempListUpdate.Add(New Types.ValueDescriptionPair(5, My.Resources.STATIC_CBO_REFRESH1))
        tempListUpdate.Add(New Types.ValueDescriptionPair(10, My.Resources.STATIC_CBO_REFRESH2))
        tempListUpdate.Add(New Types.ValueDescriptionPair(30, My.Resources.STATIC_CBO_REFRESH3))
        tempListUpdate.Add(New Types.ValueDescriptionPair(60, My.Resources.STATIC_CBO_REFRESH4))
        tempListUpdate.Add(New Types.ValueDescriptionPair(120, My.Resources.STATIC_CBO_REFRESH5))
        tempListUpdate.Add(New Types.ValueDescriptionPair(300, My.Resources.STATIC_CBO_REFRESH6))
        tempListUpdate.Add(New Types.ValueDescriptionPair(600, My.Resources.STATIC_CBO_REFRESH7))
        tempListUpdate.Add(New Types.ValueDescriptionPair(1800, My.Resources.STATIC_CBO_REFRESH8)) 'minutt
        tempListUpdate.Add(New Types.ValueDescriptionPair(3600, My.Resources.STATIC_CBO_REFRESH9))

        ' Matched against globalsettings.AutoCheckoutValue. Only these exact numbers can be
        ' preselected, so a stored 3 would leave the binding's default selection in place.
        Dim tempListAuto As New ArrayList
        tempListAuto.Add(New Types.ValueDescriptionPair(1, My.Resources.STATIC_CBO_CHECKOUT1))
        tempListAuto.Add(New Types.ValueDescriptionPair(2, My.Resources.STATIC_CBO_CHECKOUT2))
        tempListAuto.Add(New Types.ValueDescriptionPair(5, My.Resources.STATIC_CBO_CHECKOUT3))
        tempListAuto.Add(New Types.ValueDescriptionPair(8, My.Resources.STATIC_CBO_CHECKOUT4))
        tempListAuto.Add(New Types.ValueDescriptionPair(12, My.Resources.STATIC_CBO_CHECKOUT5))
        tempListAuto.Add(New Types.ValueDescriptionPair(18, My.Resources.STATIC_CBO_CHECKOUT6))
        tempListAuto.Add(New Types.ValueDescriptionPair(24, My.Resources.STATIC_CBO_CHECKOUT7))
        tempListAuto.Add(New Types.ValueDescriptionPair(48, My.Resources.STATIC_CBO_CHECKOUT8)) ' 2 dager
        tempListAuto.Add(New Types.ValueDescriptionPair(120, My.Resources.STATIC_CBO_CHECKOUT9)) ' 5 dager
        tempListAuto.Add(New Types.ValueDescriptionPair(168, My.Resources.STATIC_CBO_CHECKOUT10)) ' 7 dager
        tempListAuto.Add(New Types.ValueDescriptionPair(336, My.Resources.STATIC_CBO_CHECKOUT11)) ' 14 dager

        ' Matched against globalsettings.AutoDeleteValue. Values rise from 1 to 9 and then jump to
        ' 12, 24 and 60.
        Dim tempListAutoDelete As New ArrayList
        tempListAutoDelete.Add(New Types.ValueDescriptionPair(1, My.Resources.STATIC_CBO_DELETE1))
        tempListAutoDelete.Add(New Types.ValueDescriptionPair(2, My.Resources.STATIC_CBO_DELETE2))
        tempListAutoDelete.Add(New Types.ValueDescriptionPair(3, My.Resources.STATIC_CBO_DELETE3))
        tempListAutoDelete.Add(New Types.ValueDescriptionPair(4, My.Resources.STATIC_CBO_DELETE4))
        tempListAutoDelete.Add(New Types.ValueDescriptionPair(5, My.Resources.STATIC_CBO_DELETE5))
        tempListAutoDelete.Add(New Types.ValueDescriptionPair(6, My.Resources.STATIC_CBO_DELETE6))
        tempListAutoDelete.Add(New Types.ValueDescriptionPair(7, My.Resources.STATIC_CBO_DELETE7))
        tempListAutoDelete.Add(New Types.ValueDescriptionPair(8, My.Resources.STATIC_CBO_DELETE8))
        tempListAutoDelete.Add(New Types.ValueDescriptionPair(9, My.Resources.STATIC_CBO_DELETE9))
        tempListAutoDelete.Add(New Types.ValueDescriptionPair(12, My.Resources.STATIC_CBO_DELETE10)) 'hele året
        tempListAutoDelete.Add(New Types.ValueDescriptionPair(24, My.Resources.STATIC_CBO_DELETE11)) 'x2
        tempListAutoDelete.Add(New Types.ValueDescriptionPair(60, My.Resources.STATIC_CBO_DELETE12)) 'x5

        ' Scanner action codes: 0 nothing, 1 check in, 2 check out, 3 open, 4 check-in copy. The
        ' check-in lists offer 2 and 4 but never 1. The check-out and pre-checked lists offer 1
        ' but not 2 or 4. These numbers must agree with the values stored in barcodeActions.
        Dim tempListSelfCheckIn As New ArrayList
        tempListSelfCheckIn.Add(New Types.ValueDescriptionPair(0, My.Resources.STATIC_CBO_SCANNERACTION_NOTHING))
        tempListSelfCheckIn.Add(New Types.ValueDescriptionPair(2, My.Resources.STATIC_CBO_SCANNERACTION_CHECKOUT))
        tempListSelfCheckIn.Add(New Types.ValueDescriptionPair(3, My.Resources.STATIC_CBO_SCANNERACTION_OPEN))
        tempListSelfCheckIn.Add(New Types.ValueDescriptionPair(4, My.Resources.STATIC_CBO_SCANNERACTION_CHECKINCOPY))

        Dim tempListSelfCheckOut As New ArrayList
        tempListSelfCheckOut.Add(New Types.ValueDescriptionPair(0, My.Resources.STATIC_CBO_SCANNERACTION_NOTHING))
        tempListSelfCheckOut.Add(New Types.ValueDescriptionPair(1, My.Resources.STATIC_CBO_SCANNERACTION_CHECKIN))
        tempListSelfCheckOut.Add(New Types.ValueDescriptionPair(3, My.Resources.STATIC_CBO_SCANNERACTION_OPEN))

        Dim tempListSelfPreChecked As New ArrayList
        tempListSelfPreChecked.Add(New Types.ValueDescriptionPair(0, My.Resources.STATIC_CBO_SCANNERACTION_NOTHING))
        tempListSelfPreChecked.Add(New Types.ValueDescriptionPair(1, My.Resources.STATIC_CBO_SCANNERACTION_CHECKIN))
        tempListSelfPreChecked.Add(New Types.ValueDescriptionPair(3, My.Resources.STATIC_CBO_SCANNERACTION_OPEN))

        Dim tempListAdminCheckIn As New ArrayList
        tempListAdminCheckIn.Add(New Types.ValueDescriptionPair(0, My.Resources.STATIC_CBO_SCANNERACTION_NOTHING))
        tempListAdminCheckIn.Add(New Types.ValueDescriptionPair(2, My.Resources.STATIC_CBO_SCANNERACTION_CHECKOUT))
        tempListAdminCheckIn.Add(New Types.ValueDescriptionPair(3, My.Resources.STATIC_CBO_SCANNERACTION_OPEN))
        tempListAdminCheckIn.Add(New Types.ValueDescriptionPair(4, My.Resources.STATIC_CBO_SCANNERACTION_CHECKINCOPY))

        Dim tempListAdminCheckout As New ArrayList
        tempListAdminCheckout.Add(New Types.ValueDescriptionPair(0, My.Resources.STATIC_CBO_SCANNERACTION_NOTHING))
        tempListAdminCheckout.Add(New Types.ValueDescriptionPair(1, My.Resources.STATIC_CBO_SCANNERACTION_CHECKIN))
        tempListAdminCheckout.Add(New Types.ValueDescriptionPair(3, My.Resources.STATIC_CBO_SCANNERACTION_OPEN))

        Dim tempListAdminPreChecked As New ArrayList
        tempListAdminPreChecked.Add(New Types.ValueDescriptionPair(0, My.Resources.STATIC_CBO_SCANNERACTION_NOTHING))
        tempListAdminPreChecked.Add(New Types.ValueDescriptionPair(1, My.Resources.STATIC_CBO_SCANNERACTION_CHECKIN))
        tempListAdminPreChecked.Add(New Types.ValueDescriptionPair(3, My.Resources.STATIC_CBO_SCANNERACTION_OPEN))

        ' ValueMember and DisplayMember are set before DataSource so the combo box already knows
        ' which properties to show and return when the list is bound.
        With cboAutoCheckOut
            .ValueMember = "Value"
            .DisplayMember = "Description"
            .DataSource = tempListAuto
            ' Values are distinct within each list, so at most one item matches. Continuing the
            ' loop after a match gives the same result as the Exit For used in the admin loops
            ' below.
            For Each item As Types.ValueDescriptionPair In cboAutoCheckOut.Items
                If item.Value = globalsettings.AutoCheckoutValue Then
                    cboAutoCheckOut.SelectedItem = item
                End If
            Next
        End With

        With cboAutoDelete
            .ValueMember = "Value"
            .DisplayMember = "Description"
            .DataSource = tempListAutoDelete
            For Each item As Types.ValueDescriptionPair In cboAutoDelete.Items
                If item.Value = globalsettings.AutoDeleteValue Then
                    cboAutoDelete.SelectedItem = item
                End If
            Next
        End With

        With cboUpdateTime
            .ValueMember = "Value"
            .DisplayMember = "Description"
            .DataSource = tempListUpdate
            For Each item As Types.ValueDescriptionPair In cboUpdateTime.Items
                If item.Value = My.Settings.UpdateListValue Then
                    cboUpdateTime.SelectedItem = item
                End If
            Next
        End With

        With cboScannerActionCheckInSelf
            .ValueMember = "Value"
            .DisplayMember = "Description"
            .DataSource = tempListSelfCheckIn
            For Each item As Types.ValueDescriptionPair In cboScannerActionCheckInSelf.Items
                If item.Value = barcodeActions.SelfCheckIn Then
                    cboScannerActionCheckInSelf.SelectedItem = item
                End If
            Next
        End With

        With cboScannerActionCheckOutSelf
            .ValueMember = "Value"
            .DisplayMember = "Description"
            .DataSource = tempListSelfCheckOut
            For Each item As Types.ValueDescriptionPair In cboScannerActionCheckOutSelf.Items
                If item.Value = barcodeActions.SelfCheckOut Then
                    cboScannerActionCheckOutSelf.SelectedItem = item
                End If
            Next
        End With

        With cboScannerActionPreSelf
            .ValueMember = "Value"
            .DisplayMember = "Description"
            .DataSource = tempListSelfPreChecked
            For Each item As Types.ValueDescriptionPair In cboScannerActionPreSelf.Items
                If item.Value = barcodeActions.SelfPreChecked Then
                    cboScannerActionPreSelf.SelectedItem = item
                End If
            Next
        End With

        ' Admin scanner combos stop at the first match. Since no value repeats in their lists, the
        ' outcome is the same as scanning to the end.
        With cboScannerActionCheckInAdmin
            .ValueMember = "Value"
            .DisplayMember = "Description"
            .DataSource = tempListAdminCheckIn
            For Each item As Types.ValueDescriptionPair In cboScannerActionCheckInAdmin.Items
                If item.Value = barcodeActions.AdminCheckIn Then
                    cboScannerActionCheckInAdmin.SelectedItem = item
                    Exit For
                End If
            Next
        End With

        With cboScannerActionCheckOutAdmin
            .ValueMember = "Value"
            .DisplayMember = "Description"
            .DataSource = tempListAdminCheckout
            For Each item As Types.ValueDescriptionPair In cboScannerActionCheckOutAdmin.Items
                If item.Value = barcodeActions.AdminCheckOut Then
                    cboScannerActionCheckOutAdmin.SelectedItem = item
                    Exit For
                End If
            Next
        End With

        With cboScannerActionPreAdmin
            .ValueMember = "Value"
            .DisplayMember = "Description"
            .DataSource = tempListAdminPreChecked
            For Each item As Types.ValueDescriptionPair In cboScannerActionPreAdmin.Items
                If item.Value = barcodeActions.AdminPreChecked Then
                    cboScannerActionPreAdmin.SelectedItem = item
                    Exit For
                End If
            Next
        End With
        ' Clearing the flag only after every combo is bound keeps the SelectedIndexChanged events
        ' raised by binding from being taken as user edits.
        bLoadingFields = False
    End Sub

    ''' <summary>
    ''' Tests the directory settings. GetLDAPPath supplies the path, and the user name and password
    ''' are added only when chkADLogin is checked. Constructing a DirectoryEntry does not contact
    ''' the server, so the real check is the FindOne call further down.
    ''' </summary>
    Private Sub btnTestAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestConnection.Click
        Me.Cursor = Cursors.WaitCursor
        Dim lDAPPath As String = Me.GetLDAPPath
        Dim objEntry As DirectoryEntry = Nothing
        Try
            If Me.chkADLogin.Checked Then
                objEntry = New DirectoryEntry(lDAPPath, Me.txtADUser.Text, Me.txtADPwd.Text)
            Else
                objEntry = New DirectoryEntry(lDAPPath)
            End If
        Catch ex As System.Runtime.InteropServices.COMException
            MsgBox(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End Try

        ' Any error while setting the timeout or the filter, such as a bad filter string, is shown
        ' and ends the test with the cursor reset.
        Dim objSearcher As DirectorySearcher = New DirectorySearcher(objEntry)
        Try
            ' The client stops waiting after 60 seconds, which bounds how long the wait cursor can
            ' stay up.
            Dim tsMaxWaitTime As TimeSpan = New TimeSpan(0, 0, Convert.ToInt32(60)) ' sekunder
            objSearcher.ClientTimeout = tsMaxWaitTime
            ' With the filter box unchecked, the searcher keeps its default filter, which matches
            ' any object.
            If chkFilter.Checked = True Then
                objSearcher.Filter = Trim(Me.txtFilter.Text)
            End If
        Catch objException As Exception
            MsgBox(objException.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            'reset cursor
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End Try
        Try
            ' FindOne is where the bind and search actually happen. Reaching the next line counts
            ' as success even if the search returns no entry.
            Dim objResult As SearchResult = objSearcher.FindOne()
            MsgBox(My.Resources.MSG_AD_SUCCESSCONNECT, MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
        Catch ex As ArgumentException
            MsgBox(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Me.Cursor = Cursors.Arrow
            Exit Sub
        Catch ex As System.Runtime.InteropServices.COMException
            MsgBox(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Me.Cursor = Cursors.Arrow
            Exit Sub
        Catch ex As Exception
            MsgBox(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Function GetLDAPPath() As String
        Dim strLDAP As String = ""
        Dim strSearchPath As String = ""
        strSearchPath = Me.txtADPath.Text
        Dim arrParts As String() = strSearchPath.Split(".")
        Dim n As Integer
        Dim strDC As String = ""
        For n = 0 To arrParts.GetLength(0) - 1
            If strDC = "" Then
                strDC = strDC & "dc=" & arrParts(n)
            Else
                strDC = strDC & ",dc=" & arrParts(n)
            End If
        Next

        If Me.chkADSchema.Checked Then
            strLDAP = "LDAP://" & Me.txtADPath.Text
        End If

        Return strLDAP
    End Function

    ''' <summary>
    ''' Accepts the evacuation file path only if the file already exists. A path to a file not yet
    ''' created leaves globalsettings.EvakFilePath unchanged.
    ''' </summary>
    Private Sub txtSaveEvacToExcel_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If System.IO.File.Exists(txtSaveEvacToExcel.Text) Then
            globalsettings.EvakFilePath = txtSaveEvacToExcel.Text
        End If
    End Sub

    ''' <summary>
    ''' The provider index is written to the guest object only after loading has finished. The
    ''' visibility switch below runs either way, so the form opens showing the right group.
    ''' </summary>
    Private Sub cboGuestNetProvider_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGuestNetProvider.SelectedIndexChanged
        If Not bLoadingFields Then
            CType(guest, Proxy.Types.GuestNet).Provider = cboGuestNetProvider.SelectedIndex
        End If
        ' Index 2 hides the account removal group, and 0, 1 and 3 show it. Any other index, such
        ' as -1 with nothing selected, leaves the group as it was.
        Select Case cboGuestNetProvider.SelectedIndex
            Case 0
                Me.gbAccountRemoval.Visible = True
            Case 1, 3
                Me.gbAccountRemoval.Visible = True
            Case 2
                Me.gbAccountRemoval.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Shared by many text boxes: only the '%' key is passed on to frmext.HandleKeyPress, and every
    ''' other key is left to the text box.
    ''' </summary>
    Private Sub Text_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCompanyName.KeyPress, txtLeftMarg.KeyPress, txtTopMarg.KeyPress, txtLabelImage.KeyPress, txtParkImage.KeyPress, txtParkLeftMarg.KeyPress, txtParkTopMarg.KeyPress, txtCompanyLogoLabel.KeyPress, txtCompanyLogoSelf.KeyPress, txtTemplate.KeyPress, txtOwnPicturePath.KeyPress, txtADPath.KeyPress, txtADPwd.KeyPress, txtADUser.KeyPress, txtFilter.KeyPress, txtMailFromAddress.KeyPress, txtSMTP.KeyPress, txtSMSSender.KeyPress, txtSMSPW.KeyPress, txtCID.KeyPress, txtVersion.KeyPress, txtCard.KeyPress, txtInstallation.KeyPress, txtInfoTemplateName.KeyPress, txtCompanyLogoParking.KeyPress, txtMailSubject.KeyPress, txtBarcodeSound.KeyPress, txtBarcodeErrorSound.KeyPress, txtSeparator.KeyPress, txtGuestbookPwd.KeyPress
        If e.KeyChar = "%" Then frmext.HandleKeyPress(sender, e)
    End Sub

    ''' <summary>
    ''' One handler for several check boxes, which tells them apart by the sender's Name. Each case
    ''' copies Checked into the matching property of the current settings object. The visitor image
    ''' box writes to the current company object instead.
    ''' </summary>
    Private Sub Setting_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoCheckOut.CheckedChanged, chkAutoDelete.CheckedChanged, chkGuestbookPwd.CheckedChanged, chkUseCompanyButtons.CheckedChanged, chkUsePressureScreen.CheckedChanged, chkUseOwnPicture.CheckedChanged, chkUserEntryPrintLabel.CheckedChanged, chkUserEntryPrintCarLabel.CheckedChanged, chkPrintThisAsCarLabel.CheckedChanged, chkVisitorImage.CheckedChanged
        Select Case CType(sender, CheckBox).Name
            Case "chkAutoCheckOut" : CType(SettingsBindingSource.Current, Types.Settings).AutoCheckOut = chkAutoCheckOut.Checked
            Case "chkAutoDelete" : CType(SettingsBindingSource.Current, Types.Settings).AutoDelete = chkAutoDelete.Checked
            Case "chkGuestbookPwd" : CType(SettingsBindingSource.Current, Types.Settings).SelfServicePassword = chkGuestbookPwd.Checked
            ' Turning touch screen on or off also enables or disables the keyboard type group, so
            ' that group is usable only with touch screen on.
            Case "chkUsePressureScreen" : CType(SettingsBindingSource.Current, Types.Settings).TouchScreen = chkUsePressureScreen.Checked : grpKeyboardType.Enabled = chkUsePressureScreen.Checked
            Case "chkUseCompanyButtons" : CType(SettingsBindingSource.Current, Types.Settings).ButtonSelector = chkUseCompanyButtons.Checked
            Case "chkUserAutoEntryLabel" : CType(SettingsBindingSource.Current, Types.Settings).Recognition = chkUserAutoEntryLabel.Checked
            Case "chkUserEntryPrintLabel" : CType(SettingsBindingSource.Current, Types.Settings).PrintLabel = chkUserEntryPrintLabel.Checked
            Case "chkUserEntryPrintCarLabel" : CType(SettingsBindingSource.Current, Types.Settings).PrintParking = chkUserEntryPrintCarLabel.Checked
                ' Parking label printing controls whether chkPrintThisAsCarLabel can be used. The
                ' next line refreshes cboCarField from the stored PrintIfField value.
                If CType(SettingsBindingSource.Current, Types.Settings).PrintParking Then chkPrintThisAsCarLabel.Enabled = True Else chkPrintThisAsCarLabel.Enabled = False
                If CType(SettingsBindingSource.Current, Types.Settings).PrintIfField Then cboCarField.Enabled = True Else cboCarField.Enabled = False
            ' The car field combo follows PrintIfField, so it is enabled only while this box is
            ' checked.
            Case "chkPrintThisAsCarLabel" : CType(SettingsBindingSource.Current, Types.Settings).PrintIfField = chkPrintThisAsCarLabel.Checked
                If CType(SettingsBindingSource.Current, Types.Settings).PrintIfField Then cboCarField.Enabled = True Else cboCarField.Enabled = False
            Case "chkUseOwnPicture" : CType(SettingsBindingSource.Current, Types.Settings).SelfServiceImage = chkUseOwnPicture.Checked
            Case "chkVisitorImage" : CType(CompanyBindingSource.Current, Types.Company).LabelImgVisitor = chkVisitorImage.Checked
        End Select
        ' EndEdit commits the pending edit on the current settings item, and Validate then runs
        ' validation for the focused control.
        Me.SettingsBindingSource.EndEdit()
        Me.Validate()
    End Sub

    ''' <summary>
    ''' Saves the selected index as the self-service image size and commits it, but only after the
    ''' form has finished loading, so binding the combo does not overwrite the stored value.
    ''' </summary>
    Private Sub cboFirstSizeMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFirstSizeMode.SelectedIndexChanged
        If Not bLoadingFields Then
            globalsettings.SelfServiceImageSize = cboFirstSizeMode.SelectedIndex
            Me.SettingsBindingSource.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Opens the label designer without blocking this form, passing the printer name shown in
    ''' cboLabelPrinter.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frmDesigner As New frmLabelDesigner(Me.cboLabelPrinter.Text)
        frmDesigner.Show()
    End Sub

    ''' <summary>
    ''' Port system index 0 runs a serial test through the shared Communication instance in three
    ''' steps: open the chosen port, write one test value if the port opened, then close it. Each
    ''' step's status text is shown for two seconds.
    ''' </summary>
    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        Try
            Select Case cboPortSystem.SelectedIndex
                Case 0
                    usbcomm = Communication.Instance
                    usbcomm.Communication_Set(300, 8)
                    lblTestString.Text = usbcomm.openCOM(cboComPort.SelectedItem)
                    lblTestString.Refresh()
                    ' Sleep blocks the UI thread, so the Refresh call just above is what makes the
                    ' new status visible during the pause. The whole test freezes the form for
                    ' about six seconds.
                    Thread.Sleep(2000)

                    If usbcomm.serialIsOpen = True Then
                        ' The text "a" is converted with stringToHEX twice, once for the data and
                        ' once for its length. The write is skipped when the port did not open,
                        ' but the close below runs either way.
                        lblTestString.Text = usbcomm.serialWrite(stringToHEX("a"), 0, stringToHEX("a").Length)
                        lblTestString.Refresh()
                        Thread.Sleep(2000)
                    End If
                    lblTestString.Text = usbcomm.CloseCOM()
                    lblTestString.Refresh()
                    Thread.Sleep(2000)

                    lblTestString.Text = ""
                ' Any other index, including -1 with nothing selected, only shows a message and
                ' touches no port.
                Case Else
                    MsgBox("Ingen portsystem valgt!", MsgBoxStyle.OkOnly)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Sending the evacuation mail depends on saving to Excel. Unchecking Excel also unchecks the
    ''' mail option, and the mail box is enabled only while Excel saving is checked.
    ''' </summary>
    Private Sub chkSaveToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaveToExcel.Click
        If Not chkSaveToExcel.Checked Then
            Me.chkSendEvacMail.Checked = False
        End If
        Me.chkSendEvacMail.Enabled = Me.chkSaveToExcel.Checked
    End Sub

#End Region

#End Region

End Class
