' Backs the setup form's handlers for the parking label, scanner actions and sounds, arrangements,
' and the SMS and proxy tools. Most handlers copy a control's value straight into shared state:
' `lbls(1)` for the parking label, `barcodeActions` for scanner actions, `globalsettings` and
' `My.Settings` for ports, sounds and the active arrangement. The `bLoadingFields` and
' `bLoadingArrangements` flags are set while the form fills its controls, so that events raised by
' that filling are not taken as user edits. Arrangement edits go through
' `ArrangementBindingSource` and `ArrangementDAC`, and each change refreshes the separate
' active-arrangement list and its counts.
Imports Guestbook.Admin
Imports Guestbook.Types
Imports Guestbook.Structures
Imports Guestbook.DataAccess
Partial Public Class subfrmSetup
    Inherits System.Windows.Forms.Form
#Region "Park events"
    ''' <summary>
    ''' Handles both TextChanged and SelectedIndexChanged for all six parking-label combos, so typed
    ''' text and list picks are both captured. Combo N writes line N-1 of `lbls(1)`. A typed entry
    ''' has SelectedIndex -1 and is stored as Value -1 with the typed text; typing "Gate A" gives
    ''' Value -1 and Text "Gate A". A picked item stores its numeric value and its pair description.
    ''' Each case follows this same pattern, so a change to one case normally needs repeating in all
    ''' six.
    ''' </summary>
    Private Sub cboParkLabel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboParkLabel1.TextChanged, cboParkLabel1.SelectedIndexChanged, cboParkLabel2.SelectedIndexChanged, cboParkLabel2.TextChanged, cboParkLabel3.SelectedIndexChanged, cboParkLabel3.TextChanged, cboParkLabel4.SelectedIndexChanged, cboParkLabel4.TextChanged, cboParkLabel5.SelectedIndexChanged, cboParkLabel5.TextChanged, cboParkLabel6.SelectedIndexChanged, cboParkLabel6.TextChanged
        Select Case CType(sender, ComboBox).Name
            Case "cboParkLabel1"
                ' Skipped while the form is loading, so filling the combos does not overwrite the
                ' line values that were read in.
                If bLoadingFields = False Then
                    If cboParkLabel1.SelectedIndex = -1 Then
                        lbls(1).Lines(0).Value = -1
                        lbls(1).Lines(0).Text = cboParkLabel1.Text
                    Else
                        lbls(1).Lines(0).Value = CInt(cboParkLabel1.SelectedValue)
                        lbls(1).Lines(0).Text = CType(cboParkLabel1.SelectedItem, ValueDescriptionPair).Description
                    End If
                End If
                ' Runs even while loading. When the selected value is 205, the line and the combo
                ' get a fixed Arial 12 font. Changing the combo's font raises FontChanged, which
                ' restacks the combos below it when not loading. For any other value, only the
                ' line's font/barcode button is enabled.
                If cboParkLabel1.SelectedValue = 205S Then
                    lbls(1).Lines(0).Font = New Font("Arial", 12, FontStyle.Regular)
                    cboParkLabel1.Font = New Font("Arial", 12, FontStyle.Regular)
                Else
                    btnParkFont1.Enabled = True
                End If
            Case "cboParkLabel2"
                If bLoadingFields = False Then
                    If cboParkLabel2.SelectedIndex = -1 Then
                        lbls(1).Lines(1).Value = -1
                        lbls(1).Lines(1).Text = cboParkLabel2.Text
                    Else
                        lbls(1).Lines(1).Value = CInt(cboParkLabel2.SelectedValue)
                        lbls(1).Lines(1).Text = CType(cboParkLabel2.SelectedItem, ValueDescriptionPair).Description
                    End If
                End If
                If cboParkLabel2.SelectedValue = 205S Then
                    lbls(1).Lines(1).Font = New Font("Arial", 12, FontStyle.Regular)
                    cboParkLabel2.Font = New Font("Arial", 12, FontStyle.Regular)
                Else
                    btnParkFont2.Enabled = True
                End If
            Case "cboParkLabel3"
                If bLoadingFields = False Then
                    If cboParkLabel3.SelectedIndex = -1 Then
                        lbls(1).Lines(2).Value = -1
                        lbls(1).Lines(2).Text = cboParkLabel3.Text
                    Else
                        lbls(1).Lines(2).Value = CInt(cboParkLabel3.SelectedValue)
                        lbls(1).Lines(2).Text = CType(cboParkLabel3.SelectedItem, ValueDescriptionPair).Description
                    End If
                End If
                If cboParkLabel3.SelectedValue = 205S Then
                    lbls(1).Lines(2).Font = New Font("Arial", 12, FontStyle.Regular)
                    cboParkLabel3.Font = New Font("Arial", 12, FontStyle.Regular)
                Else
                    btnParkFont3.Enabled = True
                End If
            Case "cboParkLabel4"
                If bLoadingFields = False Then
                    If cboParkLabel4.SelectedIndex = -1 Then
                        lbls(1).Lines(3).Value = -1
                        lbls(1).Lines(3).Text = cboParkLabel4.Text
                    Else
                        lbls(1).Lines(3).Value = CInt(cboParkLabel4.SelectedValue)
                        lbls(1).Lines(3).Text = CType(cboParkLabel4.SelectedItem, ValueDescriptionPair).Description
                    End If
                End If
                If cboParkLabel4.SelectedValue = 205S Then
                    lbls(1).Lines(3).Font = New Font("Arial", 12, FontStyle.Regular)
                    cboParkLabel4.Font = New Font("Arial", 12, FontStyle.Regular)
                Else
                    btnParkFont4.Enabled = True
                End If
            Case "cboParkLabel5"
                If bLoadingFields = False Then
                    If cboParkLabel5.SelectedIndex = -1 Then
                        lbls(1).Lines(4).Value = -1
                        lbls(1).Lines(4).Text = cboParkLabel5.Text
                    Else
                        lbls(1).Lines(4).Value = CInt(cboParkLabel5.SelectedValue)
                        lbls(1).Lines(4).Text = CType(cboParkLabel5.SelectedItem, ValueDescriptionPair).Description
                    End If
                End If
                If cboParkLabel5.SelectedValue = 205S Then
                    lbls(1).Lines(4).Font = New Font("Arial", 12, FontStyle.Regular)
                    cboParkLabel5.Font = New Font("Arial", 12, FontStyle.Regular)
                Else
                    btnParkFont5.Enabled = True
                End If
            Case "cboParkLabel6"
                If bLoadingFields = False Then
                    If cboParkLabel6.SelectedIndex = -1 Then
                        lbls(1).Lines(5).Value = -1
                        lbls(1).Lines(5).Text = cboParkLabel6.Text
                    Else
                        lbls(1).Lines(5).Value = CInt(cboParkLabel6.SelectedValue)
                        lbls(1).Lines(5).Text = CType(cboParkLabel6.SelectedItem, ValueDescriptionPair).Description
                    End If
                End If
                If cboParkLabel6.SelectedValue = 205S Then
                    lbls(1).Lines(5).Font = New Font("Arial", 12, FontStyle.Regular)
                    cboParkLabel6.Font = New Font("Arial", 12, FontStyle.Regular)
                Else
                    btnParkFont6.Enabled = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Lets the user browse for the parking-label image. The chosen path goes into both the text
    ''' box and `lbls(1).ImagePath`.
    ''' </summary>
    Private Sub btnParkImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParkImage.Click
        Dim fd As New OpenFileDialog
        fd.Filter = My.Resources.STATIC_BROWSEFOR_IMAGE_EXT
        Dim dr As DialogResult = fd.ShowDialog(Me)
        If dr = Windows.Forms.DialogResult.OK Then
            ' Setting the text raises txtParkImage_TextChanged, which only acts when the text is
            ' empty, so a browsed path passes through it untouched.
            txtParkImage.Text = fd.FileName
            lbls(1).ImagePath = fd.FileName
            ' The preview is loaded only if the file still exists at this moment.
            If System.IO.File.Exists(txtParkImage.Text) Then
                pbParkLogo.Load(txtParkImage.Text)
                pbParkLogo.Refresh()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Emptying the box is how the image is removed. It clears the label's path and the preview
    ''' together.
    ''' </summary>
    Private Sub txtParkImage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtParkImage.TextChanged
        If txtParkImage.Text = "" Then
            lbls(1).ImagePath = ""
            pbParkLogo.Image = Nothing
            pbParkLogo.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Re-reads the preview when focus leaves the box after typing. A missing file or one that
    ''' fails to load leaves an empty preview. This handler sets only the preview; the label's path
    ''' is set by the browse button or cleared by emptying the box.
    ''' </summary>
    Private Sub txtParkImage_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtParkImage.Validated
        If System.IO.File.Exists(txtParkImage.Text) Then
            Try
                pbParkLogo.Load(txtParkImage.Text)
            Catch ex As Exception
                pbParkLogo.Image = Nothing
            End Try
            pbParkLogo.Refresh()
        Else
            pbParkLogo.Image = Nothing
            pbParkLogo.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Copies the checkbox state directly into the label's barcode alignment flag.
    ''' </summary>
    Private Sub chkParkingBarcodeAlignMid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkParkingBarcodeAlignMid.CheckedChanged
        If chkParkingBarcodeAlignMid.Checked Then
            lbls(1).BarcodeAlignment = True
        Else
            lbls(1).BarcodeAlignment = False
        End If
    End Sub
    ''' <summary>
    ''' Copies the checkbox state directly into the label's vertical-barcode flag.
    ''' </summary>
    Private Sub cbParkingBarVert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbParkingBarVert.CheckedChanged
        If cbParkingBarVert.Checked Then
            lbls(1).BarcodeVertical = True
        Else
            lbls(1).BarcodeVertical = False
        End If
    End Sub
    ''' <summary>
    ''' Each prefix checkbox N sets the Prefix flag of line N-1, matching the combo numbering above.
    ''' </summary>
    Private Sub chkParkPre1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkParkPre1.CheckedChanged
        lbls(1).Lines(0).Prefix = chkParkPre1.Checked
    End Sub
    Private Sub chkParkPre2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkParkPre2.CheckedChanged
        lbls(1).Lines(1).Prefix = chkParkPre2.Checked
    End Sub
    Private Sub chkParkPre3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkParkPre3.CheckedChanged
        lbls(1).Lines(2).Prefix = chkParkPre3.Checked
    End Sub
    Private Sub chkParkPre4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkParkPre4.CheckedChanged
        lbls(1).Lines(3).Prefix = chkParkPre4.Checked
    End Sub
    Private Sub chkParkPre5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkParkPre5.CheckedChanged
        lbls(1).Lines(4).Prefix = chkParkPre5.Checked
    End Sub
    Private Sub chkParkPre6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkParkPre6.CheckedChanged
        lbls(1).Lines(5).Prefix = chkParkPre6.Checked
    End Sub
    ''' <summary>
    ''' Keeps the six combos stacked with no gap after a font change alters a combo's height. Each
    ''' combo's Top is set to the previous combo's Top plus Height, cascading down from the changed
    ''' one. Example: combo 1 at Top 10 grows from Height 21 to 24, so combo 2 moves from 31 to 34,
    ''' and each later combo shifts by the same 3. Setting Top does not raise FontChanged, so each
    ''' handler cascades to the end itself.
    ''' </summary>
    Private Sub cboParkLabel1_FontChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboParkLabel1.FontChanged
        If bLoadingFields = False Then
            cboParkLabel2.Top = (cboParkLabel1.Top + cboParkLabel1.Height)
            cboParkLabel3.Top = (cboParkLabel2.Top + cboParkLabel2.Height)
            cboParkLabel4.Top = (cboParkLabel3.Top + cboParkLabel3.Height)
            cboParkLabel5.Top = (cboParkLabel4.Top + cboParkLabel4.Height)
            cboParkLabel6.Top = (cboParkLabel5.Top + cboParkLabel5.Height)
        End If
    End Sub
    Private Sub cboParkLabel2_FontChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cboParkLabel2.FontChanged
        If bLoadingFields = False Then
            cboParkLabel3.Top = (cboParkLabel2.Top + cboParkLabel2.Height)
            cboParkLabel4.Top = (cboParkLabel3.Top + cboParkLabel3.Height)
            cboParkLabel5.Top = (cboParkLabel4.Top + cboParkLabel4.Height)
            cboParkLabel6.Top = (cboParkLabel5.Top + cboParkLabel5.Height)
        End If
    End Sub
    Private Sub cboParkLabel3_FontChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cboParkLabel3.FontChanged
        If bLoadingFields = False Then
            cboParkLabel4.Top = (cboParkLabel3.Top + cboParkLabel3.Height)
            cboParkLabel5.Top = (cboParkLabel4.Top + cboParkLabel4.Height)
            cboParkLabel6.Top = (cboParkLabel5.Top + cboParkLabel5.Height)
        End If
    End Sub
    Private Sub cboParkLabel4_FontChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cboParkLabel4.FontChanged
        If bLoadingFields = False Then
            cboParkLabel5.Top = (cboParkLabel4.Top + cboParkLabel4.Height)
            cboParkLabel6.Top = (cboParkLabel5.Top + cboParkLabel5.Height)
        End If
    End Sub
    ''' <summary>
    ''' Combo 6 has no handler of its own because there is nothing below it to move.
    ''' </summary>
    Private Sub cboParkLabel5_FontChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cboParkLabel5.FontChanged
        If bLoadingFields = False Then
            cboParkLabel6.Top = (cboParkLabel5.Top + cboParkLabel5.Height)
        End If
    End Sub
    Private Sub btnParkFont1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParkFont1.Click
        If lbls(1).Lines(0).Value = 205 Then
            Dim dlg As New BarcodeDialog(lbls(1).Lines(0).Barcode)
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The barcode is written back only on OK, so Cancel keeps the previous settings.
                lbls(1).Lines(0).Barcode = dlg.Barcode
            End If
            dlg.Dispose()
        Else
            Dim fdlg As New FontDialog
            ' The font dialog starts from the combo's font, which mirrors the line's font.
            fdlg.Font = cboParkLabel1.Font
            If fdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Setting the combo font also restacks the combos below through FontChanged.
                cboParkLabel1.Font = fdlg.Font
                lbls(1).Lines(0).Font = fdlg.Font
            End If
        End If
    End Sub
    Private Sub btnParkFont2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParkFont2.Click
        If lbls(1).Lines(1).Value = 205 Then
            Dim dlg As New BarcodeDialog(lbls(1).Lines(1).Barcode)
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lbls(1).Lines(1).Barcode = dlg.Barcode
            End If
            dlg.Dispose()
        Else
            Dim fdlg As New FontDialog
            fdlg.Font = cboParkLabel2.Font
            If fdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cboParkLabel2.Font = fdlg.Font
                lbls(1).Lines(1).Font = fdlg.Font
            End If
        End If
    End Sub
    Private Sub btnParkFont3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParkFont3.Click
        If lbls(1).Lines(2).Value = 205 Then
            Dim dlg As New BarcodeDialog(lbls(1).Lines(2).Barcode)
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lbls(1).Lines(2).Barcode = dlg.Barcode
            End If
            dlg.Dispose()
        Else
            Dim fdlg As New FontDialog
            fdlg.Font = cboParkLabel3.Font
            If fdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cboParkLabel3.Font = fdlg.Font
                lbls(1).Lines(2).Font = fdlg.Font
            End If
        End If
    End Sub
    Private Sub btnParkFont4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParkFont4.Click
        If lbls(1).Lines(3).Value = 205 Then
            Dim dlg As New BarcodeDialog(lbls(1).Lines(3).Barcode)
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lbls(1).Lines(3).Barcode = dlg.Barcode
            End If
            dlg.Dispose()
        Else
            Dim fdlg As New FontDialog
            fdlg.Font = cboParkLabel4.Font
            If fdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cboParkLabel4.Font = fdlg.Font
                lbls(1).Lines(3).Font = fdlg.Font
            End If
        End If
    End Sub
    Private Sub btnParkFont5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParkFont5.Click
        If lbls(1).Lines(4).Value = 205 Then
            Dim dlg As New BarcodeDialog(lbls(1).Lines(4).Barcode)
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lbls(1).Lines(4).Barcode = dlg.Barcode
            End If
            dlg.Dispose()
        Else
            Dim fdlg As New FontDialog
            fdlg.Font = cboParkLabel5.Font
            If fdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cboParkLabel5.Font = fdlg.Font
                lbls(1).Lines(4).Font = fdlg.Font
            End If
        End If
    End Sub
    Private Sub btnParkFont6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParkFont6.Click
        If lbls(1).Lines(5).Value = 205 Then
            Dim dlg As New BarcodeDialog(lbls(1).Lines(5).Barcode)
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lbls(1).Lines(5).Barcode = dlg.Barcode
            End If
            dlg.Dispose()
        Else
            Dim fdlg As New FontDialog
            fdlg.Font = cboParkLabel6.Font
            If fdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cboParkLabel6.Font = fdlg.Font
                lbls(1).Lines(5).Font = fdlg.Font
            End If
        End If
    End Sub
