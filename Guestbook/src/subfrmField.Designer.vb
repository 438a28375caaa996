<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subfrmField
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstFields = New System.Windows.Forms.ListBox
        Me.btnUp = New System.Windows.Forms.Button
        Me.btnDown = New System.Windows.Forms.Button
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.chkInUse = New System.Windows.Forms.CheckBox
        Me.chkObligatory = New System.Windows.Forms.CheckBox
        Me.chkSearchField = New System.Windows.Forms.CheckBox
        Me.chkAdministration = New System.Windows.Forms.CheckBox
        Me.chkEvacuation = New System.Windows.Forms.CheckBox
        Me.lblLanguage = New System.Windows.Forms.Label
        Me.cboLanguage = New System.Windows.Forms.ComboBox
        Me.lblText = New System.Windows.Forms.Label
        Me.txtText = New System.Windows.Forms.TextBox
        Me.lblHelpText = New System.Windows.Forms.Label
        Me.txtHelpText = New System.Windows.Forms.TextBox
        Me.lblDefault = New System.Windows.Forms.Label
        Me.txtDefault = New System.Windows.Forms.TextBox
        Me.lblYes = New System.Windows.Forms.Label
        Me.txtYes = New System.Windows.Forms.TextBox
        Me.lblNo = New System.Windows.Forms.Label
        Me.txtNo = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblFieldType = New System.Windows.Forms.Label
        Me.cboFieldType = New System.Windows.Forms.ComboBox
        Me.chkEmployee = New System.Windows.Forms.CheckBox
        Me.lblListMode = New System.Windows.Forms.Label
        Me.cboListMode = New System.Windows.Forms.ComboBox
        Me.lblListText = New System.Windows.Forms.Label
        Me.txtListText = New System.Windows.Forms.TextBox
        Me.lblListFile = New System.Windows.Forms.Label
        Me.txtListFile = New System.Windows.Forms.TextBox
        Me.lblListFileFields = New System.Windows.Forms.Label
        Me.txtListFileFields = New System.Windows.Forms.TextBox
        Me.lblListFileFieldSep = New System.Windows.Forms.Label
        Me.txtListFileFieldSep = New System.Windows.Forms.TextBox
        Me.lblListFileFieldStart = New System.Windows.Forms.Label
        Me.numListFileFieldStart = New System.Windows.Forms.NumericUpDown
        CType(Me.numListFileFieldStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstFields
        '
        Me.lstFields.Location = New System.Drawing.Point(12, 12)
        Me.lstFields.Name = "lstFields"
        Me.lstFields.Size = New System.Drawing.Size(200, 329)
        Me.lstFields.IntegralHeight = False
        Me.lstFields.TabIndex = 0
        '
        'btnUp
        '
        Me.btnUp.Location = New System.Drawing.Point(12, 347)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(97, 25)
        Me.btnUp.Text = "Opp"
        Me.btnUp.UseVisualStyleBackColor = True
        Me.btnUp.TabIndex = 1
        '
        'btnDown
        '
        Me.btnDown.Location = New System.Drawing.Point(115, 347)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(97, 25)
        Me.btnDown.Text = "Ned"
        Me.btnDown.UseVisualStyleBackColor = True
        Me.btnDown.TabIndex = 2
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(230, 15)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(100, 20)
        Me.lblName.Text = "Navn"
        Me.lblName.TabIndex = 3
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(340, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(250, 20)
        Me.txtName.TabIndex = 4
        '
        'chkInUse
        '
        Me.chkInUse.Location = New System.Drawing.Point(340, 40)
        Me.chkInUse.Name = "chkInUse"
        Me.chkInUse.Size = New System.Drawing.Size(150, 20)
        Me.chkInUse.Text = "I bruk"
        Me.chkInUse.UseVisualStyleBackColor = True
        Me.chkInUse.TabIndex = 5
        '
        'chkObligatory
        '
        Me.chkObligatory.Location = New System.Drawing.Point(340, 62)
        Me.chkObligatory.Name = "chkObligatory"
        Me.chkObligatory.Size = New System.Drawing.Size(150, 20)
        Me.chkObligatory.Text = "Obligatorisk"
        Me.chkObligatory.UseVisualStyleBackColor = True
        Me.chkObligatory.TabIndex = 6
        '
        'chkSearchField
        '
        Me.chkSearchField.Location = New System.Drawing.Point(340, 84)
        Me.chkSearchField.Name = "chkSearchField"
        Me.chkSearchField.Size = New System.Drawing.Size(150, 20)
        Me.chkSearchField.Text = "Søkefelt"
        Me.chkSearchField.UseVisualStyleBackColor = True
        Me.chkSearchField.TabIndex = 7
        '
        'chkAdministration
        '
        Me.chkAdministration.Location = New System.Drawing.Point(340, 106)
        Me.chkAdministration.Name = "chkAdministration"
        Me.chkAdministration.Size = New System.Drawing.Size(150, 20)
        Me.chkAdministration.Text = "Kun administrasjon"
        Me.chkAdministration.UseVisualStyleBackColor = True
        Me.chkAdministration.TabIndex = 8
        '
        'chkEvacuation
        '
        Me.chkEvacuation.Location = New System.Drawing.Point(340, 128)
        Me.chkEvacuation.Name = "chkEvacuation"
        Me.chkEvacuation.Size = New System.Drawing.Size(150, 20)
        Me.chkEvacuation.Text = "Evakueringsliste"
        Me.chkEvacuation.UseVisualStyleBackColor = True
        Me.chkEvacuation.TabIndex = 9
        '
        'lblLanguage
        '
        Me.lblLanguage.Location = New System.Drawing.Point(230, 163)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(100, 20)
        Me.lblLanguage.Text = "Språk"
        Me.lblLanguage.TabIndex = 10
        '
        'cboLanguage
        '
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.Location = New System.Drawing.Point(340, 160)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(150, 21)
        Me.cboLanguage.TabIndex = 11
        '
        'lblText
        '
        Me.lblText.Location = New System.Drawing.Point(230, 193)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(100, 20)
        Me.lblText.Text = "Tekst"
        Me.lblText.TabIndex = 12
        '
        'txtText
        '
        Me.txtText.Location = New System.Drawing.Point(340, 190)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(250, 20)
        Me.txtText.TabIndex = 13
        '
        'lblHelpText
        '
        Me.lblHelpText.Location = New System.Drawing.Point(230, 219)
        Me.lblHelpText.Name = "lblHelpText"
        Me.lblHelpText.Size = New System.Drawing.Size(100, 20)
        Me.lblHelpText.Text = "Hjelpetekst"
        Me.lblHelpText.TabIndex = 14
        '
        'txtHelpText
        '
        Me.txtHelpText.Location = New System.Drawing.Point(340, 216)
        Me.txtHelpText.Name = "txtHelpText"
        Me.txtHelpText.Size = New System.Drawing.Size(250, 20)
        Me.txtHelpText.TabIndex = 15
        '
        'lblDefault
        '
        Me.lblDefault.Location = New System.Drawing.Point(230, 245)
        Me.lblDefault.Name = "lblDefault"
        Me.lblDefault.Size = New System.Drawing.Size(100, 20)
        Me.lblDefault.Text = "Standardverdi"
        Me.lblDefault.TabIndex = 16
        '
        'txtDefault
        '
        Me.txtDefault.Location = New System.Drawing.Point(340, 242)
        Me.txtDefault.Name = "txtDefault"
        Me.txtDefault.Size = New System.Drawing.Size(250, 20)
        Me.txtDefault.TabIndex = 17
        '
        'lblYes
        '
        Me.lblYes.Location = New System.Drawing.Point(230, 271)
        Me.lblYes.Name = "lblYes"
        Me.lblYes.Size = New System.Drawing.Size(100, 20)
        Me.lblYes.Text = "Ja-knapp"
        Me.lblYes.TabIndex = 18
        '
        'txtYes
        '
        Me.txtYes.Location = New System.Drawing.Point(340, 268)
        Me.txtYes.Name = "txtYes"
        Me.txtYes.Size = New System.Drawing.Size(250, 20)
        Me.txtYes.TabIndex = 19
        '
        'lblNo
        '
        Me.lblNo.Location = New System.Drawing.Point(230, 297)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.Size = New System.Drawing.Size(100, 20)
        Me.lblNo.Text = "Nei-knapp"
        Me.lblNo.TabIndex = 20
        '
        'txtNo
        '
        Me.txtNo.Location = New System.Drawing.Point(340, 294)
        Me.txtNo.Name = "txtNo"
        Me.txtNo.Size = New System.Drawing.Size(250, 20)
        Me.txtNo.TabIndex = 21
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(515, 347)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 25)
        Me.btnSave.Text = "Lagre"
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.TabIndex = 22
        '
        'lblFieldType
        '
        Me.lblFieldType.Location = New System.Drawing.Point(610, 15)
        Me.lblFieldType.Name = "lblFieldType"
        Me.lblFieldType.Size = New System.Drawing.Size(75, 20)
        Me.lblFieldType.Text = "Felttype"
        Me.lblFieldType.TabIndex = 23
        '
        'cboFieldType
        '
        Me.cboFieldType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFieldType.Items.AddRange(New Object() {"Tekst", "Liste", "Dato", "Notat", "Ja/Nei", "Info (melding)", "Bilde", "Skannet dokument", "Taushetserklæring", "Mobiltelefon"})
        Me.cboFieldType.Location = New System.Drawing.Point(690, 12)
        Me.cboFieldType.Name = "cboFieldType"
        Me.cboFieldType.Size = New System.Drawing.Size(150, 21)
        Me.cboFieldType.TabIndex = 24
        '
        'chkEmployee
        '
        Me.chkEmployee.Location = New System.Drawing.Point(690, 40)
        Me.chkEmployee.Name = "chkEmployee"
        Me.chkEmployee.Size = New System.Drawing.Size(150, 20)
        Me.chkEmployee.Text = "Vertsfelt (ansatte)"
        Me.chkEmployee.UseVisualStyleBackColor = True
        Me.chkEmployee.TabIndex = 25
        '
        'lblListMode
        '
        Me.lblListMode.Location = New System.Drawing.Point(610, 71)
        Me.lblListMode.Name = "lblListMode"
        Me.lblListMode.Size = New System.Drawing.Size(75, 20)
        Me.lblListMode.Text = "Liste fra"
        Me.lblListMode.TabIndex = 26
        '
        'cboListMode
        '
        Me.cboListMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboListMode.Items.AddRange(New Object() {"Listeverdier", "Listefil"})
        Me.cboListMode.Location = New System.Drawing.Point(690, 68)
        Me.cboListMode.Name = "cboListMode"
        Me.cboListMode.Size = New System.Drawing.Size(150, 21)
        Me.cboListMode.TabIndex = 27
        '
        'lblListText
        '
        Me.lblListText.Location = New System.Drawing.Point(610, 99)
        Me.lblListText.Name = "lblListText"
        Me.lblListText.Size = New System.Drawing.Size(75, 20)
        Me.lblListText.Text = "Listeverdier"
        Me.lblListText.TabIndex = 28
        '
        'txtListText
        '
        Me.txtListText.Location = New System.Drawing.Point(690, 96)
        Me.txtListText.Multiline = True
        Me.txtListText.Name = "txtListText"
        Me.txtListText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtListText.Size = New System.Drawing.Size(165, 140)
        Me.txtListText.TabIndex = 29
        '
        'lblListFile
        '
        Me.lblListFile.Location = New System.Drawing.Point(610, 245)
        Me.lblListFile.Name = "lblListFile"
        Me.lblListFile.Size = New System.Drawing.Size(75, 20)
        Me.lblListFile.Text = "Listefil"
        Me.lblListFile.TabIndex = 30
        '
        'txtListFile
        '
        Me.txtListFile.Location = New System.Drawing.Point(690, 242)
        Me.txtListFile.Name = "txtListFile"
        Me.txtListFile.Size = New System.Drawing.Size(165, 20)
        Me.txtListFile.TabIndex = 31
        '
        'lblListFileFields
        '
        Me.lblListFileFields.Location = New System.Drawing.Point(610, 271)
        Me.lblListFileFields.Name = "lblListFileFields"
        Me.lblListFileFields.Size = New System.Drawing.Size(75, 20)
        Me.lblListFileFields.Text = "Felt i filen"
        Me.lblListFileFields.TabIndex = 32
        '
        'txtListFileFields
        '
        Me.txtListFileFields.Location = New System.Drawing.Point(690, 268)
        Me.txtListFileFields.Name = "txtListFileFields"
        Me.txtListFileFields.Size = New System.Drawing.Size(165, 20)
        Me.txtListFileFields.TabIndex = 33
        '
        'lblListFileFieldSep
        '
        Me.lblListFileFieldSep.Location = New System.Drawing.Point(610, 297)
        Me.lblListFileFieldSep.Name = "lblListFileFieldSep"
        Me.lblListFileFieldSep.Size = New System.Drawing.Size(75, 20)
        Me.lblListFileFieldSep.Text = "Skilletegn"
        Me.lblListFileFieldSep.TabIndex = 34
        '
        'txtListFileFieldSep
        '
        Me.txtListFileFieldSep.Location = New System.Drawing.Point(690, 294)
        Me.txtListFileFieldSep.Name = "txtListFileFieldSep"
        Me.txtListFileFieldSep.Size = New System.Drawing.Size(50, 20)
        Me.txtListFileFieldSep.TabIndex = 35
        '
        'lblListFileFieldStart
        '
        Me.lblListFileFieldStart.Location = New System.Drawing.Point(610, 323)
        Me.lblListFileFieldStart.Name = "lblListFileFieldStart"
        Me.lblListFileFieldStart.Size = New System.Drawing.Size(75, 20)
        Me.lblListFileFieldStart.Text = "Fra linje"
        Me.lblListFileFieldStart.TabIndex = 36
        '
        'numListFileFieldStart
        '
        Me.numListFileFieldStart.Location = New System.Drawing.Point(690, 320)
        Me.numListFileFieldStart.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numListFileFieldStart.Name = "numListFileFieldStart"
        Me.numListFileFieldStart.Size = New System.Drawing.Size(50, 20)
        Me.numListFileFieldStart.TabIndex = 37
        '
        'subfrmField
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 385)
        Me.ControlBox = False
        Me.Controls.Add(Me.numListFileFieldStart)
        Me.Controls.Add(Me.lblListFileFieldStart)
        Me.Controls.Add(Me.txtListFileFieldSep)
        Me.Controls.Add(Me.lblListFileFieldSep)
        Me.Controls.Add(Me.txtListFileFields)
        Me.Controls.Add(Me.lblListFileFields)
        Me.Controls.Add(Me.txtListFile)
        Me.Controls.Add(Me.lblListFile)
        Me.Controls.Add(Me.txtListText)
        Me.Controls.Add(Me.lblListText)
        Me.Controls.Add(Me.cboListMode)
        Me.Controls.Add(Me.lblListMode)
        Me.Controls.Add(Me.chkEmployee)
        Me.Controls.Add(Me.cboFieldType)
        Me.Controls.Add(Me.lblFieldType)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtNo)
        Me.Controls.Add(Me.lblNo)
        Me.Controls.Add(Me.txtYes)
        Me.Controls.Add(Me.lblYes)
        Me.Controls.Add(Me.txtDefault)
        Me.Controls.Add(Me.lblDefault)
        Me.Controls.Add(Me.txtHelpText)
        Me.Controls.Add(Me.lblHelpText)
        Me.Controls.Add(Me.txtText)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.cboLanguage)
        Me.Controls.Add(Me.lblLanguage)
        Me.Controls.Add(Me.chkEvacuation)
        Me.Controls.Add(Me.chkAdministration)
        Me.Controls.Add(Me.chkSearchField)
        Me.Controls.Add(Me.chkObligatory)
        Me.Controls.Add(Me.chkInUse)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.lstFields)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "subfrmField"
        Me.ShowInTaskbar = False
        Me.Text = "Felt"
        CType(Me.numListFileFieldStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstFields As System.Windows.Forms.ListBox
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents chkInUse As System.Windows.Forms.CheckBox
    Friend WithEvents chkObligatory As System.Windows.Forms.CheckBox
    Friend WithEvents chkSearchField As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdministration As System.Windows.Forms.CheckBox
    Friend WithEvents chkEvacuation As System.Windows.Forms.CheckBox
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents lblHelpText As System.Windows.Forms.Label
    Friend WithEvents txtHelpText As System.Windows.Forms.TextBox
    Friend WithEvents lblDefault As System.Windows.Forms.Label
    Friend WithEvents txtDefault As System.Windows.Forms.TextBox
    Friend WithEvents lblYes As System.Windows.Forms.Label
    Friend WithEvents txtYes As System.Windows.Forms.TextBox
    Friend WithEvents lblNo As System.Windows.Forms.Label
    Friend WithEvents txtNo As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblFieldType As System.Windows.Forms.Label
    Friend WithEvents cboFieldType As System.Windows.Forms.ComboBox
    Friend WithEvents chkEmployee As System.Windows.Forms.CheckBox
    Friend WithEvents lblListMode As System.Windows.Forms.Label
    Friend WithEvents cboListMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblListText As System.Windows.Forms.Label
    Friend WithEvents txtListText As System.Windows.Forms.TextBox
    Friend WithEvents lblListFile As System.Windows.Forms.Label
    Friend WithEvents txtListFile As System.Windows.Forms.TextBox
    Friend WithEvents lblListFileFields As System.Windows.Forms.Label
    Friend WithEvents txtListFileFields As System.Windows.Forms.TextBox
    Friend WithEvents lblListFileFieldSep As System.Windows.Forms.Label
    Friend WithEvents txtListFileFieldSep As System.Windows.Forms.TextBox
    Friend WithEvents lblListFileFieldStart As System.Windows.Forms.Label
    Friend WithEvents numListFileFieldStart As System.Windows.Forms.NumericUpDown

End Class
