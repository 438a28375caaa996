Partial Class subfrmSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'labelPageSetupDialog
        '
        Me.labelPageSetupDialog.Document = Me.labelPrintDocument
        '
        'labelPrintPreviewDialog
        '
        Me.labelPrintPreviewDialog.Document = Me.labelPrintDocument
        Me.labelPrintPreviewDialog.Name = "labelPrintPreviewDialog"
        Me.labelPrintPreviewDialog.Visible = False
        '
        'autoFillInfoCheckBox
        '
        Me.autoFillInfoCheckBox.Name = "autoFillInfoCheckBox"
        '
        'arrangementTabPage
        '
        Me.arrangementTabPage.Controls.Add(Me.grpArrAvailable)
        Me.arrangementTabPage.Controls.Add(Me.grpArrDateTime)
        Me.arrangementTabPage.Controls.Add(Me.grpArrSettings)
        Me.arrangementTabPage.Controls.Add(Me.grpArrInfo)
        Me.arrangementTabPage.Location = New System.Drawing.Point(4, 22)
        Me.arrangementTabPage.Name = "arrangementTabPage"
        Me.arrangementTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.arrangementTabPage.Size = New System.Drawing.Size(992, 590)
        Me.arrangementTabPage.TabIndex = 9
        Me.arrangementTabPage.Text = "Arrangementer"
        Me.arrangementTabPage.UseVisualStyleBackColor = True
        '
        'grpArrSettings
        '
        Me.grpArrSettings.Controls.Add(Me.chkShowArrInlist)
        Me.grpArrSettings.Controls.Add(Me.chkAutoDeleteArr)
        Me.grpArrSettings.Location = New System.Drawing.Point(316, 276)
        Me.grpArrSettings.Name = "grpArrSettings"
        Me.grpArrSettings.Size = New System.Drawing.Size(420, 75)
        Me.grpArrSettings.TabIndex = 2
        Me.grpArrSettings.TabStop = False
        Me.grpArrSettings.Text = "Innstillinger"
        '
        'chkShowArrInlist
        '
        Me.chkShowArrInlist.AutoSize = True
        Me.chkShowArrInlist.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DisplayArrangement", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkShowArrInlist.Location = New System.Drawing.Point(10, 20)
        Me.chkShowArrInlist.Name = "chkShowArrInlist"
        Me.chkShowArrInlist.Size = New System.Drawing.Size(172, 17)
        Me.chkShowArrInlist.TabIndex = 0
        Me.chkShowArrInlist.Text = "Vis arrangement i listen"
        Me.chkShowArrInlist.UseVisualStyleBackColor = True
        '
        'chkAutoDeleteArr
        '
        Me.chkAutoDeleteArr.AutoSize = True
        Me.chkAutoDeleteArr.Location = New System.Drawing.Point(10, 44)
        Me.chkAutoDeleteArr.Name = "chkAutoDeleteArr"
        Me.chkAutoDeleteArr.Size = New System.Drawing.Size(259, 17)
        Me.chkAutoDeleteArr.TabIndex = 1
        Me.chkAutoDeleteArr.Text = "Slett utløpte arrangementer automatisk"
        Me.chkAutoDeleteArr.UseVisualStyleBackColor = True
        '
        'grpArrDateTime
        '
        Me.grpArrDateTime.Controls.Add(Me.lblArrName)
        Me.grpArrDateTime.Controls.Add(Me.txtName)
        Me.grpArrDateTime.Controls.Add(Me.lblArrStartDate)
        Me.grpArrDateTime.Controls.Add(Me.dtStartDate)
        Me.grpArrDateTime.Controls.Add(Me.lblArrStartTime)
        Me.grpArrDateTime.Controls.Add(Me.dtStartTime)
        Me.grpArrDateTime.Controls.Add(Me.lblArrStopDate)
        Me.grpArrDateTime.Controls.Add(Me.dtStopDate)
        Me.grpArrDateTime.Controls.Add(Me.lblArrStopTime)
        Me.grpArrDateTime.Controls.Add(Me.dtStopTime)
        Me.grpArrDateTime.Controls.Add(Me.lblActiveArr)
        Me.grpArrDateTime.Controls.Add(Me.cboActiveArr)
        Me.grpArrDateTime.Controls.Add(Me.lblNumActiveArr)
        Me.grpArrDateTime.Controls.Add(Me.lblNumRegisteredArr)
        Me.grpArrDateTime.Location = New System.Drawing.Point(316, 8)
        Me.grpArrDateTime.Name = "grpArrDateTime"
        Me.grpArrDateTime.Size = New System.Drawing.Size(420, 260)
        Me.grpArrDateTime.TabIndex = 1
        Me.grpArrDateTime.TabStop = False
        Me.grpArrDateTime.Text = "Arrangement"
        '
        'cboActiveArr
        '
        Me.cboActiveArr.DataSource = Me.ActiveArrangementBindingSource
        Me.cboActiveArr.DisplayMember = "Name"
        Me.cboActiveArr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboActiveArr.FormattingEnabled = True
        Me.cboActiveArr.Location = New System.Drawing.Point(140, 166)
        Me.cboActiveArr.Name = "cboActiveArr"
        Me.cboActiveArr.Size = New System.Drawing.Size(260, 21)
        Me.cboActiveArr.TabIndex = 11
        '
        'ActiveArrangementBindingSource
        '
        Me.ActiveArrangementBindingSource.DataSource = GetType(Guestbook.Types.Arrangement)
        '
        'dtStopTime
        '
        Me.dtStopTime.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.ArrangementBindingSource, "Stopdate", True))
        Me.dtStopTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtStopTime.Location = New System.Drawing.Point(140, 134)
        Me.dtStopTime.Name = "dtStopTime"
        Me.dtStopTime.ShowUpDown = True
        Me.dtStopTime.Size = New System.Drawing.Size(120, 20)
        Me.dtStopTime.TabIndex = 9
        '
        'ArrangementBindingSource
        '
        Me.ArrangementBindingSource.DataSource = GetType(Guestbook.Types.Arrangement)
        '
        'dtStopDate
        '
        Me.dtStopDate.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.ArrangementBindingSource, "Stopdate", True))
        Me.dtStopDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtStopDate.Location = New System.Drawing.Point(140, 106)
        Me.dtStopDate.Name = "dtStopDate"
        Me.dtStopDate.Size = New System.Drawing.Size(120, 20)
        Me.dtStopDate.TabIndex = 7
        '
        'dtStartTime
        '
        Me.dtStartTime.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.ArrangementBindingSource, "Startdate", True))
        Me.dtStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtStartTime.Location = New System.Drawing.Point(140, 78)
        Me.dtStartTime.Name = "dtStartTime"
        Me.dtStartTime.ShowUpDown = True
        Me.dtStartTime.Size = New System.Drawing.Size(120, 20)
        Me.dtStartTime.TabIndex = 5
        '
        'dtStartDate
        '
        Me.dtStartDate.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.ArrangementBindingSource, "Startdate", True))
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtStartDate.Location = New System.Drawing.Point(140, 50)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(120, 20)
        Me.dtStartDate.TabIndex = 3
        '
        'txtName
        '
        Me.txtName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ArrangementBindingSource, "Name", True))
        Me.txtName.Location = New System.Drawing.Point(140, 22)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(260, 20)
        Me.txtName.TabIndex = 1
        '
        'lblNumRegisteredArr
        '
        Me.lblNumRegisteredArr.AutoSize = True
        Me.lblNumRegisteredArr.Location = New System.Drawing.Point(10, 222)
        Me.lblNumRegisteredArr.Name = "lblNumRegisteredArr"
        Me.lblNumRegisteredArr.Size = New System.Drawing.Size(6, 13)
        Me.lblNumRegisteredArr.TabIndex = 13
        Me.lblNumRegisteredArr.Text = ""
        '
        'lblNumActiveArr
        '
        Me.lblNumActiveArr.AutoSize = True
        Me.lblNumActiveArr.Location = New System.Drawing.Point(10, 200)
        Me.lblNumActiveArr.Name = "lblNumActiveArr"
        Me.lblNumActiveArr.Size = New System.Drawing.Size(6, 13)
        Me.lblNumActiveArr.TabIndex = 12
        Me.lblNumActiveArr.Text = ""
        '
        'lblActiveArr
        '
        Me.lblActiveArr.AutoSize = True
        Me.lblActiveArr.Location = New System.Drawing.Point(10, 169)
        Me.lblActiveArr.Name = "lblActiveArr"
        Me.lblActiveArr.Size = New System.Drawing.Size(123, 13)
        Me.lblActiveArr.TabIndex = 10
        Me.lblActiveArr.Text = "Aktivt arrangement:"
        '
        'lblArrStopTime
        '
        Me.lblArrStopTime.AutoSize = True
        Me.lblArrStopTime.Location = New System.Drawing.Point(10, 137)
        Me.lblArrStopTime.Name = "lblArrStopTime"
        Me.lblArrStopTime.Size = New System.Drawing.Size(55, 13)
        Me.lblArrStopTime.TabIndex = 8
        Me.lblArrStopTime.Text = "Sluttid:"
        '
        'lblArrStopDate
        '
        Me.lblArrStopDate.AutoSize = True
        Me.lblArrStopDate.Location = New System.Drawing.Point(10, 109)
        Me.lblArrStopDate.Name = "lblArrStopDate"
        Me.lblArrStopDate.Size = New System.Drawing.Size(68, 13)
        Me.lblArrStopDate.TabIndex = 6
        Me.lblArrStopDate.Text = "Sluttdato:"
        '
        'lblArrStartTime
        '
        Me.lblArrStartTime.AutoSize = True
        Me.lblArrStartTime.Location = New System.Drawing.Point(10, 81)
        Me.lblArrStartTime.Name = "lblArrStartTime"
        Me.lblArrStartTime.Size = New System.Drawing.Size(61, 13)
        Me.lblArrStartTime.TabIndex = 4
        Me.lblArrStartTime.Text = "Starttid:"
        '
        'lblArrStartDate
        '
        Me.lblArrStartDate.AutoSize = True
        Me.lblArrStartDate.Location = New System.Drawing.Point(10, 53)
        Me.lblArrStartDate.Name = "lblArrStartDate"
        Me.lblArrStartDate.Size = New System.Drawing.Size(68, 13)
        Me.lblArrStartDate.TabIndex = 2
        Me.lblArrStartDate.Text = "Startdato:"
        '
        'lblArrName
        '
        Me.lblArrName.AutoSize = True
        Me.lblArrName.Location = New System.Drawing.Point(10, 25)
        Me.lblArrName.Name = "lblArrName"
        Me.lblArrName.Size = New System.Drawing.Size(37, 13)
        Me.lblArrName.TabIndex = 0
        Me.lblArrName.Text = "Navn:"
        '
        'grpArrAvailable
        '
        Me.grpArrAvailable.Controls.Add(Me.tsArrangements)
        Me.grpArrAvailable.Controls.Add(Me.ArrangementsDataGridView)
        Me.grpArrAvailable.Location = New System.Drawing.Point(8, 8)
        Me.grpArrAvailable.Name = "grpArrAvailable"
        Me.grpArrAvailable.Size = New System.Drawing.Size(300, 400)
        Me.grpArrAvailable.TabIndex = 0
        Me.grpArrAvailable.TabStop = False
        Me.grpArrAvailable.Text = "Arrangementer"
        '
        'tsArrangements
        '
        Me.tsArrangements.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbArrNew, Me.tsbArrSave, Me.tsbArrDelete})
        Me.tsArrangements.Location = New System.Drawing.Point(3, 16)
        Me.tsArrangements.Name = "tsArrangements"
        Me.tsArrangements.Size = New System.Drawing.Size(294, 25)
        Me.tsArrangements.TabIndex = 0
        Me.tsArrangements.Text = "tsArrangements"
        '
        'tsbArrNew
        '
        Me.tsbArrNew.Name = "tsbArrNew"
        Me.tsbArrNew.Text = "Nytt"
        '
        'tsbArrSave
        '
        Me.tsbArrSave.Name = "tsbArrSave"
        Me.tsbArrSave.Text = "Lagre"
        '
        'tsbArrDelete
        '
        Me.tsbArrDelete.Name = "tsbArrDelete"
        Me.tsbArrDelete.Text = "Slett"
        '
        'ArrangementsDataGridView
        '
        Me.ArrangementsDataGridView.AllowUserToAddRows = False
        Me.ArrangementsDataGridView.AllowUserToDeleteRows = False
        Me.ArrangementsDataGridView.AutoGenerateColumns = False
        Me.ArrangementsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ArrangementsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NameDataGridViewTextBoxColumn1, Me.IdDataGridViewTextBoxColumn1})
        Me.ArrangementsDataGridView.DataSource = Me.ArrangementBindingSource
        Me.ArrangementsDataGridView.Location = New System.Drawing.Point(6, 45)
        Me.ArrangementsDataGridView.Name = "ArrangementsDataGridView"
        Me.ArrangementsDataGridView.Size = New System.Drawing.Size(288, 345)
        Me.ArrangementsDataGridView.TabIndex = 1
        '
        'NameDataGridViewTextBoxColumn1
        '
        Me.NameDataGridViewTextBoxColumn1.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn1.HeaderText = "Navn"
        Me.NameDataGridViewTextBoxColumn1.Name = "NameDataGridViewTextBoxColumn1"
        Me.NameDataGridViewTextBoxColumn1.Width = 242
        '
        'IdDataGridViewTextBoxColumn1
        '
        Me.IdDataGridViewTextBoxColumn1.DataPropertyName = "Id"
        Me.IdDataGridViewTextBoxColumn1.HeaderText = "Id"
        Me.IdDataGridViewTextBoxColumn1.Name = "IdDataGridViewTextBoxColumn1"
        Me.IdDataGridViewTextBoxColumn1.Visible = False
        '
        'grpArrInfo
        '
        Me.grpArrInfo.BackColor = System.Drawing.SystemColors.Info
        Me.grpArrInfo.Controls.Add(Me.lblArrMessage)
        Me.grpArrInfo.Location = New System.Drawing.Point(8, 416)
        Me.grpArrInfo.Name = "grpArrInfo"
        Me.grpArrInfo.Size = New System.Drawing.Size(728, 60)
        Me.grpArrInfo.TabIndex = 3
        Me.grpArrInfo.TabStop = False
        Me.grpArrInfo.Text = "Lisens"
        '
        'lblArrMessage
        '
        Me.lblArrMessage.Location = New System.Drawing.Point(8, 18)
        Me.lblArrMessage.Name = "lblArrMessage"
        Me.lblArrMessage.Size = New System.Drawing.Size(712, 34)
        Me.lblArrMessage.TabIndex = 0
        Me.lblArrMessage.Text = ""
        '
        'barcodeTabPage
        '
        Me.barcodeTabPage.Controls.Add(Me.barcodeGroupBox)
        Me.barcodeTabPage.Controls.Add(Me.barcodeHelpGroupBox)
        Me.barcodeTabPage.Location = New System.Drawing.Point(4, 22)
        Me.barcodeTabPage.Name = "barcodeTabPage"
        Me.barcodeTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.barcodeTabPage.Size = New System.Drawing.Size(992, 590)
        Me.barcodeTabPage.TabIndex = 7
        Me.barcodeTabPage.Text = "Strekkode"
        Me.barcodeTabPage.UseVisualStyleBackColor = True
        '
        'barcodeGroupBox
        '
        Me.barcodeGroupBox.Controls.Add(Me.grpBarcodeSelfService)
        Me.barcodeGroupBox.Controls.Add(Me.grpBarcodeAdmin)
        Me.barcodeGroupBox.Controls.Add(Me.grpBarcodeSound)
        Me.barcodeGroupBox.Controls.Add(Me.grpPortAutomation)
        Me.barcodeGroupBox.Controls.Add(Me.btnResetBarcodes)
        Me.barcodeGroupBox.Location = New System.Drawing.Point(8, 8)
        Me.barcodeGroupBox.Name = "barcodeGroupBox"
        Me.barcodeGroupBox.Size = New System.Drawing.Size(620, 455)
        Me.barcodeGroupBox.TabIndex = 0
        Me.barcodeGroupBox.TabStop = False
        Me.barcodeGroupBox.Text = "Strekkode"
        '
        'btnResetBarcodes
        '
        Me.btnResetBarcodes.Location = New System.Drawing.Point(10, 415)
        Me.btnResetBarcodes.Name = "btnResetBarcodes"
        Me.btnResetBarcodes.Size = New System.Drawing.Size(180, 25)
        Me.btnResetBarcodes.TabIndex = 4
        Me.btnResetBarcodes.Text = "Nullstill strekkoder..."
        Me.btnResetBarcodes.UseVisualStyleBackColor = True
        '
        'grpPortAutomation
        '
        Me.grpPortAutomation.Controls.Add(Me.Label12)
        Me.grpPortAutomation.Controls.Add(Me.cboPortSystem)
        Me.grpPortAutomation.Controls.Add(Me.Label21)
        Me.grpPortAutomation.Controls.Add(Me.cboComPort)
        Me.grpPortAutomation.Controls.Add(Me.btnTest)
        Me.grpPortAutomation.Controls.Add(Me.lblTestString)
        Me.grpPortAutomation.Controls.Add(Me.PortOpenOnCheckInCheckBox)
        Me.grpPortAutomation.Controls.Add(Me.PortOpenOnCheckOutCheckBox)
        Me.grpPortAutomation.Location = New System.Drawing.Point(10, 265)
        Me.grpPortAutomation.Name = "grpPortAutomation"
        Me.grpPortAutomation.Size = New System.Drawing.Size(600, 140)
        Me.grpPortAutomation.TabIndex = 3
        Me.grpPortAutomation.TabStop = False
        Me.grpPortAutomation.Text = "Portautomasjon"
        '
        'PortOpenOnCheckOutCheckBox
        '
        Me.PortOpenOnCheckOutCheckBox.AutoSize = True
        Me.PortOpenOnCheckOutCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "PortOpenOnCheckOut", True))
        Me.PortOpenOnCheckOutCheckBox.Location = New System.Drawing.Point(10, 106)
        Me.PortOpenOnCheckOutCheckBox.Name = "PortOpenOnCheckOutCheckBox"
        Me.PortOpenOnCheckOutCheckBox.Size = New System.Drawing.Size(185, 17)
        Me.PortOpenOnCheckOutCheckBox.TabIndex = 7
        Me.PortOpenOnCheckOutCheckBox.Text = "Åpne porten ved utsjekking"
        Me.PortOpenOnCheckOutCheckBox.UseVisualStyleBackColor = True
        '
        'SettingsBindingSource
        '
        Me.SettingsBindingSource.DataSource = GetType(Guestbook.Types.Settings)
        '
        'PortOpenOnCheckInCheckBox
        '
        Me.PortOpenOnCheckInCheckBox.AutoSize = True
        Me.PortOpenOnCheckInCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "PortOpenOnCheckIn", True))
        Me.PortOpenOnCheckInCheckBox.Location = New System.Drawing.Point(10, 82)
        Me.PortOpenOnCheckInCheckBox.Name = "PortOpenOnCheckInCheckBox"
        Me.PortOpenOnCheckInCheckBox.Size = New System.Drawing.Size(191, 17)
        Me.PortOpenOnCheckInCheckBox.TabIndex = 6
        Me.PortOpenOnCheckInCheckBox.Text = "Åpne porten ved innsjekking"
        Me.PortOpenOnCheckInCheckBox.UseVisualStyleBackColor = True
        '
        'lblTestString
        '
        Me.lblTestString.AutoSize = True
        Me.lblTestString.Location = New System.Drawing.Point(390, 54)
        Me.lblTestString.Name = "lblTestString"
        Me.lblTestString.Size = New System.Drawing.Size(6, 13)
        Me.lblTestString.TabIndex = 5
        Me.lblTestString.Text = ""
        '
        'btnTest
        '
        Me.btnTest.Location = New System.Drawing.Point(310, 49)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(70, 23)
        Me.btnTest.TabIndex = 4
        Me.btnTest.Text = "Test"
        Me.btnTest.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 54)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 13)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "COM-port:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Portsystem:"
        '
        'cboComPort
        '
        Me.cboComPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboComPort.FormattingEnabled = True
        Me.cboComPort.Location = New System.Drawing.Point(100, 50)
        Me.cboComPort.Name = "cboComPort"
        Me.cboComPort.Size = New System.Drawing.Size(200, 21)
        Me.cboComPort.TabIndex = 3
        '
        'cboPortSystem
        '
        Me.cboPortSystem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPortSystem.FormattingEnabled = True
        Me.cboPortSystem.Items.AddRange(New Object() {"Relé på COM-port"})
        Me.cboPortSystem.Location = New System.Drawing.Point(100, 22)
        Me.cboPortSystem.Name = "cboPortSystem"
        Me.cboPortSystem.Size = New System.Drawing.Size(200, 21)
        Me.cboPortSystem.TabIndex = 1
        '
        'grpBarcodeSound
        '
        Me.grpBarcodeSound.Controls.Add(Me.optNoSound)
        Me.grpBarcodeSound.Controls.Add(Me.optBeep)
        Me.grpBarcodeSound.Controls.Add(Me.optSoundFromFile)
        Me.grpBarcodeSound.Controls.Add(Me.barcodeOKLabel)
        Me.grpBarcodeSound.Controls.Add(Me.txtBarcodeSound)
        Me.grpBarcodeSound.Controls.Add(Me.barcodeSoundOKFileButton)
        Me.grpBarcodeSound.Controls.Add(Me.barcodeSoundOKButton)
        Me.grpBarcodeSound.Controls.Add(Me.barcodeErrorLabel)
        Me.grpBarcodeSound.Controls.Add(Me.txtBarcodeErrorSound)
        Me.grpBarcodeSound.Controls.Add(Me.barcodeSoundErrorFileButton)
        Me.grpBarcodeSound.Controls.Add(Me.barcodeSoundErrorButton)
        Me.grpBarcodeSound.Location = New System.Drawing.Point(10, 140)
        Me.grpBarcodeSound.Name = "grpBarcodeSound"
        Me.grpBarcodeSound.Size = New System.Drawing.Size(600, 115)
        Me.grpBarcodeSound.TabIndex = 2
        Me.grpBarcodeSound.TabStop = False
        Me.grpBarcodeSound.Text = "Lyd ved skanning"
        '
        'barcodeSoundErrorButton
        '
        Me.barcodeSoundErrorButton.Location = New System.Drawing.Point(480, 79)
        Me.barcodeSoundErrorButton.Name = "barcodeSoundErrorButton"
        Me.barcodeSoundErrorButton.Size = New System.Drawing.Size(60, 23)
        Me.barcodeSoundErrorButton.TabIndex = 10
        Me.barcodeSoundErrorButton.Text = "Test"
        Me.barcodeSoundErrorButton.UseVisualStyleBackColor = True
        '
        'barcodeSoundOKButton
        '
        Me.barcodeSoundOKButton.Location = New System.Drawing.Point(480, 49)
        Me.barcodeSoundOKButton.Name = "barcodeSoundOKButton"
        Me.barcodeSoundOKButton.Size = New System.Drawing.Size(60, 23)
        Me.barcodeSoundOKButton.TabIndex = 6
        Me.barcodeSoundOKButton.Text = "Test"
        Me.barcodeSoundOKButton.UseVisualStyleBackColor = True
        '
        'barcodeSoundErrorFileButton
        '
        Me.barcodeSoundErrorFileButton.Location = New System.Drawing.Point(445, 79)
        Me.barcodeSoundErrorFileButton.Name = "barcodeSoundErrorFileButton"
        Me.barcodeSoundErrorFileButton.Size = New System.Drawing.Size(30, 23)
        Me.barcodeSoundErrorFileButton.TabIndex = 9
        Me.barcodeSoundErrorFileButton.Text = "..."
        Me.barcodeSoundErrorFileButton.UseVisualStyleBackColor = True
        '
        'barcodeSoundOKFileButton
        '
        Me.barcodeSoundOKFileButton.Location = New System.Drawing.Point(445, 49)
        Me.barcodeSoundOKFileButton.Name = "barcodeSoundOKFileButton"
        Me.barcodeSoundOKFileButton.Size = New System.Drawing.Size(30, 23)
        Me.barcodeSoundOKFileButton.TabIndex = 5
        Me.barcodeSoundOKFileButton.Text = "..."
        Me.barcodeSoundOKFileButton.UseVisualStyleBackColor = True
        '
        'txtBarcodeErrorSound
        '
        Me.txtBarcodeErrorSound.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BarcodeSoundError", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtBarcodeErrorSound.Location = New System.Drawing.Point(90, 80)
        Me.txtBarcodeErrorSound.Name = "txtBarcodeErrorSound"
        Me.txtBarcodeErrorSound.Size = New System.Drawing.Size(350, 20)
        Me.txtBarcodeErrorSound.TabIndex = 8
        '
        'txtBarcodeSound
        '
        Me.txtBarcodeSound.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BarcodeSoundOk", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtBarcodeSound.Location = New System.Drawing.Point(90, 50)
        Me.txtBarcodeSound.Name = "txtBarcodeSound"
        Me.txtBarcodeSound.Size = New System.Drawing.Size(350, 20)
        Me.txtBarcodeSound.TabIndex = 4
        '
        'barcodeErrorLabel
        '
        Me.barcodeErrorLabel.AutoSize = True
        Me.barcodeErrorLabel.Location = New System.Drawing.Point(10, 83)
        Me.barcodeErrorLabel.Name = "barcodeErrorLabel"
        Me.barcodeErrorLabel.Size = New System.Drawing.Size(37, 13)
        Me.barcodeErrorLabel.TabIndex = 7
        Me.barcodeErrorLabel.Text = "Feil:"
        '
        'barcodeOKLabel
        '
        Me.barcodeOKLabel.AutoSize = True
        Me.barcodeOKLabel.Location = New System.Drawing.Point(10, 53)
        Me.barcodeOKLabel.Name = "barcodeOKLabel"
        Me.barcodeOKLabel.Size = New System.Drawing.Size(61, 13)
        Me.barcodeOKLabel.TabIndex = 3
        Me.barcodeOKLabel.Text = "Godkjent:"
        '
        'optSoundFromFile
        '
        Me.optSoundFromFile.AutoSize = True
        Me.optSoundFromFile.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "BarcodeUserSound", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.optSoundFromFile.Location = New System.Drawing.Point(250, 20)
        Me.optSoundFromFile.Name = "optSoundFromFile"
        Me.optSoundFromFile.Size = New System.Drawing.Size(92, 17)
        Me.optSoundFromFile.TabIndex = 2
        Me.optSoundFromFile.Text = "Lyd fra fil"
        Me.optSoundFromFile.UseVisualStyleBackColor = True
        '
        'optBeep
        '
        Me.optBeep.AutoSize = True
        Me.optBeep.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "BarcodeSystemSound", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.optBeep.Location = New System.Drawing.Point(130, 20)
        Me.optBeep.Name = "optBeep"
        Me.optBeep.Size = New System.Drawing.Size(79, 17)
        Me.optBeep.TabIndex = 1
        Me.optBeep.Text = "Systemlyd"
        Me.optBeep.UseVisualStyleBackColor = True
        '
        'optNoSound
        '
        Me.optNoSound.AutoSize = True
        Me.optNoSound.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "BarCodeNoSound", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.optNoSound.Location = New System.Drawing.Point(10, 20)
        Me.optNoSound.Name = "optNoSound"
        Me.optNoSound.Size = New System.Drawing.Size(79, 17)
        Me.optNoSound.TabIndex = 0
        Me.optNoSound.Text = "Ingen lyd"
        Me.optNoSound.UseVisualStyleBackColor = True
        '
        'grpBarcodeAdmin
        '
        Me.grpBarcodeAdmin.Controls.Add(Me.barcodeAdminCheckinLabel)
        Me.grpBarcodeAdmin.Controls.Add(Me.cboScannerActionCheckInAdmin)
        Me.grpBarcodeAdmin.Controls.Add(Me.barcodeAdminCheckoutLabel)
        Me.grpBarcodeAdmin.Controls.Add(Me.cboScannerActionCheckOutAdmin)
        Me.grpBarcodeAdmin.Controls.Add(Me.barcodeAdminPreLabel)
        Me.grpBarcodeAdmin.Controls.Add(Me.cboScannerActionPreAdmin)
        Me.grpBarcodeAdmin.Location = New System.Drawing.Point(315, 20)
        Me.grpBarcodeAdmin.Name = "grpBarcodeAdmin"
        Me.grpBarcodeAdmin.Size = New System.Drawing.Size(295, 112)
        Me.grpBarcodeAdmin.TabIndex = 1
        Me.grpBarcodeAdmin.TabStop = False
        Me.grpBarcodeAdmin.Text = "Skanning i resepsjonen"
        '
        'cboScannerActionPreAdmin
        '
        Me.cboScannerActionPreAdmin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScannerActionPreAdmin.FormattingEnabled = True
        Me.cboScannerActionPreAdmin.Location = New System.Drawing.Point(142, 78)
        Me.cboScannerActionPreAdmin.Name = "cboScannerActionPreAdmin"
        Me.cboScannerActionPreAdmin.Size = New System.Drawing.Size(145, 21)
        Me.cboScannerActionPreAdmin.TabIndex = 5
        '
        'cboScannerActionCheckOutAdmin
        '
        Me.cboScannerActionCheckOutAdmin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScannerActionCheckOutAdmin.FormattingEnabled = True
        Me.cboScannerActionCheckOutAdmin.Location = New System.Drawing.Point(142, 50)
        Me.cboScannerActionCheckOutAdmin.Name = "cboScannerActionCheckOutAdmin"
        Me.cboScannerActionCheckOutAdmin.Size = New System.Drawing.Size(145, 21)
        Me.cboScannerActionCheckOutAdmin.TabIndex = 3
        '
        'cboScannerActionCheckInAdmin
        '
        Me.cboScannerActionCheckInAdmin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScannerActionCheckInAdmin.FormattingEnabled = True
        Me.cboScannerActionCheckInAdmin.Location = New System.Drawing.Point(142, 22)
        Me.cboScannerActionCheckInAdmin.Name = "cboScannerActionCheckInAdmin"
        Me.cboScannerActionCheckInAdmin.Size = New System.Drawing.Size(145, 21)
        Me.cboScannerActionCheckInAdmin.TabIndex = 1
        '
        'barcodeAdminPreLabel
        '
        Me.barcodeAdminPreLabel.AutoSize = True
        Me.barcodeAdminPreLabel.Location = New System.Drawing.Point(10, 82)
        Me.barcodeAdminPreLabel.Name = "barcodeAdminPreLabel"
        Me.barcodeAdminPreLabel.Size = New System.Drawing.Size(123, 13)
        Me.barcodeAdminPreLabel.TabIndex = 4
        Me.barcodeAdminPreLabel.Text = "Forhåndsregistrert:"
        '
        'barcodeAdminCheckoutLabel
        '
        Me.barcodeAdminCheckoutLabel.AutoSize = True
        Me.barcodeAdminCheckoutLabel.Location = New System.Drawing.Point(10, 54)
        Me.barcodeAdminCheckoutLabel.Name = "barcodeAdminCheckoutLabel"
        Me.barcodeAdminCheckoutLabel.Size = New System.Drawing.Size(68, 13)
        Me.barcodeAdminCheckoutLabel.TabIndex = 2
        Me.barcodeAdminCheckoutLabel.Text = "Utsjekket:"
        '
        'barcodeAdminCheckinLabel
        '
        Me.barcodeAdminCheckinLabel.AutoSize = True
        Me.barcodeAdminCheckinLabel.Location = New System.Drawing.Point(10, 26)
        Me.barcodeAdminCheckinLabel.Name = "barcodeAdminCheckinLabel"
        Me.barcodeAdminCheckinLabel.Size = New System.Drawing.Size(74, 13)
        Me.barcodeAdminCheckinLabel.TabIndex = 0
        Me.barcodeAdminCheckinLabel.Text = "Innsjekket:"
        '
        'grpBarcodeSelfService
        '
        Me.grpBarcodeSelfService.Controls.Add(Me.barcodeSelfCheckinLabel)
        Me.grpBarcodeSelfService.Controls.Add(Me.cboScannerActionCheckInSelf)
        Me.grpBarcodeSelfService.Controls.Add(Me.barcodeSelfCheckoutLabel)
        Me.grpBarcodeSelfService.Controls.Add(Me.cboScannerActionCheckOutSelf)
        Me.grpBarcodeSelfService.Controls.Add(Me.barcodeSelfPreLabel)
        Me.grpBarcodeSelfService.Controls.Add(Me.cboScannerActionPreSelf)
        Me.grpBarcodeSelfService.Location = New System.Drawing.Point(10, 20)
        Me.grpBarcodeSelfService.Name = "grpBarcodeSelfService"
        Me.grpBarcodeSelfService.Size = New System.Drawing.Size(295, 112)
        Me.grpBarcodeSelfService.TabIndex = 0
        Me.grpBarcodeSelfService.TabStop = False
        Me.grpBarcodeSelfService.Text = "Skanning i selvbetjeningen"
        '
        'cboScannerActionPreSelf
        '
        Me.cboScannerActionPreSelf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScannerActionPreSelf.FormattingEnabled = True
        Me.cboScannerActionPreSelf.Location = New System.Drawing.Point(142, 78)
        Me.cboScannerActionPreSelf.Name = "cboScannerActionPreSelf"
        Me.cboScannerActionPreSelf.Size = New System.Drawing.Size(145, 21)
        Me.cboScannerActionPreSelf.TabIndex = 5
        '
        'cboScannerActionCheckOutSelf
        '
        Me.cboScannerActionCheckOutSelf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScannerActionCheckOutSelf.FormattingEnabled = True
        Me.cboScannerActionCheckOutSelf.Location = New System.Drawing.Point(142, 50)
        Me.cboScannerActionCheckOutSelf.Name = "cboScannerActionCheckOutSelf"
        Me.cboScannerActionCheckOutSelf.Size = New System.Drawing.Size(145, 21)
        Me.cboScannerActionCheckOutSelf.TabIndex = 3
        '
        'cboScannerActionCheckInSelf
        '
        Me.cboScannerActionCheckInSelf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScannerActionCheckInSelf.FormattingEnabled = True
        Me.cboScannerActionCheckInSelf.Location = New System.Drawing.Point(142, 22)
        Me.cboScannerActionCheckInSelf.Name = "cboScannerActionCheckInSelf"
        Me.cboScannerActionCheckInSelf.Size = New System.Drawing.Size(145, 21)
        Me.cboScannerActionCheckInSelf.TabIndex = 1
        '
        'barcodeSelfPreLabel
        '
        Me.barcodeSelfPreLabel.AutoSize = True
        Me.barcodeSelfPreLabel.Location = New System.Drawing.Point(10, 82)
        Me.barcodeSelfPreLabel.Name = "barcodeSelfPreLabel"
        Me.barcodeSelfPreLabel.Size = New System.Drawing.Size(123, 13)
        Me.barcodeSelfPreLabel.TabIndex = 4
        Me.barcodeSelfPreLabel.Text = "Forhåndsregistrert:"
        '
        'barcodeSelfCheckoutLabel
        '
        Me.barcodeSelfCheckoutLabel.AutoSize = True
        Me.barcodeSelfCheckoutLabel.Location = New System.Drawing.Point(10, 54)
        Me.barcodeSelfCheckoutLabel.Name = "barcodeSelfCheckoutLabel"
        Me.barcodeSelfCheckoutLabel.Size = New System.Drawing.Size(68, 13)
        Me.barcodeSelfCheckoutLabel.TabIndex = 2
        Me.barcodeSelfCheckoutLabel.Text = "Utsjekket:"
        '
        'barcodeSelfCheckinLabel
        '
        Me.barcodeSelfCheckinLabel.AutoSize = True
        Me.barcodeSelfCheckinLabel.Location = New System.Drawing.Point(10, 26)
        Me.barcodeSelfCheckinLabel.Name = "barcodeSelfCheckinLabel"
        Me.barcodeSelfCheckinLabel.Size = New System.Drawing.Size(74, 13)
        Me.barcodeSelfCheckinLabel.TabIndex = 0
        Me.barcodeSelfCheckinLabel.Text = "Innsjekket:"
        '
        'barcodeHelpGroupBox
        '
        Me.barcodeHelpGroupBox.BackColor = System.Drawing.SystemColors.Info
        Me.barcodeHelpGroupBox.Controls.Add(Me.lblBarcodeInfo)
        Me.barcodeHelpGroupBox.Location = New System.Drawing.Point(636, 8)
        Me.barcodeHelpGroupBox.Name = "barcodeHelpGroupBox"
        Me.barcodeHelpGroupBox.Size = New System.Drawing.Size(320, 100)
        Me.barcodeHelpGroupBox.TabIndex = 1
        Me.barcodeHelpGroupBox.TabStop = False
        Me.barcodeHelpGroupBox.Text = "Lisens"
        '
        'lblBarcodeInfo
        '
        Me.lblBarcodeInfo.Location = New System.Drawing.Point(8, 18)
        Me.lblBarcodeInfo.Name = "lblBarcodeInfo"
        Me.lblBarcodeInfo.Size = New System.Drawing.Size(304, 74)
        Me.lblBarcodeInfo.TabIndex = 0
        Me.lblBarcodeInfo.Text = ""
        '
        'companyTabPage
        '
        Me.companyTabPage.Controls.Add(Me.companyMainGroupBox)
        Me.companyTabPage.Location = New System.Drawing.Point(4, 22)
        Me.companyTabPage.Name = "companyTabPage"
        Me.companyTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.companyTabPage.Size = New System.Drawing.Size(992, 590)
        Me.companyTabPage.TabIndex = 1
        Me.companyTabPage.Text = "Firma"
        Me.companyTabPage.UseVisualStyleBackColor = True
        '
        'companyMainGroupBox
        '
        Me.companyMainGroupBox.Controls.Add(Me.lblLocation)
        Me.companyMainGroupBox.Controls.Add(Me.cbLocation)
        Me.companyMainGroupBox.Controls.Add(Me.companyGroupBox)
        Me.companyMainGroupBox.Controls.Add(Me.grpCompanyInfo)
        Me.companyMainGroupBox.Controls.Add(Me.TabControl1)
        Me.companyMainGroupBox.Location = New System.Drawing.Point(8, 8)
        Me.companyMainGroupBox.Name = "companyMainGroupBox"
        Me.companyMainGroupBox.Size = New System.Drawing.Size(965, 545)
        Me.companyMainGroupBox.TabIndex = 0
        Me.companyMainGroupBox.TabStop = False
        Me.companyMainGroupBox.Text = "Firmaoppsett"
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Location = New System.Drawing.Point(10, 24)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(61, 13)
        Me.lblLocation.TabIndex = 0
        Me.lblLocation.Text = "Lokasjon:"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.DetailsTabPage)
        Me.TabControl1.Controls.Add(Me.EmployeeTabPage)
        Me.TabControl1.Location = New System.Drawing.Point(300, 20)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(655, 515)
        Me.TabControl1.TabIndex = 4
        '
        'DetailsTabPage
        '
        Me.DetailsTabPage.Controls.Add(Me.grpCompDetails)
        Me.DetailsTabPage.Controls.Add(Me.grpMagnet)
        Me.DetailsTabPage.Controls.Add(Me.grpMessage)
        Me.DetailsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.DetailsTabPage.Name = "DetailsTabPage"
        Me.DetailsTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.DetailsTabPage.Size = New System.Drawing.Size(647, 489)
        Me.DetailsTabPage.TabIndex = 0
        Me.DetailsTabPage.Text = "Detaljer"
        Me.DetailsTabPage.UseVisualStyleBackColor = True
        '
        'grpMessage
        '
        Me.grpMessage.Controls.Add(Me.lngRegisteredLabel)
        Me.grpMessage.Controls.Add(Me.txtRegDone)
        Me.grpMessage.Controls.Add(Me.lblCheckinMsg)
        Me.grpMessage.Controls.Add(Me.txtCheckIn)
        Me.grpMessage.Controls.Add(Me.lblCheckOutMsg)
        Me.grpMessage.Controls.Add(Me.txtCheckOut)
        Me.grpMessage.Location = New System.Drawing.Point(322, 227)
        Me.grpMessage.Name = "grpMessage"
        Me.grpMessage.Size = New System.Drawing.Size(316, 200)
        Me.grpMessage.TabIndex = 2
        Me.grpMessage.TabStop = False
        Me.grpMessage.Text = "Meldinger i selvbetjeningen"
        '
        'txtCheckOut
        '
        Me.txtCheckOut.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "SelfServiceCheckOutMessage", True))
        Me.txtCheckOut.Location = New System.Drawing.Point(10, 148)
        Me.txtCheckOut.Name = "txtCheckOut"
        Me.txtCheckOut.Size = New System.Drawing.Size(296, 20)
        Me.txtCheckOut.TabIndex = 5
        '
        'txtCheckIn
        '
        Me.txtCheckIn.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "SelfServiceCheckInMessage", True))
        Me.txtCheckIn.Location = New System.Drawing.Point(10, 92)
        Me.txtCheckIn.Name = "txtCheckIn"
        Me.txtCheckIn.Size = New System.Drawing.Size(296, 20)
        Me.txtCheckIn.TabIndex = 3
        '
        'lblCheckOutMsg
        '
        Me.lblCheckOutMsg.AutoSize = True
        Me.lblCheckOutMsg.Location = New System.Drawing.Point(10, 132)
        Me.lblCheckOutMsg.Name = "lblCheckOutMsg"
        Me.lblCheckOutMsg.Size = New System.Drawing.Size(99, 13)
        Me.lblCheckOutMsg.TabIndex = 4
        Me.lblCheckOutMsg.Text = "Ved utsjekking:"
        '
        'lblCheckinMsg
        '
        Me.lblCheckinMsg.AutoSize = True
        Me.lblCheckinMsg.Location = New System.Drawing.Point(10, 76)
        Me.lblCheckinMsg.Name = "lblCheckinMsg"
        Me.lblCheckinMsg.Size = New System.Drawing.Size(105, 13)
        Me.lblCheckinMsg.TabIndex = 2
        Me.lblCheckinMsg.Text = "Ved innsjekking:"
        '
        'lngRegisteredLabel
        '
        Me.lngRegisteredLabel.AutoSize = True
        Me.lngRegisteredLabel.Location = New System.Drawing.Point(10, 20)
        Me.lngRegisteredLabel.Name = "lngRegisteredLabel"
        Me.lngRegisteredLabel.Size = New System.Drawing.Size(123, 13)
        Me.lngRegisteredLabel.TabIndex = 0
        Me.lngRegisteredLabel.Text = "Etter registrering:"
        '
        'txtRegDone
        '
        Me.txtRegDone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "SelfServiceMessage", True))
        Me.txtRegDone.Location = New System.Drawing.Point(10, 36)
        Me.txtRegDone.Name = "txtRegDone"
        Me.txtRegDone.Size = New System.Drawing.Size(296, 20)
        Me.txtRegDone.TabIndex = 1
        '
        'grpMagnet
        '
        Me.grpMagnet.Controls.Add(Me.lblLabelPlacement)
        Me.grpMagnet.Controls.Add(Me.cboLabelPlacement)
        Me.grpMagnet.Controls.Add(Me.lblParkingPlacement)
        Me.grpMagnet.Controls.Add(Me.cboParkingPlacement)
        Me.grpMagnet.Controls.Add(Me.lblInstallation)
        Me.grpMagnet.Controls.Add(Me.txtInstallation)
        Me.grpMagnet.Controls.Add(Me.lblCard)
        Me.grpMagnet.Controls.Add(Me.txtCard)
        Me.grpMagnet.Controls.Add(Me.lblVersion)
        Me.grpMagnet.Controls.Add(Me.txtVersion)
        Me.grpMagnet.Controls.Add(Me.lblSeparator)
        Me.grpMagnet.Controls.Add(Me.txtSeparator)
        Me.grpMagnet.Location = New System.Drawing.Point(6, 227)
        Me.grpMagnet.Name = "grpMagnet"
        Me.grpMagnet.Size = New System.Drawing.Size(310, 200)
        Me.grpMagnet.TabIndex = 1
        Me.grpMagnet.TabStop = False
        Me.grpMagnet.Text = "Etikettlogo og magnetkort"
        '
        'cboParkingPlacement
        '
        Me.cboParkingPlacement.DataBindings.Add(New System.Windows.Forms.Binding("SelectedIndex", Me.CompanyBindingSource, "ParkingImageAlign", True))
        Me.cboParkingPlacement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboParkingPlacement.FormattingEnabled = True
        Me.cboParkingPlacement.Items.AddRange(New Object() {"Logo til høyre", "Logo til venstre", "Logo øverst", "Logo nederst"})
        Me.cboParkingPlacement.Location = New System.Drawing.Point(130, 48)
        Me.cboParkingPlacement.Name = "cboParkingPlacement"
        Me.cboParkingPlacement.Size = New System.Drawing.Size(165, 21)
        Me.cboParkingPlacement.TabIndex = 3
        '
        'txtSeparator
        '
        Me.txtSeparator.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "Separator", True))
        Me.txtSeparator.Location = New System.Drawing.Point(130, 160)
        Me.txtSeparator.MaxLength = 1
        Me.txtSeparator.Name = "txtSeparator"
        Me.txtSeparator.Size = New System.Drawing.Size(30, 20)
        Me.txtSeparator.TabIndex = 11
        '
        'CompanyBindingSource
        '
        Me.CompanyBindingSource.DataSource = GetType(Guestbook.Types.Company)
        '
        'lblParkingPlacement
        '
        Me.lblParkingPlacement.AutoSize = True
        Me.lblParkingPlacement.Location = New System.Drawing.Point(10, 51)
        Me.lblParkingPlacement.Name = "lblParkingPlacement"
        Me.lblParkingPlacement.Size = New System.Drawing.Size(111, 13)
        Me.lblParkingPlacement.TabIndex = 2
        Me.lblParkingPlacement.Text = "Logo på p-lappen:"
        '
        'lblSeparator
        '
        Me.lblSeparator.AutoSize = True
        Me.lblSeparator.Location = New System.Drawing.Point(10, 163)
        Me.lblSeparator.Name = "lblSeparator"
        Me.lblSeparator.Size = New System.Drawing.Size(74, 13)
        Me.lblSeparator.TabIndex = 10
        Me.lblSeparator.Text = "Skilletegn:"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(10, 135)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(55, 13)
        Me.lblVersion.TabIndex = 8
        Me.lblVersion.Text = "Versjon:"
        '
        'cboLabelPlacement
        '
        Me.cboLabelPlacement.DataBindings.Add(New System.Windows.Forms.Binding("SelectedIndex", Me.CompanyBindingSource, "LabelImageAlign", True))
        Me.cboLabelPlacement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLabelPlacement.FormattingEnabled = True
        Me.cboLabelPlacement.Items.AddRange(New Object() {"Logo til høyre", "Logo til venstre", "Logo øverst", "Logo nederst"})
        Me.cboLabelPlacement.Location = New System.Drawing.Point(130, 20)
        Me.cboLabelPlacement.Name = "cboLabelPlacement"
        Me.cboLabelPlacement.Size = New System.Drawing.Size(165, 21)
        Me.cboLabelPlacement.TabIndex = 1
        '
        'lblCard
        '
        Me.lblCard.AutoSize = True
        Me.lblCard.Location = New System.Drawing.Point(10, 107)
        Me.lblCard.Name = "lblCard"
        Me.lblCard.Size = New System.Drawing.Size(55, 13)
        Me.lblCard.TabIndex = 6
        Me.lblCard.Text = "Kortnr.:"
        '
        'lblLabelPlacement
        '
        Me.lblLabelPlacement.AutoSize = True
        Me.lblLabelPlacement.Location = New System.Drawing.Point(10, 23)
        Me.lblLabelPlacement.Name = "lblLabelPlacement"
        Me.lblLabelPlacement.Size = New System.Drawing.Size(117, 13)
        Me.lblLabelPlacement.TabIndex = 0
        Me.lblLabelPlacement.Text = "Logo på etiketten:"
        '
        'txtVersion
        '
        Me.txtVersion.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "Version", True))
        Me.txtVersion.Location = New System.Drawing.Point(130, 132)
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.Size = New System.Drawing.Size(165, 20)
        Me.txtVersion.TabIndex = 9
        '
        'txtCard
        '
        Me.txtCard.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "Card", True))
        Me.txtCard.Location = New System.Drawing.Point(130, 104)
        Me.txtCard.Name = "txtCard"
        Me.txtCard.Size = New System.Drawing.Size(165, 20)
        Me.txtCard.TabIndex = 7
        '
        'txtInstallation
        '
        Me.txtInstallation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "Installation", True))
        Me.txtInstallation.Location = New System.Drawing.Point(130, 76)
        Me.txtInstallation.Name = "txtInstallation"
        Me.txtInstallation.Size = New System.Drawing.Size(165, 20)
        Me.txtInstallation.TabIndex = 5
        '
        'lblInstallation
        '
        Me.lblInstallation.AutoSize = True
        Me.lblInstallation.Location = New System.Drawing.Point(10, 79)
        Me.lblInstallation.Name = "lblInstallation"
        Me.lblInstallation.Size = New System.Drawing.Size(111, 13)
        Me.lblInstallation.TabIndex = 4
        Me.lblInstallation.Text = "Installasjonsnr.:"
        '
        'grpCompDetails
        '
        Me.grpCompDetails.Controls.Add(Me.lblCompanyName)
        Me.grpCompDetails.Controls.Add(Me.txtCompanyName)
        Me.grpCompDetails.Controls.Add(Me.lblcompanyLogoSelf)
        Me.grpCompDetails.Controls.Add(Me.txtCompanyLogoSelf)
        Me.grpCompDetails.Controls.Add(Me.logoSelfButton)
        Me.grpCompDetails.Controls.Add(Me.lblCompanySelector)
        Me.grpCompDetails.Controls.Add(Me.txtCompanySelector)
        Me.grpCompDetails.Controls.Add(Me.btnCompanySelector)
        Me.grpCompDetails.Controls.Add(Me.lblcompanyLogo)
        Me.grpCompDetails.Controls.Add(Me.txtCompanyLogoLabel)
        Me.grpCompDetails.Controls.Add(Me.logoLabelButton)
        Me.grpCompDetails.Controls.Add(Me.lblCompanyParkingLogo)
        Me.grpCompDetails.Controls.Add(Me.txtCompanyLogoParking)
        Me.grpCompDetails.Controls.Add(Me.logoParkingButton)
        Me.grpCompDetails.Controls.Add(Me.lblSizeMode)
        Me.grpCompDetails.Controls.Add(Me.cboSizeMode)
        Me.grpCompDetails.Controls.Add(Me.chkVisitorImage)
        Me.grpCompDetails.Controls.Add(Me.logoCompanyPictureBox)
        Me.grpCompDetails.Location = New System.Drawing.Point(6, 6)
        Me.grpCompDetails.Name = "grpCompDetails"
        Me.grpCompDetails.Size = New System.Drawing.Size(632, 215)
        Me.grpCompDetails.TabIndex = 0
        Me.grpCompDetails.TabStop = False
        Me.grpCompDetails.Text = "Firmaopplysninger"
        '
        'btnCompanySelector
        '
        Me.btnCompanySelector.Location = New System.Drawing.Point(415, 75)
        Me.btnCompanySelector.Name = "btnCompanySelector"
        Me.btnCompanySelector.Size = New System.Drawing.Size(30, 23)
        Me.btnCompanySelector.TabIndex = 7
        Me.btnCompanySelector.Text = "..."
        Me.btnCompanySelector.UseVisualStyleBackColor = True
        '
        'lblCompanySelector
        '
        Me.lblCompanySelector.AutoSize = True
        Me.lblCompanySelector.Location = New System.Drawing.Point(10, 79)
        Me.lblCompanySelector.Name = "lblCompanySelector"
        Me.lblCompanySelector.Size = New System.Drawing.Size(111, 13)
        Me.lblCompanySelector.TabIndex = 5
        Me.lblCompanySelector.Text = "Logo firmavelger:"
        '
        'txtCompanySelector
        '
        Me.txtCompanySelector.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "LogoCompanySelector", True))
        Me.txtCompanySelector.Location = New System.Drawing.Point(140, 76)
        Me.txtCompanySelector.Name = "txtCompanySelector"
        Me.txtCompanySelector.Size = New System.Drawing.Size(270, 20)
        Me.txtCompanySelector.TabIndex = 6
        '
        'chkVisitorImage
        '
        Me.chkVisitorImage.AutoSize = True
        Me.chkVisitorImage.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CompanyBindingSource, "LabelImgVisitor", True))
        Me.chkVisitorImage.Location = New System.Drawing.Point(140, 188)
        Me.chkVisitorImage.Name = "chkVisitorImage"
        Me.chkVisitorImage.Size = New System.Drawing.Size(172, 17)
        Me.chkVisitorImage.TabIndex = 16
        Me.chkVisitorImage.Text = "Besøksbilde på etiketten"
        Me.chkVisitorImage.UseVisualStyleBackColor = True
        '
        'lblSizeMode
        '
        Me.lblSizeMode.AutoSize = True
        Me.lblSizeMode.Location = New System.Drawing.Point(10, 163)
        Me.lblSizeMode.Name = "lblSizeMode"
        Me.lblSizeMode.Size = New System.Drawing.Size(80, 13)
        Me.lblSizeMode.TabIndex = 14
        Me.lblSizeMode.Text = "Logovisning:"
        '
        'cboSizeMode
        '
        Me.cboSizeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSizeMode.FormattingEnabled = True
        Me.cboSizeMode.Items.AddRange(New Object() {"Normal", "Strekk", "Autostørrelse", "Sentrert", "Zoom", "Bakgrunnsbilde"})
        Me.cboSizeMode.Location = New System.Drawing.Point(140, 160)
        Me.cboSizeMode.Name = "cboSizeMode"
        Me.cboSizeMode.Size = New System.Drawing.Size(200, 21)
        Me.cboSizeMode.TabIndex = 15
        '
        'logoParkingButton
        '
        Me.logoParkingButton.Location = New System.Drawing.Point(415, 131)
        Me.logoParkingButton.Name = "logoParkingButton"
        Me.logoParkingButton.Size = New System.Drawing.Size(30, 23)
        Me.logoParkingButton.TabIndex = 13
        Me.logoParkingButton.Text = "..."
        Me.logoParkingButton.UseVisualStyleBackColor = True
        '
        'logoLabelButton
        '
        Me.logoLabelButton.Location = New System.Drawing.Point(415, 103)
        Me.logoLabelButton.Name = "logoLabelButton"
        Me.logoLabelButton.Size = New System.Drawing.Size(30, 23)
        Me.logoLabelButton.TabIndex = 10
        Me.logoLabelButton.Text = "..."
        Me.logoLabelButton.UseVisualStyleBackColor = True
        '
        'logoSelfButton
        '
        Me.logoSelfButton.Location = New System.Drawing.Point(415, 47)
        Me.logoSelfButton.Name = "logoSelfButton"
        Me.logoSelfButton.Size = New System.Drawing.Size(30, 23)
        Me.logoSelfButton.TabIndex = 4
        Me.logoSelfButton.Text = "..."
        Me.logoSelfButton.UseVisualStyleBackColor = True
        '
        'logoCompanyPictureBox
        '
        Me.logoCompanyPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.logoCompanyPictureBox.Location = New System.Drawing.Point(460, 20)
        Me.logoCompanyPictureBox.Name = "logoCompanyPictureBox"
        Me.logoCompanyPictureBox.Size = New System.Drawing.Size(160, 160)
        Me.logoCompanyPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.logoCompanyPictureBox.TabIndex = 17
        Me.logoCompanyPictureBox.TabStop = False
        '
        'lblCompanyParkingLogo
        '
        Me.lblCompanyParkingLogo.AutoSize = True
        Me.lblCompanyParkingLogo.Location = New System.Drawing.Point(10, 135)
        Me.lblCompanyParkingLogo.Name = "lblCompanyParkingLogo"
        Me.lblCompanyParkingLogo.Size = New System.Drawing.Size(130, 13)
        Me.lblCompanyParkingLogo.TabIndex = 11
        Me.lblCompanyParkingLogo.Text = "Logo parkeringslapp:"
        '
        'lblcompanyLogo
        '
        Me.lblcompanyLogo.AutoSize = True
        Me.lblcompanyLogo.Location = New System.Drawing.Point(10, 107)
        Me.lblcompanyLogo.Name = "lblcompanyLogo"
        Me.lblcompanyLogo.Size = New System.Drawing.Size(86, 13)
        Me.lblcompanyLogo.TabIndex = 8
        Me.lblcompanyLogo.Text = "Logo etikett:"
        '
        'lblcompanyLogoSelf
        '
        Me.lblcompanyLogoSelf.AutoSize = True
        Me.lblcompanyLogoSelf.Location = New System.Drawing.Point(10, 51)
        Me.lblcompanyLogoSelf.Name = "lblcompanyLogoSelf"
        Me.lblcompanyLogoSelf.Size = New System.Drawing.Size(123, 13)
        Me.lblcompanyLogoSelf.TabIndex = 2
        Me.lblcompanyLogoSelf.Text = "Logo selvbetjening:"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.AutoSize = True
        Me.lblCompanyName.Location = New System.Drawing.Point(10, 23)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(68, 13)
        Me.lblCompanyName.TabIndex = 0
        Me.lblCompanyName.Text = "Firmanavn:"
        '
        'txtCompanyLogoParking
        '
        Me.txtCompanyLogoParking.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "LogoParking", True))
        Me.txtCompanyLogoParking.Location = New System.Drawing.Point(140, 132)
        Me.txtCompanyLogoParking.Name = "txtCompanyLogoParking"
        Me.txtCompanyLogoParking.Size = New System.Drawing.Size(270, 20)
        Me.txtCompanyLogoParking.TabIndex = 12
        '
        'txtCompanyLogoLabel
        '
        Me.txtCompanyLogoLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "LogoLabel", True))
        Me.txtCompanyLogoLabel.Location = New System.Drawing.Point(140, 104)
        Me.txtCompanyLogoLabel.Name = "txtCompanyLogoLabel"
        Me.txtCompanyLogoLabel.Size = New System.Drawing.Size(270, 20)
        Me.txtCompanyLogoLabel.TabIndex = 9
        '
        'txtCompanyLogoSelf
        '
        Me.txtCompanyLogoSelf.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "LogoSelfService", True))
        Me.txtCompanyLogoSelf.Location = New System.Drawing.Point(140, 48)
        Me.txtCompanyLogoSelf.Name = "txtCompanyLogoSelf"
        Me.txtCompanyLogoSelf.Size = New System.Drawing.Size(270, 20)
        Me.txtCompanyLogoSelf.TabIndex = 3
        '
        'txtCompanyName
        '
        Me.txtCompanyName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "Name", True))
        Me.txtCompanyName.Location = New System.Drawing.Point(140, 20)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(270, 20)
        Me.txtCompanyName.TabIndex = 1
        '
        'EmployeeTabPage
        '
        Me.EmployeeTabPage.Controls.Add(Me.grpActiveDirectory)
        Me.EmployeeTabPage.Location = New System.Drawing.Point(4, 22)
        Me.EmployeeTabPage.Name = "EmployeeTabPage"
        Me.EmployeeTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.EmployeeTabPage.Size = New System.Drawing.Size(647, 489)
        Me.EmployeeTabPage.TabIndex = 1
        Me.EmployeeTabPage.Text = "Ansatte (Active Directory)"
        Me.EmployeeTabPage.UseVisualStyleBackColor = True
        '
        'grpActiveDirectory
        '
        Me.grpActiveDirectory.Controls.Add(Me.grpADDomain)
        Me.grpActiveDirectory.Controls.Add(Me.grpUsrPwd)
        Me.grpActiveDirectory.Controls.Add(Me.grpFilter)
        Me.grpActiveDirectory.Controls.Add(Me.btnTestConnection)
        Me.grpActiveDirectory.Controls.Add(Me.chkSynchronize)
        Me.grpActiveDirectory.Controls.Add(Me.SizeLimitTextBox)
        Me.grpActiveDirectory.Controls.Add(Me.chkSyncDaily)
        Me.grpActiveDirectory.Controls.Add(Me.SynchronizeAtDateTimePicker)
        Me.grpActiveDirectory.Controls.Add(Me.chkOverwriteManual)
        Me.grpActiveDirectory.Controls.Add(Me.btnImport)
        Me.grpActiveDirectory.Location = New System.Drawing.Point(6, 6)
        Me.grpActiveDirectory.Name = "grpActiveDirectory"
        Me.grpActiveDirectory.Size = New System.Drawing.Size(632, 330)
        Me.grpActiveDirectory.TabIndex = 0
        Me.grpActiveDirectory.TabStop = False
        Me.grpActiveDirectory.Text = "Active Directory"
        '
        'SizeLimitTextBox
        '
        Me.SizeLimitTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "SizeLimit", True))
        Me.SizeLimitTextBox.Location = New System.Drawing.Point(320, 200)
        Me.SizeLimitTextBox.Name = "SizeLimitTextBox"
        Me.SizeLimitTextBox.Size = New System.Drawing.Size(80, 20)
        Me.SizeLimitTextBox.TabIndex = 5
        '
        'SynchronizeAtDateTimePicker
        '
        ' Mono's Binding drops the formattingEnabled argument, so a new company's empty time would throw.
        Me.SynchronizeAtDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CompanyBindingSource, "SynchronizeAt", True) With {.FormattingEnabled = True})
        Me.SynchronizeAtDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.SynchronizeAtDateTimePicker.Location = New System.Drawing.Point(320, 228)
        Me.SynchronizeAtDateTimePicker.Name = "SynchronizeAtDateTimePicker"
        Me.SynchronizeAtDateTimePicker.ShowUpDown = True
        Me.SynchronizeAtDateTimePicker.Size = New System.Drawing.Size(80, 20)
        Me.SynchronizeAtDateTimePicker.TabIndex = 7
        '
        'chkSyncDaily
        '
        Me.chkSyncDaily.AutoSize = True
        Me.chkSyncDaily.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CompanyBindingSource, "SynchronizeDaily", True))
        Me.chkSyncDaily.Location = New System.Drawing.Point(10, 230)
        Me.chkSyncDaily.Name = "chkSyncDaily"
        Me.chkSyncDaily.Size = New System.Drawing.Size(191, 17)
        Me.chkSyncDaily.TabIndex = 6
        Me.chkSyncDaily.Text = "Synkroniser daglig klokken:"
        Me.chkSyncDaily.UseVisualStyleBackColor = True
        '
        'chkOverwriteManual
        '
        Me.chkOverwriteManual.AutoSize = True
        Me.chkOverwriteManual.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CompanyBindingSource, "SynchOverwriteManual", True))
        Me.chkOverwriteManual.Location = New System.Drawing.Point(10, 258)
        Me.chkOverwriteManual.Name = "chkOverwriteManual"
        Me.chkOverwriteManual.Size = New System.Drawing.Size(253, 17)
        Me.chkOverwriteManual.TabIndex = 8
        Me.chkOverwriteManual.Text = "Overskriv manuelt registrerte ansatte"
        Me.chkOverwriteManual.UseVisualStyleBackColor = True
        '
        'chkSynchronize
        '
        Me.chkSynchronize.AutoSize = True
        Me.chkSynchronize.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CompanyBindingSource, "Synchronize", True))
        Me.chkSynchronize.Location = New System.Drawing.Point(10, 202)
        Me.chkSynchronize.Name = "chkSynchronize"
        Me.chkSynchronize.Size = New System.Drawing.Size(303, 17)
        Me.chkSynchronize.TabIndex = 4
        Me.chkSynchronize.Text = "Synkroniser ansatte automatisk, høyst antall:"
        Me.chkSynchronize.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(10, 290)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(150, 25)
        Me.btnImport.TabIndex = 9
        Me.btnImport.Text = "Importer fra AD..."
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.chkFilter)
        Me.grpFilter.Controls.Add(Me.lblOU)
        Me.grpFilter.Controls.Add(Me.txtFilter)
        Me.grpFilter.Location = New System.Drawing.Point(10, 106)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(300, 80)
        Me.grpFilter.TabIndex = 2
        Me.grpFilter.TabStop = False
        Me.grpFilter.Text = "Filter"
        '
        'txtFilter
        '
        Me.txtFilter.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "ObjectCategoryName", True))
        Me.txtFilter.Location = New System.Drawing.Point(80, 47)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(210, 20)
        Me.txtFilter.TabIndex = 2
        '
        'lblOU
        '
        Me.lblOU.AutoSize = True
        Me.lblOU.Location = New System.Drawing.Point(10, 50)
        Me.lblOU.Name = "lblOU"
        Me.lblOU.Size = New System.Drawing.Size(49, 13)
        Me.lblOU.TabIndex = 1
        Me.lblOU.Text = "Filter:"
        '
        'chkFilter
        '
        Me.chkFilter.AutoSize = True
        Me.chkFilter.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CompanyBindingSource, "ObjectCategory", True))
        Me.chkFilter.Location = New System.Drawing.Point(10, 20)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Size = New System.Drawing.Size(92, 17)
        Me.chkFilter.TabIndex = 0
        Me.chkFilter.Text = "Bruk filter"
        Me.chkFilter.UseVisualStyleBackColor = True
        '
        'btnTestConnection
        '
        Me.btnTestConnection.Location = New System.Drawing.Point(320, 140)
        Me.btnTestConnection.Name = "btnTestConnection"
        Me.btnTestConnection.Size = New System.Drawing.Size(150, 25)
        Me.btnTestConnection.TabIndex = 3
        Me.btnTestConnection.Text = "Test tilkoblingen"
        Me.btnTestConnection.UseVisualStyleBackColor = True
        '
        'grpUsrPwd
        '
        Me.grpUsrPwd.Controls.Add(Me.chkADLogin)
        Me.grpUsrPwd.Controls.Add(Me.lblUser)
        Me.grpUsrPwd.Controls.Add(Me.txtADUser)
        Me.grpUsrPwd.Controls.Add(Me.lblPwd)
        Me.grpUsrPwd.Controls.Add(Me.txtADPwd)
        Me.grpUsrPwd.Location = New System.Drawing.Point(320, 20)
        Me.grpUsrPwd.Name = "grpUsrPwd"
        Me.grpUsrPwd.Size = New System.Drawing.Size(300, 110)
        Me.grpUsrPwd.TabIndex = 1
        Me.grpUsrPwd.TabStop = False
        Me.grpUsrPwd.Text = "Pålogging"
        '
        'chkADLogin
        '
        Me.chkADLogin.AutoSize = True
        Me.chkADLogin.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CompanyBindingSource, "Login", True))
        Me.chkADLogin.Location = New System.Drawing.Point(10, 20)
        Me.chkADLogin.Name = "chkADLogin"
        Me.chkADLogin.Size = New System.Drawing.Size(228, 17)
        Me.chkADLogin.TabIndex = 0
        Me.chkADLogin.Text = "Logg på med brukernavn og passord"
        Me.chkADLogin.UseVisualStyleBackColor = True
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Location = New System.Drawing.Point(10, 50)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(74, 13)
        Me.lblUser.TabIndex = 1
        Me.lblUser.Text = "Brukernavn:"
        '
        'txtADUser
        '
        Me.txtADUser.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "UserName", True))
        Me.txtADUser.Location = New System.Drawing.Point(100, 47)
        Me.txtADUser.Name = "txtADUser"
        Me.txtADUser.Size = New System.Drawing.Size(190, 20)
        Me.txtADUser.TabIndex = 2
        '
        'txtADPwd
        '
        Me.txtADPwd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "Password", True))
        Me.txtADPwd.Location = New System.Drawing.Point(100, 75)
        Me.txtADPwd.Name = "txtADPwd"
        Me.txtADPwd.Size = New System.Drawing.Size(190, 20)
        Me.txtADPwd.TabIndex = 4
        Me.txtADPwd.UseSystemPasswordChar = True
        '
        'lblPwd
        '
        Me.lblPwd.AutoSize = True
        Me.lblPwd.Location = New System.Drawing.Point(10, 78)
        Me.lblPwd.Name = "lblPwd"
        Me.lblPwd.Size = New System.Drawing.Size(55, 13)
        Me.lblPwd.TabIndex = 3
        Me.lblPwd.Text = "Passord:"
        '
        'grpADDomain
        '
        Me.grpADDomain.Controls.Add(Me.chkADSchema)
        Me.grpADDomain.Controls.Add(Me.lblDomain)
        Me.grpADDomain.Controls.Add(Me.txtADPath)
        Me.grpADDomain.Location = New System.Drawing.Point(10, 20)
        Me.grpADDomain.Name = "grpADDomain"
        Me.grpADDomain.Size = New System.Drawing.Size(300, 80)
        Me.grpADDomain.TabIndex = 0
        Me.grpADDomain.TabStop = False
        Me.grpADDomain.Text = "Domene"
        '
        'chkADSchema
        '
        Me.chkADSchema.AutoSize = True
        Me.chkADSchema.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CompanyBindingSource, "Schema", True))
        Me.chkADSchema.Location = New System.Drawing.Point(10, 20)
        Me.chkADSchema.Name = "chkADSchema"
        Me.chkADSchema.Size = New System.Drawing.Size(104, 17)
        Me.chkADSchema.TabIndex = 0
        Me.chkADSchema.Text = "Bruk LDAP-sti"
        Me.chkADSchema.UseVisualStyleBackColor = True
        '
        'lblDomain
        '
        Me.lblDomain.AutoSize = True
        Me.lblDomain.Location = New System.Drawing.Point(10, 50)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(30, 13)
        Me.lblDomain.TabIndex = 1
        Me.lblDomain.Text = "Sti:"
        '
        'txtADPath
        '
        Me.txtADPath.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "SchemaPath", True))
        Me.txtADPath.Location = New System.Drawing.Point(80, 47)
        Me.txtADPath.Name = "txtADPath"
        Me.txtADPath.Size = New System.Drawing.Size(210, 20)
        Me.txtADPath.TabIndex = 2
        '
        'cbLocation
        '
        Me.cbLocation.DataSource = Me.LocationBindingSource
        Me.cbLocation.DisplayMember = "Name"
        Me.cbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLocation.FormattingEnabled = True
        Me.cbLocation.Location = New System.Drawing.Point(80, 20)
        Me.cbLocation.Name = "cbLocation"
        Me.cbLocation.Size = New System.Drawing.Size(210, 21)
        Me.cbLocation.TabIndex = 1
        '
        'LocationBindingSource
        '
        Me.LocationBindingSource.DataSource = GetType(Guestbook.Types.Location)
        '
        'grpCompanyInfo
        '
        Me.grpCompanyInfo.BackColor = System.Drawing.SystemColors.Info
        Me.grpCompanyInfo.Controls.Add(Me.lblCompanyLicenseInfo)
        Me.grpCompanyInfo.Location = New System.Drawing.Point(10, 445)
        Me.grpCompanyInfo.Name = "grpCompanyInfo"
        Me.grpCompanyInfo.Size = New System.Drawing.Size(280, 90)
        Me.grpCompanyInfo.TabIndex = 3
        Me.grpCompanyInfo.TabStop = False
        Me.grpCompanyInfo.Text = "Lisens"
        '
        'lblCompanyLicenseInfo
        '
        Me.lblCompanyLicenseInfo.Location = New System.Drawing.Point(8, 18)
        Me.lblCompanyLicenseInfo.Name = "lblCompanyLicenseInfo"
        Me.lblCompanyLicenseInfo.Size = New System.Drawing.Size(264, 64)
        Me.lblCompanyLicenseInfo.TabIndex = 0
        Me.lblCompanyLicenseInfo.Text = ""
        '
        'companyGroupBox
        '
        Me.companyGroupBox.Controls.Add(Me.tsCompany)
        Me.companyGroupBox.Controls.Add(Me.CompanyDataGridView)
        Me.companyGroupBox.Location = New System.Drawing.Point(10, 50)
        Me.companyGroupBox.Name = "companyGroupBox"
        Me.companyGroupBox.Size = New System.Drawing.Size(280, 385)
        Me.companyGroupBox.TabIndex = 2
        Me.companyGroupBox.TabStop = False
        Me.companyGroupBox.Text = "Firmaer"
        '
        'tsCompany
        '
        Me.tsCompany.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNewCompany, Me.tsbSaveCompany, Me.tsbDeleteCompany, Me.ToolStripSeparator3, Me.tsbCompUp, Me.tsbCompDown})
        Me.tsCompany.Location = New System.Drawing.Point(3, 16)
        Me.tsCompany.Name = "tsCompany"
        Me.tsCompany.Size = New System.Drawing.Size(274, 25)
        Me.tsCompany.TabIndex = 0
        Me.tsCompany.Text = "tsCompany"
        '
        'tsbNewCompany
        '
        Me.tsbNewCompany.Name = "tsbNewCompany"
        Me.tsbNewCompany.Text = "Ny"
        '
        'tsbSaveCompany
        '
        Me.tsbSaveCompany.Name = "tsbSaveCompany"
        Me.tsbSaveCompany.Text = "Lagre"
        '
        'tsbDeleteCompany
        '
        Me.tsbDeleteCompany.Name = "tsbDeleteCompany"
        Me.tsbDeleteCompany.Text = "Slett"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbCompUp
        '
        Me.tsbCompUp.Name = "tsbCompUp"
        Me.tsbCompUp.Text = "Opp"
        '
        'tsbCompDown
        '
        Me.tsbCompDown.Name = "tsbCompDown"
        Me.tsbCompDown.Text = "Ned"
        '
        'CompanyDataGridView
        '
        Me.CompanyDataGridView.AllowUserToAddRows = False
        Me.CompanyDataGridView.AllowUserToDeleteRows = False
        Me.CompanyDataGridView.AutoGenerateColumns = False
        Me.CompanyDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CompanyDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NameDataGridViewTextBoxColumn, Me.IDDataGridViewTextBoxColumn})
        Me.CompanyDataGridView.DataSource = Me.CompanyBindingSource
        Me.CompanyDataGridView.Location = New System.Drawing.Point(6, 45)
        Me.CompanyDataGridView.Name = "CompanyDataGridView"
        Me.CompanyDataGridView.Size = New System.Drawing.Size(268, 330)
        Me.CompanyDataGridView.TabIndex = 1
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn.HeaderText = "Navn"
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        Me.NameDataGridViewTextBoxColumn.Width = 222
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'labelTabPage
        '
        Me.labelTabPage.Controls.Add(Me.labelTabControl)
        Me.labelTabPage.Location = New System.Drawing.Point(4, 22)
        Me.labelTabPage.Name = "labelTabPage"
        Me.labelTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.labelTabPage.Size = New System.Drawing.Size(992, 590)
        Me.labelTabPage.TabIndex = 2
        Me.labelTabPage.Text = "Etiketter"
        Me.labelTabPage.UseVisualStyleBackColor = True
        '
        'labelTabControl
        '
        Me.labelTabControl.Controls.Add(Me.tpLabel)
        Me.labelTabControl.Controls.Add(Me.tpParkingLabel)
        Me.labelTabControl.Location = New System.Drawing.Point(6, 6)
        Me.labelTabControl.Name = "labelTabControl"
        Me.labelTabControl.SelectedIndex = 0
        Me.labelTabControl.Size = New System.Drawing.Size(965, 545)
        Me.labelTabControl.TabIndex = 0
        '
        'tpLabel
        '
        Me.tpLabel.Controls.Add(Me.labelGroupBox)
        Me.tpLabel.Controls.Add(Me.grpLabelPrinter)
        Me.tpLabel.Location = New System.Drawing.Point(4, 22)
        Me.tpLabel.Name = "tpLabel"
        Me.tpLabel.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLabel.Size = New System.Drawing.Size(957, 519)
        Me.tpLabel.TabIndex = 0
        Me.tpLabel.Text = "Besøksetikett"
        Me.tpLabel.UseVisualStyleBackColor = True
        '
        'labelGroupBox
        '
        Me.labelGroupBox.Controls.Add(Me.LineLabel)
        Me.labelGroupBox.Controls.Add(Me.prefixLabel)
        Me.labelGroupBox.Controls.Add(Me.cpLabel)
        Me.labelGroupBox.Controls.Add(Me.boldLabel)
        Me.labelGroupBox.Controls.Add(Me.line1Label)
        Me.labelGroupBox.Controls.Add(Me.chkPre1)
        Me.labelGroupBox.Controls.Add(Me.btnFont1)
        Me.labelGroupBox.Controls.Add(Me.line2Label)
        Me.labelGroupBox.Controls.Add(Me.chkPre2)
        Me.labelGroupBox.Controls.Add(Me.btnFont2)
        Me.labelGroupBox.Controls.Add(Me.line3Label)
        Me.labelGroupBox.Controls.Add(Me.chkPre3)
        Me.labelGroupBox.Controls.Add(Me.btnFont3)
        Me.labelGroupBox.Controls.Add(Me.line4Label)
        Me.labelGroupBox.Controls.Add(Me.chkPre4)
        Me.labelGroupBox.Controls.Add(Me.btnFont4)
        Me.labelGroupBox.Controls.Add(Me.line5Label)
        Me.labelGroupBox.Controls.Add(Me.chkPre5)
        Me.labelGroupBox.Controls.Add(Me.btnFont5)
        Me.labelGroupBox.Controls.Add(Me.line6Label)
        Me.labelGroupBox.Controls.Add(Me.chkPre6)
        Me.labelGroupBox.Controls.Add(Me.btnFont6)
        Me.labelGroupBox.Controls.Add(Me.Label1)
        Me.labelGroupBox.Controls.Add(Me.chkBarcodeAlignMid)
        Me.labelGroupBox.Controls.Add(Me.cbBarVertical)
        Me.labelGroupBox.Controls.Add(Me.imageLabel)
        Me.labelGroupBox.Controls.Add(Me.txtLabelImage)
        Me.labelGroupBox.Controls.Add(Me.imageButton)
        Me.labelGroupBox.Controls.Add(Me.imagePlacementLabel)
        Me.labelGroupBox.Controls.Add(Me.cboImageAlign)
        Me.labelGroupBox.Controls.Add(Me.Button1)
        Me.labelGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.labelGroupBox.Name = "labelGroupBox"
        Me.labelGroupBox.Size = New System.Drawing.Size(700, 360)
        Me.labelGroupBox.TabIndex = 0
        Me.labelGroupBox.TabStop = False
        Me.labelGroupBox.Text = "Etikettlinjer"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(600, 322)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 25)
        Me.Button1.TabIndex = 30
        Me.Button1.Text = "Designer..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cbBarVertical
        '
        Me.cbBarVertical.AutoSize = True
        Me.cbBarVertical.Location = New System.Drawing.Point(260, 264)
        Me.cbBarVertical.Name = "cbBarVertical"
        Me.cbBarVertical.Size = New System.Drawing.Size(73, 17)
        Me.cbBarVertical.TabIndex = 24
        Me.cbBarVertical.Text = "Loddrett"
        Me.cbBarVertical.UseVisualStyleBackColor = True
        '
        'chkBarcodeAlignMid
        '
        Me.chkBarcodeAlignMid.AutoSize = True
        Me.chkBarcodeAlignMid.Location = New System.Drawing.Point(130, 264)
        Me.chkBarcodeAlignMid.Name = "chkBarcodeAlignMid"
        Me.chkBarcodeAlignMid.Size = New System.Drawing.Size(79, 17)
        Me.chkBarcodeAlignMid.TabIndex = 23
        Me.chkBarcodeAlignMid.Text = "Midtstilt"
        Me.chkBarcodeAlignMid.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 266)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Strekkode:"
        '
        'btnFont6
        '
        Me.btnFont6.Location = New System.Drawing.Point(600, 170)
        Me.btnFont6.Name = "btnFont6"
        Me.btnFont6.Size = New System.Drawing.Size(80, 23)
        Me.btnFont6.TabIndex = 21
        Me.btnFont6.Text = "Skrift..."
        Me.btnFont6.UseVisualStyleBackColor = True
        '
        'btnFont5
        '
        Me.btnFont5.Location = New System.Drawing.Point(600, 146)
        Me.btnFont5.Name = "btnFont5"
        Me.btnFont5.Size = New System.Drawing.Size(80, 23)
        Me.btnFont5.TabIndex = 18
        Me.btnFont5.Text = "Skrift..."
        Me.btnFont5.UseVisualStyleBackColor = True
        '
        'btnFont4
        '
        Me.btnFont4.Location = New System.Drawing.Point(600, 122)
        Me.btnFont4.Name = "btnFont4"
        Me.btnFont4.Size = New System.Drawing.Size(80, 23)
        Me.btnFont4.TabIndex = 15
        Me.btnFont4.Text = "Skrift..."
        Me.btnFont4.UseVisualStyleBackColor = True
        '
        'btnFont3
        '
        Me.btnFont3.Location = New System.Drawing.Point(600, 98)
        Me.btnFont3.Name = "btnFont3"
        Me.btnFont3.Size = New System.Drawing.Size(80, 23)
        Me.btnFont3.TabIndex = 12
        Me.btnFont3.Text = "Skrift..."
        Me.btnFont3.UseVisualStyleBackColor = True
        '
        'btnFont2
        '
        Me.btnFont2.Location = New System.Drawing.Point(600, 74)
        Me.btnFont2.Name = "btnFont2"
        Me.btnFont2.Size = New System.Drawing.Size(80, 23)
        Me.btnFont2.TabIndex = 9
        Me.btnFont2.Text = "Skrift..."
        Me.btnFont2.UseVisualStyleBackColor = True
        '
        'btnFont1
        '
        Me.btnFont1.Location = New System.Drawing.Point(600, 50)
        Me.btnFont1.Name = "btnFont1"
        Me.btnFont1.Size = New System.Drawing.Size(80, 23)
        Me.btnFont1.TabIndex = 6
        Me.btnFont1.Text = "Skrift..."
        Me.btnFont1.UseVisualStyleBackColor = True
        '
        'cpLabel
        '
        Me.cpLabel.BackColor = System.Drawing.Color.White
        Me.cpLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cpLabel.Controls.Add(Me.cboLabel1)
        Me.cpLabel.Controls.Add(Me.cboLabel2)
        Me.cpLabel.Controls.Add(Me.cboLabel3)
        Me.cpLabel.Controls.Add(Me.cboLabel4)
        Me.cpLabel.Controls.Add(Me.cboLabel5)
        Me.cpLabel.Controls.Add(Me.cboLabel6)
        Me.cpLabel.Controls.Add(Me.pbLabelLogo)
        Me.cpLabel.Location = New System.Drawing.Point(130, 36)
        Me.cpLabel.Name = "cpLabel"
        Me.cpLabel.Size = New System.Drawing.Size(455, 215)
        Me.cpLabel.TabIndex = 2
        '
        'pbLabelLogo
        '
        Me.pbLabelLogo.Location = New System.Drawing.Point(313, 37)
        Me.pbLabelLogo.Name = "pbLabelLogo"
        Me.pbLabelLogo.Size = New System.Drawing.Size(130, 120)
        Me.pbLabelLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLabelLogo.TabIndex = 6
        Me.pbLabelLogo.TabStop = False
        '
        'cboLabel1
        '
        Me.cboLabel1.FormattingEnabled = True
        Me.cboLabel1.Location = New System.Drawing.Point(10, 14)
        Me.cboLabel1.Name = "cboLabel1"
        Me.cboLabel1.Size = New System.Drawing.Size(295, 21)
        Me.cboLabel1.TabIndex = 0
        '
        'cboLabel2
        '
        Me.cboLabel2.FormattingEnabled = True
        Me.cboLabel2.Location = New System.Drawing.Point(10, 38)
        Me.cboLabel2.Name = "cboLabel2"
        Me.cboLabel2.Size = New System.Drawing.Size(295, 21)
        Me.cboLabel2.TabIndex = 1
        '
        'cboLabel3
        '
        Me.cboLabel3.FormattingEnabled = True
        Me.cboLabel3.Location = New System.Drawing.Point(10, 62)
        Me.cboLabel3.Name = "cboLabel3"
        Me.cboLabel3.Size = New System.Drawing.Size(295, 21)
        Me.cboLabel3.TabIndex = 2
        '
        'cboLabel6
        '
        Me.cboLabel6.FormattingEnabled = True
        Me.cboLabel6.Location = New System.Drawing.Point(10, 134)
        Me.cboLabel6.Name = "cboLabel6"
        Me.cboLabel6.Size = New System.Drawing.Size(295, 21)
        Me.cboLabel6.TabIndex = 5
        '
        'cboLabel5
        '
        Me.cboLabel5.FormattingEnabled = True
        Me.cboLabel5.Location = New System.Drawing.Point(10, 110)
        Me.cboLabel5.Name = "cboLabel5"
        Me.cboLabel5.Size = New System.Drawing.Size(295, 21)
        Me.cboLabel5.TabIndex = 4
        '
        'cboLabel4
        '
        Me.cboLabel4.FormattingEnabled = True
        Me.cboLabel4.Location = New System.Drawing.Point(10, 86)
        Me.cboLabel4.Name = "cboLabel4"
        Me.cboLabel4.Size = New System.Drawing.Size(295, 21)
        Me.cboLabel4.TabIndex = 3
        '
        'imagePlacementLabel
        '
        Me.imagePlacementLabel.AutoSize = True
        Me.imagePlacementLabel.Location = New System.Drawing.Point(10, 326)
        Me.imagePlacementLabel.Name = "imagePlacementLabel"
        Me.imagePlacementLabel.Size = New System.Drawing.Size(99, 13)
        Me.imagePlacementLabel.TabIndex = 28
        Me.imagePlacementLabel.Text = "Logoplassering:"
        '
        'cboImageAlign
        '
        Me.cboImageAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboImageAlign.FormattingEnabled = True
        Me.cboImageAlign.Items.AddRange(New Object() {"Logo til høyre", "Logo til venstre", "Logo øverst", "Logo nederst"})
        Me.cboImageAlign.Location = New System.Drawing.Point(130, 323)
        Me.cboImageAlign.Name = "cboImageAlign"
        Me.cboImageAlign.Size = New System.Drawing.Size(200, 21)
        Me.cboImageAlign.TabIndex = 29
        '
        'txtLabelImage
        '
        Me.txtLabelImage.Location = New System.Drawing.Point(130, 293)
        Me.txtLabelImage.Name = "txtLabelImage"
        Me.txtLabelImage.Size = New System.Drawing.Size(400, 20)
        Me.txtLabelImage.TabIndex = 26
        '
        'imageButton
        '
        Me.imageButton.Location = New System.Drawing.Point(535, 292)
        Me.imageButton.Name = "imageButton"
        Me.imageButton.Size = New System.Drawing.Size(30, 23)
        Me.imageButton.TabIndex = 27
        Me.imageButton.Text = "..."
        Me.imageButton.UseVisualStyleBackColor = True
        '
        'imageLabel
        '
        Me.imageLabel.AutoSize = True
        Me.imageLabel.Location = New System.Drawing.Point(10, 296)
        Me.imageLabel.Name = "imageLabel"
        Me.imageLabel.Size = New System.Drawing.Size(37, 13)
        Me.imageLabel.TabIndex = 25
        Me.imageLabel.Text = "Logo:"
        '
        'chkPre6
        '
        Me.chkPre6.Location = New System.Drawing.Point(70, 174)
        Me.chkPre6.Name = "chkPre6"
        Me.chkPre6.Size = New System.Drawing.Size(15, 14)
        Me.chkPre6.TabIndex = 20
        Me.chkPre6.Text = ""
        Me.chkPre6.UseVisualStyleBackColor = True
        '
        'chkPre5
        '
        Me.chkPre5.Location = New System.Drawing.Point(70, 150)
        Me.chkPre5.Name = "chkPre5"
        Me.chkPre5.Size = New System.Drawing.Size(15, 14)
        Me.chkPre5.TabIndex = 17
        Me.chkPre5.Text = ""
        Me.chkPre5.UseVisualStyleBackColor = True
        '
        'chkPre4
        '
        Me.chkPre4.Location = New System.Drawing.Point(70, 126)
        Me.chkPre4.Name = "chkPre4"
        Me.chkPre4.Size = New System.Drawing.Size(15, 14)
        Me.chkPre4.TabIndex = 14
        Me.chkPre4.Text = ""
        Me.chkPre4.UseVisualStyleBackColor = True
        '
        'chkPre3
        '
        Me.chkPre3.Location = New System.Drawing.Point(70, 102)
        Me.chkPre3.Name = "chkPre3"
        Me.chkPre3.Size = New System.Drawing.Size(15, 14)
        Me.chkPre3.TabIndex = 11
        Me.chkPre3.Text = ""
        Me.chkPre3.UseVisualStyleBackColor = True
        '
        'chkPre2
        '
        Me.chkPre2.Location = New System.Drawing.Point(70, 78)
        Me.chkPre2.Name = "chkPre2"
        Me.chkPre2.Size = New System.Drawing.Size(15, 14)
        Me.chkPre2.TabIndex = 8
        Me.chkPre2.Text = ""
        Me.chkPre2.UseVisualStyleBackColor = True
        '
        'line6Label
        '
        Me.line6Label.AutoSize = True
        Me.line6Label.Location = New System.Drawing.Point(20, 174)
        Me.line6Label.Name = "line6Label"
        Me.line6Label.Size = New System.Drawing.Size(12, 13)
        Me.line6Label.TabIndex = 19
        Me.line6Label.Text = "6"
        '
        'line5Label
        '
        Me.line5Label.AutoSize = True
        Me.line5Label.Location = New System.Drawing.Point(20, 150)
        Me.line5Label.Name = "line5Label"
        Me.line5Label.Size = New System.Drawing.Size(12, 13)
        Me.line5Label.TabIndex = 16
        Me.line5Label.Text = "5"
        '
        'line4Label
        '
        Me.line4Label.AutoSize = True
        Me.line4Label.Location = New System.Drawing.Point(20, 126)
        Me.line4Label.Name = "line4Label"
        Me.line4Label.Size = New System.Drawing.Size(12, 13)
        Me.line4Label.TabIndex = 13
        Me.line4Label.Text = "4"
        '
        'line3Label
        '
        Me.line3Label.AutoSize = True
        Me.line3Label.Location = New System.Drawing.Point(20, 102)
        Me.line3Label.Name = "line3Label"
        Me.line3Label.Size = New System.Drawing.Size(12, 13)
        Me.line3Label.TabIndex = 10
        Me.line3Label.Text = "3"
        '
        'line2Label
        '
        Me.line2Label.AutoSize = True
        Me.line2Label.Location = New System.Drawing.Point(20, 78)
        Me.line2Label.Name = "line2Label"
        Me.line2Label.Size = New System.Drawing.Size(12, 13)
        Me.line2Label.TabIndex = 7
        Me.line2Label.Text = "2"
        '
        'chkPre1
        '
        Me.chkPre1.Location = New System.Drawing.Point(70, 54)
        Me.chkPre1.Name = "chkPre1"
        Me.chkPre1.Size = New System.Drawing.Size(15, 14)
        Me.chkPre1.TabIndex = 5
        Me.chkPre1.Text = ""
        Me.chkPre1.UseVisualStyleBackColor = True
        '
        'line1Label
        '
        Me.line1Label.AutoSize = True
        Me.line1Label.Location = New System.Drawing.Point(20, 54)
        Me.line1Label.Name = "line1Label"
        Me.line1Label.Size = New System.Drawing.Size(12, 13)
        Me.line1Label.TabIndex = 4
        Me.line1Label.Text = "1"
        '
        'boldLabel
        '
        Me.boldLabel.AutoSize = True
        Me.boldLabel.Location = New System.Drawing.Point(600, 20)
        Me.boldLabel.Name = "boldLabel"
        Me.boldLabel.Size = New System.Drawing.Size(43, 13)
        Me.boldLabel.TabIndex = 3
        Me.boldLabel.Text = "Skrift"
        '
        'prefixLabel
        '
        Me.prefixLabel.AutoSize = True
        Me.prefixLabel.Location = New System.Drawing.Point(50, 20)
        Me.prefixLabel.Name = "prefixLabel"
        Me.prefixLabel.Size = New System.Drawing.Size(61, 13)
        Me.prefixLabel.TabIndex = 1
        Me.prefixLabel.Text = "Ledetekst"
        '
        'LineLabel
        '
        Me.LineLabel.AutoSize = True
        Me.LineLabel.Location = New System.Drawing.Point(10, 20)
        Me.LineLabel.Name = "LineLabel"
        Me.LineLabel.Size = New System.Drawing.Size(37, 13)
        Me.LineLabel.TabIndex = 0
        Me.LineLabel.Text = "Linje"
        '
        'grpLabelPrinter
        '
        Me.grpLabelPrinter.Controls.Add(Me.printerLabel)
        Me.grpLabelPrinter.Controls.Add(Me.cboLabelPrinter)
        Me.grpLabelPrinter.Controls.Add(Me.btnlabelPrintSetup)
        Me.grpLabelPrinter.Controls.Add(Me.lblTopMarg)
        Me.grpLabelPrinter.Controls.Add(Me.txtTopMarg)
        Me.grpLabelPrinter.Controls.Add(Me.lblLeftMarg)
        Me.grpLabelPrinter.Controls.Add(Me.txtLeftMarg)
        Me.grpLabelPrinter.Controls.Add(Me.lblPrinterProps)
        Me.grpLabelPrinter.Location = New System.Drawing.Point(6, 372)
        Me.grpLabelPrinter.Name = "grpLabelPrinter"
        Me.grpLabelPrinter.Size = New System.Drawing.Size(700, 120)
        Me.grpLabelPrinter.TabIndex = 1
        Me.grpLabelPrinter.TabStop = False
        Me.grpLabelPrinter.Text = "Skriver"
        '
        'lblPrinterProps
        '
        Me.lblPrinterProps.AutoSize = True
        Me.lblPrinterProps.Location = New System.Drawing.Point(410, 52)
        Me.lblPrinterProps.Name = "lblPrinterProps"
        Me.lblPrinterProps.Size = New System.Drawing.Size(6, 13)
        Me.lblPrinterProps.TabIndex = 7
        Me.lblPrinterProps.Text = ""
        '
        'txtLeftMarg
        '
        Me.txtLeftMarg.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "LabelLeftMarg", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtLeftMarg.Location = New System.Drawing.Point(270, 52)
        Me.txtLeftMarg.Name = "txtLeftMarg"
        Me.txtLeftMarg.Size = New System.Drawing.Size(60, 20)
        Me.txtLeftMarg.TabIndex = 6
        '
        'lblLeftMarg
        '
        Me.lblLeftMarg.AutoSize = True
        Me.lblLeftMarg.Location = New System.Drawing.Point(180, 55)
        Me.lblLeftMarg.Name = "lblLeftMarg"
        Me.lblLeftMarg.Size = New System.Drawing.Size(80, 13)
        Me.lblLeftMarg.TabIndex = 5
        Me.lblLeftMarg.Text = "Venstremarg:"
        '
        'txtTopMarg
        '
        Me.txtTopMarg.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "LabelTopMarg", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtTopMarg.Location = New System.Drawing.Point(100, 52)
        Me.txtTopMarg.Name = "txtTopMarg"
        Me.txtTopMarg.Size = New System.Drawing.Size(60, 20)
        Me.txtTopMarg.TabIndex = 4
        '
        'lblTopMarg
        '
        Me.lblTopMarg.AutoSize = True
        Me.lblTopMarg.Location = New System.Drawing.Point(10, 55)
        Me.lblTopMarg.Name = "lblTopMarg"
        Me.lblTopMarg.Size = New System.Drawing.Size(61, 13)
        Me.lblTopMarg.TabIndex = 3
        Me.lblTopMarg.Text = "Toppmarg:"
        '
        'cboLabelPrinter
        '
        Me.cboLabelPrinter.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "LabelPrinter", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cboLabelPrinter.FormattingEnabled = True
        Me.cboLabelPrinter.Location = New System.Drawing.Point(100, 21)
        Me.cboLabelPrinter.Name = "cboLabelPrinter"
        Me.cboLabelPrinter.Size = New System.Drawing.Size(300, 21)
        Me.cboLabelPrinter.TabIndex = 1
        '
        'btnlabelPrintSetup
        '
        Me.btnlabelPrintSetup.Location = New System.Drawing.Point(410, 20)
        Me.btnlabelPrintSetup.Name = "btnlabelPrintSetup"
        Me.btnlabelPrintSetup.Size = New System.Drawing.Size(100, 23)
        Me.btnlabelPrintSetup.TabIndex = 2
        Me.btnlabelPrintSetup.Text = "Egenskaper..."
        Me.btnlabelPrintSetup.UseVisualStyleBackColor = True
        '
        'printerLabel
        '
        Me.printerLabel.AutoSize = True
        Me.printerLabel.Location = New System.Drawing.Point(10, 25)
        Me.printerLabel.Name = "printerLabel"
        Me.printerLabel.Size = New System.Drawing.Size(55, 13)
        Me.printerLabel.TabIndex = 0
        Me.printerLabel.Text = "Skriver:"
        '
        'tpParkingLabel
        '
        Me.tpParkingLabel.Controls.Add(Me.grpPark)
        Me.tpParkingLabel.Controls.Add(Me.grpParkPrint)
        Me.tpParkingLabel.Location = New System.Drawing.Point(4, 22)
        Me.tpParkingLabel.Name = "tpParkingLabel"
        Me.tpParkingLabel.Padding = New System.Windows.Forms.Padding(3)
        Me.tpParkingLabel.Size = New System.Drawing.Size(957, 519)
        Me.tpParkingLabel.TabIndex = 1
        Me.tpParkingLabel.Text = "Parkeringslapp"
        Me.tpParkingLabel.UseVisualStyleBackColor = True
        '
        'grpPark
        '
        Me.grpPark.Controls.Add(Me.lblParkLine)
        Me.grpPark.Controls.Add(Me.lblParkPre)
        Me.grpPark.Controls.Add(Me.cpParkingLabel)
        Me.grpPark.Controls.Add(Me.lblParkFont)
        Me.grpPark.Controls.Add(Me.lblParkLine1)
        Me.grpPark.Controls.Add(Me.chkParkPre1)
        Me.grpPark.Controls.Add(Me.btnParkFont1)
        Me.grpPark.Controls.Add(Me.lblParkLine2)
        Me.grpPark.Controls.Add(Me.chkParkPre2)
        Me.grpPark.Controls.Add(Me.btnParkFont2)
        Me.grpPark.Controls.Add(Me.lblParkLine3)
        Me.grpPark.Controls.Add(Me.chkParkPre3)
        Me.grpPark.Controls.Add(Me.btnParkFont3)
        Me.grpPark.Controls.Add(Me.lblParkLine4)
        Me.grpPark.Controls.Add(Me.chkParkPre4)
        Me.grpPark.Controls.Add(Me.btnParkFont4)
        Me.grpPark.Controls.Add(Me.lblParkLine5)
        Me.grpPark.Controls.Add(Me.chkParkPre5)
        Me.grpPark.Controls.Add(Me.btnParkFont5)
        Me.grpPark.Controls.Add(Me.lblParkLine6)
        Me.grpPark.Controls.Add(Me.chkParkPre6)
        Me.grpPark.Controls.Add(Me.btnParkFont6)
        Me.grpPark.Controls.Add(Me.Label2)
        Me.grpPark.Controls.Add(Me.chkParkingBarcodeAlignMid)
        Me.grpPark.Controls.Add(Me.cbParkingBarVert)
        Me.grpPark.Controls.Add(Me.lblParkImage)
        Me.grpPark.Controls.Add(Me.txtParkImage)
        Me.grpPark.Controls.Add(Me.btnParkImage)
        Me.grpPark.Controls.Add(Me.lblParkImageAlign)
        Me.grpPark.Controls.Add(Me.cboParkImageAlign)
        Me.grpPark.Location = New System.Drawing.Point(6, 6)
        Me.grpPark.Name = "grpPark"
        Me.grpPark.Size = New System.Drawing.Size(700, 360)
        Me.grpPark.TabIndex = 0
        Me.grpPark.TabStop = False
        Me.grpPark.Text = "Linjer på parkeringslappen"
        '
        'cbParkingBarVert
        '
        Me.cbParkingBarVert.AutoSize = True
        Me.cbParkingBarVert.Location = New System.Drawing.Point(260, 264)
        Me.cbParkingBarVert.Name = "cbParkingBarVert"
        Me.cbParkingBarVert.Size = New System.Drawing.Size(73, 17)
        Me.cbParkingBarVert.TabIndex = 24
        Me.cbParkingBarVert.Text = "Loddrett"
        Me.cbParkingBarVert.UseVisualStyleBackColor = True
        '
        'chkParkingBarcodeAlignMid
        '
        Me.chkParkingBarcodeAlignMid.AutoSize = True
        Me.chkParkingBarcodeAlignMid.Location = New System.Drawing.Point(130, 264)
        Me.chkParkingBarcodeAlignMid.Name = "chkParkingBarcodeAlignMid"
        Me.chkParkingBarcodeAlignMid.Size = New System.Drawing.Size(79, 17)
        Me.chkParkingBarcodeAlignMid.TabIndex = 23
        Me.chkParkingBarcodeAlignMid.Text = "Midtstilt"
        Me.chkParkingBarcodeAlignMid.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 266)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Strekkode:"
        '
        'btnParkFont6
        '
        Me.btnParkFont6.Location = New System.Drawing.Point(600, 170)
        Me.btnParkFont6.Name = "btnParkFont6"
        Me.btnParkFont6.Size = New System.Drawing.Size(80, 23)
        Me.btnParkFont6.TabIndex = 21
        Me.btnParkFont6.Text = "Skrift..."
        Me.btnParkFont6.UseVisualStyleBackColor = True
        '
        'btnParkFont5
        '
        Me.btnParkFont5.Location = New System.Drawing.Point(600, 146)
        Me.btnParkFont5.Name = "btnParkFont5"
        Me.btnParkFont5.Size = New System.Drawing.Size(80, 23)
        Me.btnParkFont5.TabIndex = 18
        Me.btnParkFont5.Text = "Skrift..."
        Me.btnParkFont5.UseVisualStyleBackColor = True
        '
        'btnParkFont4
        '
        Me.btnParkFont4.Location = New System.Drawing.Point(600, 122)
        Me.btnParkFont4.Name = "btnParkFont4"
        Me.btnParkFont4.Size = New System.Drawing.Size(80, 23)
        Me.btnParkFont4.TabIndex = 15
        Me.btnParkFont4.Text = "Skrift..."
        Me.btnParkFont4.UseVisualStyleBackColor = True
        '
        'btnParkFont3
        '
        Me.btnParkFont3.Location = New System.Drawing.Point(600, 98)
        Me.btnParkFont3.Name = "btnParkFont3"
        Me.btnParkFont3.Size = New System.Drawing.Size(80, 23)
        Me.btnParkFont3.TabIndex = 12
        Me.btnParkFont3.Text = "Skrift..."
        Me.btnParkFont3.UseVisualStyleBackColor = True
        '
        'btnParkFont2
        '
        Me.btnParkFont2.Location = New System.Drawing.Point(600, 74)
        Me.btnParkFont2.Name = "btnParkFont2"
        Me.btnParkFont2.Size = New System.Drawing.Size(80, 23)
        Me.btnParkFont2.TabIndex = 9
        Me.btnParkFont2.Text = "Skrift..."
        Me.btnParkFont2.UseVisualStyleBackColor = True
        '
        'btnParkFont1
        '
        Me.btnParkFont1.Location = New System.Drawing.Point(600, 50)
        Me.btnParkFont1.Name = "btnParkFont1"
        Me.btnParkFont1.Size = New System.Drawing.Size(80, 23)
        Me.btnParkFont1.TabIndex = 6
        Me.btnParkFont1.Text = "Skrift..."
        Me.btnParkFont1.UseVisualStyleBackColor = True
        '
        'cpParkingLabel
        '
        Me.cpParkingLabel.BackColor = System.Drawing.Color.White
        Me.cpParkingLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cpParkingLabel.Controls.Add(Me.cboParkLabel1)
        Me.cpParkingLabel.Controls.Add(Me.cboParkLabel2)
        Me.cpParkingLabel.Controls.Add(Me.cboParkLabel3)
        Me.cpParkingLabel.Controls.Add(Me.cboParkLabel4)
        Me.cpParkingLabel.Controls.Add(Me.cboParkLabel5)
        Me.cpParkingLabel.Controls.Add(Me.cboParkLabel6)
        Me.cpParkingLabel.Controls.Add(Me.pbParkLogo)
        Me.cpParkingLabel.Location = New System.Drawing.Point(130, 36)
        Me.cpParkingLabel.Name = "cpParkingLabel"
        Me.cpParkingLabel.Size = New System.Drawing.Size(455, 215)
        Me.cpParkingLabel.TabIndex = 2
        '
        'pbParkLogo
        '
        Me.pbParkLogo.Location = New System.Drawing.Point(313, 37)
        Me.pbParkLogo.Name = "pbParkLogo"
        Me.pbParkLogo.Size = New System.Drawing.Size(130, 120)
        Me.pbParkLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbParkLogo.TabIndex = 6
        Me.pbParkLogo.TabStop = False
        '
        'cboParkLabel1
        '
        Me.cboParkLabel1.FormattingEnabled = True
        Me.cboParkLabel1.Location = New System.Drawing.Point(10, 14)
        Me.cboParkLabel1.Name = "cboParkLabel1"
        Me.cboParkLabel1.Size = New System.Drawing.Size(295, 21)
        Me.cboParkLabel1.TabIndex = 0
        '
        'cboParkLabel2
        '
        Me.cboParkLabel2.FormattingEnabled = True
        Me.cboParkLabel2.Location = New System.Drawing.Point(10, 38)
        Me.cboParkLabel2.Name = "cboParkLabel2"
        Me.cboParkLabel2.Size = New System.Drawing.Size(295, 21)
        Me.cboParkLabel2.TabIndex = 1
        '
        'cboParkLabel3
        '
        Me.cboParkLabel3.FormattingEnabled = True
        Me.cboParkLabel3.Location = New System.Drawing.Point(10, 62)
        Me.cboParkLabel3.Name = "cboParkLabel3"
        Me.cboParkLabel3.Size = New System.Drawing.Size(295, 21)
        Me.cboParkLabel3.TabIndex = 2
        '
        'cboParkLabel6
        '
        Me.cboParkLabel6.FormattingEnabled = True
        Me.cboParkLabel6.Location = New System.Drawing.Point(10, 134)
        Me.cboParkLabel6.Name = "cboParkLabel6"
        Me.cboParkLabel6.Size = New System.Drawing.Size(295, 21)
        Me.cboParkLabel6.TabIndex = 5
        '
        'cboParkLabel5
        '
        Me.cboParkLabel5.FormattingEnabled = True
        Me.cboParkLabel5.Location = New System.Drawing.Point(10, 110)
        Me.cboParkLabel5.Name = "cboParkLabel5"
        Me.cboParkLabel5.Size = New System.Drawing.Size(295, 21)
        Me.cboParkLabel5.TabIndex = 4
        '
        'cboParkLabel4
        '
        Me.cboParkLabel4.FormattingEnabled = True
        Me.cboParkLabel4.Location = New System.Drawing.Point(10, 86)
        Me.cboParkLabel4.Name = "cboParkLabel4"
        Me.cboParkLabel4.Size = New System.Drawing.Size(295, 21)
        Me.cboParkLabel4.TabIndex = 3
        '
        'lblParkImageAlign
        '
        Me.lblParkImageAlign.AutoSize = True
        Me.lblParkImageAlign.Location = New System.Drawing.Point(10, 326)
        Me.lblParkImageAlign.Name = "lblParkImageAlign"
        Me.lblParkImageAlign.Size = New System.Drawing.Size(99, 13)
        Me.lblParkImageAlign.TabIndex = 28
        Me.lblParkImageAlign.Text = "Logoplassering:"
        '
        'cboParkImageAlign
        '
        Me.cboParkImageAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboParkImageAlign.FormattingEnabled = True
        Me.cboParkImageAlign.Items.AddRange(New Object() {"Logo til høyre", "Logo til venstre", "Logo øverst", "Logo nederst"})
        Me.cboParkImageAlign.Location = New System.Drawing.Point(130, 323)
        Me.cboParkImageAlign.Name = "cboParkImageAlign"
        Me.cboParkImageAlign.Size = New System.Drawing.Size(200, 21)
        Me.cboParkImageAlign.TabIndex = 29
        '
        'txtParkImage
        '
        Me.txtParkImage.Location = New System.Drawing.Point(130, 293)
        Me.txtParkImage.Name = "txtParkImage"
        Me.txtParkImage.Size = New System.Drawing.Size(400, 20)
        Me.txtParkImage.TabIndex = 26
        '
        'btnParkImage
        '
        Me.btnParkImage.Location = New System.Drawing.Point(535, 292)
        Me.btnParkImage.Name = "btnParkImage"
        Me.btnParkImage.Size = New System.Drawing.Size(30, 23)
        Me.btnParkImage.TabIndex = 27
        Me.btnParkImage.Text = "..."
        Me.btnParkImage.UseVisualStyleBackColor = True
        '
        'lblParkImage
        '
        Me.lblParkImage.AutoSize = True
        Me.lblParkImage.Location = New System.Drawing.Point(10, 296)
        Me.lblParkImage.Name = "lblParkImage"
        Me.lblParkImage.Size = New System.Drawing.Size(37, 13)
        Me.lblParkImage.TabIndex = 25
        Me.lblParkImage.Text = "Logo:"
        '
        'chkParkPre6
        '
        Me.chkParkPre6.Location = New System.Drawing.Point(70, 174)
        Me.chkParkPre6.Name = "chkParkPre6"
        Me.chkParkPre6.Size = New System.Drawing.Size(15, 14)
        Me.chkParkPre6.TabIndex = 20
        Me.chkParkPre6.Text = ""
        Me.chkParkPre6.UseVisualStyleBackColor = True
        '
        'chkParkPre5
        '
        Me.chkParkPre5.Location = New System.Drawing.Point(70, 150)
        Me.chkParkPre5.Name = "chkParkPre5"
        Me.chkParkPre5.Size = New System.Drawing.Size(15, 14)
        Me.chkParkPre5.TabIndex = 17
        Me.chkParkPre5.Text = ""
        Me.chkParkPre5.UseVisualStyleBackColor = True
        '
        'chkParkPre4
        '
        Me.chkParkPre4.Location = New System.Drawing.Point(70, 126)
        Me.chkParkPre4.Name = "chkParkPre4"
        Me.chkParkPre4.Size = New System.Drawing.Size(15, 14)
        Me.chkParkPre4.TabIndex = 14
        Me.chkParkPre4.Text = ""
        Me.chkParkPre4.UseVisualStyleBackColor = True
        '
        'chkParkPre3
        '
        Me.chkParkPre3.Location = New System.Drawing.Point(70, 102)
        Me.chkParkPre3.Name = "chkParkPre3"
        Me.chkParkPre3.Size = New System.Drawing.Size(15, 14)
        Me.chkParkPre3.TabIndex = 11
        Me.chkParkPre3.Text = ""
        Me.chkParkPre3.UseVisualStyleBackColor = True
        '
        'chkParkPre2
        '
        Me.chkParkPre2.Location = New System.Drawing.Point(70, 78)
        Me.chkParkPre2.Name = "chkParkPre2"
        Me.chkParkPre2.Size = New System.Drawing.Size(15, 14)
        Me.chkParkPre2.TabIndex = 8
        Me.chkParkPre2.Text = ""
        Me.chkParkPre2.UseVisualStyleBackColor = True
        '
        'lblParkLine6
        '
        Me.lblParkLine6.AutoSize = True
        Me.lblParkLine6.Location = New System.Drawing.Point(20, 174)
        Me.lblParkLine6.Name = "lblParkLine6"
        Me.lblParkLine6.Size = New System.Drawing.Size(12, 13)
        Me.lblParkLine6.TabIndex = 19
        Me.lblParkLine6.Text = "6"
        '
        'lblParkLine5
        '
        Me.lblParkLine5.AutoSize = True
        Me.lblParkLine5.Location = New System.Drawing.Point(20, 150)
        Me.lblParkLine5.Name = "lblParkLine5"
        Me.lblParkLine5.Size = New System.Drawing.Size(12, 13)
        Me.lblParkLine5.TabIndex = 16
        Me.lblParkLine5.Text = "5"
        '
        'lblParkLine4
        '
        Me.lblParkLine4.AutoSize = True
        Me.lblParkLine4.Location = New System.Drawing.Point(20, 126)
        Me.lblParkLine4.Name = "lblParkLine4"
        Me.lblParkLine4.Size = New System.Drawing.Size(12, 13)
        Me.lblParkLine4.TabIndex = 13
        Me.lblParkLine4.Text = "4"
        '
        'lblParkLine3
        '
        Me.lblParkLine3.AutoSize = True
        Me.lblParkLine3.Location = New System.Drawing.Point(20, 102)
        Me.lblParkLine3.Name = "lblParkLine3"
        Me.lblParkLine3.Size = New System.Drawing.Size(12, 13)
        Me.lblParkLine3.TabIndex = 10
        Me.lblParkLine3.Text = "3"
        '
        'lblParkLine2
        '
        Me.lblParkLine2.AutoSize = True
        Me.lblParkLine2.Location = New System.Drawing.Point(20, 78)
        Me.lblParkLine2.Name = "lblParkLine2"
        Me.lblParkLine2.Size = New System.Drawing.Size(12, 13)
        Me.lblParkLine2.TabIndex = 7
        Me.lblParkLine2.Text = "2"
        '
        'chkParkPre1
        '
        Me.chkParkPre1.Location = New System.Drawing.Point(70, 54)
        Me.chkParkPre1.Name = "chkParkPre1"
        Me.chkParkPre1.Size = New System.Drawing.Size(15, 14)
        Me.chkParkPre1.TabIndex = 5
        Me.chkParkPre1.Text = ""
        Me.chkParkPre1.UseVisualStyleBackColor = True
        '
        'lblParkLine1
        '
        Me.lblParkLine1.AutoSize = True
        Me.lblParkLine1.Location = New System.Drawing.Point(20, 54)
        Me.lblParkLine1.Name = "lblParkLine1"
        Me.lblParkLine1.Size = New System.Drawing.Size(12, 13)
        Me.lblParkLine1.TabIndex = 4
        Me.lblParkLine1.Text = "1"
        '
        'lblParkFont
        '
        Me.lblParkFont.AutoSize = True
        Me.lblParkFont.Location = New System.Drawing.Point(600, 20)
        Me.lblParkFont.Name = "lblParkFont"
        Me.lblParkFont.Size = New System.Drawing.Size(43, 13)
        Me.lblParkFont.TabIndex = 3
        Me.lblParkFont.Text = "Skrift"
        '
        'lblParkPre
        '
        Me.lblParkPre.AutoSize = True
        Me.lblParkPre.Location = New System.Drawing.Point(50, 20)
        Me.lblParkPre.Name = "lblParkPre"
        Me.lblParkPre.Size = New System.Drawing.Size(61, 13)
        Me.lblParkPre.TabIndex = 1
        Me.lblParkPre.Text = "Ledetekst"
        '
        'lblParkLine
        '
        Me.lblParkLine.AutoSize = True
        Me.lblParkLine.Location = New System.Drawing.Point(10, 20)
        Me.lblParkLine.Name = "lblParkLine"
        Me.lblParkLine.Size = New System.Drawing.Size(37, 13)
        Me.lblParkLine.TabIndex = 0
        Me.lblParkLine.Text = "Linje"
        '
        'grpParkPrint
        '
        Me.grpParkPrint.Controls.Add(Me.lblParkPrinter)
        Me.grpParkPrint.Controls.Add(Me.cboParkingPrinter)
        Me.grpParkPrint.Controls.Add(Me.btnParkPrinter)
        Me.grpParkPrint.Controls.Add(Me.lblParkTopMarg)
        Me.grpParkPrint.Controls.Add(Me.txtParkTopMarg)
        Me.grpParkPrint.Controls.Add(Me.lblParkLeftMarg)
        Me.grpParkPrint.Controls.Add(Me.txtParkLeftMarg)
        Me.grpParkPrint.Controls.Add(Me.lblParkPrinterProps)
        Me.grpParkPrint.Location = New System.Drawing.Point(6, 372)
        Me.grpParkPrint.Name = "grpParkPrint"
        Me.grpParkPrint.Size = New System.Drawing.Size(700, 120)
        Me.grpParkPrint.TabIndex = 1
        Me.grpParkPrint.TabStop = False
        Me.grpParkPrint.Text = "Skriver"
        '
        'lblParkPrinterProps
        '
        Me.lblParkPrinterProps.AutoSize = True
        Me.lblParkPrinterProps.Location = New System.Drawing.Point(410, 52)
        Me.lblParkPrinterProps.Name = "lblParkPrinterProps"
        Me.lblParkPrinterProps.Size = New System.Drawing.Size(6, 13)
        Me.lblParkPrinterProps.TabIndex = 7
        Me.lblParkPrinterProps.Text = ""
        '
        'txtParkLeftMarg
        '
        Me.txtParkLeftMarg.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ParkingLeftMarg", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtParkLeftMarg.Location = New System.Drawing.Point(270, 52)
        Me.txtParkLeftMarg.Name = "txtParkLeftMarg"
        Me.txtParkLeftMarg.Size = New System.Drawing.Size(60, 20)
        Me.txtParkLeftMarg.TabIndex = 6
        '
        'lblParkLeftMarg
        '
        Me.lblParkLeftMarg.AutoSize = True
        Me.lblParkLeftMarg.Location = New System.Drawing.Point(180, 55)
        Me.lblParkLeftMarg.Name = "lblParkLeftMarg"
        Me.lblParkLeftMarg.Size = New System.Drawing.Size(80, 13)
        Me.lblParkLeftMarg.TabIndex = 5
        Me.lblParkLeftMarg.Text = "Venstremarg:"
        '
        'txtParkTopMarg
        '
        Me.txtParkTopMarg.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ParkingTopMarg", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtParkTopMarg.Location = New System.Drawing.Point(100, 52)
        Me.txtParkTopMarg.Name = "txtParkTopMarg"
        Me.txtParkTopMarg.Size = New System.Drawing.Size(60, 20)
        Me.txtParkTopMarg.TabIndex = 4
        '
        'lblParkTopMarg
        '
        Me.lblParkTopMarg.AutoSize = True
        Me.lblParkTopMarg.Location = New System.Drawing.Point(10, 55)
        Me.lblParkTopMarg.Name = "lblParkTopMarg"
        Me.lblParkTopMarg.Size = New System.Drawing.Size(61, 13)
        Me.lblParkTopMarg.TabIndex = 3
        Me.lblParkTopMarg.Text = "Toppmarg:"
        '
        'cboParkingPrinter
        '
        Me.cboParkingPrinter.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ParkingPrinter", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cboParkingPrinter.FormattingEnabled = True
        Me.cboParkingPrinter.Location = New System.Drawing.Point(100, 21)
        Me.cboParkingPrinter.Name = "cboParkingPrinter"
        Me.cboParkingPrinter.Size = New System.Drawing.Size(300, 21)
        Me.cboParkingPrinter.TabIndex = 1
        '
        'btnParkPrinter
        '
        Me.btnParkPrinter.Location = New System.Drawing.Point(410, 20)
        Me.btnParkPrinter.Name = "btnParkPrinter"
        Me.btnParkPrinter.Size = New System.Drawing.Size(100, 23)
        Me.btnParkPrinter.TabIndex = 2
        Me.btnParkPrinter.Text = "Egenskaper..."
        Me.btnParkPrinter.UseVisualStyleBackColor = True
        '
        'lblParkPrinter
        '
        Me.lblParkPrinter.AutoSize = True
        Me.lblParkPrinter.Location = New System.Drawing.Point(10, 25)
        Me.lblParkPrinter.Name = "lblParkPrinter"
        Me.lblParkPrinter.Size = New System.Drawing.Size(55, 13)
        Me.lblParkPrinter.TabIndex = 0
        Me.lblParkPrinter.Text = "Skriver:"
        '
        'selfserviceTabPage
        '
        Me.selfserviceTabPage.Controls.Add(Me.lblSelfserviceScreen)
        Me.selfserviceTabPage.Controls.Add(Me.cboSelfServiceScreen)
        Me.selfserviceTabPage.Controls.Add(Me.lblSelfLng)
        Me.selfserviceTabPage.Controls.Add(Me.cboSelfStartLng)
        Me.selfserviceTabPage.Controls.Add(Me.chkGuestbookPwd)
        Me.selfserviceTabPage.Controls.Add(Me.txtGuestbookPwd)
        Me.selfserviceTabPage.Controls.Add(Me.chkUseCompanyButtons)
        Me.selfserviceTabPage.Controls.Add(Me.chkUpperCase)
        Me.selfserviceTabPage.Controls.Add(Me.chkCheckOutMessage)
        Me.selfserviceTabPage.Controls.Add(Me.chkDisplayEvac)
        Me.selfserviceTabPage.Controls.Add(Me.chkPreRegister)
        Me.selfserviceTabPage.Controls.Add(Me.cbUseForm)
        Me.selfserviceTabPage.Controls.Add(Me.lblResetWindow)
        Me.selfserviceTabPage.Controls.Add(Me.txtRefreshSeconds)
        Me.selfserviceTabPage.Controls.Add(Me.lblSekund)
        Me.selfserviceTabPage.Controls.Add(Me.Label22)
        Me.selfserviceTabPage.Controls.Add(Me.txtMsgDisplayLength)
        Me.selfserviceTabPage.Controls.Add(Me.Label23)
        Me.selfserviceTabPage.Controls.Add(Me.chkUsePressureScreen)
        Me.selfserviceTabPage.Controls.Add(Me.grpKeyboardType)
        Me.selfserviceTabPage.Controls.Add(Me.grpSelfImage)
        Me.selfserviceTabPage.Controls.Add(Me.grpColors)
        Me.selfserviceTabPage.Location = New System.Drawing.Point(4, 22)
        Me.selfserviceTabPage.Name = "selfserviceTabPage"
        Me.selfserviceTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.selfserviceTabPage.Size = New System.Drawing.Size(992, 590)
        Me.selfserviceTabPage.TabIndex = 3
        Me.selfserviceTabPage.Text = "Selvbetjening"
        Me.selfserviceTabPage.UseVisualStyleBackColor = True
        '
        'chkPreRegister
        '
        Me.chkPreRegister.AutoSize = True
        Me.chkPreRegister.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SelfServicePreRegister", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkPreRegister.Location = New System.Drawing.Point(10, 192)
        Me.chkPreRegister.Name = "chkPreRegister"
        Me.chkPreRegister.Size = New System.Drawing.Size(210, 17)
        Me.chkPreRegister.TabIndex = 10
        Me.chkPreRegister.Text = "Lagre som forhåndsregistrering"
        Me.chkPreRegister.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 272)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(105, 13)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "Vis meldinger i:"
        '
        'txtMsgDisplayLength
        '
        Me.txtMsgDisplayLength.Location = New System.Drawing.Point(190, 269)
        Me.txtMsgDisplayLength.Name = "txtMsgDisplayLength"
        Me.txtMsgDisplayLength.Size = New System.Drawing.Size(50, 20)
        Me.txtMsgDisplayLength.TabIndex = 16
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(245, 272)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 13)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "sekunder"
        '
        'grpKeyboardType
        '
        Me.grpKeyboardType.Controls.Add(Me.rbLANBETEC)
        Me.grpKeyboardType.Controls.Add(Me.rbOSK)
        Me.grpKeyboardType.Controls.Add(Me.rbTABTIP)
        Me.grpKeyboardType.Location = New System.Drawing.Point(10, 322)
        Me.grpKeyboardType.Name = "grpKeyboardType"
        Me.grpKeyboardType.Size = New System.Drawing.Size(350, 95)
        Me.grpKeyboardType.TabIndex = 19
        Me.grpKeyboardType.TabStop = False
        Me.grpKeyboardType.Text = "Skjermtastatur"
        '
        'rbTABTIP
        '
        Me.rbTABTIP.AutoSize = True
        Me.rbTABTIP.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "KeyboardTABTIP", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbTABTIP.Location = New System.Drawing.Point(10, 68)
        Me.rbTABTIP.Name = "rbTABTIP"
        Me.rbTABTIP.Size = New System.Drawing.Size(228, 17)
        Me.rbTABTIP.TabIndex = 2
        Me.rbTABTIP.Text = "Windows nettbrettastatur (TabTip)"
        Me.rbTABTIP.UseVisualStyleBackColor = True
        '
        'rbOSK
        '
        Me.rbOSK.AutoSize = True
        Me.rbOSK.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "KeyboardOSK", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbOSK.Location = New System.Drawing.Point(10, 44)
        Me.rbOSK.Name = "rbOSK"
        Me.rbOSK.Size = New System.Drawing.Size(197, 17)
        Me.rbOSK.TabIndex = 1
        Me.rbOSK.Text = "Windows skjermtastatur (OSK)"
        Me.rbOSK.UseVisualStyleBackColor = True
        '
        'rbLANBETEC
        '
        Me.rbLANBETEC.AutoSize = True
        Me.rbLANBETEC.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "KeyboardGjestebok", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbLANBETEC.Location = New System.Drawing.Point(10, 20)
        Me.rbLANBETEC.Name = "rbLANBETEC"
        Me.rbLANBETEC.Size = New System.Drawing.Size(185, 17)
        Me.rbLANBETEC.TabIndex = 0
        Me.rbLANBETEC.Text = "Gjestebokens eget tastatur"
        Me.rbLANBETEC.UseVisualStyleBackColor = True
        '
        'chkUpperCase
        '
        Me.chkUpperCase.AutoSize = True
        Me.chkUpperCase.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "SelfServiceUpperCase", True))
        Me.chkUpperCase.Location = New System.Drawing.Point(10, 120)
        Me.chkUpperCase.Name = "chkUpperCase"
        Me.chkUpperCase.Size = New System.Drawing.Size(148, 17)
        Me.chkUpperCase.TabIndex = 7
        Me.chkUpperCase.Text = "Bruk store bokstaver"
        Me.chkUpperCase.UseVisualStyleBackColor = True
        '
        'chkCheckOutMessage
        '
        Me.chkCheckOutMessage.AutoSize = True
        Me.chkCheckOutMessage.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "SelfServiceDontShowCheckOut", True))
        Me.chkCheckOutMessage.Location = New System.Drawing.Point(10, 144)
        Me.chkCheckOutMessage.Name = "chkCheckOutMessage"
        Me.chkCheckOutMessage.Size = New System.Drawing.Size(216, 17)
        Me.chkCheckOutMessage.TabIndex = 8
        Me.chkCheckOutMessage.Text = "Ikke vis melding ved utsjekking"
        Me.chkCheckOutMessage.UseVisualStyleBackColor = True
        '
        'lblSekund
        '
        Me.lblSekund.AutoSize = True
        Me.lblSekund.Location = New System.Drawing.Point(245, 244)
        Me.lblSekund.Name = "lblSekund"
        Me.lblSekund.Size = New System.Drawing.Size(55, 13)
        Me.lblSekund.TabIndex = 14
        Me.lblSekund.Text = "sekunder"
        '
        'txtRefreshSeconds
        '
        Me.txtRefreshSeconds.Location = New System.Drawing.Point(190, 241)
        Me.txtRefreshSeconds.Name = "txtRefreshSeconds"
        Me.txtRefreshSeconds.Size = New System.Drawing.Size(50, 20)
        Me.txtRefreshSeconds.TabIndex = 13
        '
        'lblResetWindow
        '
        Me.lblResetWindow.AutoSize = True
        Me.lblResetWindow.Location = New System.Drawing.Point(10, 244)
        Me.lblResetWindow.Name = "lblResetWindow"
        Me.lblResetWindow.Size = New System.Drawing.Size(179, 13)
        Me.lblResetWindow.TabIndex = 12
        Me.lblResetWindow.Text = "Tilbakestill skjermen etter:"
        '
        'chkDisplayEvac
        '
        Me.chkDisplayEvac.AutoSize = True
        Me.chkDisplayEvac.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DisplayEvacButton", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkDisplayEvac.Location = New System.Drawing.Point(10, 168)
        Me.chkDisplayEvac.Name = "chkDisplayEvac"
        Me.chkDisplayEvac.Size = New System.Drawing.Size(160, 17)
        Me.chkDisplayEvac.TabIndex = 9
        Me.chkDisplayEvac.Text = "Vis evakueringsknappen"
        Me.chkDisplayEvac.UseVisualStyleBackColor = True
        '
        'cbUseForm
        '
        Me.cbUseForm.AutoSize = True
        Me.cbUseForm.Location = New System.Drawing.Point(10, 216)
        Me.cbUseForm.Name = "cbUseForm"
        Me.cbUseForm.Size = New System.Drawing.Size(92, 17)
        Me.cbUseForm.TabIndex = 11
        Me.cbUseForm.Text = "Bruk skjema"
        Me.cbUseForm.UseVisualStyleBackColor = True
        '
        'chkUseCompanyButtons
        '
        Me.chkUseCompanyButtons.AutoSize = True
        Me.chkUseCompanyButtons.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "ButtonSelector", True))
        Me.chkUseCompanyButtons.Location = New System.Drawing.Point(10, 96)
        Me.chkUseCompanyButtons.Name = "chkUseCompanyButtons"
        Me.chkUseCompanyButtons.Size = New System.Drawing.Size(123, 17)
        Me.chkUseCompanyButtons.TabIndex = 6
        Me.chkUseCompanyButtons.Text = "Vis firmaknapper"
        Me.chkUseCompanyButtons.UseVisualStyleBackColor = True
        '
        'cboSelfServiceScreen
        '
        Me.cboSelfServiceScreen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelfServiceScreen.FormattingEnabled = True
        Me.cboSelfServiceScreen.Location = New System.Drawing.Point(190, 10)
        Me.cboSelfServiceScreen.Name = "cboSelfServiceScreen"
        Me.cboSelfServiceScreen.Size = New System.Drawing.Size(200, 21)
        Me.cboSelfServiceScreen.TabIndex = 1
        '
        'InfoBindingSource
        '
        Me.InfoBindingSource.DataSource = GetType(Guestbook.Types.Info)
        '
        'lblSelfserviceScreen
        '
        Me.lblSelfserviceScreen.AutoSize = True
        Me.lblSelfserviceScreen.Location = New System.Drawing.Point(10, 14)
        Me.lblSelfserviceScreen.Name = "lblSelfserviceScreen"
        Me.lblSelfserviceScreen.Size = New System.Drawing.Size(49, 13)
        Me.lblSelfserviceScreen.TabIndex = 0
        Me.lblSelfserviceScreen.Text = "Skjerm:"
        '
        'grpSelfImage
        '
        Me.grpSelfImage.Controls.Add(Me.chkUseOwnPicture)
        Me.grpSelfImage.Controls.Add(Me.txtOwnPicturePath)
        Me.grpSelfImage.Controls.Add(Me.btnOpenSelfImage)
        Me.grpSelfImage.Controls.Add(Me.cboFirstSizeMode)
        Me.grpSelfImage.Location = New System.Drawing.Point(10, 425)
        Me.grpSelfImage.Name = "grpSelfImage"
        Me.grpSelfImage.Size = New System.Drawing.Size(350, 105)
        Me.grpSelfImage.TabIndex = 20
        Me.grpSelfImage.TabStop = False
        Me.grpSelfImage.Text = "Eget bilde"
        '
        'btnOpenSelfImage
        '
        Me.btnOpenSelfImage.Location = New System.Drawing.Point(305, 45)
        Me.btnOpenSelfImage.Name = "btnOpenSelfImage"
        Me.btnOpenSelfImage.Size = New System.Drawing.Size(30, 23)
        Me.btnOpenSelfImage.TabIndex = 2
        Me.btnOpenSelfImage.Text = "..."
        Me.btnOpenSelfImage.UseVisualStyleBackColor = True
        '
        'chkUseOwnPicture
        '
        Me.chkUseOwnPicture.AutoSize = True
        Me.chkUseOwnPicture.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "SelfServiceImage", True))
        Me.chkUseOwnPicture.Location = New System.Drawing.Point(10, 20)
        Me.chkUseOwnPicture.Name = "chkUseOwnPicture"
        Me.chkUseOwnPicture.Size = New System.Drawing.Size(117, 17)
        Me.chkUseOwnPicture.TabIndex = 0
        Me.chkUseOwnPicture.Text = "Bruk eget bilde"
        Me.chkUseOwnPicture.UseVisualStyleBackColor = True
        '
        'cboFirstSizeMode
        '
        Me.cboFirstSizeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFirstSizeMode.FormattingEnabled = True
        Me.cboFirstSizeMode.Items.AddRange(New Object() {"Normal", "Strekk", "Autostørrelse", "Sentrert", "Zoom", "Bakgrunnsbilde"})
        Me.cboFirstSizeMode.Location = New System.Drawing.Point(10, 73)
        Me.cboFirstSizeMode.Name = "cboFirstSizeMode"
        Me.cboFirstSizeMode.Size = New System.Drawing.Size(200, 21)
        Me.cboFirstSizeMode.TabIndex = 3
        '
        'txtOwnPicturePath
        '
        Me.txtOwnPicturePath.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SettingsBindingSource, "SelfServiceImagePath", True))
        Me.txtOwnPicturePath.Location = New System.Drawing.Point(10, 46)
        Me.txtOwnPicturePath.Name = "txtOwnPicturePath"
        Me.txtOwnPicturePath.Size = New System.Drawing.Size(290, 20)
        Me.txtOwnPicturePath.TabIndex = 1
        '
        'cboSelfStartLng
        '
        Me.cboSelfStartLng.DataSource = Me.SelfServiceLngBindingSource
        Me.cboSelfStartLng.DisplayMember = "Name"
        Me.cboSelfStartLng.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelfStartLng.FormattingEnabled = True
        Me.cboSelfStartLng.Location = New System.Drawing.Point(190, 38)
        Me.cboSelfStartLng.Name = "cboSelfStartLng"
        Me.cboSelfStartLng.Size = New System.Drawing.Size(200, 21)
        Me.cboSelfStartLng.TabIndex = 3
        '
        'SelfServiceLngBindingSource
        '
        Me.SelfServiceLngBindingSource.DataSource = GetType(Guestbook.Types.Language)
        '
        'lblSelfLng
        '
        Me.lblSelfLng.AutoSize = True
        Me.lblSelfLng.Location = New System.Drawing.Point(10, 42)
        Me.lblSelfLng.Name = "lblSelfLng"
        Me.lblSelfLng.Size = New System.Drawing.Size(74, 13)
        Me.lblSelfLng.TabIndex = 2
        Me.lblSelfLng.Text = "Startspråk:"
        '
        'txtGuestbookPwd
        '
        Me.txtGuestbookPwd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SettingsBindingSource, "SelfServicePasswordValue", True))
        Me.txtGuestbookPwd.Location = New System.Drawing.Point(190, 66)
        Me.txtGuestbookPwd.Name = "txtGuestbookPwd"
        Me.txtGuestbookPwd.Size = New System.Drawing.Size(200, 20)
        Me.txtGuestbookPwd.TabIndex = 5
        Me.txtGuestbookPwd.UseSystemPasswordChar = True
        '
        'chkGuestbookPwd
        '
        Me.chkGuestbookPwd.AutoSize = True
        Me.chkGuestbookPwd.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "SelfServicePassword", True))
        Me.chkGuestbookPwd.Location = New System.Drawing.Point(10, 68)
        Me.chkGuestbookPwd.Name = "chkGuestbookPwd"
        Me.chkGuestbookPwd.Size = New System.Drawing.Size(166, 17)
        Me.chkGuestbookPwd.TabIndex = 4
        Me.chkGuestbookPwd.Text = "Passord for å avslutte:"
        Me.chkGuestbookPwd.UseVisualStyleBackColor = True
        '
        'chkUsePressureScreen
        '
        Me.chkUsePressureScreen.AutoSize = True
        Me.chkUsePressureScreen.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "TouchScreen", True))
        Me.chkUsePressureScreen.Location = New System.Drawing.Point(10, 298)
        Me.chkUsePressureScreen.Name = "chkUsePressureScreen"
        Me.chkUsePressureScreen.Size = New System.Drawing.Size(117, 17)
        Me.chkUsePressureScreen.TabIndex = 18
        Me.chkUsePressureScreen.Text = "Berøringsskjerm"
        Me.chkUsePressureScreen.UseVisualStyleBackColor = True
        '
        'grpColors
        '
        Me.grpColors.Controls.Add(Me.rbDefault)
        Me.grpColors.Controls.Add(Me.rbUseSelfColor)
        Me.grpColors.Controls.Add(Me.btnDark)
        Me.grpColors.Controls.Add(Me.pnlDark)
        Me.grpColors.Controls.Add(Me.btnMid)
        Me.grpColors.Controls.Add(Me.pnlMid)
        Me.grpColors.Controls.Add(Me.btnLight)
        Me.grpColors.Controls.Add(Me.pnlLight)
        Me.grpColors.Controls.Add(Me.btnText)
        Me.grpColors.Controls.Add(Me.pnlText)
        Me.grpColors.Controls.Add(Me.lblTemplates)
        Me.grpColors.Controls.Add(Me.ColorTemplatesDataGridView)
        Me.grpColors.Controls.Add(Me.lblSaveInfo)
        Me.grpColors.Controls.Add(Me.txtTemplate)
        Me.grpColors.Controls.Add(Me.btnSaveAsTemplate)
        Me.grpColors.Controls.Add(Me.btnColorDelete)
        Me.grpColors.Location = New System.Drawing.Point(404, 8)
        Me.grpColors.Name = "grpColors"
        Me.grpColors.Size = New System.Drawing.Size(410, 270)
        Me.grpColors.TabIndex = 21
        Me.grpColors.TabStop = False
        Me.grpColors.Text = "Farger"
        '
        'lblTemplates
        '
        Me.lblTemplates.AutoSize = True
        Me.lblTemplates.Location = New System.Drawing.Point(170, 50)
        Me.lblTemplates.Name = "lblTemplates"
        Me.lblTemplates.Size = New System.Drawing.Size(43, 13)
        Me.lblTemplates.TabIndex = 10
        Me.lblTemplates.Text = "Maler:"
        '
        'btnColorDelete
        '
        Me.btnColorDelete.Location = New System.Drawing.Point(340, 232)
        Me.btnColorDelete.Name = "btnColorDelete"
        Me.btnColorDelete.Size = New System.Drawing.Size(60, 23)
        Me.btnColorDelete.TabIndex = 15
        Me.btnColorDelete.Text = "Slett"
        Me.btnColorDelete.UseVisualStyleBackColor = True
        '
        'lblSaveInfo
        '
        Me.lblSaveInfo.AutoSize = True
        Me.lblSaveInfo.Location = New System.Drawing.Point(10, 236)
        Me.lblSaveInfo.Name = "lblSaveInfo"
        Me.lblSaveInfo.Size = New System.Drawing.Size(92, 13)
        Me.lblSaveInfo.TabIndex = 12
        Me.lblSaveInfo.Text = "Lagre som mal:"
        '
        'btnSaveAsTemplate
        '
        Me.btnSaveAsTemplate.Location = New System.Drawing.Point(275, 232)
        Me.btnSaveAsTemplate.Name = "btnSaveAsTemplate"
        Me.btnSaveAsTemplate.Size = New System.Drawing.Size(60, 23)
        Me.btnSaveAsTemplate.TabIndex = 14
        Me.btnSaveAsTemplate.Text = "Lagre"
        Me.btnSaveAsTemplate.UseVisualStyleBackColor = True
        '
        'txtTemplate
        '
        Me.txtTemplate.Location = New System.Drawing.Point(110, 233)
        Me.txtTemplate.Name = "txtTemplate"
        Me.txtTemplate.Size = New System.Drawing.Size(160, 20)
        Me.txtTemplate.TabIndex = 13
        '
        'ColorTemplatesDataGridView
        '
        Me.ColorTemplatesDataGridView.AllowUserToAddRows = False
        Me.ColorTemplatesDataGridView.AllowUserToDeleteRows = False
        Me.ColorTemplatesDataGridView.AutoGenerateColumns = False
        Me.ColorTemplatesDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ColorTemplatesDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Navn, Me.Id, Me.NameDataGridViewTextBoxColumn2})
        Me.ColorTemplatesDataGridView.DataSource = Me.ColorTemplatesBindingSource
        Me.ColorTemplatesDataGridView.Location = New System.Drawing.Point(170, 68)
        Me.ColorTemplatesDataGridView.Name = "ColorTemplatesDataGridView"
        Me.ColorTemplatesDataGridView.Size = New System.Drawing.Size(230, 150)
        Me.ColorTemplatesDataGridView.TabIndex = 11
        '
        'Navn
        '
        Me.Navn.DataPropertyName = "Name"
        Me.Navn.HeaderText = "Navn"
        Me.Navn.Name = "Navn"
        Me.Navn.Width = 184
        '
        'Id
        '
        Me.Id.DataPropertyName = "ID"
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.Visible = False
        '
        'NameDataGridViewTextBoxColumn2
        '
        Me.NameDataGridViewTextBoxColumn2.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.NameDataGridViewTextBoxColumn2.Name = "NameDataGridViewTextBoxColumn2"
        Me.NameDataGridViewTextBoxColumn2.Visible = False
        '
        'ColorTemplatesBindingSource
        '
        Me.ColorTemplatesBindingSource.DataSource = GetType(Guestbook.Types.ColorTemplates)
        '
        'rbDefault
        '
        Me.rbDefault.AutoSize = True
        Me.rbDefault.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "SelfServiceDefaultColor", True))
        Me.rbDefault.Location = New System.Drawing.Point(10, 20)
        Me.rbDefault.Name = "rbDefault"
        Me.rbDefault.Size = New System.Drawing.Size(110, 17)
        Me.rbDefault.TabIndex = 0
        Me.rbDefault.Text = "Standardfarger"
        Me.rbDefault.UseVisualStyleBackColor = True
        '
        'rbUseSelfColor
        '
        Me.rbUseSelfColor.AutoSize = True
        Me.rbUseSelfColor.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "SelfServiceOwnColor", True))
        Me.rbUseSelfColor.Location = New System.Drawing.Point(150, 20)
        Me.rbUseSelfColor.Name = "rbUseSelfColor"
        Me.rbUseSelfColor.Size = New System.Drawing.Size(92, 17)
        Me.rbUseSelfColor.TabIndex = 1
        Me.rbUseSelfColor.Text = "Egne farger"
        Me.rbUseSelfColor.UseVisualStyleBackColor = True
        '
        'pnlLight
        '
        Me.pnlLight.BackColor = System.Drawing.Color.FromArgb(150, 173, 233)
        Me.pnlLight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLight.Location = New System.Drawing.Point(105, 106)
        Me.pnlLight.Name = "pnlLight"
        Me.pnlLight.Size = New System.Drawing.Size(40, 23)
        Me.pnlLight.TabIndex = 7
        '
        'pnlMid
        '
        Me.pnlMid.BackColor = System.Drawing.Color.FromArgb(90, 126, 220)
        Me.pnlMid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMid.Location = New System.Drawing.Point(105, 78)
        Me.pnlMid.Name = "pnlMid"
        Me.pnlMid.Size = New System.Drawing.Size(40, 23)
        Me.pnlMid.TabIndex = 5
        '
        'pnlText
        '
        Me.pnlText.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.pnlText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlText.Location = New System.Drawing.Point(105, 134)
        Me.pnlText.Name = "pnlText"
        Me.pnlText.Size = New System.Drawing.Size(40, 23)
        Me.pnlText.TabIndex = 9
        '
        'pnlDark
        '
        Me.pnlDark.BackColor = System.Drawing.Color.FromArgb(16, 66, 166)
        Me.pnlDark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDark.Location = New System.Drawing.Point(105, 50)
        Me.pnlDark.Name = "pnlDark"
        Me.pnlDark.Size = New System.Drawing.Size(40, 23)
        Me.pnlDark.TabIndex = 3
        '
        'btnMid
        '
        Me.btnMid.Location = New System.Drawing.Point(10, 78)
        Me.btnMid.Name = "btnMid"
        Me.btnMid.Size = New System.Drawing.Size(90, 23)
        Me.btnMid.TabIndex = 4
        Me.btnMid.Text = "Middels..."
        Me.btnMid.UseVisualStyleBackColor = True
        '
        'btnLight
        '
        Me.btnLight.Location = New System.Drawing.Point(10, 106)
        Me.btnLight.Name = "btnLight"
        Me.btnLight.Size = New System.Drawing.Size(90, 23)
        Me.btnLight.TabIndex = 6
        Me.btnLight.Text = "Lys..."
        Me.btnLight.UseVisualStyleBackColor = True
        '
        'btnText
        '
        Me.btnText.Location = New System.Drawing.Point(10, 134)
        Me.btnText.Name = "btnText"
        Me.btnText.Size = New System.Drawing.Size(90, 23)
        Me.btnText.TabIndex = 8
        Me.btnText.Text = "Tekst..."
        Me.btnText.UseVisualStyleBackColor = True
        '
        'btnDark
        '
        Me.btnDark.Location = New System.Drawing.Point(10, 50)
        Me.btnDark.Name = "btnDark"
        Me.btnDark.Size = New System.Drawing.Size(90, 23)
        Me.btnDark.TabIndex = 2
        Me.btnDark.Text = "Mørk..."
        Me.btnDark.UseVisualStyleBackColor = True
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelfSave, Me.ToolStripSeparator2, Me.mnuSelfExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "&Fil"
        '
        'mnuSelfSave
        '
        Me.mnuSelfSave.Name = "mnuSelfSave"
        Me.mnuSelfSave.Text = "&Lagre"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'mnuSelfExit
        '
        Me.mnuSelfExit.Name = "mnuSelfExit"
        Me.mnuSelfExit.Text = "&Avslutt"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelfUp, Me.mnuSelfDown})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Text = "&Rediger"
        '
        'mnuSelfUp
        '
        Me.mnuSelfUp.Name = "mnuSelfUp"
        Me.mnuSelfUp.Text = "Flytt &opp"
        '
        'mnuSelfDown
        '
        Me.mnuSelfDown.Name = "mnuSelfDown"
        Me.mnuSelfDown.Text = "Flytt &ned"
        '
        'setupTabPage
        '
        Me.setupTabPage.Controls.Add(Me.grpLanguage)
        Me.setupTabPage.Controls.Add(Me.grpAutoFunctions)
        Me.setupTabPage.Controls.Add(Me.grpPrint)
        Me.setupTabPage.Controls.Add(Me.grpGroup)
        Me.setupTabPage.Location = New System.Drawing.Point(4, 22)
        Me.setupTabPage.Name = "setupTabPage"
        Me.setupTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.setupTabPage.Size = New System.Drawing.Size(992, 590)
        Me.setupTabPage.TabIndex = 0
        Me.setupTabPage.Text = "Generelt"
        Me.setupTabPage.UseVisualStyleBackColor = True
        '
        'grpGroup
        '
        Me.grpGroup.Controls.Add(Me.rtbGroup)
        Me.grpGroup.Location = New System.Drawing.Point(476, 8)
        Me.grpGroup.Name = "grpGroup"
        Me.grpGroup.Size = New System.Drawing.Size(300, 356)
        Me.grpGroup.TabIndex = 3
        Me.grpGroup.TabStop = False
        Me.grpGroup.Text = "Grupper (én per linje)"
        '
        'rtbGroup
        '
        Me.rtbGroup.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SettingsBindingSource, "Groups", True))
        Me.rtbGroup.Location = New System.Drawing.Point(10, 20)
        Me.rtbGroup.Name = "rtbGroup"
        Me.rtbGroup.Size = New System.Drawing.Size(280, 326)
        Me.rtbGroup.TabIndex = 0
        Me.rtbGroup.Text = ""
        '
        'grpPrint
        '
        Me.grpPrint.Controls.Add(Me.chkAskForPrintLabel)
        Me.grpPrint.Controls.Add(Me.chkUserEntryPrintLabel)
        Me.grpPrint.Controls.Add(Me.chkUserEntryPrintCarLabel)
        Me.grpPrint.Controls.Add(Me.chkPrintThisAsCarLabel)
        Me.grpPrint.Controls.Add(Me.cboCarField)
        Me.grpPrint.Location = New System.Drawing.Point(8, 229)
        Me.grpPrint.Name = "grpPrint"
        Me.grpPrint.Size = New System.Drawing.Size(460, 135)
        Me.grpPrint.TabIndex = 2
        Me.grpPrint.TabStop = False
        Me.grpPrint.Text = "Utskrift"
        '
        'chkAskForPrintLabel
        '
        Me.chkAskForPrintLabel.AutoSize = True
        Me.chkAskForPrintLabel.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "WriteLabelManual", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkAskForPrintLabel.Location = New System.Drawing.Point(10, 22)
        Me.chkAskForPrintLabel.Name = "chkAskForPrintLabel"
        Me.chkAskForPrintLabel.Size = New System.Drawing.Size(203, 17)
        Me.chkAskForPrintLabel.TabIndex = 0
        Me.chkAskForPrintLabel.Text = "Spør før etiketten skrives ut"
        Me.chkAskForPrintLabel.UseVisualStyleBackColor = True
        '
        'chkUserEntryPrintLabel
        '
        Me.chkUserEntryPrintLabel.AutoSize = True
        Me.chkUserEntryPrintLabel.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "PrintLabel", True))
        Me.chkUserEntryPrintLabel.Location = New System.Drawing.Point(10, 48)
        Me.chkUserEntryPrintLabel.Name = "chkUserEntryPrintLabel"
        Me.chkUserEntryPrintLabel.Size = New System.Drawing.Size(265, 17)
        Me.chkUserEntryPrintLabel.TabIndex = 1
        Me.chkUserEntryPrintLabel.Text = "Skriv ut besøksetikett ved registrering"
        Me.chkUserEntryPrintLabel.UseVisualStyleBackColor = True
        '
        'chkPrintThisAsCarLabel
        '
        Me.chkPrintThisAsCarLabel.AutoSize = True
        Me.chkPrintThisAsCarLabel.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "PrintIfField", True))
        Me.chkPrintThisAsCarLabel.Location = New System.Drawing.Point(28, 100)
        Me.chkPrintThisAsCarLabel.Name = "chkPrintThisAsCarLabel"
        Me.chkPrintThisAsCarLabel.Size = New System.Drawing.Size(228, 17)
        Me.chkPrintThisAsCarLabel.TabIndex = 3
        Me.chkPrintThisAsCarLabel.Text = "Bare når dette feltet er fylt ut:"
        Me.chkPrintThisAsCarLabel.UseVisualStyleBackColor = True
        '
        'cboCarField
        '
        Me.cboCarField.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCarField.FormattingEnabled = True
        Me.cboCarField.Location = New System.Drawing.Point(250, 98)
        Me.cboCarField.Name = "cboCarField"
        Me.cboCarField.Size = New System.Drawing.Size(200, 21)
        Me.cboCarField.TabIndex = 4
        '
        'chkUserEntryPrintCarLabel
        '
        Me.chkUserEntryPrintCarLabel.AutoSize = True
        Me.chkUserEntryPrintCarLabel.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "PrintParking", True))
        Me.chkUserEntryPrintCarLabel.Location = New System.Drawing.Point(10, 74)
        Me.chkUserEntryPrintCarLabel.Name = "chkUserEntryPrintCarLabel"
        Me.chkUserEntryPrintCarLabel.Size = New System.Drawing.Size(166, 17)
        Me.chkUserEntryPrintCarLabel.TabIndex = 2
        Me.chkUserEntryPrintCarLabel.Text = "Skriv ut parkeringslapp"
        Me.chkUserEntryPrintCarLabel.UseVisualStyleBackColor = True
        '
        'grpAutoFunctions
        '
        Me.grpAutoFunctions.Controls.Add(Me.chkUpdate)
        Me.grpAutoFunctions.Controls.Add(Me.cboUpdateTime)
        Me.grpAutoFunctions.Controls.Add(Me.chkAutoCheckOut)
        Me.grpAutoFunctions.Controls.Add(Me.cboAutoCheckOut)
        Me.grpAutoFunctions.Controls.Add(Me.chkAutoDelete)
        Me.grpAutoFunctions.Controls.Add(Me.cboAutoDelete)
        Me.grpAutoFunctions.Controls.Add(Me.chkUserAutoEntryLabel)
        Me.grpAutoFunctions.Location = New System.Drawing.Point(8, 76)
        Me.grpAutoFunctions.Name = "grpAutoFunctions"
        Me.grpAutoFunctions.Size = New System.Drawing.Size(460, 145)
        Me.grpAutoFunctions.TabIndex = 1
        Me.grpAutoFunctions.TabStop = False
        Me.grpAutoFunctions.Text = "Automatikk"
        '
        'chkUpdate
        '
        Me.chkUpdate.AutoSize = True
        Me.chkUpdate.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "UpdateList", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkUpdate.Location = New System.Drawing.Point(10, 22)
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.Size = New System.Drawing.Size(160, 17)
        Me.chkUpdate.TabIndex = 0
        Me.chkUpdate.Text = "Oppdater listen hvert:"
        Me.chkUpdate.UseVisualStyleBackColor = True
        '
        'cboUpdateTime
        '
        Me.cboUpdateTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUpdateTime.FormattingEnabled = True
        Me.cboUpdateTime.Location = New System.Drawing.Point(250, 20)
        Me.cboUpdateTime.Name = "cboUpdateTime"
        Me.cboUpdateTime.Size = New System.Drawing.Size(200, 21)
        Me.cboUpdateTime.TabIndex = 1
        '
        'chkAutoCheckOut
        '
        Me.chkAutoCheckOut.AutoSize = True
        Me.chkAutoCheckOut.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "AutoCheckOut", True))
        Me.chkAutoCheckOut.Location = New System.Drawing.Point(10, 52)
        Me.chkAutoCheckOut.Name = "chkAutoCheckOut"
        Me.chkAutoCheckOut.Size = New System.Drawing.Size(247, 17)
        Me.chkAutoCheckOut.TabIndex = 2
        Me.chkAutoCheckOut.Text = "Sjekk ut besøkende automatisk etter:"
        Me.chkAutoCheckOut.UseVisualStyleBackColor = True
        '
        'cboAutoDelete
        '
        Me.cboAutoDelete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAutoDelete.FormattingEnabled = True
        Me.cboAutoDelete.Location = New System.Drawing.Point(250, 80)
        Me.cboAutoDelete.Name = "cboAutoDelete"
        Me.cboAutoDelete.Size = New System.Drawing.Size(200, 21)
        Me.cboAutoDelete.TabIndex = 5
        '
        'cboAutoCheckOut
        '
        Me.cboAutoCheckOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAutoCheckOut.FormattingEnabled = True
        Me.cboAutoCheckOut.Location = New System.Drawing.Point(250, 50)
        Me.cboAutoCheckOut.Name = "cboAutoCheckOut"
        Me.cboAutoCheckOut.Size = New System.Drawing.Size(200, 21)
        Me.cboAutoCheckOut.TabIndex = 3
        '
        'chkAutoDelete
        '
        Me.chkAutoDelete.AutoSize = True
        Me.chkAutoDelete.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "AutoDelete", True))
        Me.chkAutoDelete.Location = New System.Drawing.Point(10, 82)
        Me.chkAutoDelete.Name = "chkAutoDelete"
        Me.chkAutoDelete.Size = New System.Drawing.Size(203, 17)
        Me.chkAutoDelete.TabIndex = 4
        Me.chkAutoDelete.Text = "Slett besøk automatisk etter:"
        Me.chkAutoDelete.UseVisualStyleBackColor = True
        '
        'chkUserAutoEntryLabel
        '
        Me.chkUserAutoEntryLabel.AutoSize = True
        Me.chkUserAutoEntryLabel.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "Recognition", True))
        Me.chkUserAutoEntryLabel.Location = New System.Drawing.Point(10, 112)
        Me.chkUserAutoEntryLabel.Name = "chkUserAutoEntryLabel"
        Me.chkUserAutoEntryLabel.Size = New System.Drawing.Size(203, 17)
        Me.chkUserAutoEntryLabel.TabIndex = 6
        Me.chkUserAutoEntryLabel.Text = "Gjenkjenn tidligere besøkende"
        Me.chkUserAutoEntryLabel.UseVisualStyleBackColor = True
        '
        'grpLanguage
        '
        Me.grpLanguage.Controls.Add(Me.languageLabel)
        Me.grpLanguage.Controls.Add(Me.cboCulture)
        Me.grpLanguage.Location = New System.Drawing.Point(8, 8)
        Me.grpLanguage.Name = "grpLanguage"
        Me.grpLanguage.Size = New System.Drawing.Size(460, 60)
        Me.grpLanguage.TabIndex = 0
        Me.grpLanguage.TabStop = False
        Me.grpLanguage.Text = "Språk"
        '
        'languageLabel
        '
        Me.languageLabel.AutoSize = True
        Me.languageLabel.Location = New System.Drawing.Point(10, 25)
        Me.languageLabel.Name = "languageLabel"
        Me.languageLabel.Size = New System.Drawing.Size(86, 13)
        Me.languageLabel.TabIndex = 0
        Me.languageLabel.Text = "Programspråk:"
        '
        'cboCulture
        '
        Me.cboCulture.DataSource = Me.LanguageBindingSource
        Me.cboCulture.DisplayMember = "Name"
        Me.cboCulture.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCulture.FormattingEnabled = True
        Me.cboCulture.Location = New System.Drawing.Point(150, 21)
        Me.cboCulture.Name = "cboCulture"
        Me.cboCulture.Size = New System.Drawing.Size(250, 21)
        Me.cboCulture.TabIndex = 1
        Me.cboCulture.ValueMember = "ID"
        '
        'LanguageBindingSource
        '
        Me.LanguageBindingSource.DataSource = GetType(Guestbook.Types.Language)
        '
        'setupTabControl
        '
        Me.setupTabControl.Controls.Add(Me.setupTabPage)
        Me.setupTabControl.Controls.Add(Me.companyTabPage)
        Me.setupTabControl.Controls.Add(Me.labelTabPage)
        Me.setupTabControl.Controls.Add(Me.selfserviceTabPage)
        Me.setupTabControl.Controls.Add(Me.locationTabPage)
        Me.setupTabControl.Controls.Add(Me.buttonTabPage)
        Me.setupTabControl.Controls.Add(Me.infoTabPage)
        Me.setupTabControl.Controls.Add(Me.barcodeTabPage)
        Me.setupTabControl.Controls.Add(Me.alertTabPage)
        Me.setupTabControl.Controls.Add(Me.radiusTabPage)
        Me.setupTabControl.Controls.Add(Me.evacuationTabPage)
        Me.setupTabControl.Controls.Add(Me.arrangementTabPage)
        Me.setupTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.setupTabControl.Location = New System.Drawing.Point(0, 24)
        Me.setupTabControl.Name = "setupTabControl"
        Me.setupTabControl.SelectedIndex = 0
        Me.setupTabControl.Size = New System.Drawing.Size(1000, 616)
        Me.setupTabControl.TabIndex = 0
        '
        'infoTabPage
        '
        Me.infoTabPage.Controls.Add(Me.grpInfoSetup)
        Me.infoTabPage.Controls.Add(Me.grpInfoSite)
        Me.infoTabPage.Location = New System.Drawing.Point(4, 22)
        Me.infoTabPage.Name = "infoTabPage"
        Me.infoTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.infoTabPage.Size = New System.Drawing.Size(992, 590)
        Me.infoTabPage.TabIndex = 6
        Me.infoTabPage.Text = "Infoskjerm"
        Me.infoTabPage.UseVisualStyleBackColor = True
        '
        'grpInfoSetup
        '
        Me.grpInfoSetup.Controls.Add(Me.lblScreen)
        Me.grpInfoSetup.Controls.Add(Me.cboInfoScreen)
        Me.grpInfoSetup.Controls.Add(Me.lblInfoInterval)
        Me.grpInfoSetup.Controls.Add(Me.numInfoInterval)
        Me.grpInfoSetup.Controls.Add(Me.lblSecond)
        Me.grpInfoSetup.Controls.Add(Me.lblInfoHeading)
        Me.grpInfoSetup.Controls.Add(Me.txtInfoHeading)
        Me.grpInfoSetup.Controls.Add(Me.lblInfoHelpText)
        Me.grpInfoSetup.Controls.Add(Me.txtInfoHelp)
        Me.grpInfoSetup.Controls.Add(Me.lblInfoFile)
        Me.grpInfoSetup.Controls.Add(Me.txtInfoFile)
        Me.grpInfoSetup.Controls.Add(Me.btnInfoFile)
        Me.grpInfoSetup.Controls.Add(Me.lblInfoPlacement)
        Me.grpInfoSetup.Controls.Add(Me.cboInfoAlign)
        Me.grpInfoSetup.Controls.Add(Me.chkScrollText)
        Me.grpInfoSetup.Controls.Add(Me.grpInfoFields)
        Me.grpInfoSetup.Controls.Add(Me.lblFieldType)
        Me.grpInfoSetup.Controls.Add(Me.cboInfoType)
        Me.grpInfoSetup.Controls.Add(Me.lblInfoMessage)
        Me.grpInfoSetup.Controls.Add(Me.txtInfoMessage)
        Me.grpInfoSetup.Location = New System.Drawing.Point(8, 8)
        Me.grpInfoSetup.Name = "grpInfoSetup"
        Me.grpInfoSetup.Size = New System.Drawing.Size(540, 530)
        Me.grpInfoSetup.TabIndex = 0
        Me.grpInfoSetup.TabStop = False
        Me.grpInfoSetup.Text = "Infoskjerm"
        '
        'chkScrollText
        '
        Me.chkScrollText.AutoSize = True
        Me.chkScrollText.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "InfoScroll", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkScrollText.Location = New System.Drawing.Point(130, 189)
        Me.chkScrollText.Name = "chkScrollText"
        Me.chkScrollText.Size = New System.Drawing.Size(123, 17)
        Me.chkScrollText.TabIndex = 14
        Me.chkScrollText.Text = "Rullerende tekst"
        Me.chkScrollText.UseVisualStyleBackColor = True
        '
        'lblInfoPlacement
        '
        Me.lblInfoPlacement.AutoSize = True
        Me.lblInfoPlacement.Location = New System.Drawing.Point(10, 164)
        Me.lblInfoPlacement.Name = "lblInfoPlacement"
        Me.lblInfoPlacement.Size = New System.Drawing.Size(86, 13)
        Me.lblInfoPlacement.TabIndex = 12
        Me.lblInfoPlacement.Text = "Bildevisning:"
        '
        'cboInfoAlign
        '
        Me.cboInfoAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInfoAlign.FormattingEnabled = True
        Me.cboInfoAlign.Items.AddRange(New Object() {"Normal", "Strekk", "Autostørrelse", "Sentrert", "Zoom", "Bakgrunnsbilde"})
        Me.cboInfoAlign.Location = New System.Drawing.Point(130, 161)
        Me.cboInfoAlign.Name = "cboInfoAlign"
        Me.cboInfoAlign.Size = New System.Drawing.Size(200, 21)
        Me.cboInfoAlign.TabIndex = 13
        '
        'btnInfoFile
        '
        Me.btnInfoFile.Location = New System.Drawing.Point(495, 132)
        Me.btnInfoFile.Name = "btnInfoFile"
        Me.btnInfoFile.Size = New System.Drawing.Size(30, 23)
        Me.btnInfoFile.TabIndex = 11
        Me.btnInfoFile.Text = "..."
        Me.btnInfoFile.UseVisualStyleBackColor = True
        '
        'txtInfoFile
        '
        Me.txtInfoFile.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "InfoImgFile", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtInfoFile.Location = New System.Drawing.Point(130, 133)
        Me.txtInfoFile.Name = "txtInfoFile"
        Me.txtInfoFile.Size = New System.Drawing.Size(360, 20)
        Me.txtInfoFile.TabIndex = 10
        '
        'lblInfoFile
        '
        Me.lblInfoFile.AutoSize = True
        Me.lblInfoFile.Location = New System.Drawing.Point(10, 136)
        Me.lblInfoFile.Name = "lblInfoFile"
        Me.lblInfoFile.Size = New System.Drawing.Size(43, 13)
        Me.lblInfoFile.TabIndex = 9
        Me.lblInfoFile.Text = "Bilde:"
        '
        'numInfoInterval
        '
        Me.numInfoInterval.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "InfoInterval", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.numInfoInterval.Location = New System.Drawing.Point(130, 49)
        Me.numInfoInterval.Name = "numInfoInterval"
        Me.numInfoInterval.Size = New System.Drawing.Size(60, 20)
        Me.numInfoInterval.TabIndex = 3
        '
        'lblInfoHelpText
        '
        Me.lblInfoHelpText.AutoSize = True
        Me.lblInfoHelpText.Location = New System.Drawing.Point(10, 108)
        Me.lblInfoHelpText.Name = "lblInfoHelpText"
        Me.lblInfoHelpText.Size = New System.Drawing.Size(80, 13)
        Me.lblInfoHelpText.TabIndex = 7
        Me.lblInfoHelpText.Text = "Hjelpetekst:"
        '
        'txtInfoHelp
        '
        Me.txtInfoHelp.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "InfoHelpText", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtInfoHelp.Location = New System.Drawing.Point(130, 105)
        Me.txtInfoHelp.Name = "txtInfoHelp"
        Me.txtInfoHelp.Size = New System.Drawing.Size(395, 20)
        Me.txtInfoHelp.TabIndex = 8
        '
        'txtInfoHeading
        '
        Me.txtInfoHeading.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "InfoHeading", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtInfoHeading.Location = New System.Drawing.Point(130, 77)
        Me.txtInfoHeading.Name = "txtInfoHeading"
        Me.txtInfoHeading.Size = New System.Drawing.Size(395, 20)
        Me.txtInfoHeading.TabIndex = 6
        '
        'lblInfoHeading
        '
        Me.lblInfoHeading.AutoSize = True
        Me.lblInfoHeading.Location = New System.Drawing.Point(10, 80)
        Me.lblInfoHeading.Name = "lblInfoHeading"
        Me.lblInfoHeading.Size = New System.Drawing.Size(74, 13)
        Me.lblInfoHeading.TabIndex = 5
        Me.lblInfoHeading.Text = "Overskrift:"
        '
        'txtInfoMessage
        '
        Me.txtInfoMessage.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InfoBindingSource, "Message", True))
        Me.txtInfoMessage.Location = New System.Drawing.Point(292, 292)
        Me.txtInfoMessage.Multiline = True
        Me.txtInfoMessage.Name = "txtInfoMessage"
        Me.txtInfoMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInfoMessage.Size = New System.Drawing.Size(238, 228)
        Me.txtInfoMessage.TabIndex = 19
        '
        'lblInfoMessage
        '
        Me.lblInfoMessage.AutoSize = True
        Me.lblInfoMessage.Location = New System.Drawing.Point(292, 274)
        Me.lblInfoMessage.Name = "lblInfoMessage"
        Me.lblInfoMessage.Size = New System.Drawing.Size(55, 13)
        Me.lblInfoMessage.TabIndex = 18
        Me.lblInfoMessage.Text = "Melding:"
        '
        'lblFieldType
        '
        Me.lblFieldType.AutoSize = True
        Me.lblFieldType.Location = New System.Drawing.Point(292, 226)
        Me.lblFieldType.Name = "lblFieldType"
        Me.lblFieldType.Size = New System.Drawing.Size(37, 13)
        Me.lblFieldType.TabIndex = 16
        Me.lblFieldType.Text = "Type:"
        '
        'cboInfoType
        '
        Me.cboInfoType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInfoType.FormattingEnabled = True
        Me.cboInfoType.Items.AddRange(New Object() {"Ingen", "Offentlig informasjon", "Informasjon før registrering", "Informasjon i listen"})
        Me.cboInfoType.Location = New System.Drawing.Point(292, 244)
        Me.cboInfoType.Name = "cboInfoType"
        Me.cboInfoType.Size = New System.Drawing.Size(238, 21)
        Me.cboInfoType.TabIndex = 17
        '
        'grpInfoFields
        '
        Me.grpInfoFields.Controls.Add(Me.tsInfo)
        Me.grpInfoFields.Controls.Add(Me.dgvInfoFields)
        Me.grpInfoFields.Location = New System.Drawing.Point(10, 216)
        Me.grpInfoFields.Name = "grpInfoFields"
        Me.grpInfoFields.Size = New System.Drawing.Size(272, 304)
        Me.grpInfoFields.TabIndex = 15
        Me.grpInfoFields.TabStop = False
        Me.grpInfoFields.Text = "Informasjonsfelter"
        '
        'tsInfo
        '
        Me.tsInfo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNewInfo, Me.btnSaveInfo, Me.btnDeleteInfo, Me.ToolStripSeparator1, Me.btnInfoUp, Me.btnInfoDown})
        Me.tsInfo.Location = New System.Drawing.Point(3, 16)
        Me.tsInfo.Name = "tsInfo"
        Me.tsInfo.Size = New System.Drawing.Size(266, 25)
        Me.tsInfo.TabIndex = 0
        Me.tsInfo.Text = "tsInfo"
        '
        'btnNewInfo
        '
        Me.btnNewInfo.Name = "btnNewInfo"
        Me.btnNewInfo.Text = "Ny"
        '
        'btnSaveInfo
        '
        Me.btnSaveInfo.Name = "btnSaveInfo"
        Me.btnSaveInfo.Text = "Lagre"
        '
        'btnDeleteInfo
        '
        Me.btnDeleteInfo.Name = "btnDeleteInfo"
        Me.btnDeleteInfo.Text = "Slett"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnInfoUp
        '
        Me.btnInfoUp.Name = "btnInfoUp"
        Me.btnInfoUp.Text = "Opp"
        '
        'btnInfoDown
        '
        Me.btnInfoDown.Name = "btnInfoDown"
        Me.btnInfoDown.Text = "Ned"
        '
        'dgvInfoFields
        '
        Me.dgvInfoFields.AllowUserToAddRows = False
        Me.dgvInfoFields.AllowUserToDeleteRows = False
        Me.dgvInfoFields.AutoGenerateColumns = False
        Me.dgvInfoFields.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvInfoFields.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InfoFieldName, Me.IfnoFieldId})
        Me.dgvInfoFields.Location = New System.Drawing.Point(6, 45)
        Me.dgvInfoFields.Name = "dgvInfoFields"
        Me.dgvInfoFields.Size = New System.Drawing.Size(260, 249)
        Me.dgvInfoFields.TabIndex = 1
        '
        'InfoFieldName
        '
        Me.InfoFieldName.DataPropertyName = "Name"
        Me.InfoFieldName.HeaderText = "Navn"
        Me.InfoFieldName.Name = "InfoFieldName"
        Me.InfoFieldName.Width = 214
        '
        'IfnoFieldId
        '
        Me.IfnoFieldId.DataPropertyName = "Id"
        Me.IfnoFieldId.HeaderText = "Id"
        Me.IfnoFieldId.Name = "IfnoFieldId"
        Me.IfnoFieldId.Visible = False
        '
        'lblSecond
        '
        Me.lblSecond.AutoSize = True
        Me.lblSecond.Location = New System.Drawing.Point(195, 52)
        Me.lblSecond.Name = "lblSecond"
        Me.lblSecond.Size = New System.Drawing.Size(55, 13)
        Me.lblSecond.TabIndex = 4
        Me.lblSecond.Text = "sekunder"
        '
        'lblInfoInterval
        '
        Me.lblInfoInterval.AutoSize = True
        Me.lblInfoInterval.Location = New System.Drawing.Point(10, 52)
        Me.lblInfoInterval.Name = "lblInfoInterval"
        Me.lblInfoInterval.Size = New System.Drawing.Size(105, 13)
        Me.lblInfoInterval.TabIndex = 2
        Me.lblInfoInterval.Text = "Bytt side hvert:"
        '
        'cboInfoScreen
        '
        Me.cboInfoScreen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInfoScreen.FormattingEnabled = True
        Me.cboInfoScreen.Location = New System.Drawing.Point(130, 20)
        Me.cboInfoScreen.Name = "cboInfoScreen"
        Me.cboInfoScreen.Size = New System.Drawing.Size(200, 21)
        Me.cboInfoScreen.TabIndex = 1
        '
        'lblScreen
        '
        Me.lblScreen.AutoSize = True
        Me.lblScreen.Location = New System.Drawing.Point(10, 24)
        Me.lblScreen.Name = "lblScreen"
        Me.lblScreen.Size = New System.Drawing.Size(49, 13)
        Me.lblScreen.TabIndex = 0
        Me.lblScreen.Text = "Skjerm:"
        '
        'grpInfoSite
        '
        Me.grpInfoSite.Controls.Add(Me.rbInfoDefault)
        Me.grpInfoSite.Controls.Add(Me.rbInfoSelf)
        Me.grpInfoSite.Controls.Add(Me.btnInfoColorDark)
        Me.grpInfoSite.Controls.Add(Me.pnlInfoDark)
        Me.grpInfoSite.Controls.Add(Me.btnInfoColorMid)
        Me.grpInfoSite.Controls.Add(Me.pnlInfoMid)
        Me.grpInfoSite.Controls.Add(Me.btnInfoColorLight)
        Me.grpInfoSite.Controls.Add(Me.pnlInfoLight)
        Me.grpInfoSite.Controls.Add(Me.btnInfoColorText)
        Me.grpInfoSite.Controls.Add(Me.pnlInfoText)
        Me.grpInfoSite.Controls.Add(Me.lblInfoTemplates)
        Me.grpInfoSite.Controls.Add(Me.dgvInfoTemplates)
        Me.grpInfoSite.Controls.Add(Me.lblInfoTemplateName)
        Me.grpInfoSite.Controls.Add(Me.txtInfoTemplateName)
        Me.grpInfoSite.Controls.Add(Me.btnInfoTemplateSave)
        Me.grpInfoSite.Controls.Add(Me.btnInfoTemplateDelete)
        Me.grpInfoSite.Location = New System.Drawing.Point(556, 8)
        Me.grpInfoSite.Name = "grpInfoSite"
        Me.grpInfoSite.Size = New System.Drawing.Size(410, 270)
        Me.grpInfoSite.TabIndex = 1
        Me.grpInfoSite.TabStop = False
        Me.grpInfoSite.Text = "Farger"
        '
        'lblInfoTemplates
        '
        Me.lblInfoTemplates.AutoSize = True
        Me.lblInfoTemplates.Location = New System.Drawing.Point(170, 50)
        Me.lblInfoTemplates.Name = "lblInfoTemplates"
        Me.lblInfoTemplates.Size = New System.Drawing.Size(43, 13)
        Me.lblInfoTemplates.TabIndex = 10
        Me.lblInfoTemplates.Text = "Maler:"
        '
        'btnInfoTemplateDelete
        '
        Me.btnInfoTemplateDelete.Location = New System.Drawing.Point(340, 232)
        Me.btnInfoTemplateDelete.Name = "btnInfoTemplateDelete"
        Me.btnInfoTemplateDelete.Size = New System.Drawing.Size(60, 23)
        Me.btnInfoTemplateDelete.TabIndex = 15
        Me.btnInfoTemplateDelete.Text = "Slett"
        Me.btnInfoTemplateDelete.UseVisualStyleBackColor = True
        '
        'lblInfoTemplateName
        '
        Me.lblInfoTemplateName.AutoSize = True
        Me.lblInfoTemplateName.Location = New System.Drawing.Point(10, 236)
        Me.lblInfoTemplateName.Name = "lblInfoTemplateName"
        Me.lblInfoTemplateName.Size = New System.Drawing.Size(92, 13)
        Me.lblInfoTemplateName.TabIndex = 12
        Me.lblInfoTemplateName.Text = "Lagre som mal:"
        '
        'btnInfoTemplateSave
        '
        Me.btnInfoTemplateSave.Location = New System.Drawing.Point(275, 232)
        Me.btnInfoTemplateSave.Name = "btnInfoTemplateSave"
        Me.btnInfoTemplateSave.Size = New System.Drawing.Size(60, 23)
        Me.btnInfoTemplateSave.TabIndex = 14
        Me.btnInfoTemplateSave.Text = "Lagre"
        Me.btnInfoTemplateSave.UseVisualStyleBackColor = True
        '
        'txtInfoTemplateName
        '
        Me.txtInfoTemplateName.Location = New System.Drawing.Point(110, 233)
        Me.txtInfoTemplateName.Name = "txtInfoTemplateName"
        Me.txtInfoTemplateName.Size = New System.Drawing.Size(160, 20)
        Me.txtInfoTemplateName.TabIndex = 13
        '
        'dgvInfoTemplates
        '
        Me.dgvInfoTemplates.AllowUserToAddRows = False
        Me.dgvInfoTemplates.AllowUserToDeleteRows = False
        Me.dgvInfoTemplates.AutoGenerateColumns = False
        Me.dgvInfoTemplates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvInfoTemplates.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InfoNavn, Me.InfoId, Me.InfoTemplateName, Me.IDDataGridViewTextBoxColumn2, Me.NameDataGridViewTextBoxColumn3})
        Me.dgvInfoTemplates.DataSource = Me.InfoTemplateBindingSource
        Me.dgvInfoTemplates.Location = New System.Drawing.Point(170, 68)
        Me.dgvInfoTemplates.Name = "dgvInfoTemplates"
        Me.dgvInfoTemplates.Size = New System.Drawing.Size(230, 150)
        Me.dgvInfoTemplates.TabIndex = 11
        '
        'InfoNavn
        '
        Me.InfoNavn.DataPropertyName = "Name"
        Me.InfoNavn.HeaderText = "Navn"
        Me.InfoNavn.Name = "InfoNavn"
        Me.InfoNavn.Width = 184
        '
        'InfoId
        '
        Me.InfoId.DataPropertyName = "ID"
        Me.InfoId.HeaderText = "Id"
        Me.InfoId.Name = "InfoId"
        Me.InfoId.Visible = False
        '
        'InfoTemplateName
        '
        Me.InfoTemplateName.DataPropertyName = "Name"
        Me.InfoTemplateName.HeaderText = "Name"
        Me.InfoTemplateName.Name = "InfoTemplateName"
        Me.InfoTemplateName.Visible = False
        '
        'IDDataGridViewTextBoxColumn2
        '
        Me.IDDataGridViewTextBoxColumn2.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn2.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn2.Name = "IDDataGridViewTextBoxColumn2"
        Me.IDDataGridViewTextBoxColumn2.Visible = False
        '
        'NameDataGridViewTextBoxColumn3
        '
        Me.NameDataGridViewTextBoxColumn3.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn3.HeaderText = "Name"
        Me.NameDataGridViewTextBoxColumn3.Name = "NameDataGridViewTextBoxColumn3"
        Me.NameDataGridViewTextBoxColumn3.Visible = False
        '
        'InfoTemplateBindingSource
        '
        Me.InfoTemplateBindingSource.DataSource = GetType(Guestbook.Types.ColorTemplates)
        '
        'rbInfoDefault
        '
        Me.rbInfoDefault.AutoSize = True
        Me.rbInfoDefault.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "InfoDefaultColor", True))
        Me.rbInfoDefault.Location = New System.Drawing.Point(10, 20)
        Me.rbInfoDefault.Name = "rbInfoDefault"
        Me.rbInfoDefault.Size = New System.Drawing.Size(110, 17)
        Me.rbInfoDefault.TabIndex = 0
        Me.rbInfoDefault.Text = "Standardfarger"
        Me.rbInfoDefault.UseVisualStyleBackColor = True
        '
        'rbInfoSelf
        '
        Me.rbInfoSelf.AutoSize = True
        Me.rbInfoSelf.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "InfoSelfColor", True))
        Me.rbInfoSelf.Location = New System.Drawing.Point(150, 20)
        Me.rbInfoSelf.Name = "rbInfoSelf"
        Me.rbInfoSelf.Size = New System.Drawing.Size(92, 17)
        Me.rbInfoSelf.TabIndex = 1
        Me.rbInfoSelf.Text = "Egne farger"
        Me.rbInfoSelf.UseVisualStyleBackColor = True
        '
        'pnlInfoLight
        '
        Me.pnlInfoLight.BackColor = System.Drawing.Color.FromArgb(150, 173, 233)
        Me.pnlInfoLight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInfoLight.Location = New System.Drawing.Point(105, 106)
        Me.pnlInfoLight.Name = "pnlInfoLight"
        Me.pnlInfoLight.Size = New System.Drawing.Size(40, 23)
        Me.pnlInfoLight.TabIndex = 7
        '
        'pnlInfoMid
        '
        Me.pnlInfoMid.BackColor = System.Drawing.Color.FromArgb(90, 126, 220)
        Me.pnlInfoMid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInfoMid.Location = New System.Drawing.Point(105, 78)
        Me.pnlInfoMid.Name = "pnlInfoMid"
        Me.pnlInfoMid.Size = New System.Drawing.Size(40, 23)
        Me.pnlInfoMid.TabIndex = 5
        '
        'pnlInfoText
        '
        Me.pnlInfoText.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.pnlInfoText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInfoText.Location = New System.Drawing.Point(105, 134)
        Me.pnlInfoText.Name = "pnlInfoText"
        Me.pnlInfoText.Size = New System.Drawing.Size(40, 23)
        Me.pnlInfoText.TabIndex = 9
        '
        'pnlInfoDark
        '
        Me.pnlInfoDark.BackColor = System.Drawing.Color.FromArgb(16, 66, 166)
        Me.pnlInfoDark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInfoDark.Location = New System.Drawing.Point(105, 50)
        Me.pnlInfoDark.Name = "pnlInfoDark"
        Me.pnlInfoDark.Size = New System.Drawing.Size(40, 23)
        Me.pnlInfoDark.TabIndex = 3
        '
        'btnInfoColorMid
        '
        Me.btnInfoColorMid.Location = New System.Drawing.Point(10, 78)
        Me.btnInfoColorMid.Name = "btnInfoColorMid"
        Me.btnInfoColorMid.Size = New System.Drawing.Size(90, 23)
        Me.btnInfoColorMid.TabIndex = 4
        Me.btnInfoColorMid.Text = "Middels..."
        Me.btnInfoColorMid.UseVisualStyleBackColor = True
        '
        'btnInfoColorLight
        '
        Me.btnInfoColorLight.Location = New System.Drawing.Point(10, 106)
        Me.btnInfoColorLight.Name = "btnInfoColorLight"
        Me.btnInfoColorLight.Size = New System.Drawing.Size(90, 23)
        Me.btnInfoColorLight.TabIndex = 6
        Me.btnInfoColorLight.Text = "Lys..."
        Me.btnInfoColorLight.UseVisualStyleBackColor = True
        '
        'btnInfoColorText
        '
        Me.btnInfoColorText.Location = New System.Drawing.Point(10, 134)
        Me.btnInfoColorText.Name = "btnInfoColorText"
        Me.btnInfoColorText.Size = New System.Drawing.Size(90, 23)
        Me.btnInfoColorText.TabIndex = 8
        Me.btnInfoColorText.Text = "Tekst..."
        Me.btnInfoColorText.UseVisualStyleBackColor = True
        '
        'btnInfoColorDark
        '
        Me.btnInfoColorDark.Location = New System.Drawing.Point(10, 50)
        Me.btnInfoColorDark.Name = "btnInfoColorDark"
        Me.btnInfoColorDark.Size = New System.Drawing.Size(90, 23)
        Me.btnInfoColorDark.TabIndex = 2
        Me.btnInfoColorDark.Text = "Mørk..."
        Me.btnInfoColorDark.UseVisualStyleBackColor = True
        '
        'locationTabPage
        '
        Me.locationTabPage.Controls.Add(Me.lblCurrentLocation)
        Me.locationTabPage.Controls.Add(Me.cboCurrentLoc)
        Me.locationTabPage.Controls.Add(Me.grpListLocations)
        Me.locationTabPage.Controls.Add(Me.grpLocInfo)
        Me.locationTabPage.Location = New System.Drawing.Point(4, 22)
        Me.locationTabPage.Name = "locationTabPage"
        Me.locationTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.locationTabPage.Size = New System.Drawing.Size(992, 590)
        Me.locationTabPage.TabIndex = 4
        Me.locationTabPage.Text = "Lokasjoner"
        Me.locationTabPage.UseVisualStyleBackColor = True
        '
        'lblCurrentLocation
        '
        Me.lblCurrentLocation.AutoSize = True
        Me.lblCurrentLocation.Location = New System.Drawing.Point(10, 14)
        Me.lblCurrentLocation.Name = "lblCurrentLocation"
        Me.lblCurrentLocation.Size = New System.Drawing.Size(161, 13)
        Me.lblCurrentLocation.TabIndex = 0
        Me.lblCurrentLocation.Text = "Denne maskinens lokasjon:"
        '
        'cboCurrentLoc
        '
        Me.cboCurrentLoc.DataSource = Me.CurrentLocationBindingSource
        Me.cboCurrentLoc.DisplayMember = "Name"
        Me.cboCurrentLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrentLoc.FormattingEnabled = True
        Me.cboCurrentLoc.Location = New System.Drawing.Point(180, 10)
        Me.cboCurrentLoc.Name = "cboCurrentLoc"
        Me.cboCurrentLoc.Size = New System.Drawing.Size(228, 21)
        Me.cboCurrentLoc.TabIndex = 1
        '
        'CurrentLocationBindingSource
        '
        Me.CurrentLocationBindingSource.DataSource = GetType(Guestbook.Types.Location)
        '
        'grpListLocations
        '
        Me.grpListLocations.Controls.Add(Me.tsLocation)
        Me.grpListLocations.Controls.Add(Me.dgvLocation)
        Me.grpListLocations.Location = New System.Drawing.Point(8, 40)
        Me.grpListLocations.Name = "grpListLocations"
        Me.grpListLocations.Size = New System.Drawing.Size(400, 350)
        Me.grpListLocations.TabIndex = 2
        Me.grpListLocations.TabStop = False
        Me.grpListLocations.Text = "Lokasjoner"
        '
        'tsLocation
        '
        Me.tsLocation.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNewLoc, Me.btnSaveLoc, Me.btnDeleteLoc})
        Me.tsLocation.Location = New System.Drawing.Point(3, 16)
        Me.tsLocation.Name = "tsLocation"
        Me.tsLocation.Size = New System.Drawing.Size(394, 25)
        Me.tsLocation.TabIndex = 0
        Me.tsLocation.Text = "tsLocation"
        '
        'btnNewLoc
        '
        Me.btnNewLoc.Name = "btnNewLoc"
        Me.btnNewLoc.Text = "Ny"
        '
        'btnSaveLoc
        '
        Me.btnSaveLoc.Name = "btnSaveLoc"
        Me.btnSaveLoc.Text = "Lagre"
        '
        'btnDeleteLoc
        '
        Me.btnDeleteLoc.Name = "btnDeleteLoc"
        Me.btnDeleteLoc.Text = "Slett"
        '
        'dgvLocation
        '
        Me.dgvLocation.AllowUserToAddRows = False
        Me.dgvLocation.AllowUserToDeleteRows = False
        Me.dgvLocation.AutoGenerateColumns = False
        Me.dgvLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        Me.dgvLocation.DataSource = Me.LocationBindingSource
        Me.dgvLocation.Location = New System.Drawing.Point(6, 45)
        Me.dgvLocation.Name = "dgvLocation"
        Me.dgvLocation.Size = New System.Drawing.Size(388, 295)
        Me.dgvLocation.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Navn"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 342
        '
        'grpLocInfo
        '
        Me.grpLocInfo.BackColor = System.Drawing.SystemColors.Info
        Me.grpLocInfo.Controls.Add(Me.lblLocInfo)
        Me.grpLocInfo.Location = New System.Drawing.Point(416, 40)
        Me.grpLocInfo.Name = "grpLocInfo"
        Me.grpLocInfo.Size = New System.Drawing.Size(300, 80)
        Me.grpLocInfo.TabIndex = 3
        Me.grpLocInfo.TabStop = False
        Me.grpLocInfo.Text = "Lisens"
        '
        'lblLocInfo
        '
        Me.lblLocInfo.Location = New System.Drawing.Point(8, 18)
        Me.lblLocInfo.Name = "lblLocInfo"
        Me.lblLocInfo.Size = New System.Drawing.Size(284, 54)
        Me.lblLocInfo.TabIndex = 0
        Me.lblLocInfo.Text = ""
        '
        'buttonTabPage
        '
        Me.buttonTabPage.Controls.Add(Me.TabControl2)
        Me.buttonTabPage.Location = New System.Drawing.Point(4, 22)
        Me.buttonTabPage.Name = "buttonTabPage"
        Me.buttonTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.buttonTabPage.Size = New System.Drawing.Size(992, 590)
        Me.buttonTabPage.TabIndex = 5
        Me.buttonTabPage.Text = "Knapper"
        Me.buttonTabPage.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Location = New System.Drawing.Point(6, 6)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(965, 545)
        Me.TabControl2.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.grpButtons)
        Me.TabPage1.Controls.Add(Me.grpButtonDetails)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(957, 519)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Veivalgknapper"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'grpButtonDetails
        '
        Me.grpButtonDetails.Controls.Add(Me.Label35)
        Me.grpButtonDetails.Controls.Add(Me.cboRegPath)
        Me.grpButtonDetails.Controls.Add(Me.chkPrintLabel)
        Me.grpButtonDetails.Controls.Add(Me.chkLopenummer)
        Me.grpButtonDetails.Controls.Add(Me.Label39)
        Me.grpButtonDetails.Controls.Add(Me.txtStartNum)
        Me.grpButtonDetails.Controls.Add(Me.Label26)
        Me.grpButtonDetails.Controls.Add(Me.txtCurrentNum)
        Me.grpButtonDetails.Controls.Add(Me.Label25)
        Me.grpButtonDetails.Controls.Add(Me.txtMaxNum)
        Me.grpButtonDetails.Controls.Add(Me.chkSMS)
        Me.grpButtonDetails.Controls.Add(Me.Label27)
        Me.grpButtonDetails.Controls.Add(Me.txtPhonenumber)
        Me.grpButtonDetails.Controls.Add(Me.btnCompanynumber)
        Me.grpButtonDetails.Controls.Add(Me.txtMessage)
        Me.grpButtonDetails.Controls.Add(Me.grpLng)
        Me.grpButtonDetails.Location = New System.Drawing.Point(314, 6)
        Me.grpButtonDetails.Name = "grpButtonDetails"
        Me.grpButtonDetails.Size = New System.Drawing.Size(450, 400)
        Me.grpButtonDetails.TabIndex = 1
        Me.grpButtonDetails.TabStop = False
        Me.grpButtonDetails.Text = "Knappedetaljer"
        '
        'grpLng
        '
        Me.grpLng.Controls.Add(Me.Label28)
        Me.grpLng.Controls.Add(Me.cboLanguage)
        Me.grpLng.Controls.Add(Me.Label29)
        Me.grpLng.Controls.Add(Me.txtButtonText)
        Me.grpLng.Location = New System.Drawing.Point(10, 300)
        Me.grpLng.Name = "grpLng"
        Me.grpLng.Size = New System.Drawing.Size(430, 90)
        Me.grpLng.TabIndex = 15
        Me.grpLng.TabStop = False
        Me.grpLng.Text = "Knappetekst"
        '
        'txtButtonText
        '
        Me.txtButtonText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ButtonTextBindingSource, "Text", True))
        Me.txtButtonText.Location = New System.Drawing.Point(80, 51)
        Me.txtButtonText.Name = "txtButtonText"
        Me.txtButtonText.Size = New System.Drawing.Size(340, 20)
        Me.txtButtonText.TabIndex = 3
        '
        'ButtonTextBindingSource
        '
        Me.ButtonTextBindingSource.DataSource = GetType(Guestbook.Types.ButtonText)
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 54)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(43, 13)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Tekst:"
        '
        'cboLanguage
        '
        Me.cboLanguage.DataSource = Me.ButtonTextBindingSource
        Me.cboLanguage.DisplayMember = "LanguagName"
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.FormattingEnabled = True
        Me.cboLanguage.Location = New System.Drawing.Point(80, 20)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(200, 21)
        Me.cboLanguage.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(43, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Språk:"
        '
        'btnCompanynumber
        '
        Me.btnCompanynumber.Location = New System.Drawing.Point(335, 215)
        Me.btnCompanynumber.Name = "btnCompanynumber"
        Me.btnCompanynumber.Size = New System.Drawing.Size(105, 23)
        Me.btnCompanynumber.TabIndex = 13
        Me.btnCompanynumber.Text = "Firmanumre..."
        Me.btnCompanynumber.UseVisualStyleBackColor = True
        '
        'ButtonBindingSource
        '
        Me.ButtonBindingSource.DataSource = GetType(Guestbook.Types.Button)
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(30, 219)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 13)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "Mobilnummer:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(30, 135)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(105, 13)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "Nåværende verdi:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(30, 163)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(68, 13)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Maksverdi:"
        '
        'txtMaxNum
        '
        Me.txtMaxNum.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ButtonBindingSource, "MaxValue", True))
        Me.txtMaxNum.Location = New System.Drawing.Point(150, 160)
        Me.txtMaxNum.Name = "txtMaxNum"
        Me.txtMaxNum.Size = New System.Drawing.Size(80, 20)
        Me.txtMaxNum.TabIndex = 9
        '
        'txtCurrentNum
        '
        Me.txtCurrentNum.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ButtonBindingSource, "CurrentValue", True))
        Me.txtCurrentNum.Location = New System.Drawing.Point(150, 132)
        Me.txtCurrentNum.Name = "txtCurrentNum"
        Me.txtCurrentNum.Size = New System.Drawing.Size(80, 20)
        Me.txtCurrentNum.TabIndex = 7
        '
        'chkPrintLabel
        '
        Me.chkPrintLabel.AutoSize = True
        Me.chkPrintLabel.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.ButtonBindingSource, "PrintLabel", True))
        Me.chkPrintLabel.Location = New System.Drawing.Point(10, 52)
        Me.chkPrintLabel.Name = "chkPrintLabel"
        Me.chkPrintLabel.Size = New System.Drawing.Size(123, 17)
        Me.chkPrintLabel.TabIndex = 2
        Me.chkPrintLabel.Text = "Skriv ut etikett"
        Me.chkPrintLabel.UseVisualStyleBackColor = True
        '
        'chkSMS
        '
        Me.chkSMS.AutoSize = True
        Me.chkSMS.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.ButtonBindingSource, "SendSMS", True))
        Me.chkSMS.Location = New System.Drawing.Point(10, 190)
        Me.chkSMS.Name = "chkSMS"
        Me.chkSMS.Size = New System.Drawing.Size(73, 17)
        Me.chkSMS.TabIndex = 10
        Me.chkSMS.Text = "Send SMS"
        Me.chkSMS.UseVisualStyleBackColor = True
        '
        'chkLopenummer
        '
        Me.chkLopenummer.AutoSize = True
        Me.chkLopenummer.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.ButtonBindingSource, "PrintLopenummer", True))
        Me.chkLopenummer.Location = New System.Drawing.Point(10, 78)
        Me.chkLopenummer.Name = "chkLopenummer"
        Me.chkLopenummer.Size = New System.Drawing.Size(141, 17)
        Me.chkLopenummer.TabIndex = 3
        Me.chkLopenummer.Text = "Skriv ut løpenummer"
        Me.chkLopenummer.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(10, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(111, 13)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Registreringsvei:"
        '
        'cboRegPath
        '
        Me.cboRegPath.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRegPath.FormattingEnabled = True
        Me.cboRegPath.Location = New System.Drawing.Point(150, 20)
        Me.cboRegPath.Name = "cboRegPath"
        Me.cboRegPath.Size = New System.Drawing.Size(250, 21)
        Me.cboRegPath.TabIndex = 1
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(30, 107)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(74, 13)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "Startverdi:"
        '
        'txtStartNum
        '
        Me.txtStartNum.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ButtonBindingSource, "StartValue", True))
        Me.txtStartNum.Location = New System.Drawing.Point(150, 104)
        Me.txtStartNum.Name = "txtStartNum"
        Me.txtStartNum.Size = New System.Drawing.Size(80, 20)
        Me.txtStartNum.TabIndex = 5
        '
        'txtMessage
        '
        Me.txtMessage.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ButtonBindingSource, "SMSMessage", True))
        Me.txtMessage.Location = New System.Drawing.Point(150, 244)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(290, 48)
        Me.txtMessage.TabIndex = 14
        '
        'txtPhonenumber
        '
        Me.txtPhonenumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ButtonBindingSource, "MobileNumber", True))
        Me.txtPhonenumber.Location = New System.Drawing.Point(150, 216)
        Me.txtPhonenumber.Name = "txtPhonenumber"
        Me.txtPhonenumber.Size = New System.Drawing.Size(180, 20)
        Me.txtPhonenumber.TabIndex = 12
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox4.Controls.Add(Me.lblButtonInfo)
        Me.GroupBox4.Location = New System.Drawing.Point(772, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(176, 120)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Lisens"
        '
        'lblButtonInfo
        '
        Me.lblButtonInfo.Location = New System.Drawing.Point(8, 18)
        Me.lblButtonInfo.Name = "lblButtonInfo"
        Me.lblButtonInfo.Size = New System.Drawing.Size(160, 94)
        Me.lblButtonInfo.TabIndex = 0
        Me.lblButtonInfo.Text = ""
        '
        'grpButtons
        '
        Me.grpButtons.Controls.Add(Me.ToolStrip1)
        Me.grpButtons.Controls.Add(Me.bgvButtons)
        Me.grpButtons.Location = New System.Drawing.Point(6, 6)
        Me.grpButtons.Name = "grpButtons"
        Me.grpButtons.Size = New System.Drawing.Size(300, 400)
        Me.grpButtons.TabIndex = 0
        Me.grpButtons.TabStop = False
        Me.grpButtons.Text = "Knapper"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNewButton, Me.tsbSaveButton, Me.tsbDeleteButton, Me.ToolStripSeparator4, Me.tsbUpButton, Me.tsbDownButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(294, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbNewButton
        '
        Me.tsbNewButton.Name = "tsbNewButton"
        Me.tsbNewButton.Text = "Ny"
        '
        'tsbSaveButton
        '
        Me.tsbSaveButton.Name = "tsbSaveButton"
        Me.tsbSaveButton.Text = "Lagre"
        '
        'tsbDeleteButton
        '
        Me.tsbDeleteButton.Name = "tsbDeleteButton"
        Me.tsbDeleteButton.Text = "Slett"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsbUpButton
        '
        Me.tsbUpButton.Name = "tsbUpButton"
        Me.tsbUpButton.Text = "Opp"
        '
        'tsbDownButton
        '
        Me.tsbDownButton.Name = "tsbDownButton"
        Me.tsbDownButton.Text = "Ned"
        '
        'bgvButtons
        '
        Me.bgvButtons.AllowUserToAddRows = False
        Me.bgvButtons.AllowUserToDeleteRows = False
        Me.bgvButtons.AutoGenerateColumns = False
        Me.bgvButtons.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.bgvButtons.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn3, Me.NameDataGridViewTextBoxColumn4, Me.DisplayOrderDataGridViewTextBoxColumn})
        Me.bgvButtons.DataSource = Me.ButtonBindingSource
        Me.bgvButtons.Location = New System.Drawing.Point(6, 45)
        Me.bgvButtons.Name = "bgvButtons"
        Me.bgvButtons.Size = New System.Drawing.Size(288, 345)
        Me.bgvButtons.TabIndex = 1
        '
        'IdDataGridViewTextBoxColumn3
        '
        Me.IdDataGridViewTextBoxColumn3.DataPropertyName = "Id"
        Me.IdDataGridViewTextBoxColumn3.HeaderText = "Id"
        Me.IdDataGridViewTextBoxColumn3.Name = "IdDataGridViewTextBoxColumn3"
        '
        'NameDataGridViewTextBoxColumn4
        '
        Me.NameDataGridViewTextBoxColumn4.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn4.HeaderText = "Navn"
        Me.NameDataGridViewTextBoxColumn4.Name = "NameDataGridViewTextBoxColumn4"
        Me.NameDataGridViewTextBoxColumn4.Width = 242
        '
        'DisplayOrderDataGridViewTextBoxColumn
        '
        Me.DisplayOrderDataGridViewTextBoxColumn.DataPropertyName = "DisplayOrder"
        Me.DisplayOrderDataGridViewTextBoxColumn.HeaderText = "Rekkefølge"
        Me.DisplayOrderDataGridViewTextBoxColumn.Name = "DisplayOrderDataGridViewTextBoxColumn"
        '
        'alertTabPage
        '
        Me.alertTabPage.Controls.Add(Me.grpMail)
        Me.alertTabPage.Controls.Add(Me.grpSMS)
        Me.alertTabPage.Controls.Add(Me.grpAlertInformation)
        Me.alertTabPage.Controls.Add(Me.Label13)
        Me.alertTabPage.Controls.Add(Me.txtExcludeMinutes)
        Me.alertTabPage.Controls.Add(Me.Label14)
        Me.alertTabPage.Controls.Add(Me.cbLocalAlert)
        Me.alertTabPage.Location = New System.Drawing.Point(4, 22)
        Me.alertTabPage.Name = "alertTabPage"
        Me.alertTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.alertTabPage.Size = New System.Drawing.Size(992, 590)
        Me.alertTabPage.TabIndex = 8
        Me.alertTabPage.Text = "Varsling"
        Me.alertTabPage.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(662, 121)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "minutter"
        '
        'txtExcludeMinutes
        '
        Me.txtExcludeMinutes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "AlertExcludeMinutes", True))
        Me.txtExcludeMinutes.Location = New System.Drawing.Point(596, 118)
        Me.txtExcludeMinutes.Name = "txtExcludeMinutes"
        Me.txtExcludeMinutes.Size = New System.Drawing.Size(60, 20)
        Me.txtExcludeMinutes.TabIndex = 4
        '
        'AlertsBindingSource
        '
        Me.AlertsBindingSource.DataSource = GetType(Guestbook.Types.Alerts)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(596, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(272, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Ikke varsle om samme besøkende igjen innen:"
        '
        'cbLocalAlert
        '
        Me.cbLocalAlert.AutoSize = True
        Me.cbLocalAlert.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "LocalAlert", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbLocalAlert.Location = New System.Drawing.Point(596, 150)
        Me.cbLocalAlert.Name = "cbLocalAlert"
        Me.cbLocalAlert.Size = New System.Drawing.Size(172, 17)
        Me.cbLocalAlert.TabIndex = 6
        Me.cbLocalAlert.Text = "Varsle på denne maskinen"
        Me.cbLocalAlert.UseVisualStyleBackColor = True
        '
        'grpSMS
        '
        Me.grpSMS.Controls.Add(Me.lblProvider)
        Me.grpSMS.Controls.Add(Me.cboProvider)
        Me.grpSMS.Controls.Add(Me.btnProxy)
        Me.grpSMS.Controls.Add(Me.btnOrderSMS)
        Me.grpSMS.Controls.Add(Me.btnLockUnLockSMS)
        Me.grpSMS.Controls.Add(Me.lblCID)
        Me.grpSMS.Controls.Add(Me.txtCID)
        Me.grpSMS.Controls.Add(Me.lblSMSPW)
        Me.grpSMS.Controls.Add(Me.txtSMSPW)
        Me.grpSMS.Controls.Add(Me.lblSMSSender)
        Me.grpSMS.Controls.Add(Me.txtSMSSender)
        Me.grpSMS.Controls.Add(Me.chkSendSMS)
        Me.grpSMS.Controls.Add(Me.chkSendSMSOnCheckIn)
        Me.grpSMS.Controls.Add(Me.lblSMSMessage)
        Me.grpSMS.Controls.Add(Me.rtbSMSMessage)
        Me.grpSMS.Location = New System.Drawing.Point(8, 290)
        Me.grpSMS.Name = "grpSMS"
        Me.grpSMS.Size = New System.Drawing.Size(580, 252)
        Me.grpSMS.TabIndex = 1
        Me.grpSMS.TabStop = False
        Me.grpSMS.Text = "SMS"
        '
        'btnProxy
        '
        Me.btnProxy.Location = New System.Drawing.Point(300, 19)
        Me.btnProxy.Name = "btnProxy"
        Me.btnProxy.Size = New System.Drawing.Size(80, 23)
        Me.btnProxy.TabIndex = 2
        Me.btnProxy.Text = "Proxy..."
        Me.btnProxy.UseVisualStyleBackColor = True
        '
        'lblProvider
        '
        Me.lblProvider.AutoSize = True
        Me.lblProvider.Location = New System.Drawing.Point(10, 24)
        Me.lblProvider.Name = "lblProvider"
        Me.lblProvider.Size = New System.Drawing.Size(74, 13)
        Me.lblProvider.TabIndex = 0
        Me.lblProvider.Text = "Leverandør:"
        '
        'cboProvider
        '
        Me.cboProvider.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "Provider", True))
        Me.cboProvider.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProvider.FormattingEnabled = True
        Me.cboProvider.Items.AddRange(New Object() {"Sendega", "InteleSMS", "PSWinCom", "Front", "NetCom", "Telenor", "Eniro", "SolmeRa"})
        Me.cboProvider.Location = New System.Drawing.Point(110, 20)
        Me.cboProvider.Name = "cboProvider"
        Me.cboProvider.Size = New System.Drawing.Size(180, 21)
        Me.cboProvider.TabIndex = 1
        '
        'btnLockUnLockSMS
        '
        Me.btnLockUnLockSMS.Location = New System.Drawing.Point(400, 48)
        Me.btnLockUnLockSMS.Name = "btnLockUnLockSMS"
        Me.btnLockUnLockSMS.Size = New System.Drawing.Size(165, 23)
        Me.btnLockUnLockSMS.TabIndex = 4
        Me.btnLockUnLockSMS.Text = "Lås / lås opp"
        Me.btnLockUnLockSMS.UseVisualStyleBackColor = True
        '
        'btnOrderSMS
        '
        Me.btnOrderSMS.Location = New System.Drawing.Point(400, 19)
        Me.btnOrderSMS.Name = "btnOrderSMS"
        Me.btnOrderSMS.Size = New System.Drawing.Size(165, 23)
        Me.btnOrderSMS.TabIndex = 3
        Me.btnOrderSMS.Text = "Bestill SMS..."
        Me.btnOrderSMS.UseVisualStyleBackColor = True
        '
        'chkSendSMSOnCheckIn
        '
        Me.chkSendSMSOnCheckIn.AutoSize = True
        Me.chkSendSMSOnCheckIn.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AlertsBindingSource, "SendSMSOnCheckIn", True))
        Me.chkSendSMSOnCheckIn.Location = New System.Drawing.Point(250, 134)
        Me.chkSendSMSOnCheckIn.Name = "chkSendSMSOnCheckIn"
        Me.chkSendSMSOnCheckIn.Size = New System.Drawing.Size(172, 17)
        Me.chkSendSMSOnCheckIn.TabIndex = 12
        Me.chkSendSMSOnCheckIn.Text = "Send SMS ved innsjekking"
        Me.chkSendSMSOnCheckIn.UseVisualStyleBackColor = True
        '
        'rtbSMSMessage
        '
        Me.rtbSMSMessage.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "SMSMessage", True))
        Me.rtbSMSMessage.Location = New System.Drawing.Point(110, 160)
        Me.rtbSMSMessage.Name = "rtbSMSMessage"
        Me.rtbSMSMessage.Size = New System.Drawing.Size(460, 82)
        Me.rtbSMSMessage.TabIndex = 14
        Me.rtbSMSMessage.Text = ""
        '
        'lblSMSMessage
        '
        Me.lblSMSMessage.AutoSize = True
        Me.lblSMSMessage.Location = New System.Drawing.Point(10, 163)
        Me.lblSMSMessage.Name = "lblSMSMessage"
        Me.lblSMSMessage.Size = New System.Drawing.Size(55, 13)
        Me.lblSMSMessage.TabIndex = 13
        Me.lblSMSMessage.Text = "Melding:"
        '
        'lblSMSSender
        '
        Me.lblSMSSender.AutoSize = True
        Me.lblSMSSender.Location = New System.Drawing.Point(10, 108)
        Me.lblSMSSender.Name = "lblSMSSender"
        Me.lblSMSSender.Size = New System.Drawing.Size(61, 13)
        Me.lblSMSSender.TabIndex = 9
        Me.lblSMSSender.Text = "Avsender:"
        '
        'txtSMSSender
        '
        Me.txtSMSSender.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "SMSSender", True))
        Me.txtSMSSender.Location = New System.Drawing.Point(110, 105)
        Me.txtSMSSender.Name = "txtSMSSender"
        Me.txtSMSSender.Size = New System.Drawing.Size(180, 20)
        Me.txtSMSSender.TabIndex = 10
        '
        'chkSendSMS
        '
        Me.chkSendSMS.AutoSize = True
        Me.chkSendSMS.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AlertsBindingSource, "SendSMSOnRegistration", True))
        Me.chkSendSMS.Location = New System.Drawing.Point(10, 134)
        Me.chkSendSMS.Name = "chkSendSMS"
        Me.chkSendSMS.Size = New System.Drawing.Size(179, 17)
        Me.chkSendSMS.TabIndex = 11
        Me.chkSendSMS.Text = "Send SMS ved registrering"
        Me.chkSendSMS.UseVisualStyleBackColor = True
        '
        'lblSMSPW
        '
        Me.lblSMSPW.AutoSize = True
        Me.lblSMSPW.Location = New System.Drawing.Point(10, 80)
        Me.lblSMSPW.Name = "lblSMSPW"
        Me.lblSMSPW.Size = New System.Drawing.Size(55, 13)
        Me.lblSMSPW.TabIndex = 7
        Me.lblSMSPW.Text = "Passord:"
        '
        'lblCID
        '
        Me.lblCID.AutoSize = True
        Me.lblCID.Location = New System.Drawing.Point(10, 52)
        Me.lblCID.Name = "lblCID"
        Me.lblCID.Size = New System.Drawing.Size(24, 13)
        Me.lblCID.TabIndex = 5
        Me.lblCID.Text = "CID"
        '
        'txtSMSPW
        '
        Me.txtSMSPW.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "Password", True))
        Me.txtSMSPW.Location = New System.Drawing.Point(110, 77)
        Me.txtSMSPW.Name = "txtSMSPW"
        Me.txtSMSPW.Size = New System.Drawing.Size(180, 20)
        Me.txtSMSPW.TabIndex = 8
        Me.txtSMSPW.UseSystemPasswordChar = True
        '
        'txtCID
        '
        Me.txtCID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "CID", True))
        Me.txtCID.Location = New System.Drawing.Point(110, 49)
        Me.txtCID.Name = "txtCID"
        Me.txtCID.Size = New System.Drawing.Size(180, 20)
        Me.txtCID.TabIndex = 6
        '
        'grpAlertInformation
        '
        Me.grpAlertInformation.BackColor = System.Drawing.SystemColors.Info
        Me.grpAlertInformation.Controls.Add(Me.lblAlertInfo)
        Me.grpAlertInformation.Location = New System.Drawing.Point(596, 8)
        Me.grpAlertInformation.Name = "grpAlertInformation"
        Me.grpAlertInformation.Size = New System.Drawing.Size(360, 80)
        Me.grpAlertInformation.TabIndex = 2
        Me.grpAlertInformation.TabStop = False
        Me.grpAlertInformation.Text = "Lisens"
        '
        'lblAlertInfo
        '
        Me.lblAlertInfo.Location = New System.Drawing.Point(8, 18)
        Me.lblAlertInfo.Name = "lblAlertInfo"
        Me.lblAlertInfo.Size = New System.Drawing.Size(344, 54)
        Me.lblAlertInfo.TabIndex = 0
        Me.lblAlertInfo.Text = ""
        '
        'grpMail
        '
        Me.grpMail.Controls.Add(Me.chkSSL)
        Me.grpMail.Controls.Add(Me.MailDomainTextBox)
        Me.grpMail.Controls.Add(Me.MailPasswordTextBox)
        Me.grpMail.Location = New System.Drawing.Point(8, 8)
        Me.grpMail.Size = New System.Drawing.Size(580, 275)
        Me.grpMail.TabIndex = 0
        Me.grpMail.Text = "E-post"
    End Sub
End Class