#End Region ' Park events
    ''' <summary>
    ''' Passes the scanner-action settings collected by the handlers below to BarcodeDAC to be
    ''' saved.
    ''' </summary>
    Private Sub mnuBarSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BarcodeDAC.SaveSettings(barcodeActions)
    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user pick, not when code sets the selection, so
    ''' loading the form does not rewrite the stored port.
    ''' </summary>
    Private Sub cboComPort_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboComPort.SelectionChangeCommitted
        globalsettings.ComPort = CStr(cboComPort.SelectedItem)
    End Sub

    Private Sub cboPortSystem_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPortSystem.SelectionChangeCommitted
        ' Stores the list index rather than an item value, so the order of items in
        ' `cboPortSystem` must match the provider numbering that the setting expects.
        globalsettings.PortautomationProvider = cboPortSystem.SelectedIndex
    End Sub

#Region "barcodes"
#Region "Scanner settings"
    ''' <summary>
    ''' SelectedIndexChanged also fires when code fills the combo, hence the `bLoadingFields` guard.
    ''' Each item must be a ValueDescriptionPair whose value fits in a Short. The five handlers
    ''' below follow the same pattern for the other actions.
    ''' </summary>
    Private Sub ScannerActionSelfIn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboScannerActionCheckInSelf.SelectedIndexChanged
        If bLoadingFields = False Then barcodeActions.SelfCheckIn = CShort(CType(CType(sender, ComboBox).SelectedItem, ValueDescriptionPair).Value)
    End Sub

    Private Sub ScannerActionSelfOut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboScannerActionCheckOutSelf.SelectedIndexChanged
        If bLoadingFields = False Then barcodeActions.SelfCheckOut = CShort(CType(CType(sender, ComboBox).SelectedItem, ValueDescriptionPair).Value)
    End Sub

    Private Sub ScannerActionSelfPre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboScannerActionPreSelf.SelectedIndexChanged
        If bLoadingFields = False Then barcodeActions.SelfPreChecked = CShort(CType(CType(sender, ComboBox).SelectedItem, ValueDescriptionPair).Value)
    End Sub

    Private Sub ScannerActionAdminIn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboScannerActionCheckInAdmin.SelectedIndexChanged
        If bLoadingFields = False Then barcodeActions.AdminCheckIn = CShort(CType(CType(sender, ComboBox).SelectedItem, ValueDescriptionPair).Value)
    End Sub

    Private Sub ScannerActionAdminOut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboScannerActionCheckOutAdmin.SelectedIndexChanged
        If bLoadingFields = False Then barcodeActions.AdminCheckOut = CShort(CType(CType(sender, ComboBox).SelectedItem, ValueDescriptionPair).Value)
    End Sub

    Private Sub ScannerActionAdminPre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboScannerActionPreAdmin.SelectedIndexChanged
        If bLoadingFields = False Then barcodeActions.AdminPreChecked = CShort(CType(CType(sender, ComboBox).SelectedItem, ValueDescriptionPair).Value)
    End Sub


    ''' <summary>
    ''' The chosen sound file goes into both the text box and `My.Settings`. Cancel changes neither.
    ''' </summary>
    Private Sub barcodeSoundOKFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barcodeSoundOKFileButton.Click

        Dim ofd As New OpenFileDialog
        Try
            ofd.Title = My.Resources.STATIC_BROWSEFOR_SOUND
            If ofd.ShowDialog(Me) = DialogResult.OK Then
                txtBarcodeSound.Text = ofd.FileName
                My.Settings.BarcodeSoundOk = ofd.FileName
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, "BarcodeSoundOK", 0, False)
        End Try

    End Sub

    ''' <summary>
    ''' Same as the OK-sound browse button, for the error sound.
    ''' </summary>
    Private Sub barcodeSoundErrorFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barcodeSoundErrorFileButton.Click

        Dim ofd As New OpenFileDialog
        Try
            ofd.Title = My.Resources.STATIC_BROWSEFOR_SOUND
            If ofd.ShowDialog(Me) = DialogResult.OK Then
                txtBarcodeErrorSound.Text = ofd.FileName
                My.Settings.BarcodeSoundError = ofd.FileName
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, "BarcodeSoundError", 0, False)
        End Try

    End Sub
    ''' <summary>
    ''' Plays whatever path is in the text box, including one typed by hand. A missing or unplayable
    ''' file is reported through HandleError instead of being raised.
    ''' </summary>
    Private Sub barcodeSoundOKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barcodeSoundOKButton.Click

        Try
            My.Computer.Audio.Play(txtBarcodeSound.Text)
        Catch ex As Exception
            HandleError(ex.Message, 0, "BarcodeSoundOK", 0, False)
        End Try

    End Sub
    ''' <summary>
    ''' Test-plays the error sound. Failures are handled the same way as for the OK sound.
    ''' </summary>
    Private Sub barcodeSoundErrorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barcodeSoundErrorButton.Click

        Try
            My.Computer.Audio.Play(txtBarcodeErrorSound.Text)
        Catch ex As Exception
            HandleError(ex.Message, 0, "BarcodeSoundError", 0, False)
        End Try

    End Sub
    ''' <summary>
    ''' Resets all barcodes only after a Yes/No confirmation, whose text warns that labels already
    ''' printed will stop working. A failure is logged and also shown to the user.
    ''' </summary>
    Private Sub btnResetBarcodes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetBarcodes.Click

        Try
            If MsgBox("Er du sikker på at du vil nulle ut alle strekkoder?" & Environment.NewLine & _
                      "Ingen etiketter som er skrevet ut vil fungere etter dette!", _
                          MsgBoxStyle.YesNo, "Nullstille strekkoder") = MsgBoxResult.Yes Then
                Barcodes.ResetBarcodes()
            End If
        Catch ex As Exception
            HandleError(ex.Message, 1, "ResetBarcodes()", 1, False)
            MsgBox(ex.Message)
        End Try

    End Sub
