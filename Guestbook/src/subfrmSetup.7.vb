' Manages the setup form's logo previews, location list, company binding and printer choices.
' Several logo text boxes and browse buttons all load into the one shared logoCompanyPictureBox.
' Focus events swap the preview to the field being edited, and LostFocus or Validated re-check the
' typed path. The browse and GotFocus handlers share the form-level filename field, setting it and
' then clearing it. Selecting a location rebinds CompanyBindingSource to that location's
' Companies, and the location and company counts are limited by lk. The printer combos list the
' installed printers, and choosing one shows its paper name and size in millimetres.
Imports System.IO
Imports System.Drawing.Printing
Imports LANBETEC.Guestbook.Utilities.Utils
Imports LANBETEC.Guestbook.Utilities.DBase

Partial Public Class subfrmSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Previews the parking logo path once the box loses focus; a missing file, including an empty
    ''' path, clears the preview.
    ''' </summary>
    Private Sub txtCompanyLogoParking_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtCompanyLogoParking.LostFocus
        Try
            If (System.IO.File.Exists(txtCompanyLogoParking.Text)) Then
                ' The previous image is held so it can be disposed only after the new one is
                ' shown; Image.FromFile keeps its file locked until disposal, so disposing the
                ' replaced image also frees that file.
                Dim oldImage As System.Drawing.Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(txtCompanyLogoParking.Text)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            Else
                logoCompanyPictureBox.Image = Nothing
                logoCompanyPictureBox.Refresh()
            End If
        Catch ex As Exception
            ' Load failures such as an unreadable image are only logged here; the user sees no
            ' message box, unlike the browse buttons.
            HandleError(ex.Message, 0, ex.Source, 0, False)
        Finally
            ' Runs in every case, so validation of the active control and its Validating/Validated
            ' handlers take place even when loading fails.
            Me.Validate()
        End Try
    End Sub

    ''' <summary>
    ''' Same preview logic as the parking logo box, applied to the selector image path.
    ''' </summary>
    Private Sub txtCompanySelector_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtCompanySelector.LostFocus
        Try
            If (System.IO.File.Exists(txtCompanySelector.Text)) Then
                Dim oldImage As System.Drawing.Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(txtCompanySelector.Text)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            Else
                logoCompanyPictureBox.Image = Nothing
                logoCompanyPictureBox.Refresh()
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.Source, 0, False)
        Finally
            Me.Validate()
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick the selector image; a cancelled dialog exits before filename or the text
    ''' box are touched.
    ''' </summary>
    Private Sub btnCompanySelector_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompanySelector.Click
        ' Show the file open dialog.
        Dim saveFileDialog1 As New OpenFileDialog
        ' Only image types listed in the resource filter are offered.
        saveFileDialog1.Filter = My.Resources.STATIC_BROWSEFOR_IMAGE_EXT
        If saveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        ' filename is form-level state shared with the GotFocus handlers; it is reset to empty
        ' after the Try block on both success and failure.
        filename = saveFileDialog1.FileName
        Try
            ' The text box gets the path before loading, so it keeps the chosen path even if the
            ' image then fails to load.
            txtCompanySelector.Text = filename
            If (System.IO.File.Exists(filename)) Then
                Dim oldImage As System.Drawing.Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(filename)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            End If
        Catch ex As System.IO.FileNotFoundException
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.FileName)
        Catch ex As System.IO.FileLoadException
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.FileName)
        Catch ex As System.ArgumentException
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Information, ex.ParamName)
        Catch ex As System.OutOfMemoryException
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.Source)
        Catch ex As System.Exception
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.Source)
        Finally
            Me.Validate()
        End Try
        filename = ""
    End Sub

    ''' <summary>
    ''' Browse for the label logo; flow and error handling match btnCompanySelector_Click, but the
    ''' path goes to txtCompanyLogoLabel.
    ''' </summary>
    Private Sub logoLabelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles logoLabelButton.Click
        ' Show the file open dialog.
        Dim saveFileDialog1 As New OpenFileDialog
        saveFileDialog1.Filter = My.Resources.STATIC_BROWSEFOR_IMAGE_EXT
        If saveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        filename = saveFileDialog1.FileName
        Try
            txtCompanyLogoLabel.Text = filename
            If (System.IO.File.Exists(filename)) Then
                Dim oldImage As System.Drawing.Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(filename)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            End If
        Catch ex As System.IO.FileNotFoundException
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.FileName)
        Catch ex As System.IO.FileLoadException
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.FileName)
        Catch ex As System.ArgumentException
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Information, ex.ParamName)
        Catch ex As System.OutOfMemoryException
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.Source)
        Catch ex As System.Exception
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.Source)
        Finally
            Me.Validate()
        End Try
        filename = ""
    End Sub

    ''' <summary>
    ''' Browse for the parking logo; same flow as the other browse buttons, writing into
    ''' txtCompanyLogoParking.
    ''' </summary>
    Private Sub logoParkingButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles logoParkingButton.Click
        ' Show the file open dialog.
        Dim saveFileDialog1 As New OpenFileDialog
        saveFileDialog1.Filter = My.Resources.STATIC_BROWSEFOR_IMAGE_EXT
        If saveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        filename = saveFileDialog1.FileName
        Try
            txtCompanyLogoParking.Text = filename
            If (System.IO.File.Exists(filename)) Then
                Dim oldImage As System.Drawing.Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(filename)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            End If
        Catch ex As System.IO.FileNotFoundException
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.FileName)
        Catch ex As System.IO.FileLoadException
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.FileName)
        Catch ex As System.ArgumentException
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Information, ex.ParamName)
        Catch ex As System.OutOfMemoryException
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.Source)
        Catch ex As System.Exception
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.Source)
        Finally
            Me.Validate()
        End Try
        filename = ""
    End Sub

    ''' <summary>
    ''' Runs after txtCompanyLogoSelf passes validation; unlike the LostFocus handlers it does not
    ''' call Me.Validate again.
    ''' </summary>
    Private Sub txtCompanyLogoSelf_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyLogoSelf.Validated
        Try
            If (System.IO.File.Exists(txtCompanyLogoSelf.Text)) Then
                Dim oldImage As System.Drawing.Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(txtCompanyLogoSelf.Text)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            Else
                logoCompanyPictureBox.Image = Nothing
                logoCompanyPictureBox.Refresh()
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.Source, 0, False)
        End Try
    End Sub

    ''' <summary>
    ''' On focus the shared preview switches to this box's image, so the picture box always reflects
    ''' the field being edited; any load error is swallowed without logging.
    ''' </summary>
    Private Sub logoSelfTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyLogoSelf.GotFocus
        filename = txtCompanyLogoSelf.Text
        Try
            If (System.IO.File.Exists(filename)) Then
                Dim oldImage As System.Drawing.Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(filename)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            Else
                logoCompanyPictureBox.Image = Nothing
                logoCompanyPictureBox.Refresh()
            End If
        Catch ex As Exception
        End Try
        ' filename is cleared so the next handler starts from an empty value.
        filename = ""
    End Sub

    ''' <summary>
    ''' Same focus preview as the self logo box, for the selector path.
    ''' </summary>
    Private Sub txtCompanySelecor_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanySelector.GotFocus
        filename = txtCompanySelector.Text
        Try
            If (System.IO.File.Exists(filename)) Then
                Dim oldImage As System.Drawing.Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(filename)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            Else
                logoCompanyPictureBox.Image = Nothing
                logoCompanyPictureBox.Refresh()
            End If
        Catch ex As Exception

        End Try
        filename = ""
    End Sub

    ''' <summary>
    ''' Same focus preview, for the label logo path.
    ''' </summary>
    Private Sub logoLabelTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyLogoLabel.GotFocus
        filename = txtCompanyLogoLabel.Text
        Try
            If (System.IO.File.Exists(filename)) Then
                Dim oldImage As System.Drawing.Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(filename)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            Else
                logoCompanyPictureBox.Image = Nothing
                logoCompanyPictureBox.Refresh()
            End If
        Catch ex As Exception

        End Try
        filename = ""
    End Sub

    ''' <summary>
    ''' Same focus preview, for the parking logo path.
    ''' </summary>
    Private Sub logoParkingTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyLogoParking.GotFocus
        filename = txtCompanyLogoParking.Text
        Try
            If (System.IO.File.Exists(filename)) Then
                Dim oldImage As System.Drawing.Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(filename)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            Else
                logoCompanyPictureBox.Image = Nothing
                logoCompanyPictureBox.Refresh()
            End If
        Catch ex As Exception

        End Try
        filename = ""
    End Sub

    ''' <summary>
    ''' Syncs the size mode combo from the current company, then previews its self logo; any error,
    ''' such as no current company or an index outside the combo's range, is swallowed.
    ''' </summary>
    Private Sub OpenComp(ByVal ID As String)
        Try
            ' The IsNumeric check guards the index assignment, so a non-numeric SizeMode leaves
            ' the combo as it is.
            If (IsNumeric(CType(CompanyBindingSource.Current, Types.Company).SizeMode)) Then
                cboSizeMode.SelectedIndex = CType(CompanyBindingSource.Current, Types.Company).SizeMode
            End If
            ' Unlike the text box handlers, a missing file leaves the existing preview in place
            ' instead of clearing it.
            If (System.IO.File.Exists(txtCompanyLogoSelf.Text)) Then
                Dim oldImage As System.Drawing.Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(txtCompanyLogoSelf.Text)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for user changes, so the programmatic SelectedIndex set
    ''' in OpenComp is not written back; the stored value is the list index, e.g. the third entry
    ''' stores 2.
    ''' </summary>
    Private Sub cboSizeMode_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSizeMode.SelectionChangeCommitted
        CType(CompanyBindingSource.Current, Types.Company).SizeMode = cboSizeMode.SelectedIndex
    End Sub

    ''' <summary>
    ''' Validate pushes the typed name into the binding, and EndEdit then commits it to the current
    ''' company, so the grid shows the new name at once.
    ''' </summary>
    Private Sub txtCompanyName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyName.LostFocus
        Me.Validate()
        CompanyBindingSource.EndEdit()
    End Sub

    ''' <summary>
    ''' Every company-dependent control here and on MDIMain, subfrmIn, subfrmLog and subfrmEmployee
    ''' is switched on when the company grid has at least one row and off when it has none.
    ''' </summary>
    Private Sub EnableDisableButtons()

        If CompanyDataGridView.Rows.Count > 0 Then
            tsbDeleteCompany.Enabled = True
            grpActiveDirectory.Enabled = True
            grpCompDetails.Enabled = True
            'change parent buttons
            MDIMain.tsbSelfService.Enabled = True
            ' Repaints the main tool strip so the changed enabled state shows at once.
            MDIMain.MainToolStrip.Refresh()
            'change ChildIn buttons
            subfrmIn.btnCheckInManually.Enabled = True
            subfrmIn.btnImportFromExcel.Enabled = True
            subfrmIn.mnuEdit.Enabled = True
            subfrmIn.mnuImport.Enabled = True
            subfrmIn.mnuNew.Enabled = True
            subfrmIn.mnuNewCopy.Enabled = True
            'children log
            subfrmLog.btnCheckIn.Enabled = True
            subfrmLog.btnImport.Enabled = True
            subfrmLog.tsmnuImport.Enabled = True
            subfrmLog.tsmnuNew.Enabled = True
            subfrmLog.tsmnuNewCopy.Enabled = True
            subfrmLog.tsmnuOpen.Enabled = True

            'children employee
            subfrmEmployee.btnImport.Enabled = True
            subfrmEmployee.btnImportAD.Enabled = True
            subfrmEmployee.btnNew.Enabled = True
            subfrmEmployee.tsmnuImport.Enabled = True
            subfrmEmployee.tsmnuImportAD.Enabled = True
            subfrmEmployee.tsmnuNew.Enabled = True
            subfrmEmployee.tsmnuNewCopy.Enabled = True
            subfrmEmployee.tsmnuOpen.Enabled = True
        Else
            tsbDeleteCompany.Enabled = False
            grpActiveDirectory.Enabled = False
            grpCompDetails.Enabled = False
            'parent buttons
            MDIMain.tsbSelfService.Enabled = False
            MDIMain.MainToolStrip.Refresh()
            'in
            subfrmIn.btnCheckInManually.Enabled = False
            subfrmIn.btnImportFromExcel.Enabled = False
            subfrmIn.mnuEdit.Enabled = False
            subfrmIn.mnuImport.Enabled = False
            subfrmIn.mnuNew.Enabled = False
            subfrmIn.mnuNewCopy.Enabled = False
            'log
            subfrmLog.btnCheckIn.Enabled = False
            subfrmLog.btnImport.Enabled = False
            subfrmLog.tsmnuImport.Enabled = False
            subfrmLog.tsmnuNew.Enabled = False
            subfrmLog.tsmnuNewCopy.Enabled = False
            subfrmLog.tsmnuOpen.Enabled = False
            'employ
            subfrmEmployee.btnImport.Enabled = False
            subfrmEmployee.btnImportAD.Enabled = False
            subfrmEmployee.btnNew.Enabled = False
            subfrmEmployee.tsmnuImport.Enabled = False
            subfrmEmployee.tsmnuImportAD.Enabled = False
            subfrmEmployee.tsmnuNew.Enabled = False
            subfrmEmployee.tsmnuNewCopy.Enabled = False
            subfrmEmployee.tsmnuOpen.Enabled = False
        End If
    End Sub

    Private Sub LocationBindingSource_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LocationBindingSource.PositionChanged
        ' Switching location rebinds the company grid to that location's own Companies list.
        ' Company edits then go into that location. Mono raises this while the list is still empty.
        If LocationBindingSource.Position < 0 OrElse LocationBindingSource.Position >= LocationBindingSource.Count Then Exit Sub
        If LocationBindingSource.Current IsNot Nothing Then
            CompanyBindingSource.DataSource = CType(LocationBindingSource.Current, Types.Location).Companies
        End If
        ' ResetBindings(False) makes bound controls reread the list with its schema unchanged,
        ' which is needed after DataSource is replaced.
        CompanyBindingSource.ResetBindings(False)

        ' New companies are allowed only while the count is below the limit, e.g. a limit of 3
        ' with 2 companies enables the button and with 3 disables it.
        If lk.NumOfCompanies > CompanyBindingSource.Count Then
            tsbNewCompany.Enabled = True
        Else
            tsbNewCompany.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen current location's Id in My.Settings, except while bLoadingArrangements is
    ''' set, so position changes made during loading do not overwrite the saved choice.
    ''' </summary>
    Private Sub CurrentLocationBindingSource_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentLocationBindingSource.PositionChanged
        If Not bLoadingArrangements Then
            My.Settings.Location = CType(CurrentLocationBindingSource.Current, Types.Location).Id
        End If
    End Sub

    ''' <summary>
    ''' Adds a blank location to the shared Locations list and refreshes both location bindings so
    ''' the grid and the current-location selector show it.
    ''' </summary>
    Private Sub btnNewLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewLoc.Click
        Dim l As New Types.Location
        Locations.Add(l)

        LocationBindingSource.ResetBindings(False)
        CurrentLocationBindingSource.ResetBindings(False)
        ' VERIFY IF MAX NUM OF LOCATION IS REACHED
        If lk.NumOfLocations <= LocationBindingSource.Count Then
            btnNewLoc.Enabled = False
        Else
            btnNewLoc.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Validate and EndEdit commit pending grid edits before saving, and the current-location
    ''' selector is refreshed so renamed locations show there too.
    ''' </summary>
    Private Sub btnSaveLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLoc.Click
        Me.Validate()
        LocationBindingSource.EndEdit()
        CurrentLocationBindingSource.ResetBindings(False)
        ' Locations and then the global settings are written through the data access layer.
        DataAccess.LocationDAC.Save(Locations)
        DataAccess.SettingsDAC.Save(globalsettings)

    End Sub

    ''' <summary>
    ''' Asks for confirmation, naming the location, with Yes as the default button; only a Yes
    ''' answer removes it from Locations.
    ''' </summary>
    Private Sub btnDeleteLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteLoc.Click
        If MsgBox(PMSG(My.Resources.QUESTION_LOCATION_DELETE, CType(LocationBindingSource.Current, Types.Location).Name), CType(MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton1, MsgBoxStyle)) = MsgBoxResult.Yes Then
            Locations.Remove(CType(LocationBindingSource.Current, Types.Location))
            LocationBindingSource.ResetBindings(False)
            CurrentLocationBindingSource.ResetBindings(False)
        End If
        ' VERIFY IF MAX NUM OF LOCATION IS REACHED
        If lk.NumOfLocations <= LocationBindingSource.Count Then
            btnNewLoc.Enabled = False
        Else
            btnNewLoc.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds both printer combos from the installed printers; clearing first avoids duplicates
    ''' on repeat calls, and both lists receive the same names in the same order.
    ''' </summary>
    Public Sub UpdatePrinterList()
        Try
            Cursor = Cursors.WaitCursor
            cboLabelPrinter.Items.Clear()
            cboParkingPrinter.Items.Clear()
            For Each PrinterName As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                cboLabelPrinter.Items.Add(PrinterName)
                cboParkingPrinter.Items.Add(PrinterName)
            Next
            ' The wait cursor is restored on both the success and the error path.
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            ' Errors are logged and also shown to the user, with the method name as context.
            HandleError(ex.Message, 0, "UpdatePrinterList()", 0, False)
            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "UpdatePrinterList()") & Environment.NewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the driver's properties dialog for the chosen label printer, owned by this form's
    ''' window; with no selection nothing happens.
    ''' </summary>
    Private Sub labelPrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlabelPrintSetup.Click
        Dim docToPrint As New System.Drawing.Printing.PrintDocument
        Dim p As New Printer

        If cboLabelPrinter.SelectedItem IsNot Nothing Then
            p.DisplayPrinterProperties(CStr(cboLabelPrinter.SelectedItem), Me.Handle)
        End If
    End Sub

    ''' <summary>
    ''' Same as the label printer setup, for the parking printer.
    ''' </summary>
    Private Sub parkingPrinterSetupButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParkPrinter.Click
        Dim docToPrint As New System.Drawing.Printing.PrintDocument
        Dim p As New Printer

        If cboParkingPrinter.SelectedItem IsNot Nothing Then
            p.DisplayPrinterProperties(CStr(cboParkingPrinter.SelectedItem), Me.Handle)
        End If
    End Sub

    ''' <summary>
    ''' Shows the paper name and page size of the selected label printer's default page settings.
    ''' </summary>
    Private Sub cboLabelPrinter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLabelPrinter.SelectedIndexChanged
        Dim ps As New System.Drawing.Printing.PrinterSettings
        Dim pg As New System.Drawing.Printing.PageSettings

        ps.PrinterName = cboLabelPrinter.SelectedItem.ToString
        pg.PrinterSettings = ps
        ' PageSettings.Bounds is in hundredths of an inch, so ×25.4/100 gives millimetres, e.g.
        ' width 827 → 210.058 → 210 mm and height 1169 → 296.926 → 297 mm.
        lblPrinterProps.Text = PMSG(My.Resources.STATIC_PAPER, "") & ": " & pg.PaperSize.PaperName & Environment.NewLine & PMSG(My.Resources.STATIC_WIDTH, "") & ": " & CStr(Math.Round((pg.Bounds.Width * 25.4 / 100), 0)) & " mm, " & PMSG(My.Resources.STATIC_HEIGHT, "") & ": " & CStr(Math.Round((pg.Bounds.Height * 25.4 / 100), 0)) & " mm"
    End Sub

    ''' <summary>
    ''' Same paper and size display as the label printer, for the parking printer.
    ''' </summary>
    Private Sub cboParkingPrinter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboParkingPrinter.SelectedIndexChanged
        Dim ps As New System.Drawing.Printing.PrinterSettings
        Dim pg As New System.Drawing.Printing.PageSettings

        ps.PrinterName = cboParkingPrinter.SelectedItem.ToString
        pg.PrinterSettings = ps
        lblParkPrinterProps.Text = PMSG(My.Resources.STATIC_PAPER, "") & ": " & pg.PaperSize.PaperName & Environment.NewLine & PMSG(My.Resources.STATIC_WIDTH, "") & ": " & CStr(Math.Round((pg.Bounds.Width * 25.4 / 100), 0)) & " mm, " & PMSG(My.Resources.STATIC_HEIGHT, "") & ": " & CStr(Math.Round((pg.Bounds.Height * 25.4 / 100), 0)) & " mm"
    End Sub

    ''' <summary>
    ''' Lets user browse for a link image file
    ''' </summary>
    Private Sub imageButton_Click(sender As System.Object, e As System.EventArgs) Handles imageButton.Click
        ' A cancelled dialog leaves the text box, lbls(0) and the preview unchanged.
        Dim fd As New OpenFileDialog
        fd.Filter = My.Resources.STATIC_BROWSEFOR_IMAGE_EXT
        Dim result As DialogResult = fd.ShowDialog(Me)

        If (result = Windows.Forms.DialogResult.OK) Then
            txtLabelImage.Text = fd.FileName
            ' The chosen path is stored straight into the first label definition as well as shown
            ' in the text box.
            lbls(0).ImagePath = fd.FileName
            ' The preview loads only if the file exists.
            If (System.IO.File.Exists(txtLabelImage.Text)) Then
                pbLabelLogo.Load(txtLabelImage.Text)
                pbLabelLogo.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only an empty text clears lbls(0).ImagePath and the preview; other text changes leave
    ''' ImagePath as it is, and previews of typed paths are handled in Validated.
    ''' </summary>
    Private Sub txtLabelImage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLabelImage.TextChanged
        If txtLabelImage.Text = "" Then
            lbls(0).ImagePath = ""
            pbLabelLogo.Image = Nothing
            pbLabelLogo.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Previews the typed path after validation and clears the preview for a missing file;
    ''' lbls(0).ImagePath is not changed here.
    ''' </summary>
    Private Sub txtLabelImage_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLabelImage.Validated
        If (System.IO.File.Exists(txtLabelImage.Text)) Then
            pbLabelLogo.Load(txtLabelImage.Text)
            pbLabelLogo.Refresh()
        Else
            pbLabelLogo.Image = Nothing
            pbLabelLogo.Refresh()
        End If
    End Sub

End Class
