' Loads every setup value into the form's controls and binding sources in a fixed order during
' Load, then lets event handlers write each user choice back into globalsettings or My.Settings as
' it is made. Save handlers push pending edits through Validate and EndEdit before handing the
' shared lists (Locations, colCompanies, alertActions, barcodeActions, lSelfColors) to their
' data-access classes. The flags bLoadingArrangements and loading stay set until the very end of
' Load, so handlers that check them ignore the selections Load makes itself. Colour templates live
' in lSelfColors, and SaveColors synchronises that list with the SelfColorTemplates table in one
' transaction.
Imports Guestbook.DataAccess

Partial Public Class subfrmSetup
  Inherits System.Windows.Forms.Form

  Private Sub frmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Button1.Visible = False
    Button1.Enabled = False
    ' The licence object is fetched only on the first load, and before anything else, because
    ' later steps in Load and the company handlers read lk.NumOfCompanies and lk.HasGuestNet.
    If lk Is Nothing Then
      lk = New LANBETEC.Guestbook.Utilities.LicenceKey
      lk = LicenseDAC.GetLicense()
      If Not lk Is Nothing Then
        Try
          lk.ValidateKey()
        Catch
          lk.ValidateKey()
        End Try
      End If
    End If

    LoadTemplates()

    LoadLabelFieldData()

    LoadComboBoxValuesAndDescriptions()

    '***** (Settings) car/park value

    UpdateCarFieldList()

    UpdatePrinterList()

    LoadButtons()

    '***** Set up combo box with available screens
    cboInfoScreen.DataSource = Screen.AllScreens
    cboInfoScreen.DisplayMember = "DeviceName"
    ' Array.FindIndex returns -1 when no screen satisfies the predicate, and SelectedIndex -1
    ' leaves the combo with no selection.
    cboInfoScreen.SelectedIndex = Array.FindIndex(Screen.AllScreens, AddressOf InfoScreenIndex)
    cboSelfServiceScreen.DataSource = Screen.AllScreens
    cboSelfServiceScreen.DisplayMember = "DeviceName"
    cboSelfServiceScreen.SelectedIndex = Array.FindIndex(Screen.AllScreens, AddressOf ScreenIndex)

    LanguageBindingSource.DataSource = lngH.SystemLanguages
    ' Position comes from lngH.IndexOf. The system list and the user-defined list are searched
    ' separately, so each binding source gets an index into its own list.
    LanguageBindingSource.Position = lngH.IndexOf(My.Settings.Culture, Collections.LanguageHolder.LanguageType.System)
    SelfServiceLngBindingSource.DataSource = lngH.Languages
    SelfServiceLngBindingSource.Position = lngH.IndexOf(globalsettings.SelfServiceStartupLng, Collections.LanguageHolder.LanguageType.UserDefined)

    txtRefreshSeconds.Text = globalsettings.SelfServiceRefreshAfter
    txtMsgDisplayLength.Text = globalsettings.SelfServiceMessageLength

    Locations = LocationDAC.LocationList

    Locations.Sort()
    LocationBindingSource.DataSource = Locations
    CurrentLocationBindingSource.DataSource = Locations

    Dim i As Integer = 0
    ' Each location is compared with the stored setting through its own Equals. The position ends
    ' on the last match, or stays on the first item if none matches.
    For Each l As Types.Location In CurrentLocationBindingSource.DataSource
      If l.Equals(My.Settings.Location) Then
        CurrentLocationBindingSource.Position = i
      End If
      i += 1
    Next

    ' An empty stored location falls back to the first location in the sorted list.
    If My.Settings.Location = "" Then
      LocationBindingSource.Position = 0
    Else
      i = 0
      For Each l As Types.Location In Locations
        If l.Equals(My.Settings.Location) Then
          LocationBindingSource.Position = i
        End If
        i += 1
      Next
    End If

    guest = GuestNetDAC.LoadSettings()
    GuestNetBindingSource.DataSource = guest

    ' The company list shown is the Companies collection of whichever location is current after
    ' the position search above.
    CompanyBindingSource.DataSource = CType(LocationBindingSource.Current, Types.Location).Companies

    ' The new-company button is enabled only while lk.NumOfCompanies exceeds the companies bound.
    ' For example, a limit of 5 with 4 companies enables it, and 5 companies disables it.
    If lk.NumOfCompanies > CompanyBindingSource.Count Then
      tsbNewCompany.Enabled = True
    Else
      tsbNewCompany.Enabled = False
    End If

    ' The detail groups follow the count in colCompanies, not the count in CompanyBindingSource.
    If colCompanies.Count = 0 Then
      grpCompDetails.Enabled = False
      grpActiveDirectory.Enabled = False
      grpMagnet.Enabled = False
    Else
      grpCompDetails.Enabled = True
      grpActiveDirectory.Enabled = True
      grpMagnet.Enabled = True
    End If

    cboFirstSizeMode.SelectedIndex = globalsettings.SelfServiceImageSize

    AlertsBindingSource.DataSource = alertActions
    BarcodeActionsBindingSource.DataSource = barcodeActions
    SettingsBindingSource.DataSource = globalsettings
    ArrangementBindingSource.DataSource = ArrangementDAC.Arrangements.Values

    ActiveArrangementBindingSource.DataSource = Types.Arrangement.GetActiveList

    If My.Settings.ActiveArrangement IsNot Nothing Then
      ' The stored arrangement is turned into a list index by Types.Arrangement.Position before it
      ' is assigned.
      ActiveArrangementBindingSource.Position = Types.Arrangement.Position(My.Settings.ActiveArrangement)
    End If

    dgvInfoTemplates.Columns("InfoNavn").DataPropertyName = "Name"
    dgvInfoTemplates.Columns("InfoId").DataPropertyName = "Id"
    ' Mono refuses a sort on a list that can't sort; InfoDAC.Load returns it sorted already.
    Try
      InfoBindingSource.Sort = "DisplayOrder ASC"
    Catch ex As ArgumentException
    End Try
    InfoBindingSource.DataSource = lInfoFields
    dgvInfoFields.DataSource = InfoBindingSource

    cboInfoAlign.SelectedIndex = My.Settings.InfoImgAlign

    ' Cleared only after every binding above is set, so cboSelfScreen_SelectedIndexChanged skips
    ' the screen selections made while loading.
    bLoadingArrangements = False

    ' Runs validation on all child controls once, with every source already bound.
    ValidateChildren()

    loading = False
  End Sub

  Private Sub AvsluttToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvsluttToolStripMenuItem.Click, mnuSelfExit.Click
    Application.Exit()
  End Sub

  Private Sub SaveSetup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelfSave.Click, LagreToolStripMenuItem.Click
    Try
      ' Validate commits the focused control's pending value first, and each EndEdit commits its
      ' binding source before the matching DAC call reads the list. An exception stops the
      ' remaining saves, while the ones already done stay saved.
      Validate()
      My.Settings.Save()
      Types.Settings.Save()
      AlertsBindingSource.EndEdit()
      BarcodeActionsBindingSource.EndEdit()
      LocationBindingSource.EndEdit()
      AlertsDAC.SaveAlerts(alertActions)
      BarcodeDAC.SaveSettings(barcodeActions)
      LocationDAC.Save(Locations)
      CompanyBindingSource.EndEdit()
      colCompanies.SaveCompanies()
      SettingsBindingSource.EndEdit()
      SettingsDAC.Save(globalsettings)
      lbls.SaveLabelSettings()
      ' Guest network settings are saved only when lk.HasGuestNet is True.
      If lk.HasGuestNet = True Then
        GuestNetBindingSource.EndEdit()
        GuestNetDAC.SaveSettings(guest)
      End If
      SaveColors()
    Catch ex As Exception
      HandleError(ex.Message, 0, "SaveSetup()", 0)
      MsgBox(My.Resources.ERR_DB_APPSETTINGS_SAVEERROR & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation)
    End Try
  End Sub

  Private Sub CompanyBindingSource_CurrentItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CompanyBindingSource.CurrentItemChanged
    ' Current is Nothing when the list is empty, so OpenComp is called only for a real company.
    If CompanyBindingSource.Current IsNot Nothing Then
      OpenComp(CType(CompanyBindingSource.Current, Types.Company).ID)
    End If
    Try
    Catch ex As Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub mnuCompUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Reloads the companies from storage, throwing away unsaved edits, and then recomputes the
    ' new-company button against the licence count.
    colCompanies.Clear()
    colCompanies.LoadCompanies()
    CompanyBindingSource.ResetBindings(False)
    If lk.NumOfCompanies > CompanyBindingSource.Count Then
      tsbNewCompany.Enabled = True
    Else
      tsbNewCompany.Enabled = False
    End If
  End Sub

  Private Sub tsbCompNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNewCompany.Click
    Dim NewComp As Types.Company = New Types.Company

    ' A new GUID string is the key both in colCompanies and in the database. The company belongs
    ' to the currently selected location.
    NewComp.ID = Guid.NewGuid.ToString
    NewComp.Name = My.Resources.STATIC_COMPANY_NEW
    NewComp.Location = CType(LocationBindingSource.Current, Types.Location).Id
    NewComp.ListMode = Types.Company.Listtype.Company

    colCompanies.Add(NewComp.ID, NewComp)

    Dim IndexNumber As Integer = CompanyBindingSource.Add(NewComp)
    ' SCRPlassering is one-based. Adding to a list of 3 companies returns index 3, which gives
    ' SCRPlassering 4.
    NewComp.SCRPlassering = IndexNumber + 1
    CompanyBindingSource.ResetBindings(False)
    CompanyBindingSource.Position = IndexNumber

    EnableDisableButtons()

    ' Disables the button as soon as the count reaches the licence limit.
    If lk.NumOfCompanies <= CompanyBindingSource.Count Then
      tsbNewCompany.Enabled = False
    End If
    ' A count of 1 means this was the first company, so the detail groups are enabled now.
    If colCompanies.Count = 1 Then
      grpCompDetails.Enabled = True
      grpActiveDirectory.Enabled = True
      grpMagnet.Enabled = True
    End If

    txtCompanyName.Focus()
    txtCompanyName.SelectAll()
  End Sub

  Private Sub tsbCompSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSaveCompany.Click
    Try
      Validate()
      ' Only the companies and global settings are written here, not the other setup data that
      ' SaveSetup writes.
      CompanyBindingSource.EndEdit()

      colCompanies.SaveCompanies()
      SettingsDAC.Save(globalsettings)
    Catch ex As Exception
      MsgBox(My.Resources.ERR_DB_APPSETTINGS_SAVEERROR & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation)
    End Try
  End Sub

  Private Sub tsbCompDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDeleteCompany.Click
    If MsgBox(PMSG(My.Resources.QUESTION_COMPANY_DELETE, CType(CompanyBindingSource.Current, Types.Company).Name), vbQuestion + vbYesNo) = vbYes Then
      ' The ID is read from Current and removed from colCompanies before RemoveCurrent moves
      ' Current to another row.
      colCompanies.Remove(CType(CompanyBindingSource.Current, Types.Company).ID)
      CompanyBindingSource.RemoveCurrent()
      CompanyBindingSource.EndEdit()
      CompanyBindingSource.ResetBindings(False)

      If lk.NumOfCompanies > CompanyBindingSource.Count Then
        tsbNewCompany.Enabled = True
      End If
    End If
    ' This check runs even when the user answers No.
    If colCompanies.Count = 0 Then
      grpCompDetails.Enabled = False
      grpActiveDirectory.Enabled = False
      grpMagnet.Enabled = False
    End If
  End Sub

  Private Sub mnuLabelSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' A SettingsDAC failure shows a message but does not stop My.Settings from being saved
    ' afterwards.
    lbls.SaveLabelSettings()
    Try
      SettingsDAC.Save(globalsettings)
    Catch ex As Exception
      MsgBox(My.Resources.ERR_DB_APPSETTINGS_SAVEERROR, vbExclamation)
    End Try
    My.Settings.Save()

  End Sub

  Private Sub OpenExcelFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenExcelFile.Click
    Dim dlg As New OpenFileDialog
    dlg.Filter = "Excel (xlsx)| *.xlsx|Excel (xls)| *.xls"
    ' CheckFileExists is False, so a new name can be typed. For either Excel extension, an empty
    ' file is then created so the path exists.
    dlg.CheckFileExists = False
    If dlg.ShowDialog = DialogResult.OK Then
      filename = dlg.FileName
      Dim fi As New System.IO.FileInfo(filename)
      If fi.Extension = ".xls" Or fi.Extension = ".xlsx" Then
        If Not fi.Exists Then
          fi.Create().Dispose()
        End If
      End If
      txtSaveEvacToExcel.Text = filename
      ' The filename field only carries the choice into the text box and is cleared straight away.
      ' Validate then commits the text box value to its binding.
      filename = ""
      Validate()
    End If
  End Sub

  Private Sub cboAutoCheckOut_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAutoCheckOut.SelectionChangeCommitted
    globalsettings.AutoCheckoutValue = Integer.Parse(cboAutoCheckOut.SelectedValue)
  End Sub

  Private Sub cboAutoDelete_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAutoDelete.SelectionChangeCommitted
    globalsettings.AutoDeleteValue = Integer.Parse(cboAutoDelete.SelectedValue)
  End Sub

  Private Sub cboUpdateTime_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdateTime.SelectionChangeCommitted
    ' The setting is in seconds and the timer interval in milliseconds, so 30 becomes 30000. Stop
    ' and Start restart the countdown with the new interval.
    My.Settings.UpdateListValue = Integer.Parse(cboUpdateTime.SelectedValue)
    Try
      subfrmIn.tmrCheckOut.Stop()
      subfrmIn.tmrCheckOut.Interval = 1000 * My.Settings.UpdateListValue
      subfrmIn.tmrCheckOut.Start()
    Catch ex As Exception
      HandleError(ex.Message, 0, ex.Source)
    End Try

  End Sub

  Private Sub cultureComboBox_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCulture.SelectionChangeCommitted
    If bLoadingFields Then Exit Sub
    ' Nothing changes unless the user agrees to restart. Both settings stores are saved before
    ' Application.Restart, so the new culture is read on relaunch.
    If MsgBox(PMSG(My.Resources.APP_MSG_RESTART, ""), vbYesNo + vbInformation) = vbYes Then
      My.Settings.Culture = Trim(cboCulture.SelectedValue.ToString)
      My.Settings.Save()
      Types.Settings.Save()
      System.Threading.Thread.Sleep(500)
      Application.Restart()
    End If
  End Sub

  Private Sub cboCarField_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCarField.SelectedValueChanged
    If bLoadingFields Then Exit Sub
    ' Ignored while bLoadingFields is set. The stored value is the selected item's ToString text.
    globalsettings.PrintParkingField = cboCarField.SelectedItem.ToString
  End Sub

  ''' <summary>
  ''' Selects the first item whose Description equals the trimmed PrintParkingField. With no match,
  ''' the current selection is left unchanged.
  ''' </summary>
  Public Function UpdateCarFieldList() As Boolean
    For i As Integer = 0 To cboCarField.Items.Count - 1
      If CType(cboCarField.Items(i), Types.ValueDescriptionPair).Description = Trim(globalsettings.PrintParkingField) Then
        cboCarField.SelectedIndex = i
        Exit For
      End If
    Next
  End Function

  Private Sub chkUpdate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUpdate.CheckedChanged
    Try
      ' Stop followed by Start restarts the timer's interval from zero. Any failure, such as
      ' subfrmIn being unavailable, is logged and shown.
      If chkUpdate.Checked = True Then
        subfrmIn.tmrCheckOut.Stop()
        subfrmIn.tmrCheckOut.Start()
      Else
        subfrmIn.tmrCheckOut.Stop()
      End If
    Catch ex As Exception
      HandleError(ex.Message, 0, ex.Source)
      MsgBox(ex.Message, MsgBoxStyle.Exclamation)
    End Try
  End Sub

  Private Sub SaveToExcel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaveToExcel.CheckedChanged
    ' Unchecking also clears the FTP upload box, so FTP upload cannot stay on without the Excel
    ' export.
    If chkSaveToExcel.Checked = True Then
      chkUploadFTP.Enabled = True
      txtFtpAddress.Enabled = True
      txtFTPUser.Enabled = True
      txtFTPPwd.Enabled = True
    Else
      chkUploadFTP.Enabled = False
      chkUploadFTP.Checked = False
      txtFtpAddress.Enabled = False
      txtFTPUser.Enabled = False
      txtFTPPwd.Enabled = False
    End If
  End Sub

  Private Sub rbLANBETEC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLANBETEC.Click
    ' Each keyboard option sets its own My.Settings flag to True. None of these handlers clears
    ' the flags of the other two options.
    globalsettings.OnScreenKeyboard = Types.KeyBoardType.Gjestebok
    My.Settings.KeyboardGjestebok = True
  End Sub

  Private Sub rbOSK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOSK.Click
    globalsettings.OnScreenKeyboard = Types.KeyBoardType.OSK
    My.Settings.KeyboardOSK = True
  End Sub

  Private Sub rbTABTIPClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTABTIP.Click
    globalsettings.OnScreenKeyboard = Types.KeyBoardType.TABTIP
    My.Settings.KeyboardTABTIP = True
  End Sub

  Private Sub cboSelfScreen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelfServiceScreen.SelectedIndexChanged
    If bLoadingArrangements Then Exit Sub
    ' Skipped during Load. Afterwards, the chosen screen is stored by device name through
    ' Tools.GetScreenDeviceName.
    My.Settings.SelfScreen = Tools.GetScreenDeviceName(cboSelfServiceScreen.SelectedItem)
  End Sub

  Private Sub mnuSelfSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' My.Settings is saved before the database calls, so it stays saved even if they fail.
    My.Settings.Save()
    Try
      SettingsDAC.Save(globalsettings)
      SaveColors()
    Catch ex As Exception
      MsgBox(My.Resources.ERR_DB_APPSETTINGS_SAVEERROR, vbExclamation)
    End Try
  End Sub

  Private Sub btnOpenSelfImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenSelfImage.Click
    Dim dlg As New OpenFileDialog
    dlg.Filter = My.Resources.STATIC_BROWSEFOR_IMAGE_EXT
    Try
      If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
        ' The path goes both to the text box and straight into globalsettings.
        txtOwnPicturePath.Text = dlg.FileName
        globalsettings.SelfServiceImagePath = dlg.FileName
      End If
    Catch ex As Exception
      HandleError(ex.Message, 0, "OpenSelfImage")
    End Try
  End Sub

  Private Sub btnDark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDark.Click
    Dim dlg As New ColorDialog
    ' Each colour dialog opens on the panel's current colour. The panel BackColor is where
    ' btnSaveAsTemplate reads the colour from.
    dlg.Color = pnlDark.BackColor
    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
      pnlDark.BackColor = dlg.Color
    End If
  End Sub

  Private Sub btnMid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMid.Click
    Dim dlg As New ColorDialog
    dlg.Color = pnlMid.BackColor
    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
      pnlMid.BackColor = dlg.Color
    End If
  End Sub

  Private Sub btnLight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLight.Click
    Dim dlg As New ColorDialog
    dlg.Color = pnlLight.BackColor
    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
      pnlLight.BackColor = dlg.Color
    End If
  End Sub

  Private Sub btnText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnText.Click
    Dim dlg As New ColorDialog
    dlg.Color = pnlText.BackColor
    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
      pnlText.BackColor = dlg.Color
    End If
  End Sub

  Private Sub btnSaveAsTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAsTemplate.Click
    Dim bolNew As Boolean = False
    Dim ctMatch As Types.ColorTemplates = Nothing
    Try
      ' bolNew becomes True when a template with the typed name already exists, and ctMatch then
      ' holds that template.
      If txtTemplate.Text <> "" Then
        For Each ct As Types.ColorTemplates In lSelfColors
          If txtTemplate.Text = ct.Name Then
            bolNew = True
            ctMatch = ct
            Exit For
          End If
        Next
        If Not bolNew Then
          Dim itemp As New Types.ColorTemplates
          ' Colours are stored as ARGB integers, and the ID is a new GUID string used as the table
          ' key.
          itemp.ID = Guid.NewGuid.ToString
          itemp.Name = txtTemplate.Text
          itemp.DarkColor = pnlDark.BackColor.ToArgb
          itemp.MidColor = pnlMid.BackColor.ToArgb
          itemp.LightColor = pnlLight.BackColor.ToArgb
          itemp.ForeColor = pnlText.BackColor.ToArgb

          lSelfColors.Add(itemp)
          ' Both binding sources share lSelfColors, so both are reset to show the added template.
          SaveColors()
          ColorTemplatesBindingSource.ResetBindings(False)
          InfoTemplateBindingSource.ResetBindings(False)
        Else
          ' When rbDefault is checked, the existing template keeps its colours, but SaveColors
          ' still runs.
          If Not rbDefault.Checked Then
            ctMatch.ForeColor = pnlText.BackColor.ToArgb
            ctMatch.DarkColor = pnlDark.BackColor.ToArgb
            ctMatch.MidColor = pnlMid.BackColor.ToArgb
            ctMatch.LightColor = pnlLight.BackColor.ToArgb
          End If
          SaveColors()

        End If
      Else
        MsgBox(PMSG(My.Resources.APP_MSG_CLRS_NONAME, ""), vbInformation)
      End If
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation)
    End Try


  End Sub

  Private Sub btnColorDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorDelete.Click
    If MsgBox(PMSG(My.Resources.QUESTION_COLOR_DELETE, txtTemplate.Text), vbQuestion + vbYesNo) = vbYes Then
      ' This removes the template named in the question, not the selected row, from the list
      ' only. SaveColors deletes its row on the next save.
      lSelfColors.Remove(lSelfColors.Find(Function(t) t.Name = txtTemplate.Text))
      ' If no template has that name, Find yields Nothing and Remove changes nothing.
      ColorTemplatesBindingSource.ResetBindings(False)
      InfoTemplateBindingSource.ResetBindings(False)
    End If

  End Sub

  ''' <summary>
  ''' Makes the table match lSelfColors: existing IDs are updated, new ones inserted and any others
  ''' deleted. For example, with A and B in the table and A and C in the list, A is updated, C
  ''' inserted and B deleted. Returns True only after commit.
  ''' </summary>
  Private Function SaveColors() As Boolean
    Dim cmd As New System.Data.SqlClient.SqlCommand
    Dim dr As SqlClient.SqlDataReader
    Dim IDList As New List(Of String)
    Try
      ' A connection failure returns False before any transaction is started.
      cmd.Connection = ConnectionManager.GetConnection
    Catch ex As SqlClient.SqlException
      HandleError(ex.Message, ex.ErrorCode, "SaveColors()", 1)
      Return False
    Catch ex As Exception
      HandleError(ex.Message, 0, "SaveColors()")
      Return False
    End Try

    ' Every read and write below shares this transaction, so a failure rolls back the whole sync.
    Dim transaction As SqlClient.SqlTransaction = cmd.Connection.BeginTransaction
    cmd.Transaction = transaction

    Try
      cmd.CommandText = "Select ID From SelfColorTemplates"
      dr = cmd.ExecuteReader
      If dr.HasRows Then
        Do While dr.Read
          IDList.Add(Tools.Safe(dr, "Id"))
        Loop
      End If
      ' The reader must be closed before this connection can run another command.
      dr.Close()

      ' Parameters are added once and only their values are reset for each template.
      cmd.Parameters.Add("@Id", SqlDbType.VarChar, 50, "Id")
      cmd.Parameters.Add("@Name", SqlDbType.VarChar, 50, "Name")
      cmd.Parameters.Add("@Dark", SqlDbType.Int, 8, "DarkColor")
      cmd.Parameters.Add("@Mid", SqlDbType.Int, 8, "MidColor")
      cmd.Parameters.Add("@Light", SqlDbType.Int, 8, "LightColor")
      cmd.Parameters.Add("@text", SqlDbType.Int, 8, "ForeColor")

      For Each ct As Types.ColorTemplates In lSelfColors
        cmd.CommandText = "Update SelfColorTemplates Set Name = @Name, DarkColor = @Dark, MidColor = @Mid, LightColor = @Light, ForeColor = @Text Where Id = @Id"
        cmd.Parameters("@Id").Value = ct.ID
        cmd.Parameters("@Name").Value = ct.Name
        cmd.Parameters("@Dark").Value = ct.DarkColor
        cmd.Parameters("@Mid").Value = ct.MidColor
        cmd.Parameters("@Light").Value = ct.LightColor
        cmd.Parameters("@Text").Value = ct.ForeColor
        ' ExecuteNonQuery returns the number of rows changed, so 0 means no row had this Id. The
        ' Insert supplies values in the table's column order.
        If Not cmd.ExecuteNonQuery > 0 Then
          cmd.CommandText = "Insert into SelfColorTemplates Values(@Id,@Name,@dark,@Mid,@Light,@Text)"
          cmd.ExecuteNonQuery()
        Else
          ' Ids left in IDList after the loop are the rows that have no template in the list.
          IDList.Remove(ct.ID)
        End If
      Next

      For Each id As String In IDList
        cmd.CommandText = "Delete From SelfColorTemplates Where ID = @Id"
        cmd.Parameters("@Id").Value = id
        cmd.ExecuteNonQuery()
      Next

      transaction.Commit()
      InfoTemplateBindingSource.ResetBindings(False)
      ColorTemplatesBindingSource.ResetBindings(False)
      Return True
    Catch ex As SqlClient.SqlException
      transaction.Rollback()
      HandleError(ex.Message, ex.ErrorCode, ex.Source, 1)
      Return False
    Catch ex As Exception
      ' Connection becomes Nothing once the transaction has committed or rolled back, so an error
      ' after Commit does not attempt a second rollback.
      If transaction.Connection IsNot Nothing Then transaction.Rollback()
      HandleError(ex.Message, 0, ex.Source)
      Return False
    Finally
      ' Runs on every path after the transaction began, whether it succeeded or failed.
      cmd.Connection.Close()
      cmd.Dispose()
      transaction.Dispose()
    End Try
  End Function

End Class