#End Region ' Scanner settings
#End Region ' barcodes
#Region "Arrangements"
    ''' <summary>
    ''' Creates an arrangement with a new Guid as its Id, which also serves as its key in
    ''' `ArrangementDAC.Arrangements`. Start and stop are both set to now, and it gets a default
    ''' name.
    ''' </summary>
    Private Sub tsbArrNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArrNew.Click

        Try
            ' Commits any pending edit on the current arrangement before the list changes, so the
            ' edit is not lost.
            ArrangementBindingSource.EndEdit()
            Dim arr As New Arrangement
            arr.Id = Guid.NewGuid.ToString
            arr.Startdate = Now
            arr.Stopdate = Now
            arr.Name = "Nytt arrangement"
            ArrangementDAC.Arrangements.Add(arr.Id, arr)
            ' BindingSource.Add returns the new item's index. After the rebind, that index is used
            ' to move the form onto the new arrangement.
            Dim arrKey As Integer = CType(ArrangementBindingSource.Add(arr), Integer)
            ArrangementBindingSource.ResetBindings(False)
            ArrangementBindingSource.Position = arrKey

            ShowArrCountAndCurrent()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            HandleError(ex.Message, 0, "Setup.NewArrangement()", 0, False)
        End Try

    End Sub
    ''' <summary>
    ''' Saves every arrangement, then rebinds the active list so it reflects the saved data.
    ''' </summary>
    Private Sub tsbArrSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArrSave.Click

        Try
            ArrangementDAC.Save()
            ActiveArrangementBindingSource.DataSource = Arrangement.GetActiveList
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            HandleError(ex.Message, 0, "Setup.SaveArrangement()", 0, False)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the current arrangement after confirmation. The Id is read first because it is
    ''' needed as the dictionary key after the record is gone. The record is then removed from
    ''' storage, then from the dictionary, then from the binding source.
    ''' </summary>
    Private Sub tsbArrDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArrDelete.Click

        Dim answ As MsgBoxResult = MsgBox("Er du sikker på at du vil slette dette arrangementet?", MsgBoxStyle.YesNo, "Slette arrangement")
        If answ = MsgBoxResult.Yes Then
            Try
                Dim k As String = CType(ArrangementBindingSource.Current, Arrangement).Id
                ArrangementDAC.Delete(CType(ArrangementBindingSource.Current, Arrangement))
                ArrangementDAC.Arrangements.Remove(k)
                ArrangementBindingSource.RemoveCurrent()
                ShowArrCountAndCurrent()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                HandleError(ex.Message, 0, "Setup.DeleteArrangement()", 0, False)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Rebinds the active-arrangement list and updates both count labels. The active count shown is
    ''' the active list's count minus one.
    ''' </summary>
    Private Sub ShowArrCountAndCurrent()

        ' Sets `bLoadingArrangements` during the rebind so that CurrentItemChanged does not treat
        ' it as the user choosing an arrangement. The previous value is restored rather than reset
        ' to False, so a caller that already set the flag keeps it. Finally ensures the flag is
        ' restored even if the rebind throws.
        Dim wasLoading As Boolean = bLoadingArrangements
        bLoadingArrangements = True
        Try
            ActiveArrangementBindingSource.DataSource = Arrangement.GetActiveList
        Finally
            bLoadingArrangements = wasLoading
        End Try
        lblNumActiveArr.Text = PMSG(My.Resources.LABEL_ARRANGEMENT_ACTIVE_COUNT, Arrangement.GetActiveList.Count - 1)
        lblNumRegisteredArr.Text = PMSG(My.Resources.LABEL_ARRANGEMENT_COUNT, Arrangement.GetList.Count)

    End Sub
    ''' <summary>
    ''' Makes the newly selected item the only active arrangement. IsActive is cleared on every item
    ''' in the list, set on the current one, and its Id is stored in `My.Settings`. Does nothing
    ''' during rebinds, and skips items without an Id.
    ''' </summary>
    Private Sub ActiveArrangementBindingSource_CurrentItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActiveArrangementBindingSource.CurrentItemChanged
        If bLoadingArrangements = False Then
            For Each arr As Arrangement In ActiveArrangementBindingSource
                arr.IsActive = False
            Next
            If CType(ActiveArrangementBindingSource.Current, Arrangement).Id Is Nothing = False Then
                CType(ActiveArrangementBindingSource.Current, Arrangement).IsActive = True
                My.Settings.ActiveArrangement = CType(ActiveArrangementBindingSource.Current, Arrangement).Id
            End If
        End If
    End Sub
    ''' <summary>
    ''' Commits the changed start date into the bound arrangement, then recomputes the active list
    ''' and counts from the updated value. The other three date/time pickers do the same.
    ''' </summary>
    Private Sub dtStartDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtStartDate.ValueChanged
        ArrangementBindingSource.EndEdit()
        ShowArrCountAndCurrent()
    End Sub
    Private Sub dtStartTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtStartTime.ValueChanged
        ArrangementBindingSource.EndEdit()
        ShowArrCountAndCurrent()
    End Sub
    Private Sub dtStopDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtStopDate.ValueChanged
        ArrangementBindingSource.EndEdit()
        ShowArrCountAndCurrent()
    End Sub
    Private Sub dtStopTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtStopTime.ValueChanged
        ArrangementBindingSource.EndEdit()
        ShowArrCountAndCurrent()
    End Sub
#End Region ' Arrangements
#Region "Other Activities"
    ''' <summary>
    ''' Opens the proxy form modally and disposes it once it closes.
    ''' </summary>
    Private Sub btnProxy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProxy.Click
        Dim prf As New frmProxy
        prf.ShowDialog()
        prf.Dispose()
    End Sub
    ''' <summary>
    ''' Order a SMS.
    ''' </summary>
    Private Sub btnOrderSMS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOrderSMS.Click
        ' Uses the default form instance, shown modally, then refreshes the alerts bindings so any
        ' changes made in the order form appear.
        My.Forms.frmSMSOrder.ShowDialog(Me)
        AlertsBindingSource.ResetBindings(False)
        AlertsBindingSource.EndEdit()
    End Sub
    ''' <summary>
    ''' Locks or unlocks the SMS settings fields.
    ''' </summary>
    Private Sub btnLockUnLockSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLockUnLockSMS.Click
        ' The state of `txtCID` decides the direction of the toggle, and all six SMS fields are
        ' then set to the opposite state together.
        If txtCID.Enabled Then
            txtCID.Enabled = False
            txtSMSPW.Enabled = False
            txtSMSSender.Enabled = False
            rtbSMSMessage.Enabled = False
            chkSendSMS.Enabled = False
            chkSendSMSOnCheckIn.Enabled = False
        Else
            txtCID.Enabled = True
            txtSMSPW.Enabled = True
            txtSMSSender.Enabled = True
            rtbSMSMessage.Enabled = True
            chkSendSMS.Enabled = True
            chkSendSMSOnCheckIn.Enabled = True
        End If
    End Sub
#End Region
End Class
